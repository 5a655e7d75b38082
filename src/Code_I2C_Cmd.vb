' Lays out the form for I2C_Cmd, which enables or disables the I2C peripheral, and generates the
' call from the radio pair and the ENABLE/DISABLE combo box. Creat_I2C_Cmd depends on
' Layout_I2C_Cmd having put these controls into the shared fields.
Partial Module Code_I2C
    Sub Layout_I2C_Cmd()
        Name = New Label
        Name.Text = "void  I2C_Cmd (I2C_TypeDef *I2Cx, FunctionalState NewState) " & vbCrLf & vbCrLf & _
        "描述：使能或者失能I2C外设"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择I2C"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "I2C1"
        RadioBtn1.Location = New System.Drawing.Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "I2C2"
        RadioBtn2.Location = New System.Drawing.Point(150, 20)

        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：外设I2Cx的新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New System.Drawing.Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ' Index 0 (ENABLE) is preselected, matching the If test in Creat_I2C_Cmd.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_I2C_Cmd()
        Dim Code As String = "I2C_Cmd("
        If RadioBtn1.Checked = True Then
            Code = Code + "I2C1,"
        Else
            Code = Code + "I2C2,"
        End If
        ' This is a two-way test: index 0 means ENABLE and anything else, including -1, means
        ' DISABLE. For example, I2C2 with the second item gives I2C_Cmd(I2C2,DISABLE);.
        If ComboBox1.SelectedIndex = 0 Then
            Code = Code + "ENABLE);"
        Else
            Code = Code + "DISABLE);"
        End If
        Code = Code + "//使能或者失能I2C外设" + vbCrLf
        ' The added vbCrLf after Code's own line break separates this snippet from the next by a
        ' blank line.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub
End Module

' Lays out the form for I2C_TransmitPEC and generates the call from the peripheral radio pair and
' an ENABLE/DISABLE combo box. These are held in the shared module fields, which
' Creat_I2C_TransmitPEC reads after this layout has filled them.
Partial Module Code_I2C
    Sub Layout_I2C_TransmitPEC()
        Name = New Label
        Name.Text = "void  I2C_TransmitPEC (I2C_TypeDef *I2Cx, FunctionalState NewState) " & vbCrLf & vbCrLf & _
        "描述：使能或者失能指定I2C的PEC传输"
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
        Group2.Text = "参数2：PEC传输的新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New System.Drawing.Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ' Index 0 is preselected; with RadioBtn1 checked, the default output is
        ' I2C_TransmitPEC(I2C1,ENABLE);.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_I2C_TransmitPEC()
        Dim Code As String = "I2C_TransmitPEC("
        ' RadioBtn2 is not read; whenever RadioBtn1 is unchecked, the generator emits I2C2.
        If RadioBtn1.Checked = True Then
            Code = Code + "I2C1,"
        Else
            Code = Code + "I2C2,"
        End If
        ' Only indices 0 and 1 are handled; other values leave out the state argument and the
        ' closing parenthesis.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code = Code + "ENABLE);"
            Case 1
                Code = Code + "DISABLE);"
        End Select
        Code = Code + "//使能或者失能指定I2C的PEC传输" + vbCrLf
        ' The call is appended to MainForm.TextBox1 followed by a blank line, keeping earlier
        ' generated calls intact.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub
End Module

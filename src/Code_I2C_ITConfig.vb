' Lays out the form for I2C_ITConfig, which takes three arguments, and generates the call.
' ComboBox1 picks the interrupt source and ComboBox2 the new state. Creat_I2C_ITConfig appends the
' peripheral, the source constant and ENABLE/DISABLE in that order; each is followed by a comma
' except the last, which closes the call.
Partial Module Code_I2C
    Sub Layout_I2C_ITConfig()
        Name = New Label
        Name.Text = "void  I2C_ITConfig (I2C_TypeDef *I2Cx, uint16_t I2C_IT, FunctionalState NewState) " + vbCrLf + vbCrLf + _
        "描述：使能或者失能指定的I2C中断"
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
        Group2.Text = "参数2：I2C中断源"
        MainForm.Panel1.Controls.Add(Group2)

        ' Positions 0, 1 and 2 become I2C_IT_BUF, I2C_IT_EVT and I2C_IT_ERR in Creat_I2C_ITConfig;
        ' keep the order aligned.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("缓存中断")
        ComboBox1.Items.Add("事件中断")
        ComboBox1.Items.Add("错误中断")
        ComboBox1.Location = New System.Drawing.Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Group3 = New GroupBox
        Group3.Location = New System.Drawing.Point(10, 210)
        Group3.Size = New System.Drawing.Size(270, 50)
        Group3.Text = "参数3：中断的新状态"
        MainForm.Panel1.Controls.Add(Group3)

        ' Creat_I2C_ITConfig reads ComboBox2 for the third argument, so the field must hold this
        ' combo rather than one left by an earlier layout.
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使能(ENABLE)")
        ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New System.Drawing.Point(6, 20)
        ComboBox2.Size = New System.Drawing.Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = Select_Layout.My_Color
        Group3.Controls.Add(ComboBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_I2C_ITConfig()
        Dim Code As String = "I2C_ITConfig("

        If RadioBtn1.Checked = True Then
            Code = Code + "I2C1,"
        Else
            Code = Code + "I2C2,"
        End If

        ' Each branch ends with a comma because the state argument still follows; an index outside
        ' 0 to 2 leaves the source argument out.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code = Code + "I2C_IT_BUF,"
            Case 1
                Code = Code + "I2C_IT_EVT,"
            Case 2
                Code = Code + "I2C_IT_ERR,"
        End Select

        ' Example: 事件中断 plus 失能 on I2C1 yields I2C_ITConfig(I2C1,I2C_IT_EVT,DISABLE);.
        If ComboBox2.SelectedIndex = 0 Then
            Code = Code + "ENABLE);"
        Else
            Code = Code + "DISABLE);"
        End If

        Code = Code + "//使能或者失能指定的I2C中断" + vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub
End Module

' Lays out a form with only the I2C1/I2C2 choice for I2C_GetLastEvent and generates code that
' stores the returned event word. Creat_I2C_GetLastEvent reads RadioBtn1 alone.
Partial Module Code_I2C
    Sub Layout_I2C_GetLastEvent()
        Name = New Label
        Name.Text = "uint32_t  I2C_GetLastEvent (I2C_TypeDef *I2Cx) " & vbCrLf & vbCrLf & _
        "描述：返回最近一次I2C事件"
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

        Return_Text = New Label
        Return_Text.Text = "返回值：最近一次I2C事件"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_I2C_GetLastEvent()
        ' The result variable is declared as u32 in the generated code. The peripheral is the sole
        ' argument, so the closing parenthesis is added together with it below.
        Dim Code As String = "u32 Event;" & vbCrLf & "Event = I2C_GetLastEvent("
        If RadioBtn1.Checked = True Then
            ' The default I2C1 gives Event = I2C_GetLastEvent(I2C1);.
            Code = Code + "I2C1);"
        Else
            Code = Code + "I2C2);"
        End If
        Code = Code + "//返回最近一次I2C事件" + vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub
End Module

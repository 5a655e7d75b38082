Partial Module Code_I2C
    ''' <summary>
    ''' Only RadioBtn1 and RadioBtn2 are created, and Creat_I2C_GetPEC reads nothing else.
    ''' </summary>
    Sub Layout_I2C_GetPEC()
        Name = New Label
        ' The prototype shown here returns uint8_t, and Creat_I2C_GetPEC assigns that result to a
        ' declared variable instead of emitting a bare call.
        Name.Text = "uint8_t  I2C_GetPEC (I2C_TypeDef *I2Cx) " & vbCrLf & vbCrLf & _
        "描述：返回指定I2C的PEC值"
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
        ' Return_Text describes the PEC value here, unlike the void functions, whose label says
        ' none.
        Return_Text.Text = "返回值：PEC值"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' The emitted text spans two lines: the declaration ends with vbCrLf, and the assignment with
    ''' the call follows it.
    ''' </summary>
    Sub Creat_I2C_GetPEC()
        ' This declares u8 PECValue to hold the result. For example: u8 PECValue; and then
        ' PECValue = I2C_GetPEC(I2C1);//返回指定I2C的PEC值.
        Dim Code As String = "u8 PECValue;" & vbCrLf & "PECValue = I2C_GetPEC("
        ' False here means I2C2, since the two buttons share Group1.
        If RadioBtn1.Checked = True Then
            Code = Code + "I2C1);"
        Else
            Code = Code + "I2C2);"
        End If
        Code = Code + "//返回指定I2C的PEC值" + vbCrLf
        ' The snippet is appended after the existing output, with an empty line after it.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub
End Module

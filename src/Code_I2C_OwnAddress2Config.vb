Partial Module Code_I2C
    ''' <summary>
    ''' This layout uses the module TextBox1 instead of ComboBox1 as the second input;
    ''' Creat_I2C_OwnAddress2Config reads that TextBox1 together with RadioBtn1.
    ''' </summary>
    Sub Layout_I2C_OwnAddress2Config()
        Name = New Label
        Name.Text = "void  I2C_OwnAddress2Config (I2C_TypeDef *I2Cx, uint8_t Address) " & vbCrLf & vbCrLf & _
        "描述：设置指定I2C的自身地址2"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择I2C"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton()
        ' I2C1 starts checked, so it is the default peripheral.
        RadioBtn1.Checked = True
        RadioBtn1.Text = "I2C1"
        RadioBtn1.Location = New System.Drawing.Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "I2C2"
        RadioBtn2.Location = New System.Drawing.Point(150, 20)

        ' Sharing Group1 makes the two buttons exclusive, so the generator tests only RadioBtn1.
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：7位I2C自身地址2"
        MainForm.Panel1.Controls.Add(Group2)

        ' This reuses the module TextBox1 declared alongside Layout_I2C_Init. The default 0x38
        ' fits in 7 bits, as the group title asks.
        TextBox1 = New TextBox
        TextBox1.Text = "0x38"
        TextBox1.Location = New System.Drawing.Point(6, 20)
        ' Only the width is set, so the box keeps the default TextBox height inside the 50-high
        ' Group2.
        TextBox1.Width = 80
        TextBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(TextBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' With the defaults this produces I2C_OwnAddress2Config(I2C1,0x38);//设置指定I2C的自身地址2.
    ''' </summary>
    Sub Creat_I2C_OwnAddress2Config()
        Dim Code As String = "I2C_OwnAddress2Config("
        ' An unchecked RadioBtn1 means RadioBtn2 holds the check, since both are in Group1.
        If RadioBtn1.Checked = True Then
            Code = Code + "I2C1,"
        Else
            Code = Code + "I2C2,"
        End If
        ' The text is pasted verbatim with no parsing, so an empty box gives
        ' I2C_OwnAddress2Config(I2C1,);.
        Code = Code + TextBox1.Text + ");"
        ' The comment text is appended after ");", so it sits on the same output line as the call.
        Code = Code + "//设置指定I2C的自身地址2" + vbCrLf
        ' Output goes to MainForm.TextBox1, which is a different control from the module TextBox1
        ' holding the address.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub
End Module

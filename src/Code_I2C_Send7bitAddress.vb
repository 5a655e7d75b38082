' Lays out the form for I2C_Send7bitAddress and generates the call with peripheral, address and
' direction. The address comes from a free-text box and the direction from ComboBox2. Both are
' shared module fields that Creat_I2C_Send7bitAddress reads after Layout_I2C_Send7bitAddress has
' replaced them.
Partial Module Code_I2C
    Sub Layout_I2C_Send7bitAddress()
        Name = New Label
        Name.Text = "void  I2C_Send7bitAddress (I2C_TypeDef *I2Cx, uint8_t Address, uint8_t I2C_Direction) " + vbCrLf + vbCrLf + _
        "描述：向指定的从I2C设备传送地址字"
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
        Group2.Text = "参数2：待传输的从I2C地址"
        MainForm.Panel1.Controls.Add(Group2)

        ' This reuses the module field TextBox1 that the I2C_Init form also uses; whichever layout
        ' ran last decides what the Creat_ routine reads.
        TextBox1 = New TextBox
        TextBox1.Text = "0x38"
        TextBox1.Location = New System.Drawing.Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(TextBox1)

        Group3 = New GroupBox
        Group3.Location = New System.Drawing.Point(10, 210)
        Group3.Size = New System.Drawing.Size(270, 50)
        Group3.Text = "参数3：方向"
        MainForm.Panel1.Controls.Add(Group3)

        ' The direction lives in ComboBox2, not ComboBox1, and Creat_I2C_Send7bitAddress reads
        ' ComboBox2 accordingly.
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("发送方向")
        ComboBox2.Items.Add("接收方向")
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

    Sub Creat_I2C_Send7bitAddress()
        Dim Code As String = "I2C_Send7bitAddress("
        If RadioBtn1.Checked = True Then
            Code = Code + "I2C1,"
        Else
            Code = Code + "I2C2,"
        End If

        ' The address text goes in verbatim between commas, so the default gives
        ' I2C_Send7bitAddress(I2C1,0x38,I2C_Direction_Transmitter);.
        Code = Code & TextBox1.Text & ","
        ' Position 0 is transmitter and 1 is receiver; any other index adds no direction and no
        ' closing parenthesis.
        Select Case ComboBox2.SelectedIndex
            Case 0
                Code = Code + "I2C_Direction_Transmitter);"
            Case 1
                Code = Code + "I2C_Direction_Receiver);"
        End Select
        Code = Code + "//向指定的从I2C设备传送地址字" + vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub

End Module

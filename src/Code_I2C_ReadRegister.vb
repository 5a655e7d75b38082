' Lays out the form for I2C_ReadRegister and generates code that reads one I2C register into a u16
' variable. The combo lists nine registers in a fixed order. Creat_I2C_ReadRegister converts the
' selected position into the matching I2C_Register_ constant, so reordering the list without
' reordering the Select Case would name a different register.
Partial Module Code_I2C
    Sub Layout_I2C_ReadRegister()
        Name = New Label
        Name.Text = "uint16_t  I2C_ReadRegister (I2C_TypeDef *I2Cx, uint8_t I2C_Register) " + vbCrLf + vbCrLf + _
        "描述：读取指定的I2C寄存器并返回其值"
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
        Group2.Text = "参数2：待读取的I2C寄存器"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' The order CR1, CR2, OAR1, OAR2, DR, SR1, SR2, CCR, TRISE maps to positions 0 to 8 below.
        ComboBox1.Items.Add("读取寄存器I2C_CR1")
        ComboBox1.Items.Add("读取寄存器I2C_CR2")
        ComboBox1.Items.Add("读取寄存器I2C_OAR1")
        ComboBox1.Items.Add("读取寄存器I2C_OAR2")
        ComboBox1.Items.Add("读取寄存器I2C_DR")
        ComboBox1.Items.Add("读取寄存器I2C_SR1")
        ComboBox1.Items.Add("读取寄存器I2C_SR2")
        ComboBox1.Items.Add("读取寄存器I2C_CCR")
        ComboBox1.Items.Add("读取寄存器I2C_TRISE")
        ComboBox1.Location = New System.Drawing.Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ' Position 0 is preselected, giving I2C_Register_CR1.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：被读取的寄存器值"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_I2C_ReadRegister()
        ' A declaration is emitted with every snippet, ahead of the assignment it feeds.
        Dim Code As String = "u16 RegisterValue;" & vbCrLf & "RegisterValue = I2C_ReadRegister("
        If RadioBtn1.Checked = True Then
            Code = Code + "I2C1,"
        Else
            Code = Code + "I2C2,"
        End If
        ' Example: I2C_SR1 is position 5, so the default peripheral gives RegisterValue =
        ' I2C_ReadRegister(I2C1,I2C_Register_SR1);.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code = Code + "I2C_Register_CR1);"
            Case 1
                Code = Code + "I2C_Register_CR2);"
            Case 2
                Code = Code + "I2C_Register_OAR1);"
            Case 3
                Code = Code + "I2C_Register_OAR2);"
            Case 4
                Code = Code + "I2C_Register_DR);"
            Case 5
                Code = Code + "I2C_Register_SR1);"
            Case 6
                Code = Code + "I2C_Register_SR2);"
            Case 7
                Code = Code + "I2C_Register_CCR);"
            Case 8
                Code = Code + "I2C_Register_TRISE);"
        End Select
        ' Unlike the flag generators, the trailing comment is fixed text and does not include the
        ' selected register name.
        Code = Code + "//读取指定的I2C寄存器并返回其值" + vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub
End Module

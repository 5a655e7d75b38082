Partial Module Code_I2C
    ''' <summary>
    ''' This layout builds the controls that Creat_I2C_SMBusAlertConfig reads, RadioBtn1 for the
    ''' peripheral and ComboBox1 for the pin level, and each call replaces the shared field
    ''' contents.
    ''' </summary>
    Sub Layout_I2C_SMBusAlertConfig()
        Name = New Label
        ' The prototype's second parameter is a uint16_t, filled with a named alert-level
        ' constant.
        Name.Text = "void  I2C_SMBusAlertConfig (I2C_TypeDef *I2Cx, uint16_t I2C_SMBusAlert) " & vbCrLf & vbCrLf & _
        "描述：驱动指定I2Cx的SMBusAlert管脚电平为高或低"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择I2C"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton()
        ' I2C1 is checked by default.
        RadioBtn1.Checked = True
        RadioBtn1.Text = "I2C1"
        RadioBtn1.Location = New System.Drawing.Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "I2C2"
        RadioBtn2.Location = New System.Drawing.Point(150, 20)

        ' Both buttons are in Group1, so only one can be checked.
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：有效电平"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Item 0 drives the pin high and item 1 drives it low. Creat_I2C_SMBusAlertConfig maps
        ' them by index to I2C_SMBusAlert_High and I2C_SMBusAlert_Low.
        ComboBox1.Items.Add("驱动SMBusAlert管脚电平为高")
        ComboBox1.Items.Add("驱动SMBusAlert管脚电平为低")
        ComboBox1.Location = New System.Drawing.Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ' SelectedIndex is set after both items are added, so index 0 exists; it preselects the
        ' high level.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        ' The return label says none, matching the void prototype.
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' With the defaults this produces
    ''' I2C_SMBusAlertConfig(I2C1,I2C_SMBusAlert_High);//驱动指定I2Cx的SMBusAlert管脚电平为高或低.
    ''' </summary>
    Sub Creat_I2C_SMBusAlertConfig()
        Dim Code As String = "I2C_SMBusAlertConfig("
        ' An unchecked RadioBtn1 stands for I2C2, because the buttons exclude each other.
        If RadioBtn1.Checked = True Then
            Code = Code + "I2C1,"
        Else
            Code = Code + "I2C2,"
        End If
        ' Only indices 0 and 1 append the level and complete the call.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code = Code + "I2C_SMBusAlert_High);"
            Case 1
                Code = Code + "I2C_SMBusAlert_Low);"
        End Select
        ' The trailing comment repeats the Name description and ends the line with vbCrLf.
        Code = Code + "//驱动指定I2Cx的SMBusAlert管脚电平为高或低" + vbCrLf
        ' The result is appended to MainForm.TextBox1 with one more vbCrLf, leaving an empty line
        ' before the next snippet.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub
End Module

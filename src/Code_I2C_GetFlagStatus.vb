' Lays out the form for I2C_GetFlagStatus and generates code that reads a flag into a FlagStatus
' variable. Its combo box lists 21 flags by readable name. Creat_I2C_GetFlagStatus turns the
' selected position into the I2C_FLAG_ constant through a 21-branch Select Case and repeats the
' readable name after -- in a trailing comment. Both routines share the module fields, so this
' layout has to be the last one built before generating.
Partial Module Code_I2C
    Sub Layout_I2C_GetFlagStatus()
        Name = New Label
        Name.Text = "FlagStatus  I2C_GetFlagStatus (I2C_TypeDef *I2Cx, uint32_t I2C_FLAG) " & vbCrLf & vbCrLf & _
        "描述：检查指定的I2C标志位设置与否"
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
        Group2.Text = "参数2：待检查的I2C标志位"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Order is significant: position n here must match Case n below, for example 0 DUALF, 5
        ' BUSY, 14 TXE and 20 SB; inserting an item shifts every later mapping.
        ComboBox1.Items.Add("双标志位（从模式）")
        ComboBox1.Items.Add("SMBus主报头（从模式）")
        ComboBox1.Items.Add("SMBus缺省报头（从模式）")
        ComboBox1.Items.Add("广播报头标志位（从模式）")
        ComboBox1.Items.Add("发送/接收标志位")
        ComboBox1.Items.Add("总线忙标志位")
        ComboBox1.Items.Add("主/从标志位")
        ComboBox1.Items.Add("SMBus报警标志位")
        ComboBox1.Items.Add("超时或者Tlow错误标志位")
        ComboBox1.Items.Add("接收PEC错误标志位")
        ComboBox1.Items.Add("溢出/不足标志位（从模式）")
        ComboBox1.Items.Add("应答错误标志位")
        ComboBox1.Items.Add("仲裁丢失标志位（主模式）")
        ComboBox1.Items.Add("总线错误标志位")
        ComboBox1.Items.Add("数据寄存器空标志位（发送端）")
        ComboBox1.Items.Add("数据寄存器非空标志位（接收端）")
        ComboBox1.Items.Add("停止探测标志位（从模式）")
        ComboBox1.Items.Add("10位报头发送（主模式）")
        ComboBox1.Items.Add("字传输完成标志位")
        ComboBox1.Items.Add("地址发送(主)/地址匹配(从)")
        ComboBox1.Items.Add("起始位标志位（主模式）")
        ComboBox1.Location = New System.Drawing.Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ' Position 0 (DUALF) is the default.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        ' This label is only shown to the user; the caution about register reads clearing flags
        ' does not reach the generated code.
        Return_Text.Text = "返回值：I2C_FLAG的新状态(注意：读取寄存器可能会清除某些标志位)"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_I2C_GetFlagStatus()
        ' The snippet declares Status before assigning it, so the output consists of the
        ' declaration line and the call line.
        Dim Code As String = "FlagStatus Status;" & vbCrLf & "Status = I2C_GetFlagStatus("
        If RadioBtn1.Checked = True Then
            Code = Code + "I2C1,"
        Else
            Code = Code + "I2C2,"
        End If
        ' Worked example: picking 数据寄存器空标志位（发送端）, position 14, with I2C1 selected produces Status
        ' = I2C_GetFlagStatus(I2C1,I2C_FLAG_TXE);.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code = Code + "I2C_FLAG_DUALF);"
            Case 1
                Code = Code + "I2C_FLAG_SMBHOST);"
            Case 2
                Code = Code + "I2C_FLAG_SMBDEFAULT);"
            Case 3
                Code = Code + "I2C_FLAG_GENCALL);"
            Case 4
                Code = Code + "I2C_FLAG_TRA);"
            Case 5
                Code = Code + "I2C_FLAG_BUSY);"
            Case 6
                Code = Code + "I2C_FLAG_MSL);"
            Case 7
                Code = Code + "I2C_FLAG_SMBALERT);"
            Case 8
                Code = Code + "I2C_FLAG_TIMEOUT);"
            Case 9
                Code = Code + "I2C_FLAG_PECERR);"
            Case 10
                Code = Code + "I2C_FLAG_OVR);"
            Case 11
                Code = Code + "I2C_FLAG_AF);"
            Case 12
                Code = Code + "I2C_FLAG_ARLO);"
            Case 13
                Code = Code + "I2C_FLAG_BERR);"
            Case 14
                Code = Code + "I2C_FLAG_TXE);"
            Case 15
                Code = Code + "I2C_FLAG_RXNE);"
            Case 16
                Code = Code + "I2C_FLAG_STOPF);"
            Case 17
                Code = Code + "I2C_FLAG_ADD10);"
            Case 18
                Code = Code + "I2C_FLAG_BTF);"
            Case 19
                Code = Code + "I2C_FLAG_ADDR);"
            Case 20
                Code = Code + "I2C_FLAG_SB);"
        End Select

        ' The readable name comes from ComboBox1.Text, so the comment reflects what is displayed,
        ' while the constant above follows SelectedIndex.
        Code = Code + "//检查指定的I2C标志位置位与否--" + ComboBox1.Text + vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub
End Module

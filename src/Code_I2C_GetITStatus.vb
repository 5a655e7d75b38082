' Lays out the form for I2C_GetITStatus and generates code that stores the ITStatus result.
' Creat_I2C_GetITStatus maps the 14 list positions to I2C_IT_ constants and appends the displayed
' name to the generated comment. It reads the controls that Layout_I2C_GetITStatus last stored in
' the shared fields.
Partial Module Code_I2C
    Sub Layout_I2C_GetITStatus()
        Name = New Label
        Name.Text = "ITStatus  I2C_GetITStatus (I2C_TypeDef *I2Cx, uint32_t I2C_IT) " & vbCrLf & vbCrLf & _
        "描述：检查指定的I2C中断发生与否"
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
        Group2.Text = "参数2：待检查的I2C中断源"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Positions 0 to 6 follow the same error-source order as the clear-pending-bit form, and 7
        ' to 13 add TXE, RXNE, STOPF, ADD10, BTF, ADDR and SB. The Select Case below relies on
        ' exactly this order.
        ComboBox1.Items.Add("SMBus报警标志位")
        ComboBox1.Items.Add("超时或者Tlow错误标志位")
        ComboBox1.Items.Add("接收PEC错误标志位")
        ComboBox1.Items.Add("溢出/不足标志位（从模式）")
        ComboBox1.Items.Add("应答错误标志位")
        ComboBox1.Items.Add("仲裁丢失标志位（主模式）")
        ComboBox1.Items.Add("总线错误标志位")
        ComboBox1.Items.Add("数据寄存器空标志位（发送）")
        ComboBox1.Items.Add("数据寄存器非空（接收）")
        ComboBox1.Items.Add("停止探测标志位（从模式）")
        ComboBox1.Items.Add("10位报头发送（主模式）")
        ComboBox1.Items.Add("字传输完成标志位")
        ComboBox1.Items.Add("地址发送（主）/地址匹配（从）")
        ComboBox1.Items.Add("起始位标志位（主模式）")
        ComboBox1.Location = New System.Drawing.Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ' Preselecting position 0 makes the untouched form generate the I2C_IT_SMBALERT check.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：I2C_IT的新状态（SET或者RESET）(注意：读取寄存器可能会清除某些标志位)"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_I2C_GetITStatus()
        ' The emitted code begins with ITStatus Status; so the assignment that follows has a
        ' variable to write into.
        Dim Code As String = "ITStatus Status;" & vbCrLf & "Status = I2C_GetITStatus("
        If RadioBtn1.Checked = True Then
            Code = Code + "I2C1,"
        Else
            Code = Code + "I2C2,"
        End If
        ' Example: position 7 with I2C2 gives Status = I2C_GetITStatus(I2C2,I2C_IT_TXE);. An
        ' unmatched index such as -1 adds no argument text.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code = Code + "I2C_IT_SMBALERT);"
            Case 1
                Code = Code + "I2C_IT_TIMEOUT);"
            Case 2
                Code = Code + "I2C_IT_PECERR);"
            Case 3
                Code = Code + "I2C_IT_OVR);"
            Case 4
                Code = Code + "I2C_IT_AF);"
            Case 5
                Code = Code + "I2C_IT_ARLO);"
            Case 6
                Code = Code + "I2C_IT_BERR);"
            Case 7
                Code = Code + "I2C_IT_TXE);"
            Case 8
                Code = Code + "I2C_IT_RXNE);"
            Case 9
                Code = Code + "I2C_IT_STOPF);"
            Case 10
                Code = Code + "I2C_IT_ADD10);"
            Case 11
                Code = Code + "I2C_IT_BTF);"
            Case 12
                Code = Code + "I2C_IT_ADDR);"
            Case 13
                Code = Code + "I2C_IT_SB);"
        End Select

        ' The displayed name after -- comes from Text; for the default position 0 it is
        ' SMBus报警标志位.
        Code = Code + "//检查指定的I2C中断发生与否--" + ComboBox1.Text + vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub
End Module

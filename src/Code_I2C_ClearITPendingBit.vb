' Lays out the form for I2C_ClearITPendingBit and generates the call. It mirrors the flag-clearing
' form, but Creat_I2C_ClearITPendingBit maps each list position to an I2C_IT_ constant instead of
' an I2C_FLAG_ one. It also appends the chosen item's text after -- in the generated comment.
Partial Module Code_I2C
    Sub Layout_I2C_ClearITPendingBit()
        Name = New Label
        Name.Text = "void  I2C_ClearITPendingBit (I2C_TypeDef *I2Cx, uint32_t I2C_IT) " + vbCrLf + vbCrLf + _
        "描述：清除I2Cx的中断待处理位"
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
        ' The seven entries must stay in the order of Case 0 to 6 below (SMBALERT, TIMEOUT,
        ' PECERR, OVR, AF, ARLO, BERR); renaming an entry changes only the generated comment.
        ComboBox1.Items.Add("SMBus报警")
        ComboBox1.Items.Add("超时或者Tlow错误")
        ComboBox1.Items.Add("接收PEC错误")
        ComboBox1.Items.Add("溢出/不足(从模式)")
        ComboBox1.Items.Add("应答错误")
        ComboBox1.Items.Add("仲裁丢失(主模式)")
        ComboBox1.Items.Add("总线错误")
        ComboBox1.Location = New System.Drawing.Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(260, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_I2C_ClearITPendingBit()
        Dim Code As String = "I2C_ClearITPendingBit("
        If RadioBtn1.Checked = True Then
            Code = Code + "I2C1,"
        Else
            Code = Code + "I2C2,"
        End If

        ' Example: with the defaults (I2C1, index 0) the line becomes
        ' I2C_ClearITPendingBit(I2C1,I2C_IT_SMBALERT);//清除I2Cx的中断待处理位--SMBus报警.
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
        End Select

        ' The constant above comes from SelectedIndex and this comment suffix from Text, the
        ' visible label.
        Code = Code + "//清除I2Cx的中断待处理位--" + ComboBox1.Text + vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub
End Module

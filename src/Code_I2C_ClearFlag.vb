' Lays out the form for I2C_ClearFlag and generates the call. The combo box shows readable flag
' names. Creat_I2C_ClearFlag translates the selected position into the I2C_FLAG_ constant, then
' repeats the readable name in a trailing C comment. The item list and the Select Case must
' therefore stay in the same order.
Partial Module Code_I2C
    Sub Layout_I2C_ClearFlag()
        Name = New Label
        Name.Text = "void  I2C_ClearFlag (I2C_TypeDef *I2Cx, uint32_t I2C_FLAG) " & vbCrLf & vbCrLf & _
        "描述：清除I2Cx的待处理标志位"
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
        Group2.Text = "参数2：待清除的I2C标志位"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Positions 0 to 6 here correspond one-to-one with the Case 0 to Case 6 branches below:
        ' SMBALERT, TIMEOUT, PECERR, OVR, AF, ARLO, BERR.
        ComboBox1.Items.Add("SMBus报警标志位")
        ComboBox1.Items.Add("超时或者Tlow错误标志位")
        ComboBox1.Items.Add("接收PEC错误标志位")
        ComboBox1.Items.Add("溢出/不足标志位(从模式)")
        ComboBox1.Items.Add("应答错误标志位")
        ComboBox1.Items.Add("仲裁丢失标志位(主模式)")
        ComboBox1.Items.Add("总线错误标志位")
        ComboBox1.Location = New System.Drawing.Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(260, 50)
        ' Preselected index 0 maps to I2C_FLAG_SMBALERT.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_I2C_ClearFlag()
        Dim Code As String = "I2C_ClearFlag("
        ' RadioBtn2 is never read; an unchecked RadioBtn1 is taken as I2C2.
        If RadioBtn1.Checked = True Then
            Code = Code + "I2C1,"
        Else
            Code = Code + "I2C2,"
        End If

        ' An index with no matching Case, such as -1, appends no flag and no closing parenthesis.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code = Code + "I2C_FLAG_SMBALERT);"
            Case 1
                Code = Code + "I2C_FLAG_TIMEOUT);"
            Case 2
                Code = Code + "I2C_FLAG_PECERR);"
            Case 3
                Code = Code + "I2C_FLAG_OVR);"
            Case 4
                Code = Code + "I2C_FLAG_AF);"
            Case 5
                Code = Code + "I2C_FLAG_ARLO);"
            Case 6
                Code = Code + "I2C_FLAG_BERR);"
        End Select

        ' Example: item 4 with I2C2 produces
        ' I2C_ClearFlag(I2C2,I2C_FLAG_AF);//清除I2Cx的待处理标志位--应答错误标志位.
        Code = Code + "//清除I2Cx的待处理标志位--" + ComboBox1.Text + vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub

End Module

Partial Module Code_I2C
    ''' <summary>
    ''' This layout fills the shared Name, Group1, Group2, RadioBtn1, RadioBtn2 and ComboBox1
    ''' fields; Creat_I2C_NACKPositionConfig reads RadioBtn1 and ComboBox1 from them, so it must
    ''' follow this call.
    ''' </summary>
    Sub Layout_I2C_NACKPositionConfig()
        Name = New Label
        ' The second parameter is a uint16_t that the generator fills with one of two named
        ' position constants.
        Name.Text = "void  I2C_NACKPositionConfig (I2C_TypeDef *I2Cx, uint16_t I2C_NACKPosition) " & vbCrLf & vbCrLf & _
        "描述：选择指定I2C的应答位置在主接收模式"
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

        ' The two buttons share Group1 and exclude each other.
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：应答位置"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Item 0 becomes I2C_NACKPosition_Next and item 1 becomes I2C_NACKPosition_Current. The
        ' generator maps by index, so keep this order.
        ComboBox1.Items.Add("指定下一个字节是最后的字节")
        ComboBox1.Items.Add("指定当前字节为最后的字节")
        ComboBox1.Location = New System.Drawing.Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ' SelectedIndex is assigned only after both items exist; starting at 0 selects the Next
        ' position.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        ' The return label says none because the prototype returns void.
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' With the defaults this produces
    ''' I2C_NACKPositionConfig(I2C1,I2C_NACKPosition_Next);//选择指定I2C的应答位置在主接收模式.
    ''' </summary>
    Sub Creat_I2C_NACKPositionConfig()
        Dim Code As String = "I2C_NACKPositionConfig("
        ' Because the buttons are grouped, an unchecked RadioBtn1 means I2C2 is chosen.
        If RadioBtn1.Checked = True Then
            Code = Code + "I2C1,"
        Else
            Code = Code + "I2C2,"
        End If
        ' Only indices 0 and 1 append the argument and the closing ");".
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code = Code + "I2C_NACKPosition_Next);"
            Case 1
                Code = Code + "I2C_NACKPosition_Current);"
        End Select
        ' The trailing comment reuses the Name description and ends the line with vbCrLf.
        Code = Code + "//选择指定I2C的应答位置在主接收模式" + vbCrLf
        ' The result is appended to MainForm.TextBox1, followed by an extra vbCrLf that leaves an
        ' empty line.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub
End Module

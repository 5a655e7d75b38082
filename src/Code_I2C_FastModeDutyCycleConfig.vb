Partial Module Code_I2C
    ''' <summary>
    ''' This layout fills the same shared Name, Group1, RadioBtn1, RadioBtn2, Group2 and ComboBox1
    ''' fields as the other two-parameter layouts, so Creat_I2C_FastModeDutyCycleConfig reads the
    ''' controls this call leaves.
    ''' </summary>
    Sub Layout_I2C_FastModeDutyCycleConfig()
        Name = New Label
        ' The parameter type in this prototype is uint16_t, and the generator fills it with a
        ' named duty-cycle constant rather than a number.
        Name.Text = "void  I2C_FastModeDutyCycleConfig (I2C_TypeDef *I2Cx, uint16_t I2C_DutyCycle) " & vbCrLf & vbCrLf & _
        "描述：选择指定I2C的快速模式占空比"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择I2C"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton()
        ' I2C1 is the default peripheral.
        RadioBtn1.Checked = True
        RadioBtn1.Text = "I2C1"
        RadioBtn1.Location = New System.Drawing.Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "I2C2"
        RadioBtn2.Location = New System.Drawing.Point(150, 20)

        ' Sharing Group1 makes the two buttons mutually exclusive, so the generator only needs
        ' RadioBtn1.
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        ' Group2 holds the duty-cycle choice at y 150, 10 pixels below the bottom of Group1 at
        ' 140.
        Group2.Text = "参数2：快速模式占空比"
        MainForm.Panel1.Controls.Add(Group2)

        ' Item 0 is the 16/9 ratio and item 1 is the ratio 2. Creat_I2C_FastModeDutyCycleConfig
        ' depends on that order.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("I2C快速模式Tlow/Thigh = 16/9")
        ComboBox1.Items.Add("I2C快速模式Tlow/Thigh = 2")
        ComboBox1.Location = New System.Drawing.Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ' This list starts on 16/9, unlike the duty-cycle list in Layout_I2C_Init, which starts on
        ' ratio 2.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' With the defaults this produces
    ''' I2C_FastModeDutyCycleConfig(I2C1,I2C_DutyCycle_16_9);//选择指定I2C的快速模式占空比.
    ''' </summary>
    Sub Creat_I2C_FastModeDutyCycleConfig()
        Dim Code As String = "I2C_FastModeDutyCycleConfig("
        ' If RadioBtn1 is unchecked, RadioBtn2 must be checked, since both belong to Group1.
        If RadioBtn1.Checked = True Then
            Code = Code + "I2C1,"
        Else
            Code = Code + "I2C2,"
        End If
        ' Any index but 0, including no selection, emits I2C_DutyCycle_2.
        If ComboBox1.SelectedIndex = 0 Then
            Code = Code + "I2C_DutyCycle_16_9);"
        Else
            Code = Code + "I2C_DutyCycle_2);"
        End If
        ' The trailing comment repeats the description from the Name label, then ends the line.
        Code = Code + "//选择指定I2C的快速模式占空比" + vbCrLf
        ' The snippet and an empty line are appended after the existing output in
        ' MainForm.TextBox1.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub
End Module

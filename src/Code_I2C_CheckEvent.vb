' Lays out the form for I2C_CheckEvent and generates code that stores its ErrorStatus result.
' Unlike the generators that map an index to a constant, Creat_I2C_CheckEvent copies the combo box
' text itself into the call, so each list item must be a valid C expression. The layout must run
' first so that RadioBtn1 and ComboBox1 hold this form's controls.
Partial Module Code_I2C
    Sub Layout_I2C_CheckEvent()
        Name = New Label
        Name.Text = "ErrorStatus  I2C_CheckEvent (I2C_TypeDef *I2Cx, uint32_t I2C_EVENT) " & vbCrLf & vbCrLf & _
        "描述：检查最近一次I2C事件"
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
        ' The group and combo are widened here to 350 and 340 pixels, against the usual 270 and
        ' 258, giving room for the long event names.
        Group2.Size = New System.Drawing.Size(350, 50)
        Group2.Text = "参数2：待检查的事件"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("I2C_EVENT_SLAVE_TRANSMITTER_ADDRESS_MATCHED")
        ComboBox1.Items.Add("I2C_EVENT_SLAVE_RECEIVER_ADDRESS_MATCHED")
        ComboBox1.Items.Add("I2C_EVENT_SLAVE_TRANSMITTER_SECONDADDRESS_MATCHED")
        ComboBox1.Items.Add("I2C_EVENT_SLAVE_RECEIVER_SECONDADDRESS_MATCHED")
        ComboBox1.Items.Add("I2C_EVENT_SLAVE_GENERALCALLADDRESS_MATCHED")
        ComboBox1.Items.Add("I2C_EVENT_SLAVE_BYTE_RECEIVED")
        ' Items written as (EVENT | FLAG) are parenthesised OR expressions; they reach the
        ' generated call exactly as shown, parentheses included.
        ComboBox1.Items.Add("(I2C_EVENT_SLAVE_BYTE_RECEIVED | I2C_FLAG_DUALF)")
        ComboBox1.Items.Add("(I2C_EVENT_SLAVE_BYTE_RECEIVED | I2C_FLAG_GENCALL)")
        ComboBox1.Items.Add("I2C_EVENT_SLAVE_BYTE_TRANSMITTED")
        ComboBox1.Items.Add("(I2C_EVENT_SLAVE_BYTE_TRANSMITTED | I2C_FLAG_DUALF)")
        ComboBox1.Items.Add("(I2C_EVENT_SLAVE_BYTE_TRANSMITTED | I2C_FLAG_GENCALL)")
        ComboBox1.Items.Add("I2C_EVENT_SLAVE_ACK_FAILURE")
        ComboBox1.Items.Add("I2C_EVENT_SLAVE_STOP_DETECTED")
        ComboBox1.Items.Add("I2C_EVENT_MASTER_MODE_SELECT")
        ComboBox1.Items.Add("I2C_EVENT_MASTER_TRANSMITTER_MODE_SELECTED")
        ComboBox1.Items.Add("I2C_EVENT_MASTER_RECEIVER_MODE_SELECTED")
        ComboBox1.Items.Add("I2C_EVENT_MASTER_BYTE_RECEIVED")
        ComboBox1.Items.Add("I2C_EVENT_MASTER_BYTE_TRANSMITTING")
        ComboBox1.Items.Add("I2C_EVENT_MASTER_BYTE_TRANSMITTED")
        ComboBox1.Items.Add("I2C_EVENT_MASTER_MODE_ADDRESS10")
        ComboBox1.Location = New System.Drawing.Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(340, 50)
        ' Preselecting index 0 means Text is not empty unless the user clears it.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_I2C_CheckEvent()
        ' The generated snippet declares the result variable first, so each click emits both a
        ' declaration and the assignment.
        Dim Code As String = "ErrorStatus Status;" & vbCrLf & "Status = I2C_CheckEvent("
        If RadioBtn1.Checked = True Then
            Code = Code + "I2C1,"
        Else
            Code = Code + "I2C2,"
        End If

        ' Text, not SelectedIndex, supplies the argument: choosing item 6 with I2C1 yields Status
        ' = I2C_CheckEvent(I2C1,(I2C_EVENT_SLAVE_BYTE_RECEIVED | I2C_FLAG_DUALF));. Text typed
        ' into the editable box is copied the same way.
        Code = Code + ComboBox1.Text + ");"

        Code = Code + "//检查最近一次I2C事件" + vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub
End Module

''' <summary>
''' Lays out a form for the C call I2C_AcknowledgeConfig and generates that call as text.
''' Layout_I2C_AcknowledgeConfig puts a signature label, an I2C1/I2C2 radio pair, an ENABLE/DISABLE
''' combo box and a return-value label on MainForm.Panel1, keeping them in module fields.
''' Creat_I2C_AcknowledgeConfig reads those fields back and appends the call to MainForm.TextBox1.
''' The fields are shared by all partial files of this module, so the Creat_ routine reads whatever
''' the most recent Layout_ call stored there.
''' </summary>
Module Code_I2C
    ''' <summary>
    ''' Shared controls. A Layout_ routine replaces the ones it uses with new instances, so these
    ''' starting objects are only read if a Creat_ routine runs before any layout.
    ''' </summary>
    Dim Name As New Label
    Dim Group1 As New GroupBox
    Dim Group2 As New GroupBox
    Dim Group3 As New GroupBox
    Dim Group4 As New GroupBox
    Dim Return_Text As New Label
    Dim RadioBtn1 As New RadioButton
    Dim RadioBtn2 As New RadioButton
    Dim ComboBox1 As New ComboBox
    Dim ComboBox2 As New ComboBox

    Sub Layout_I2C_AcknowledgeConfig()
        Name = New Label
        Name.Text = "void  I2C_AcknowledgeConfig (I2C_TypeDef *I2Cx, FunctionalState NewState) " + vbCrLf + vbCrLf + _
        "描述：使能或者失能指定I2C的应答功能"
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
        Group2.Text = "参数2：应答的新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New System.Drawing.Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_I2C_AcknowledgeConfig()
        Dim Code As String = "I2C_AcknowledgeConfig("
        If RadioBtn1.Checked = True Then
            Code = Code + "I2C1,"
        Else
            Code = Code + "I2C2,"
        End If
        ' Index 0 is the first item, ENABLE; any other index, including -1, emits DISABLE.
        If ComboBox1.SelectedIndex = 0 Then
            Code = Code + "ENABLE);"
        Else
            Code = Code + "DISABLE);"
        End If
        Code = Code + "//使能或者失能指定I2C的应答功能" + vbCrLf
        ' Code already ends in vbCrLf, so the second one leaves a blank line after each generated
        ' call.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub
End Module

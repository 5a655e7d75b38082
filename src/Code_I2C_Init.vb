' Lays out a larger form for I2C_Init and generates a full structure setup followed by the call.
' Layout_I2C_Init places combo boxes and text boxes for mode, duty cycle, own address,
' acknowledge, address width and clock speed inside Group2. Creat_I2C_Init emits an
' I2C_InitTypeDef declaration, one assignment per member in that order, and finally I2C_Init with
' the structure's address. Combo selections go through fixed index mappings, while text box
' contents are pasted in unchanged.
Partial Module Code_I2C
    ''' <summary>
    ''' These fields join the module-wide set; the layout below uses Label1 to Label6, TextBox1,
    ''' TextBox2 and ComboBox1, 2, 4 and 5.
    ''' </summary>
    Dim Label1 As New Label
    Dim Label2 As New Label
    Dim Label3 As New Label
    Dim Label4 As New Label
    Dim Label5 As New Label
    Dim Label6 As New Label
    Dim Label7 As New Label
    Dim Label8 As New Label
    Dim Label9 As New Label
    Dim Label10 As New Label
    Dim Label11 As New Label

    ''' <summary>
    ''' This TextBox1 is the module's own field, separate from MainForm.TextBox1 where output goes;
    ''' the output write in Creat_I2C_Init qualifies it with MainForm.
    ''' </summary>
    Dim TextBox1 As New TextBox
    Dim TextBox2 As New TextBox
    Dim TextBox3 As New TextBox
    Dim TextBox4 As New TextBox
    Dim TextBox5 As New TextBox
    Dim TextBox6 As New TextBox

    Dim ComboBox3 As New ComboBox
    Dim ComboBox4 As New ComboBox
    Dim ComboBox5 As New ComboBox
    Dim ComboBox6 As New ComboBox
    Dim ComboBox7 As New ComboBox
    Dim ComboBox8 As New ComboBox
    Dim ComboBox9 As New ComboBox
    Dim ComboBox10 As New ComboBox

    Sub Layout_I2C_Init()
        Name = New Label
        Name.Text = "void  I2C_Init (I2C_TypeDef *I2Cx, I2C_InitTypeDef *I2C_InitStruct) " & vbCrLf & vbCrLf & _
        "描述：初始化I2C"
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
        Group2.Size = New System.Drawing.Size(530, 120)
        Group2.Text = "参数2：外设I2C的配置信息"
        MainForm.Panel1.Controls.Add(Group2)

        Label1 = New Label
        Label1.Text = "模式:"
        Label1.Location = New System.Drawing.Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("I2C模式")
        ComboBox1.Items.Add("SMBus设备模式")
        ComboBox1.Items.Add("SMBus主控模式")
        ComboBox1.Location = New System.Drawing.Point(45, 20)
        ComboBox1.Size = New System.Drawing.Size(180, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Label2 = New Label
        Label2.Text = "I2C的占空比:"
        Label2.Location = New System.Drawing.Point(250, 23)
        Label2.AutoSize = True
        Group2.Controls.Add(Label2)

        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("快速模式Tlow/Thigh = 16/9")
        ComboBox2.Items.Add("快速模式Tlow / Thigh = 2")
        ComboBox2.Location = New System.Drawing.Point(333, 20)
        ComboBox2.Size = New System.Drawing.Size(190, 40)
        ' Unlike the other combos, this one starts at index 1, so the default duty cycle is
        ' I2C_DutyCycle_2.
        ComboBox2.SelectedIndex = 1
        ComboBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox2)

        Label3 = New Label
        Label3.Text = "设备自身地址:"
        Label3.Location = New System.Drawing.Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)

        TextBox1 = New TextBox
        ' The address is free text inserted verbatim after I2C_OwnAddress1 = , so it must already
        ' be valid C, as the default 0x0010 is.
        TextBox1.Text = "0x0010"
        TextBox1.Location = New System.Drawing.Point(90, 50)
        TextBox1.Width = 80
        TextBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(TextBox1)

        Label4 = New Label
        Label4.Text = "应答（ACK）:"
        Label4.Location = New System.Drawing.Point(190, 53)
        Label4.AutoSize = True
        Group2.Controls.Add(Label4)

        ComboBox4 = New ComboBox
        ComboBox4.Items.Add("使能应答")
        ComboBox4.Items.Add("失能应答")
        ComboBox4.Location = New System.Drawing.Point(273, 50)
        ComboBox4.Size = New System.Drawing.Size(100, 20)
        ComboBox4.SelectedIndex = 0
        ComboBox4.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox4)

        Label5 = New Label
        Label5.Text = "应答地址位数:"
        Label5.Location = New System.Drawing.Point(6, 83)
        Label5.AutoSize = True
        Group2.Controls.Add(Label5)

        ComboBox5 = New ComboBox
        ComboBox5.Items.Add("应答7位地址")
        ComboBox5.Items.Add("应答10位地")
        ComboBox5.Location = New System.Drawing.Point(100, 80)
        ComboBox5.Size = New System.Drawing.Size(100, 20)
        ComboBox5.SelectedIndex = 0
        ComboBox5.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox5)

        Label6 = New Label
        Label6.Text = "时钟频率(<=400kHZ):"
        Label6.Location = New System.Drawing.Point(200, 83)
        Label6.AutoSize = True
        Group2.Controls.Add(Label6)

        TextBox2 = New TextBox
        ' This value is also inserted verbatim as I2C_ClockSpeed; the 400 kHz ceiling is stated
        ' only in the label and in the generated comment.
        TextBox2.Text = "200000"
        TextBox2.Location = New System.Drawing.Point(350, 80)
        TextBox2.Width = 80
        TextBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(TextBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.Size = New System.Drawing.Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_I2C_Init()
        ' With all defaults the output is, line by line: the declaration, I2C_Mode_I2C,
        ' I2C_DutyCycle_2, I2C_OwnAddress1 = 0x0010, I2C_Ack_Enable, I2C_AcknowledgedAddress_7bit,
        ' I2C_ClockSpeed = 200000, then I2C_Init(I2C1,&I2C_InitStructure);.
        Dim Code As String = "I2C_InitTypeDef I2C_InitStructure;" & vbCrLf & "I2C_InitStructure.I2C_Mode = "
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code = Code & "I2C_Mode_I2C;"
            Case 1
                Code = Code & "I2C_Mode_SMBusDevice;"
            Case 2
                Code = Code & "I2C_Mode_SMBusHost;"
            Case Else
                Code = "bug"
        End Select

        ' Each member line ends with // plus the combo's visible text, so the generated comments
        ' are the option names; the next member's assignment starts on the following line.
        Code = Code & "//" & ComboBox1.Text & vbCrLf & "I2C_InitStructure.I2C_DutyCycle = "
        If ComboBox2.SelectedIndex = 0 Then
            Code = Code & "I2C_DutyCycle_16_9;"
        Else
            Code = Code & "I2C_DutyCycle_2;"
        End If
        Code = Code & "//" & ComboBox2.Text & vbCrLf & "I2C_InitStructure.I2C_OwnAddress1 = "
        Code = Code & TextBox1.Text & ";"
        Code = Code & "//设备自身地址" & vbCrLf & "I2C_InitStructure.I2C_Ack = "
        Select Case ComboBox4.SelectedIndex
            Case 0
                Code = Code & "I2C_Ack_Enable;"
            Case 1
                Code = Code & "I2C_Ack_Disable;"
            Case Else
                Code = "bug"
        End Select

        Code = Code & "//" & ComboBox4.Text & vbCrLf & "I2C_InitStructure.I2C_AcknowledgedAddress = "
        ' This is a two-way choice: index 0 is 7-bit and any other index is 10-bit.
        If ComboBox5.SelectedIndex = 0 Then
            Code = Code & "I2C_AcknowledgedAddress_7bit;"
        Else
            Code = Code & "I2C_AcknowledgedAddress_10bit;"
        End If

        Code = Code & "//" & ComboBox5.Text & vbCrLf & "I2C_InitStructure.I2C_ClockSpeed = "
        Code = Code & TextBox2.Text & ";//设置时钟频率,这个值不能高于400KHz"

        ' The radio buttons are read only here, at the end, because the I2C_Init call is emitted
        ' after all structure fields are assigned.
        Code = Code & vbCrLf & "I2C_Init("
        If RadioBtn1.Checked = True Then
            Code = Code + "I2C1,"
        Else
            Code = Code + "I2C2,"
        End If
        ' The & before I2C_InitStructure passes the structure's address, matching the pointer
        ' parameter in the signature label.
        Code = Code & "&I2C_InitStructure);//初始化配置" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub
End Module

''' <summary>
''' Builds input panels for three debug-MCU library calls and generates matching C source text from
''' them. Each Layout_ routine creates fresh labels (and, for DBGMCU_Config, group boxes holding
''' combo boxes) and adds them to MainForm.Panel1. The paired Creat_ routine reads the current
''' selections and appends one call, with a trailing descriptive comment, to MainForm.TextBox1.
''' Creat_DBGMCU_Config reads ComboBox1 and ComboBox2, so Layout_DBGMCU_Config must have run first
''' to fill them and select index 0.
''' </summary>
Module Code_DBGMCU
    ''' <summary>
    ''' Name and Return_Text are replaced with new Label instances by every Layout_ routine, and
    ''' this module never removes the earlier instances from the panel.
    ''' </summary>
    Dim Name As New Label
    Dim Return_Text As New Label
    Dim Label1 As Label = New Label, Label2 As Label = New Label, Label3 As Label = New Label
    Dim Label4 As Label = New Label, Label5 As Label = New Label, Label6 As Label = New Label
    Dim Label7 As Label = New Label, Label8 As Label = New Label, Label9 As Label = New Label
    Dim Label10 As Label = New Label, Label11 As Label = New Label

    Dim Group1 As New GroupBox, Group2 As New GroupBox, Group3 As New GroupBox
    Dim Group4 As New GroupBox

    Dim RadioBtn1 As New RadioButton, RadioBtn2 As New RadioButton
    Dim ComboBox_Name As New ComboBox, ComboBox1 As New ComboBox
    Dim ComboBox2 As New ComboBox, ComboBox3 As New ComboBox, ComboBox4 As New ComboBox
    Dim ComboBox5 As New ComboBox, ComboBox6 As New ComboBox, ComboBox7 As New ComboBox
    Dim ComboBox8 As New ComboBox, ComboBox9 As New ComboBox, ComboBox10 As New ComboBox

    Dim TextBox1 As New TextBox, TextBox2 As New TextBox, TextBox3 As New TextBox
    Dim TextBox4 As New TextBox, TextBox5 As New TextBox, TextBox6 As New TextBox

    ''' <summary>
    ''' Stacks the controls vertically: the signature label at y=10, the first parameter group at
    ''' y=90, the second at y=150 and the return-value label at y=300.
    ''' </summary>
    Sub Layout_DBGMCU_Config()
        Name = New Label
        Name.Text = "void  DBGMCU_Config (uint32_t DBGMCU_Periph, FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：配置指定的外设和低功耗模式行为当MCU处于调试模式"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size() = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size() = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：指定外设和低功耗模式"
        MainForm.Panel1.Controls.Add(Group1)

        ' Item order is what Creat_DBGMCU_Config relies on, because the Nth item maps to Case N
        ' there. For example, index 10 (I2C1 SMBUS) emits DBGMCU_I2C1_SMBUS. The timers are not in
        ' numeric order, since TIM15 to TIM17 sit before TIM9 to TIM14. Adding or reordering items
        ' needs the same change in that Select Case.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("保持调试器连接当处于睡眠模式")
        ComboBox1.Items.Add("保持调试器连接当处于停止模式")
        ComboBox1.Items.Add("保持调试器连接当处于待机模式")
        ComboBox1.Items.Add("调试IWDG停止当内核停止时")
        ComboBox1.Items.Add("调试WWDG停止当内核停止时")
        ComboBox1.Items.Add("定时器1计数停止当内核停止时")
        ComboBox1.Items.Add("定时器2计数停止当内核停止时")
        ComboBox1.Items.Add("定时器3计数停止当内核停止时")
        ComboBox1.Items.Add("定时器4计数停止当内核停止时")
        ComboBox1.Items.Add("调试CAN1停止当内核停止时")
        ComboBox1.Items.Add("I2C1 SMBUS超时模式停止当内核停止时")
        ComboBox1.Items.Add("I2C2 SMBUS超时模式停止当内核停止时")
        ComboBox1.Items.Add("定时器5计数停止当内核停止时")
        ComboBox1.Items.Add("定时器6计数停止当内核停止时")
        ComboBox1.Items.Add("定时器7计数停止当内核停止时")
        ComboBox1.Items.Add("定时器8计数停止当内核停止时")
        ComboBox1.Items.Add("调试CAN2停止当内核停止时")
        ComboBox1.Items.Add("定时器15计数停止当内核停止时")
        ComboBox1.Items.Add("定时器16计数停止当内核停止时")
        ComboBox1.Items.Add("定时器17计数停止当内核停止时")
        ComboBox1.Items.Add("定时器9计数停止当内核停止时")
        ComboBox1.Items.Add("定时器10计数停止当内核停止时")
        ComboBox1.Items.Add("定时器11计数停止当内核停止时")
        ComboBox1.Items.Add("定时器12计数停止当内核停止时")
        ComboBox1.Items.Add("定时器13计数停止当内核停止时")
        ComboBox1.Items.Add("定时器14计数停止当内核停止时")
        ComboBox1.Location = New System.Drawing.Point(6, 20)
        ComboBox1.Size() = New System.Drawing.Size(258, 50)
        ' Starting at index 0 gives the generator a matching Case straight away. If SelectedIndex
        ' ever becomes -1, no Case matches and no first argument is written.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)
        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size() = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使能")
        ComboBox2.Items.Add("失能")
        ComboBox2.Location = New System.Drawing.Point(6, 20)
        ComboBox2.Size() = New System.Drawing.Size(258, 50)
        ' Index 0 (使能) becomes ENABLE and index 1 (失能) becomes DISABLE in the generated call.
        ComboBox2.SelectedIndex = 0

        ComboBox2.BackColor = My_Color
        Group2.Controls.Add(ComboBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Builds the call by concatenation: the first Select appends the constant with its trailing
    ''' comma, and the second supplies the last argument and ");". For example, index 5 with index 1
    ''' gives "DBGMCU_Config(DBGMCU_TIM1_STOP,DISABLE);" followed by the description comment.
    ''' </summary>
    Sub Creat_DBGMCU_Config()
        Dim str As String
        str = "DBGMCU_Config("
        Select Case ComboBox1.SelectedIndex
            Case 0
                str = str + "DBGMCU_SLEEP,"
            Case 1
                str = str + "DBGMCU_STOP,"
            Case 2
                str = str + "DBGMCU_STANDBY,"
            Case 3
                str = str + "DBGMCU_IWDG_STOP,"
            Case 4
                str = str + "DBGMCU_WWDG_STOP,"
            Case 5
                str = str + "DBGMCU_TIM1_STOP,"
            Case 6
                str = str + "DBGMCU_TIM2_STOP,"
            Case 7
                str = str + "DBGMCU_TIM3_STOP,"
            Case 8
                str = str + "DBGMCU_TIM4_STOP,"
            Case 9
                str = str + "DBGMCU_CAN1_STOP,"
            Case 10
                str = str + "DBGMCU_I2C1_SMBUS,"
            Case 11
                str = str + "DBGMCU_I2C2_SMBUS,"

            Case 12
                str = str + "DBGMCU_TIM5_STOP,"
            Case 13
                str = str + "DBGMCU_TIM6_STOP,"
            Case 14
                str = str + "DBGMCU_TIM7_STOP,"
            Case 15
                str = str + "DBGMCU_TIM8_STOP,"
            Case 16
                str = str + "DBGMCU_CAN2_STOP,"

            Case 17
                str = str + "DBGMCU_TIM15_STOP,"
            Case 18
                str = str + "DBGMCU_TIM16_STOP,"
            Case 19
                str = str + "DBGMCU_TIM17_STOP,"

            Case 20
                str = str + "DBGMCU_TIM9_STOP,"
            Case 21
                str = str + "DBGMCU_TIM10_STOP,"
            Case 22
                str = str + "DBGMCU_TIM11_STOP,"
            Case 23
                str = str + "DBGMCU_TIM12_STOP,"
            Case 24
                str = str + "DBGMCU_TIM13_STOP,"
            Case 25
                str = str + "DBGMCU_TIM14_STOP,"


        End Select
        ' Only indexes 0 and 1 exist, so any other value leaves the call without its closing
        ' argument.
        Select Case ComboBox2.SelectedIndex
            Case 0
                str = str + "ENABLE);"
            Case 1
                str = str + "DISABLE);"
        End Select
        ' The C comment goes on the same line right after the semicolon. The vbCrLf here, plus the
        ' one added below, leaves a blank line between generated snippets.
        str += "//配置指定的外设和低功耗模式行为当MCU处于调试模式" & vbCrLf
        ' Appends rather than replaces, so repeated generation accumulates calls in the output box
        ' in order.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str + vbCrLf
    End Sub

    ''' <summary>
    ''' The function takes no parameters, so only the signature label and the return-value label are
    ''' shown.
    ''' </summary>
    Sub Layout_DBGMCU_GetDEVID()
        Name = New Label
        Name.Text = "uint32_t  DBGMCU_GetDEVID (void) " & vbCrLf & vbCrLf & "描述：返回设备标识符"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size() = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：标识符"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    ''' <summary>
    ''' Each invocation emits its own declaration of ID_Val, which is the same name that
    ''' Creat_DBGMCU_GetREVID declares. Generating both, or either one twice, therefore puts
    ''' repeated declarations in the output text.
    ''' </summary>
    Sub Creat_DBGMCU_GetDEVID()
        Dim str As String
        ' The declaration and the assignment are split by vbCrLf, so the descriptive comment lands
        ' on the assignment line.
        str = "uint32_t ID_Val;" & vbCrLf & "ID_Val = DBGMCU_GetDEVID();"
        str += "//返回设备标识符" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str + vbCrLf
    End Sub

    ''' <summary>
    ''' The layout is the same as Layout_DBGMCU_GetDEVID, with only the signature and description
    ''' text changed.
    ''' </summary>
    Sub Layout_DBGMCU_GetREVID()
        Name = New Label
        Name.Text = "uint32_t  DBGMCU_GetREVID (void) " & vbCrLf & vbCrLf & "描述：返回设备版本标识符"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size() = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：标识符"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    ''' <summary>
    ''' Follows the same two-line pattern as Creat_DBGMCU_GetDEVID and also stores the result in
    ''' ID_Val.
    ''' </summary>
    Sub Creat_DBGMCU_GetREVID()
        Dim str As String
        str = "uint32_t ID_Val;" & vbCrLf & "ID_Val = DBGMCU_GetREVID();"
        str += "//返回设备版本标识符" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str + vbCrLf
    End Sub


End Module

' Builds Windows Forms input panels and generates C call text for four timer library functions:
' the fast-feature setting for compare channels 2, 3 and 4, and the output-compare initialisation
' of channel 1. Each function has a Layout_ sub that creates controls on MainForm.Panel1 and
' stores them in shared module-level fields (Name, Group1, Group2, ComboBox_Name, ComboBox1 to
' ComboBox8, TextBox1, Label1 to Label8, Return_Text), plus a Creat_ sub that reads those same
' fields and appends generated source to MainForm.TextBox1. A function's Layout_ sub must
' therefore run before its Creat_ sub. If another Layout_ ran in between, Creat_ reads that
' layout's controls instead. The Layout_ subs only add controls; none of them removes existing
' ones from the panel.
Partial Module Code_TIM
    '发生器区域
    '################################开始
    '框架
    '下拉选择
    '输入框

    '*************************************************************************************************************
    ' TIM_OC2FastConfig    设置TIMx捕获比较2快速特征  
    '************************************************************************************************************* 

    Public Sub Layout_TIM_OC2FastConfig()

        ''函数名说明
        Name = New Label
        ' The two vbCrLf produce a blank line between the C prototype and the description, and the
        ' 530x80 size leaves room for both to wrap.
        Name.Text = "void  TIM_OC2FastConfig (TIM_TypeDef *TIMx, uint16_t TIM_OCFast) " & vbCrLf & vbCrLf & "描述：设置TIMx捕获比较2快速特征"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        ''参数1的说明并选择
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ' The choices are TIM1 to TIM5 from the loop, then TIM8, TIM9, TIM12 and TIM15, nine items
        ' in all. Creat_TIM_OC2FastConfig copies the chosen item's text straight into the call, so
        ' every item must be a valid C identifier.
        ComboBox_Name = New ComboBox
        For i As Byte = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Items.Add("TIM9")
        ComboBox_Name.Items.Add("TIM12")
        ComboBox_Name.Items.Add("TIM15")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ' Preselecting index 0 means the default output uses TIM1. A ComboBox with the default
        ' DropDown style also accepts typed text, and Creat_ copies that text as it stands.
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        '参数2的说明并选择
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：输出比较快速特征状态"
        MainForm.Panel1.Controls.Add(Group2)

        ' Item order is significant: Creat_TIM_OC2FastConfig maps index 0 to TIM_OCFast_Enable and
        ' index 1 to TIM_OCFast_Disable.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("输出比较快速特征性能使能")
        ComboBox1.Items.Add("输出比较快速特征性能失能")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        '返回值
        Return_Text = New Label
        ' The named C function returns void, so the label reports no return value.
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub


    ''' <summary>
    ''' Reads the controls created by Layout_TIM_OC2FastConfig. For example, TIM3 with the second
    ''' option gives "TIM_OC2FastConfig(TIM3, TIM_OCFast_Disable);" followed by the fixed //
    ''' comment.
    ''' </summary>
    Public Sub Creat_TIM_OC2FastConfig()
        Dim Creat_Text As String
        '生成代码
        Creat_Text = "TIM_OC2FastConfig("
        Creat_Text &= ComboBox_Name.Text & ", "
        ' Only indices 0 and 1 append the second argument and the closing ");". Any other index
        ' leaves the call text ending after "TIM3, ".
        Select Case ComboBox1.SelectedIndex
            Case 0
                Creat_Text &= "TIM_OCFast_Enable);"
            Case 1
                Creat_Text &= "TIM_OCFast_Disable);"
        End Select
        Creat_Text &= "//设置TIMx捕获比较2快速特征" & vbCrLf
        MainForm.TextBox1.Text &= Creat_Text & vbCrLf
    End Sub
    '################################结束

    '*************************************************************************************************************
    ' TIM_OC3FastConfig    设置TIMx捕获比较3快速特征
    '************************************************************************************************************* 

    Public Sub Layout_TIM_OC3FastConfig()

        ''函数名说明
        Name = New Label
        Name.Text = "void  TIM_OC3FastConfig (TIM_TypeDef *TIMx, uint16_t TIM_OCFast) " & vbCrLf & vbCrLf & "描述：设置TIMx捕获比较3快速特征"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        ''参数1的说明并选择
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ' Channel 3 offers a shorter list than channel 2: TIM1 to TIM5 plus TIM8, six items.
        ComboBox_Name = New ComboBox
        For i As Byte = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        '参数2的说明并选择
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：输出比较快速特征状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("输出比较快速特征性能使能")
        ComboBox1.Items.Add("输出比较快速特征性能失能")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        '返回值
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub


    ''' <summary>
    ''' Same construction as the channel 2 generator; only the function name and the trailing
    ''' comment differ.
    ''' </summary>
    Public Sub Creat_TIM_OC3FastConfig()
        Dim Creat_Text As String
        '生成代码
        Creat_Text = "TIM_OC3FastConfig("
        Creat_Text &= ComboBox_Name.Text & ", "
        ' As with channel 2, index 0 gives Enable, index 1 gives Disable, and any other index
        ' appends no argument.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Creat_Text &= "TIM_OCFast_Enable);"
            Case 1
                Creat_Text &= "TIM_OCFast_Disable);"
        End Select
        Creat_Text &= "//设置TIMx捕获比较3快速特征" & vbCrLf
        MainForm.TextBox1.Text &= Creat_Text & vbCrLf
    End Sub
    '################################结束

    '*************************************************************************************************************
    ' TIM_OC4FastConfig    设置TIMx捕获比较4快速特征
    '************************************************************************************************************* 

    Public Sub Layout_TIM_OC4FastConfig()

        ''函数名说明
        Name = New Label
        Name.Text = "void  TIM_OC4FastConfig (TIM_TypeDef *TIMx, uint16_t TIM_OCFast) " & vbCrLf & vbCrLf & "描述：设置TIMx捕获比较4快速特征"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        ''参数1的说明并选择
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ' Channel 4 uses the same six timers as channel 3.
        ComboBox_Name = New ComboBox
        For i As Byte = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        '参数2的说明并选择
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：输出比较快速特征状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("输出比较快速特征性能使能")
        ComboBox1.Items.Add("输出比较快速特征性能失能")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        '返回值
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub


    ''' <summary>
    ''' Mirrors Creat_TIM_OC3FastConfig with the OC4 function name, and uses the channel 4 layout's
    ''' ComboBox_Name and ComboBox1.
    ''' </summary>
    Public Sub Creat_TIM_OC4FastConfig()
        Dim Creat_Text As String
        '生成代码
        Creat_Text = "TIM_OC4FastConfig("
        Creat_Text &= ComboBox_Name.Text & ", "
        Select Case ComboBox1.SelectedIndex
            Case 0
                Creat_Text &= "TIM_OCFast_Enable);"
            Case 1
                Creat_Text &= "TIM_OCFast_Disable);"
        End Select
        Creat_Text &= "//设置TIMx捕获比较4快速特征" & vbCrLf
        MainForm.TextBox1.Text &= Creat_Text & vbCrLf
    End Sub
    '################################结束

    '*************************************************************************************************************
    ' TIM_OC1Init    根据TIM_OCInitStruct指定参数初始化定时器通道1  
    '************************************************************************************************************* 

    Public Sub Layout_TIM_OC1Init()

        ''函数名说明
        Name = New Label
        Name.Text = "void  TIM_OC1Init (TIM_TypeDef *TIMx, TIM_OCInitTypeDef *TIM_OCInitStruct) " & vbCrLf & vbCrLf & "描述：根据TIM_OCInitStruct指定参数初始化定时器通道1"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        ''参数1的说明并选择
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' Runs i from 1 to 17 and skips 6 and 7, giving 15 items: TIM1 to TIM5, then TIM8 to
        ' TIM17. Index 0 is TIM1.
        For i As Byte = 1 To 17
            If i <> 6 And i <> 7 Then
                ComboBox_Name.Items.Add("TIM" & i)
            End If
        Next

        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        '参数2的说明并选择
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        ' Group2 is 530x140 to fit four rows of label and field pairs, at y offsets 20, 50, 80 and
        ' 110 with two pairs per row.
        Group2.Size = New Size(530, 140)
        Group2.Text = "参数2：配置信息"
        MainForm.Panel1.Controls.Add(Group2)


        Label1 = New Label
        Label1.Text = "定时器模式:"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)
        ' Index order must match the Select in Creat_TIM_OC1Init: 0 Timing, 1 Active, 2 Inactive,
        ' 3 Toggle, 4 PWM1, 5 PWM2. Inserting or reordering items changes the mode that is
        ' generated.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("冻结模式")
        ComboBox1.Items.Add("强制为有效电平")
        ComboBox1.Items.Add("强制为无效电平")
        ComboBox1.Items.Add("翻转模式")
        ComboBox1.Items.Add("PWM模式1")
        ComboBox1.Items.Add("PWM模式2")
        ComboBox1.Location = New Point(80, 20)
        ComboBox1.Size = New Size(100, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)


        Label2 = New Label
        Label2.Text = "输出比较状态:"
        Label2.Location = New Point(250, 23)
        Label2.AutoSize = True
        Group2.Controls.Add(Label2)
        ' Index 0 produces TIM_OutputState_Enable and index 1 produces TIM_OutputState_Disable.
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使能")
        ComboBox2.Items.Add("失能")
        ComboBox2.Location = New Point(350, 20)
        ComboBox2.Size = New Size(120, 40)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group2.Controls.Add(ComboBox2)

        Label3 = New Label
        Label3.Text = "互补输出比较状态:"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)
        ' Controls the complementary output; index 0 maps to TIM_OutputNState_Enable and index 1
        ' to TIM_OutputNState_Disable.
        ComboBox3 = New ComboBox
        ComboBox3.Items.Add("使能")
        ComboBox3.Items.Add("失能")
        ComboBox3.Location = New Point(120, 50)
        ComboBox3.Size = New Size(80, 20)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = My_Color
        Group2.Controls.Add(ComboBox3)

        Label4 = New Label
        Label4.Text = "脉冲宽度(0-0xFFFF):"
        Label4.Location = New Point(250, 53)
        Label4.AutoSize = True
        Group2.Controls.Add(Label4)
        ' This is the module's own TextBox1, not MainForm.TextBox1, which receives the output. Its
        ' text is pasted unchanged into the TIM_Pulse assignment, so the default produces
        ' "TIM_OCInitStructure.TIM_Pulse = 0x00FF;". The pulse row uses this TextBox, and no
        ' ComboBox4 is created.
        TextBox1 = New TextBox
        TextBox1.Text = "0x00FF"
        TextBox1.Location = New Point(380, 50)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Label5 = New Label
        Label5.Text = "输出极性:"
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group2.Controls.Add(Label5)
        ' Index 0 yields TIM_OCPolarity_High and index 1 yields TIM_OCPolarity_Low. ComboBox6
        ' follows the same pattern for the OCN polarity.
        ComboBox5 = New ComboBox
        ComboBox5.Items.Add("高电平有效")
        ComboBox5.Items.Add("低电平有效")
        ComboBox5.Location = New Point(80, 80)
        ComboBox5.Size = New Size(100, 20)
        ComboBox5.SelectedIndex = 0
        ComboBox5.BackColor = My_Color
        Group2.Controls.Add(ComboBox5)

        Label6 = New Label
        Label6.Text = "互补输出极性:"
        Label6.Location = New Point(250, 83)
        Label6.AutoSize = True
        Group2.Controls.Add(Label6)
        ComboBox6 = New ComboBox
        ComboBox6.Items.Add("高电平有效")
        ComboBox6.Items.Add("低电平有效")
        ComboBox6.Location = New Point(340, 80)
        ComboBox6.Size = New Size(100, 20)
        ComboBox6.SelectedIndex = 0
        ComboBox6.BackColor = My_Color
        Group2.Controls.Add(ComboBox6)

        Label7 = New Label
        Label7.Text = "空闲时引脚状态:"
        Label7.Location = New Point(6, 113)
        Label7.AutoSize = True
        Group2.Controls.Add(Label7)
        ' Index 0, the high level, maps to TIM_OCIdleState_Set, and index 1 maps to Reset.
        ' ComboBox8 does the same for the complementary pin.
        ComboBox7 = New ComboBox
        ComboBox7.Items.Add("高电平")
        ComboBox7.Items.Add("低电平")
        ComboBox7.Location = New Point(110, 110)
        ComboBox7.Size = New Size(80, 20)
        ComboBox7.SelectedIndex = 0
        ComboBox7.BackColor = My_Color
        Group2.Controls.Add(ComboBox7)

        Label8 = New Label
        Label8.Text = "空闲时互补引脚状态:"
        Label8.Location = New Point(250, 113)
        Label8.AutoSize = True
        Group2.Controls.Add(Label8)
        ComboBox8 = New ComboBox
        ComboBox8.Items.Add("高电平")
        ComboBox8.Items.Add("低电平")
        ComboBox8.Location = New Point(370, 110)
        ComboBox8.Size = New Size(80, 20)
        ComboBox8.SelectedIndex = 0
        ComboBox8.BackColor = My_Color
        Group2.Controls.Add(ComboBox8)


        '返回值
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        ' Unlike the other layouts, which use AutoSize for this label, it gets a fixed 530x30
        ' size.
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)


    End Sub


    ''' <summary>
    ''' Generates a struct declaration, eight member assignments and the TIM_OC1Init call. Each
    ''' assignment ends with "//" plus the chosen item's visible text. With every default selected,
    ''' the first assignment line is "TIM_OCInitStructure.TIM_OCMode = TIM_OCMode_Timing;//冻结模式".
    ''' </summary>
    Public Sub Creat_TIM_OC1Init()
        Dim Creat_Text As String
        '生成代码
        Creat_Text = "TIM_OCInitTypeDef TIM_OCInitStructure;" & vbCrLf & "TIM_OCInitStructure.TIM_OCMode = "
        Select Case ComboBox1.SelectedIndex
            Case 0
                Creat_Text &= "TIM_OCMode_Timing;"
            Case 1
                Creat_Text &= "TIM_OCMode_Active;"
            Case 2
                Creat_Text &= "TIM_OCMode_Inactive;"
            Case 3
                Creat_Text &= "TIM_OCMode_Toggle;"
            Case 4
                Creat_Text &= "TIM_OCMode_PWM1;"
            Case 5
                Creat_Text &= "TIM_OCMode_PWM2;"
            ' For an index outside 0 to 5, such as -1 after typed text, the declaration and mode
            ' prefix built so far are replaced with "bug". The later fields still append to that
            ' replaced text.
            Case Else
                Creat_Text = "bug"
        End Select
        ' This appends the combo's display text, not the constant name, so the generated comment
        ' is in the UI language.
        Creat_Text &= "//" & ComboBox1.Text


        Creat_Text &= vbCrLf & "TIM_OCInitStructure.TIM_OutputState = "
        ' Case order does not affect the result, because SelectedIndex matches at most one case.
        Select Case ComboBox2.SelectedIndex
            Case 1
                Creat_Text &= "TIM_OutputState_Disable;"
            Case 0
                Creat_Text &= "TIM_OutputState_Enable;"

        End Select
        Creat_Text &= "//" & ComboBox2.Text

        Creat_Text &= vbCrLf & "TIM_OCInitStructure.TIM_OutputNState = "
        Select Case ComboBox3.SelectedIndex
            Case 1
                Creat_Text &= "TIM_OutputNState_Disable;"
            Case 0
                Creat_Text &= "TIM_OutputNState_Enable;"
        End Select
        Creat_Text &= "//" & ComboBox3.Text

        Creat_Text &= vbCrLf & "TIM_OCInitStructure.TIM_Pulse = "
        ' Pulse text is inserted verbatim with a semicolon added; an empty box yields "TIM_Pulse =
        ' ;".
        Creat_Text &= TextBox1.Text & ";"
        Creat_Text &= "//脉冲宽度,由这个设置占空比"

        Creat_Text &= vbCrLf & "TIM_OCInitStructure.TIM_OCPolarity = "
        ' For this and the following polarity and idle-state selects, any index other than 0 or 1
        ' appends no value before the // comment.
        Select Case ComboBox5.SelectedIndex

            Case 0
                Creat_Text &= "TIM_OCPolarity_High;"
            Case 1
                Creat_Text &= "TIM_OCPolarity_Low;"

        End Select
        Creat_Text &= "//" & ComboBox5.Text

        Creat_Text &= vbCrLf & "TIM_OCInitStructure.TIM_OCNPolarity = "
        Select Case ComboBox6.SelectedIndex
            Case 0
                Creat_Text &= "TIM_OCNPolarity_High;"
            Case 1
                Creat_Text &= "TIM_OCNPolarity_Low;"

        End Select
        Creat_Text &= "//" & ComboBox6.Text

        Creat_Text &= vbCrLf & "TIM_OCInitStructure.TIM_OCIdleState = "
        Select Case ComboBox7.SelectedIndex
            Case 0
                Creat_Text &= "TIM_OCIdleState_Set;"
            Case 1
                Creat_Text &= "TIM_OCIdleState_Reset;"

        End Select
        Creat_Text &= "//" & ComboBox7.Text

        Creat_Text &= vbCrLf & "TIM_OCInitStructure.TIM_OCNIdleState = "
        Select Case ComboBox8.SelectedIndex
            Case 0
                Creat_Text &= "TIM_OCNIdleState_Set;"
            Case 1
                Creat_Text &= "TIM_OCNIdleState_Reset;"

        End Select
        Creat_Text &= "//" & ComboBox8.Text

        ' The call takes the struct's address and uses the chosen timer's text. With defaults it
        ' reads "TIM_OC1Init(TIM1,&TIM_OCInitStructure);//初始化".
        Creat_Text &= vbCrLf & "TIM_OC1Init("
        Creat_Text &= ComboBox_Name.Text & ","
        Creat_Text &= "&TIM_OCInitStructure);//初始化" & vbCrLf
        ' The appended block gets a trailing blank line, like the fast-config generators, so
        ' consecutive generated blocks stay separated.
        MainForm.TextBox1.Text &= Creat_Text & vbCrLf
    End Sub
    '################################结束

End Module

' Builds input forms and generates C initialisation code for timer output-compare channels 2 and
' 3. Each Layout_ routine creates labels, group boxes, combo boxes and a text box inside
' MainForm.Panel1 and stores them in module-level fields shared across the partial module. The
' matching Creat_ routine later reads those same fields to produce a TIM_OCInitTypeDef setup block
' and a TIM_OCxInit call. So a Layout_ routine must run before its Creat_ routine, and no other
' layout may replace the fields in between. The generated text is appended to MainForm.TextBox1,
' so earlier output is kept.
Partial Module Code_TIM
    '**************************************
    'TIM_OC2Init
    '**************************************


    '输入布局
    Public Sub Layout_TIM_OC2Init()

        ' The shared Name field gets a new Label holding the C prototype and a description. The
        ' 80-pixel height fits the prototype, a blank line and the description, and the first
        ' group box starts at y=90, just below it.
        Name = New Label
        Name.Text = "void  TIM_OC2Init (TIM_TypeDef *TIMx, TIM_OCInitTypeDef *TIM_OCInitStruct) " + vbNewLine & vbNewLine + "描述：根据TIM_OCInitStruct指定参数初始化定时器通道2"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)


        ' Parameter 1 is the timer instance. Its ComboBox_Name text is later pasted verbatim as
        ' the first argument of the generated call.
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ' The loop concatenates the Byte counter onto "TIM", giving TIM1 to TIM5. Four more names
        ' are then added by hand, for nine entries in all.
        ComboBox_Name = New ComboBox
        For count As Byte = 1 To 5
            ComboBox_Name.Items.Add("TIM" & count)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Items.Add("TIM9")
        ComboBox_Name.Items.Add("TIM12")
        ComboBox_Name.Items.Add("TIM15")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ' Selecting index 0 (TIM1) makes sure the combo box has text even if the user never
        ' touches it, so the generated call always has a first argument.
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        ' Group2 holds four rows of controls at y=20, 50, 80 and 110 (a 30-pixel step). Its
        ' 140-pixel height ends at y=290, just above Return_Text at y=300.
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(530, 140)
        Group2.Text = "参数2：配置信息"
        MainForm.Panel1.Controls.Add(Group2)

        Label1 = New Label
        Label1.Text = "定时器模式:"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)

        ' The six entries must stay in this order. Creat_TIM_OC2Init maps SelectedIndex 0 to 5
        ' onto TIM_OCMode_Timing, Active, Inactive, Toggle, PWM1 and PWM2 in turn. Inserting or
        ' reordering items would silently change the emitted mode.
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

        ' The pulse width is a free-text box, not a combo box. Its text, default "0x00FF", is
        ' copied unchanged into the C assignment, so the user must type a valid C numeric literal.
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

        ' For both polarity boxes, index 0 emits the _High constant and index 1 the _Low constant.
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

        ' For both idle-state boxes, index 0 (high level) is emitted as the _Set constant and
        ' index 1 (low level) as _Reset.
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

        ' The return-value label sits at y=300, below Group2, and states that the function returns
        ' nothing.
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成代码
    Public Sub Creat_TIM_OC2Init()
        ' code_text is built up line by line. Each struct field gets a C assignment followed by a
        ' // comment copied from the selected combo box text. Only at the end is the whole block
        ' appended to the main output box.
        Dim code_text As String
        'TIM_OCInitTypeDef TIM_OCInitStructure;
        'TIM_OCInitStructure.TIM_OCMode = TIM_OCMode_PWM2;
        'TIM_OCInitStructure.TIM_OutputState = TIM_OutputState_Enable;
        'TIM_OCInitStructure.TIM_OutputNState = TIM_OutputNState_Disable;
        'TIM_OCInitStructure.TIM_Pulse = 0xFF;
        'TIM_OCInitStructure.TIM_OCPolarity = TIM_OCPolarity_High;
        'TIM_OCInitStructure.TIM_OCNPolarity = TIM_OCNPolarity_High;
        'TIM_OCInitStructure.TIM_OCIdleState = TIM_OCIdleState_Reset;
        'TIM_OCInitStructure.TIM_OCNIdleState = TIM_OCNIdleState_Reset;
        'TIM_OC2Init(TIM1,&TIM_OCInitStructure);

        'TIM_OCInitTypeDef TIM_OCInitStructure;//创建一个结构体
        code_text = "TIM_OCInitTypeDef TIM_OCInitStructure;" + vbNewLine
        'TIM_OCInitStructure.TIM_OCMode = TIM_OCMode_PWM2;
        code_text = code_text + "TIM_OCInitStructure.TIM_OCMode = "
        Select Case ComboBox1.SelectedIndex
            Case 0
                code_text = code_text + "TIM_OCMode_Timing;"
            Case 1
                code_text = code_text + "TIM_OCMode_Active;"
            Case 2
                code_text = code_text + "TIM_OCMode_Inactive;"
            Case 3
                code_text = code_text + "TIM_OCMode_Toggle;"
            Case 4
                code_text = code_text + "TIM_OCMode_PWM1;"
            Case 5
                code_text = code_text + "TIM_OCMode_PWM2;"
            Case Else
                code_text = "bug"
        End Select
        ' The visible Chinese item text becomes a C line comment, so the generated code records
        ' what the user picked in the form.
        code_text = code_text + "//" + ComboBox1.Text + vbNewLine
        'TIM_OCInitStructure.TIM_OutputState = TIM_OutputState_Enable;
        code_text = code_text + "TIM_OCInitStructure.TIM_OutputState = "
        ' Index 0 ("使能") maps to Enable and index 1 to Disable. ComboBox3 uses the same mapping
        ' for the complementary output.
        Select Case ComboBox2.SelectedIndex
            Case 1
                code_text = code_text + "TIM_OutputState_Disable;"
            Case 0
                code_text = code_text + "TIM_OutputState_Enable;"
        End Select
        code_text = code_text + "//" + ComboBox2.Text + vbNewLine
        'TIM_OCInitStructure.TIM_OutputNState = TIM_OutputNState_Disable;
        code_text = code_text + "TIM_OCInitStructure.TIM_OutputNState = "
        Select Case ComboBox3.SelectedIndex
            Case 1
                code_text = code_text + "TIM_OutputNState_Disable;"
            Case 0
                code_text = code_text + "TIM_OutputNState_Enable;"
        End Select
        code_text = code_text + "//" + ComboBox3.Text + vbNewLine
        'TIM_OCInitStructure.TIM_Pulse = 0x00FF;
        code_text = code_text + "TIM_OCInitStructure.TIM_Pulse = "
        ' Whatever is in TextBox1 is inserted between "= " and ";". With the default text the line
        ' reads "TIM_OCInitStructure.TIM_Pulse = 0x00FF;" followed by a fixed comment, not the box
        ' text.
        code_text = code_text + TextBox1.Text + ";"
        code_text = code_text + "//脉冲宽度,由这个设置占空比" + vbNewLine
        'TIM_OCInitStructure.TIM_OCPolarity = TIM_OCPolarity_High;
        code_text = code_text + "TIM_OCInitStructure.TIM_OCPolarity = "
        Select Case ComboBox5.SelectedIndex
            Case 0
                code_text = code_text + "TIM_OCPolarity_High;"
            Case 1
                code_text = code_text + "TIM_OCPolarity_Low;"
        End Select
        code_text = code_text + "//" + ComboBox5.Text + vbNewLine
        'TIM_OCInitStructure.TIM_OCNPolarity = TIM_OCNPolarity_High;
        code_text = code_text + "TIM_OCInitStructure.TIM_OCNPolarity = "
        Select Case ComboBox6.SelectedIndex
            Case 0
                code_text = code_text + "TIM_OCNPolarity_High;"
            Case 1
                code_text = code_text + "TIM_OCNPolarity_Low;"
        End Select
        code_text = code_text + "//" + ComboBox6.Text + vbNewLine
        'TIM_OCInitStructure.TIM_OCIdleState = TIM_OCIdleState_Reset;
        code_text = code_text + "TIM_OCInitStructure.TIM_OCIdleState = "
        ' Only indices 0 and 1 produce a constant here. They match the two items added to
        ' ComboBox7 in the layout.
        Select Case ComboBox7.SelectedIndex
            Case 0
                code_text = code_text + "TIM_OCIdleState_Set;"
            Case 1
                code_text = code_text + "TIM_OCIdleState_Reset;"
        End Select
        code_text = code_text + "//" + ComboBox7.Text + vbNewLine
        'TIM_OCInitStructure.TIM_OCNIdleState = TIM_OCNIdleState_Reset;
        code_text = code_text + "TIM_OCInitStructure.TIM_OCNIdleState = "
        Select Case ComboBox8.SelectedIndex
            Case 0
                code_text = code_text + "TIM_OCNIdleState_Set;"
            Case 1
                code_text = code_text + "TIM_OCNIdleState_Reset;"
        End Select
        ' No newline is added after the last field's comment. The next statement supplies it, so
        ' the call starts on its own line.
        code_text = code_text + "//" + ComboBox8.Text
        'TIM_OC2Init(TIM1,&TIM_OCInitStructure);
        code_text = code_text + vbNewLine + "TIM_OC2Init(" 'TIM_OC2Init(
        ' The selected timer name, for example "TIM8", becomes the first argument:
        ' TIM_OC2Init(TIM8,&TIM_OCInitStructure);.
        code_text = code_text + ComboBox_Name.Text + "," 'TIMX,
        code_text = code_text + "&TIM_OCInitStructure);//初始化" + vbNewLine
        ' The block is appended to the existing contents of MainForm.TextBox1, not written over
        ' them. The extra vbNewLine leaves a blank line between successive generated blocks.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + code_text + vbNewLine
    End Sub

    '**************************************
    'TIM_OC3Init
    '**************************************
    '输入布局
    Public Sub Layout_TIM_OC3Init()

        ' This layout repeats the channel 2 form with the same coordinates and field names. As a
        ' result, Creat_TIM_OC3Init can read the controls exactly as Creat_TIM_OC2Init does.
        Name = New Label
        Name.Text = "void  TIM_OC3Init (TIM_TypeDef *TIMx, TIM_OCInitTypeDef *TIM_OCInitStruct) " + vbNewLine & vbNewLine + "描述：根据TIM_OCInitStruct指定参数初始化定时器通道3"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)


        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ' Fields are reassigned to new controls here. Once this layout runs, the channel 2
        ' generator would read the channel 3 controls.
        ComboBox_Name = New ComboBox
        For count As Byte = 1 To 5
            ComboBox_Name.Items.Add("TIM" & count)
        Next
        ' The channel 3 list ends after TIM8: TIM1 to TIM5 plus TIM8, six entries. It offers fewer
        ' timers than the channel 2 list.
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(530, 140)
        Group2.Text = "参数2：配置信息"
        MainForm.Panel1.Controls.Add(Group2)

        Label1 = New Label
        Label1.Text = "定时器模式:"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)

        ' Item order is tied to the index-to-constant mapping in Creat_TIM_OC3Init. Keep both
        ' lists in step when editing.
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

        ' Same free-text pulse field as channel 2. Its label states a range of 0 to 0xFFFF, but
        ' the text is passed through as typed.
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

        ' Index 0 means high level and is emitted as TIM_OCIdleState_Set. Index 1 is emitted as
        ' TIM_OCIdleState_Reset.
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

        ' Return_Text is recreated at the same position as in the channel 2 layout, so both forms
        ' look identical apart from the title and timer list.
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '生成代码
    Public Sub Creat_TIM_OC3Init()
        ' The generation steps are the same as for channel 2 and emit the same struct assignments.
        ' Only the final call name changes, to TIM_OC3Init.
        Dim code_text As String
        'TIM_OCInitTypeDef TIM_OCInitStructure;
        'TIM_OCInitStructure.TIM_OCMode = TIM_OCMode_PWM2;
        'TIM_OCInitStructure.TIM_OutputState = TIM_OutputState_Enable;
        'TIM_OCInitStructure.TIM_OutputNState = TIM_OutputNState_Disable;
        'TIM_OCInitStructure.TIM_Pulse = 0xFF;
        'TIM_OCInitStructure.TIM_OCPolarity = TIM_OCPolarity_High;
        'TIM_OCInitStructure.TIM_OCNPolarity = TIM_OCNPolarity_High;
        'TIM_OCInitStructure.TIM_OCIdleState = TIM_OCIdleState_Reset;
        'TIM_OCInitStructure.TIM_OCNIdleState = TIM_OCNIdleState_Reset;
        'TIM_OC3Init(TIM1,&TIM_OCInitStructure);

        'TIM_OCInitTypeDef TIM_OCInitStructure;//创建一个结构体
        code_text = "TIM_OCInitTypeDef TIM_OCInitStructure;" + vbNewLine
        'TIM_OCInitStructure.TIM_OCMode = TIM_OCMode_PWM2;
        code_text = code_text + "TIM_OCInitStructure.TIM_OCMode = "
        ' Index 5 maps to TIM_OCMode_PWM2. Choosing "PWM模式2" therefore gives
        ' "TIM_OCInitStructure.TIM_OCMode = TIM_OCMode_PWM2;//PWM模式2".
        Select Case ComboBox1.SelectedIndex
            Case 0
                code_text = code_text + "TIM_OCMode_Timing;"
            Case 1
                code_text = code_text + "TIM_OCMode_Active;"
            Case 2
                code_text = code_text + "TIM_OCMode_Inactive;"
            Case 3
                code_text = code_text + "TIM_OCMode_Toggle;"
            Case 4
                code_text = code_text + "TIM_OCMode_PWM1;"
            Case 5
                code_text = code_text + "TIM_OCMode_PWM2;"
            Case Else
                code_text = "bug"
        End Select
        code_text = code_text + "//" + ComboBox1.Text + vbNewLine
        'TIM_OCInitStructure.TIM_OutputState = TIM_OutputState_Enable;
        code_text = code_text + "TIM_OCInitStructure.TIM_OutputState = "
        ' The cases are listed with 1 first, but the mapping is the same as in the layout: 0 means
        ' enable, 1 means disable.
        Select Case ComboBox2.SelectedIndex
            Case 1
                code_text = code_text + "TIM_OutputState_Disable;"
            Case 0
                code_text = code_text + "TIM_OutputState_Enable;"
        End Select
        code_text = code_text + "//" + ComboBox2.Text + vbNewLine
        'TIM_OCInitStructure.TIM_OutputNState = TIM_OutputNState_Disable;
        code_text = code_text + "TIM_OCInitStructure.TIM_OutputNState = "
        Select Case ComboBox3.SelectedIndex
            Case 1
                code_text = code_text + "TIM_OutputNState_Disable;"
            Case 0
                code_text = code_text + "TIM_OutputNState_Enable;"
        End Select
        code_text = code_text + "//" + ComboBox3.Text + vbNewLine
        'TIM_OCInitStructure.TIM_Pulse = 0x00FF;
        code_text = code_text + "TIM_OCInitStructure.TIM_Pulse = "
        ' The pulse text is concatenated without parsing. Typing 200 emits
        ' "TIM_OCInitStructure.TIM_Pulse = 200;".
        code_text = code_text + TextBox1.Text + ";"
        code_text = code_text + "//脉冲宽度,由这个设置占空比" + vbNewLine
        'TIM_OCInitStructure.TIM_OCPolarity = TIM_OCPolarity_High;
        code_text = code_text + "TIM_OCInitStructure.TIM_OCPolarity = "
        Select Case ComboBox5.SelectedIndex
            Case 0
                code_text = code_text + "TIM_OCPolarity_High;"
            Case 1
                code_text = code_text + "TIM_OCPolarity_Low;"
        End Select
        code_text = code_text + "//" + ComboBox5.Text + vbNewLine
        'TIM_OCInitStructure.TIM_OCNPolarity = TIM_OCNPolarity_High;
        code_text = code_text + "TIM_OCInitStructure.TIM_OCNPolarity = "
        Select Case ComboBox6.SelectedIndex
            Case 0
                code_text = code_text + "TIM_OCNPolarity_High;"
            Case 1
                code_text = code_text + "TIM_OCNPolarity_Low;"
        End Select
        code_text = code_text + "//" + ComboBox6.Text + vbNewLine
        'TIM_OCInitStructure.TIM_OCIdleState = TIM_OCIdleState_Reset;
        code_text = code_text + "TIM_OCInitStructure.TIM_OCIdleState = "
        ' Set and Reset follow the item order "高电平" then "低电平" in ComboBox7.
        Select Case ComboBox7.SelectedIndex
            Case 0
                code_text = code_text + "TIM_OCIdleState_Set;"
            Case 1
                code_text = code_text + "TIM_OCIdleState_Reset;"
        End Select
        code_text = code_text + "//" + ComboBox7.Text + vbNewLine
        'TIM_OCInitStructure.TIM_OCNIdleState = TIM_OCNIdleState_Reset;
        code_text = code_text + "TIM_OCInitStructure.TIM_OCNIdleState = "
        Select Case ComboBox8.SelectedIndex
            Case 0
                code_text = code_text + "TIM_OCNIdleState_Set;"
            Case 1
                code_text = code_text + "TIM_OCNIdleState_Reset;"
        End Select
        code_text = code_text + "//" + ComboBox8.Text
        'TIM_OC3Init(TIM1,&TIM_OCInitStructure);
        code_text = code_text + vbNewLine + "TIM_OC3Init(" 'TIM_OC3Init(
        ' The selected timer text becomes the first argument. With the default TIM1 the call is
        ' TIM_OC3Init(TIM1,&TIM_OCInitStructure);.
        code_text = code_text + ComboBox_Name.Text + "," 'TIMX,
        code_text = code_text + "&TIM_OCInitStructure);//初始化" + vbNewLine
        ' Like the channel 2 generator, this appends to the shared output box. Running it twice in
        ' a row produces two separate blocks, each declaring TIM_OCInitStructure.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + code_text + vbNewLine
    End Sub
    '*************************************

End Module

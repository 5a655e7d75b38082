' Builds, for six timer library calls, a parameter panel on MainForm.Panel1 and a matching C
' snippet appended to MainForm.TextBox1. Each region pairs a Layout_ method with a Creat_ method.
' The Layout_ method creates labels, group boxes, combo boxes and text boxes and stores them in
' module-level fields such as Name, Group1, ComboBox_Name, ComboBox1 to ComboBox4 and TextBox1.
' The Creat_ method then reads those same fields back to write the call. Because every region
' reuses the same field names, a region's Layout_ method has to run before its Creat_ method;
' otherwise Creat_ reads whatever controls the fields last held. Selected combo indices are mapped
' to library constants, and text box contents are copied into the code as typed.
Partial Module Code_TIM
    
#Region " void  TIM_OCStructInit (TIM_OCInitTypeDef *TIM_OCInitStruct) "

    ''' <summary>
    ''' The function takes no choices, so only the signature label and the return label are created,
    ''' and Creat_TIM_OCStructInit reads no fields at all.
    ''' </summary>
    Public Sub Layout_TIM_OCStructInit()
        '------------------描述---------------------------------
        Name = New Label()
        ' The label puts the C signature, then a blank line, then the description; the 530x80 size
        ' leaves room for a long signature to wrap.
        Name.Text = "void  TIM_OCStructInit (TIM_OCInitTypeDef *TIM_OCInitStruct) " & vbCrLf & vbCrLf & "描述：把TIM_OCInitStruct中的每一个参数按缺省值填入"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        '-------------------------------返回值------------------------------------
        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        ' y=300 keeps the return label at the same spot used by every region, below where
        ' parameter groups sit in the other layouts.
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Public Sub Creat_TIM_OCStructInit()
        ' The declaration and the call are joined by vbCrLf, but the call line has none at its
        ' end, so the "//" description added next lands on the same line as the call.
        Dim text As String = "TIM_OCInitTypeDef TIM_OCInitStructure;" & vbCrLf & "TIM_OCStructInit(& TIM_OCInitStructure);"
        text += "//把TIM_OCInitStruct中的每一个参数按缺省值填入" & vbCrLf

        ' text already ends with vbCrLf, so the extra one leaves a blank line between this snippet
        ' and the next one appended to the output box.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & text & vbCrLf
    End Sub
#End Region

#Region " void  TIM_PrescalerConfig (TIM_TypeDef *TIMx, uint16_t Prescaler, uint16_t TIM_PSCReloadMode) "

    ''' <summary>
    ''' Builds three stacked groups, for timer, prescaler value and reload mode, whose controls
    ''' Creat_TIM_PrescalerConfig later reads through the shared fields.
    ''' </summary>
    Public Sub Layout_TIM_PrescalerConfig()
        '------------------描述---------------------------------
        Name = New Label()
        Name.Text = "void  TIM_PrescalerConfig (TIM_TypeDef *TIMx, uint16_t Prescaler, uint16_t TIM_PSCReloadMode) " & vbCrLf & vbCrLf & "描述：设置TIMx预分频"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        '------------------参数1--选择定时器------------------------------------
        Group1 = New GroupBox()
        ' Groups start at y=90, 150 and 210 with height 50, so each leaves a 10-pixel gap; for
        ' example 90+50=140, and the next begins at 150.
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox()
        ' The Byte loop runs from 1 to 17 inclusive, giving 17 items TIM1 through TIM17, with
        ' index 0 being TIM1.
        For i As Byte = 1 To 17
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ' Preselecting index 0 makes ComboBox_Name.Text read "TIM1" even if the user never opens
        ' the list.
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        '------------------参数2--分频寄存器值------------------------------------
        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：分频寄存器值"
        MainForm.Panel1.Controls.Add(Group2)

        TextBox1 = New TextBox()
        ' Left unchanged, this default is written straight into the call, giving
        ' TIM_PrescalerConfig(TIM1, 0x0010, ...).
        TextBox1.Text = "0x0010"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        '------------------参数3--预分频重载模式------------------------------------
        Group3 = New GroupBox()
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：预分频重载模式"
        MainForm.Panel1.Controls.Add(Group3)

        ComboBox2 = New ComboBox()
        ' Item order matters: Creat_TIM_PrescalerConfig maps index 0 to TIM_PSCReloadMode_Update
        ' and index 1 to TIM_PSCReloadMode_Immediate.
        ComboBox2.Items.Add("预分频值在更新事件装入")
        ComboBox2.Items.Add("预分频值即时装入")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group3.Controls.Add(ComboBox2)

        '------------------返回值------------------------------------
        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' ComboBox_Name, TextBox1 and ComboBox2 are taken from whatever Layout_TIM_PrescalerConfig
    ''' last stored. With all defaults this emits "TIM_PrescalerConfig(TIM1, 0x0010,
    ''' TIM_PSCReloadMode_Update);" followed by the description comment.
    ''' </summary>
    Public Sub Creat_TIM_PrescalerConfig()
        Dim text As String = "TIM_PrescalerConfig("
        ' Text is used rather than SelectedIndex, so the displayed timer name becomes the first
        ' argument exactly as shown in the box.
        text += ComboBox_Name.Text & ", "
        text += TextBox1.Text & ", "

        ' The closing parenthesis and semicolon live inside each case string, so they are written
        ' only when the index is 0 or 1.
        Select Case ComboBox2.SelectedIndex
            Case 0 : text += "TIM_PSCReloadMode_Update);"
            Case 1 : text += "TIM_PSCReloadMode_Immediate);"
        End Select

        text += "//设置TIMx预分频" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & text & vbCrLf
    End Sub
#End Region

#Region " void  TIM_PWMIConfig (TIM_TypeDef *TIMx, TIM_ICInitTypeDef *TIM_ICInitStruct) "

    ''' <summary>
    ''' Offers a narrower list of nine timers, and sets up the second parameter as a structure that
    ''' Creat_TIM_PWMIConfig fills in field by field.
    ''' </summary>
    Public Sub Layout_TIM_PWMIConfig()
        '------------------描述---------------------------------
        Name = New Label()
        Name.Text = "void  TIM_PWMIConfig (TIM_TypeDef *TIMx, TIM_ICInitTypeDef *TIM_ICInitStruct) " & vbCrLf & vbCrLf & "描述：配置TIM外设用于测量外部PWM信号"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        '------------------参数1--选择定时器------------------------------------
        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox()
        ' The loop supplies TIM1 to TIM5; TIM8, TIM9, TIM12 and TIM15 are then added by hand,
        ' making nine items in order.
        For i As Byte = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Items.Add("TIM9")
        ComboBox_Name.Items.Add("TIM12")
        ComboBox_Name.Items.Add("TIM15")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        '------------------参数2--配置信息------------------------------------
        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        ' Group2 is 140 tall, spanning y=150 to 290, so the return label at y=300 sits just below
        ' it.
        Group2.Size = New Size(530, 140)
        Group2.Text = "参数2：配置信息"
        MainForm.Panel1.Controls.Add(Group2)

        Label1 = New Label()
        Label1.Text = "通道:"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)

        ' Label and combo pairs sit in rows at y offsets 20, 50 and 80 inside Group2, with two
        ' pairs on each of the first two rows.
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("TIM通道1")
        ComboBox1.Items.Add("TIM通道2")
        ComboBox1.Location = New Point(80, 20)
        ComboBox1.Size = New Size(100, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Label2 = New Label()
        Label2.Text = "输入信号活动沿:"
        Label2.Location = New Point(250, 23)
        Label2.AutoSize = True
        Group2.Controls.Add(Label2)

        ComboBox2 = New ComboBox()
        ' The three edge items map in order to TIM_ICPolarity_Rising, TIM_ICPolarity_Falling and
        ' TIM_ICPolarity_BothEdge in the generator.
        ComboBox2.Items.Add("输入捕获上升沿")
        ComboBox2.Items.Add("输入捕获下降沿")
        ComboBox2.Items.Add("上升沿和下降沿")
        ComboBox2.Location = New Point(350, 20)
        ComboBox2.Size = New Size(120, 40)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group2.Controls.Add(ComboBox2)

        Label3 = New Label()
        Label3.Text = "选择输入:"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)

        ComboBox3 = New ComboBox()
        ' The three input-selection items map in order to TIM_ICSelection_DirectTI,
        ' TIM_ICSelection_IndirectTI and TIM_ICSelection_TRC.
        ComboBox3.Items.Add("输入1,2,3或4分别与IC1,2,3或4相连")
        ComboBox3.Items.Add("输入1,2,3或4分别与IC2,1,4或3相连")
        ComboBox3.Items.Add("输入1,2,3或4选择与TRC相连")
        ComboBox3.Location = New Point(70, 50)
        ComboBox3.Size = New Size(210, 20)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = My_Color
        Group2.Controls.Add(ComboBox3)

        Label4 = New Label()
        Label4.Text = "输入捕获预分频器:"
        Label4.Location = New Point(290, 53)
        Label4.AutoSize = True
        Group2.Controls.Add(Label4)

        ComboBox4 = New ComboBox()
        ' The four items map in order to TIM_ICPSC_DIV1, DIV2, DIV4 and DIV8, so index 2 writes
        ' TIM_ICPSC_DIV4.
        ComboBox4.Items.Add("每探测到1个边沿都捕获一次")
        ComboBox4.Items.Add("每2次事件捕获一次")
        ComboBox4.Items.Add("每4次事件捕获一次")
        ComboBox4.Items.Add("每8次事件捕获一次")
        ComboBox4.Location = New Point(395, 50)
        ComboBox4.Size = New Size(125, 20)
        ComboBox4.SelectedIndex = 0
        ComboBox4.BackColor = My_Color
        Group2.Controls.Add(ComboBox4)

        Label5 = New Label()
        ' The range appears only in this label text; Creat_TIM_PWMIConfig copies TextBox1's
        ' content into the snippet as typed.
        Label5.Text = "输入捕获滤波器(0-0x0F):"
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group2.Controls.Add(Label5)


        TextBox1 = New TextBox()
        TextBox1.Text = "0x00"
        TextBox1.Location = New Point(150, 80)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        '------------------返回值------------------------------------
        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        ' This region gives the return label a fixed 530x30 size, whereas the other regions use
        ' AutoSize.
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Writes a TIM_ICInitTypeDef declaration and five field assignments, then a TIM_PWMIConfig
    ''' call that passes the structure's address. Each assignment carries the chosen item's display
    ''' text as a trailing "//" comment; with defaults the first reads
    ''' "TIM_ICInitStructure.TIM_Channel = TIM_Channel_1;//TIM通道1".
    ''' </summary>
    Public Sub Creat_TIM_PWMIConfig()
        Dim text As String = "TIM_ICInitTypeDef TIM_ICInitStructure;" & vbCrLf & "TIM_ICInitStructure.TIM_Channel = "

        ' Indices 0 and 1 match the two channel items in Layout_TIM_PWMIConfig, so item order
        ' there fixes which TIM_Channel constant is written.
        Select Case ComboBox1.SelectedIndex
            Case 0 : text += "TIM_Channel_1;"
            Case 1 : text += "TIM_Channel_2;"
            Case Else : text = "bug"
        End Select

        ' Each step closes the previous line with the combo's display text and vbCrLf, then starts
        ' the next field name; the following Select Case supplies that field's value.
        text += "//" & ComboBox1.Text & vbCrLf & "TIM_ICInitStructure.TIM_ICPolarity = "
        Select Case ComboBox2.SelectedIndex
            Case 0 : text += "TIM_ICPolarity_Rising;"
            Case 1 : text += "TIM_ICPolarity_Falling;"
            Case 2 : text += "TIM_ICPolarity_BothEdge;"
        End Select

        text += "//" & ComboBox2.Text & vbCrLf & "TIM_ICInitStructure.TIM_ICSelection = "
        Select Case ComboBox3.SelectedIndex
            Case 0 : text += "TIM_ICSelection_DirectTI;"
            Case 1 : text += "TIM_ICSelection_IndirectTI;"
            Case 2 : text += "TIM_ICSelection_TRC;"
        End Select

        text += "//" & ComboBox3.Text & vbCrLf & "TIM_ICInitStructure.TIM_ICPrescaler = "
        Select Case ComboBox4.SelectedIndex
            Case 0 : text += "TIM_ICPSC_DIV1;"
            Case 1 : text += "TIM_ICPSC_DIV2;"
            Case 2 : text += "TIM_ICPSC_DIV4;"
            Case 3 : text += "TIM_ICPSC_DIV8;"
        End Select

        text += "//" & ComboBox4.Text & vbCrLf & "TIM_ICInitStructure.TIM_ICFilter = "
        ' The filter value is inserted as typed, so the default produces
        ' "TIM_ICInitStructure.TIM_ICFilter = 0x00;".
        text += TextBox1.Text & ";"
        
        text += "//输入捕获滤波器"

        ' vbCrLf comes first here because the filter line ended with its comment and no line
        ' break.
        text += vbCrLf & "TIM_PWMIConfig("
        ' With defaults this produces "TIM_PWMIConfig(TIM1,&TIM_ICInitStructure);" with no space
        ' after the comma.
        text += ComboBox_Name.Text & ","
        text += "&TIM_ICInitStructure);//配置TIM外设用于测量外部PWM信号" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & text & vbCrLf
    End Sub
#End Region

#Region " void  TIM_SelectCCDMA (TIM_TypeDef *TIMx, FunctionalState NewState) "

    ''' <summary>
    ''' Same two-parameter panel as the COM and Hall sensor regions, differing only in the timer
    ''' list and the description.
    ''' </summary>
    Public Sub Layout_TIM_SelectCCDMA()
        '------------------描述---------------------------------
        Name = New Label()
        Name.Text = "void  TIM_SelectCCDMA (TIM_TypeDef *TIMx, FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：选择TIMx外设的捕获比较DMA源"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        '------------------参数1--选择定时器------------------------------------
        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox()
        For i As Byte = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ' After the TIM1 to TIM5 loop, TIM8, TIM15, TIM16 and TIM17 are appended, giving nine
        ' timers.
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Items.Add("TIM15")
        ComboBox_Name.Items.Add("TIM16")
        ComboBox_Name.Items.Add("TIM17")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        '-----------------参数2--新状态-------------------------------------
        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox()
        ' Creat_TIM_SelectCCDMA checks only for index 0 to write ENABLE, so the item order here
        ' decides the generated state.
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        '------------------返回值------------------------------------
        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Reads the ComboBox_Name and ComboBox1 set by Layout_TIM_SelectCCDMA; with defaults it emits
    ''' "TIM_SelectCCDMA(TIM1, ENABLE);" followed by the description comment.
    ''' </summary>
    Public Sub Creat_TIM_SelectCCDMA()
        Dim text As String = "TIM_SelectCCDMA("
        text += ComboBox_Name.Text & ", "
        ' Any index other than 0 writes DISABLE, including -1 when the editable combo holds typed
        ' text matching no item.
        If ComboBox1.SelectedIndex = 0 Then
            text += "ENABLE);"
        Else
            text += "DISABLE);"
        End If
        text += "//选择TIMx外设的捕获比较DMA源" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & text & vbCrLf
    End Sub
#End Region

#Region " void  TIM_SelectCOM (TIM_TypeDef *TIMx, FunctionalState NewState) "

    ''' <summary>
    ''' Lists five timers added one by one, TIM1, TIM8, TIM15, TIM16 and TIM17, with no loop.
    ''' </summary>
    Public Sub Layout_TIM_SelectCOM()
        '------------------描述---------------------------------
        Name = New Label()
        Name.Text = "void  TIM_SelectCOM (TIM_TypeDef *TIMx, FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：选择TIMx外设的COM事件"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        '------------------参数1--选择定时器------------------------------------
        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox()
        ComboBox_Name.Items.Add("TIM1")
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Items.Add("TIM15")
        ComboBox_Name.Items.Add("TIM16")
        ComboBox_Name.Items.Add("TIM17")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        '-----------------参数2--新状态-------------------------------------
        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        '------------------返回值------------------------------------
        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Choosing the second timer and the second state emits "TIM_SelectCOM(TIM8, DISABLE);"
    ''' followed by the description comment.
    ''' </summary>
    Public Sub Creat_TIM_SelectCOM()
        Dim text As String = "TIM_SelectCOM("
        text += ComboBox_Name.Text & ", "
        If ComboBox1.SelectedIndex = 0 Then
            text += "ENABLE);"
        Else
            text += "DISABLE);"
        End If
        text += "//选择TIMx外设的COM事件" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & text & vbCrLf
    End Sub
#End Region

#Region " void  TIM_SelectHallSensor (TIM_TypeDef *TIMx, FunctionalState NewState) "

    ''' <summary>
    ''' Offers six timers, TIM1 to TIM5 from the loop plus TIM8.
    ''' </summary>
    Public Sub Layout_TIM_SelectHallSensor()
        '------------------描述---------------------------------
        Name = New Label()
        Name.Text = "void  TIM_SelectHallSensor (TIM_TypeDef *TIMx, FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：使能或者失能TIMx霍尔传感器接口"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        '------------------参数1--选择定时器------------------------------------
        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox()
        For i As Byte = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        '-----------------参数2--新状态-------------------------------------
        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        '------------------返回值------------------------------------
        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Depends on Layout_TIM_SelectHallSensor having reassigned ComboBox_Name and ComboBox1; index
    ''' 0 of ComboBox1 gives ENABLE and any other index gives DISABLE.
    ''' </summary>
    Public Sub Creat_TIM_SelectHallSensor()
        Dim text As String = "TIM_SelectHallSensor("
        text += ComboBox_Name.Text & ", "
        If ComboBox1.SelectedIndex = 0 Then
            text += "ENABLE);"
        Else
            text += "DISABLE);"
        End If
        text += "//使能或者失能TIMx霍尔传感器接口" & vbCrLf

        ' Existing output is kept and this snippet is appended after it, followed by a blank line.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & text & vbCrLf
    End Sub
#End Region

End Module

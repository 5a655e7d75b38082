' Builds input panels on MainForm.Panel1 for several timer library calls and turns the chosen
' settings into lines of C source appended to MainForm.TextBox1. Each call has a pair of methods:
' a Layout_ method creates labels, group boxes, combo boxes and a text box and stores them in the
' module's shared Name, Group, ComboBox, TextBox and Return_Text fields, and a Creat_ method reads
' those same fields back. A Creat_ method therefore needs its own Layout_ method to be the last
' one run, because every Layout_ call puts new controls into the shared fields. Combo box
' positions, not their displayed wording, choose the C constants, so the item order in a Layout_
' method and the case order in its Creat_ method must stay in step.
Partial Module Code_TIM

    ''' <summary>
    ''' Fills Panel1 with the TIM_ICInit prototype and description, a timer picker, four combo boxes
    ''' and a filter text box for the input capture structure fields, and a return value label.
    ''' Creat_TIM_ICInit reads these controls by their selected index.
    ''' </summary>
    Public Sub Layout_TIM_ICInit()

        Name = New Label()
        Name.Text = "void  TIM_ICInit (TIM_TypeDef *TIMx, TIM_ICInitTypeDef *TIM_ICInitStruct) " + vbCrLf + vbCrLf + "描述：根据TIM_ICInitStruct中指定的参数初始化外设TIMx"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        '==============================================================
        Group1 = New GroupBox
        ' The group boxes sit below the 80-pixel header label at fixed coordinates, so making one
        ' group taller means moving every group and label placed beneath it.
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        '----------------------------------------------------------------
        ComboBox_Name = New ComboBox
        '----------------------------------------------------------------
        Dim i As Byte
        ' Offers TIM1 through TIM17 in order, so index 0 is TIM1. The item text, not the index, is
        ' what Creat_TIM_ICInit writes as the TIMx argument, and a Byte counter covers this range.
        For i = 1 To 17
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        '----------------------------------------------------------------
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ' Selecting index 0 gives each combo box a valid default, so the Creat_ method finds a
        ' matching case even if the user changes nothing.
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)
        '==============================================================
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(530, 140)
        Group2.Text = "参数2：配置信息"
        MainForm.Panel1.Controls.Add(Group2)

        Label1 = New Label()
        Label1.Text = "通道:"
        ' The labels and boxes in this group form three rows, at y 20 to 23, 50 to 53 and 80 to
        ' 83. Each label sits three pixels lower than its box so the text lines up.
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)

        ComboBox1 = New ComboBox
        ' The order of these four items must match the cases in Creat_TIM_ICInit: index 0 becomes
        ' TIM_Channel_1, and so on up to index 3 for TIM_Channel_4.
        ComboBox1.Items.Add("TIM通道1")
        ComboBox1.Items.Add("TIM通道2")
        ComboBox1.Items.Add("TIM通道3")
        ComboBox1.Items.Add("TIM通道4")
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

        ComboBox2 = New ComboBox
        ' Indices 0, 1 and 2 map to TIM_ICPolarity_Rising, TIM_ICPolarity_Falling and
        ' TIM_ICPolarity_BothEdge in Creat_TIM_ICInit.
        ComboBox2.Items.Add("输入捕获上升沿")
        ComboBox2.Items.Add("输入捕获下降沿")
        ComboBox2.Items.Add("上升沿和下降沿")
        ComboBox2.Location = New Point(350, 20)
        ComboBox2.Size = New Size(120, 40)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group2.Controls.Add(ComboBox2)
        '----------------------------------------------------------------
        Label3 = New Label()
        Label3.Text = "选择输入:"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)

        ComboBox3 = New ComboBox
        ' Indices 0, 1 and 2 map to TIM_ICSelection_DirectTI, TIM_ICSelection_IndirectTI and
        ' TIM_ICSelection_TRC.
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

        ComboBox4 = New ComboBox
        ' Indices 0 to 3 map to TIM_ICPSC_DIV1, TIM_ICPSC_DIV2, TIM_ICPSC_DIV4 and TIM_ICPSC_DIV8,
        ' in that order.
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
        Label5.Text = "输入捕获滤波器(0-0x0F):"
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group2.Controls.Add(Label5)

        TextBox1 = New TextBox
        ' Creat_TIM_ICInit writes whatever this box holds as the filter value, so the default
        ' produces "TIM_ICInitStructure.TIM_ICFilter = 0x00;".
        TextBox1.Text = "0x00"
        TextBox1.Location = New Point(150, 80)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)
        '================================================================
        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        ' Placed at y 300, just below the lowest group, which starts at 150 and is 140 high, so it
        ' ends at 290.
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Builds a TIM_ICInitTypeDef declaration, one assignment per field and the TIM_ICInit call,
    ''' then appends the whole block to MainForm.TextBox1. Each assignment ends with // and the
    ''' combo box's displayed text, so the generated C carries the user's choice as a comment.
    ''' </summary>
    Public Sub Creat_TIM_ICInit()

        Dim Text As String
        Dim intText As Integer

        ' With the defaults, the first two lines become "TIM_ICInitTypeDef TIM_ICInitStructure;"
        ' and "TIM_ICInitStructure.TIM_Channel = TIM_Channel_1;//TIM通道1".
        Text = "TIM_ICInitTypeDef TIM_ICInitStructure;" + vbCrLf + "TIM_ICInitStructure.TIM_Channel = "
        intText = ComboBox1.SelectedIndex
        Select Case intText
            Case 0
                Text = Text & "TIM_Channel_1;"
            Case 1
                Text = Text & "TIM_Channel_2;"
            Case 2
                Text = Text & "TIM_Channel_3;"
            Case 3
                Text = Text & "TIM_Channel_4;"
            Case Else
                Text = "bug"
        End Select
        Text = Text & "//" & ComboBox1.Text

        Text = Text & vbCrLf & "TIM_ICInitStructure.TIM_ICPolarity = "
        intText = ComboBox2.SelectedIndex

        ' Only indices 0 to 2 append a constant. With any other index, the line gets only the
        ' comment after the equals sign.
        Select Case intText
            Case 0
                Text = Text & "TIM_ICPolarity_Rising;"
            Case 1
                Text = Text & "TIM_ICPolarity_Falling;"
            Case 2
                Text = Text & "TIM_ICPolarity_BothEdge;"
        End Select
        Text = Text & "//" & ComboBox2.Text

        Text = Text & vbCrLf & "TIM_ICInitStructure.TIM_ICSelection = "
        intText = ComboBox3.SelectedIndex

        Select Case intText
            Case 0
                Text = Text & "TIM_ICSelection_DirectTI;"
            Case 1
                Text = Text & "TIM_ICSelection_IndirectTI;"
            Case 2
                Text = Text & "TIM_ICSelection_TRC;"
        End Select
        Text = Text & "//" & ComboBox3.Text

        Text = Text & vbCrLf & "TIM_ICInitStructure.TIM_ICPrescaler = "
        intText = ComboBox4.SelectedIndex
        Select Case intText
            Case 0
                Text = Text & "TIM_ICPSC_DIV1;"
            Case 1
                Text = Text & "TIM_ICPSC_DIV2;"
            Case 2
                Text = Text & "TIM_ICPSC_DIV4;"
            Case 3
                Text = Text & "TIM_ICPSC_DIV8;"
        End Select
        Text = Text & "//" & ComboBox4.Text

        Text = Text & vbCrLf & "TIM_ICInitStructure.TIM_ICFilter = "
        ' The filter value is not looked up: the text box contents go in as typed, followed by the
        ' semicolon.
        Text = Text & TextBox1.Text & ";"
        Text = Text & "//输入捕获滤波器"

        Text = Text & vbCrLf & "TIM_ICInit("
        ' The selected timer's item text becomes the first argument. For example, TIM3 gives
        ' "TIM_ICInit(TIM3,&TIM_ICInitStructure);".
        Text = Text & ComboBox_Name.Text & ","
        Text = Text & "&TIM_ICInitStructure);//初始化" & vbCrLf
        ' Appending, rather than assigning, keeps code generated earlier. The block already ends
        ' in a line break, and one more separates it from the next block.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub

    ''' <summary>
    ''' Shows only the prototype, the description and the return label, because TIM_ICStructInit
    ''' takes just the structure pointer, which Creat_TIM_ICStructInit writes with a fixed name.
    ''' </summary>
    Public Sub Layout_TIM_ICStructInit()

        Name = New Label()
        Name.Text = "void  TIM_ICStructInit (TIM_ICInitTypeDef *TIM_ICInitStruct) " + vbCrLf + vbCrLf + "描述：把TIM_ICInitStruct中的每一个参数按缺省值填入"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Public Sub Creat_TIM_ICStructInit()
        Dim Text As String

        ' The output reads no controls: it always declares TIM_ICInitStructure and passes its
        ' address, so its text never depends on any selection.
        Text = "TIM_ICInitTypeDef TIM_ICInitStructure;" + vbCrLf + "TIM_ICStructInit(& TIM_ICInitStructure);"
        Text = Text & "//把TIM_ICInitStruct中的每一个参数按缺省值填入" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub


    Public Sub Layout_TIM_InternalClockConfig()

        Name = New Label()
        Name.Text = "void  TIM_InternalClockConfig (TIM_TypeDef *TIMx) " + vbCrLf + vbCrLf + "描述：设置TIMx内部时钟"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        '==============================================================
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        '----------------------------------------------------------------
        ComboBox_Name = New ComboBox
        '----------------------------------------------------------------
        Dim i As Byte
        ' This timer list is shorter than the 17-entry pickers. The loop adds TIM1 to TIM5 and the
        ' four lines after it add TIM8, TIM9, TIM12 and TIM15, nine items in all.
        For i = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        '----------------------------------------------------------------
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Items.Add("TIM9")
        ComboBox_Name.Items.Add("TIM12")
        ComboBox_Name.Items.Add("TIM15")

        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)
        '================================================================
        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Public Sub Creat_TIM_InternalClockConfig()

        Dim Text As String

        ' Produces one line plus the description as a comment. For example, choosing the sixth
        ' item gives "TIM_InternalClockConfig(TIM8);".
        Text = "TIM_InternalClockConfig("
        Text = Text & ComboBox_Name.Text & ");"
        Text = Text & "//设置TIMx内部时钟" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub

    ''' <summary>
    ''' Lays out three parameter groups stacked 60 pixels apart, for the timer, the interrupt source
    ''' and the new state, with the return label below them at y 300.
    ''' </summary>
    Public Sub Layout_TIM_ITConfig()

        Name = New Label()
        Name.Text = "void  TIM_ITConfig (TIM_TypeDef *TIMx, uint16_t TIM_IT, FunctionalState NewState) " + vbCrLf + vbCrLf + "描述：使能或者失能指定的TIM中断"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        '==============================================================
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        '----------------------------------------------------------------
        ComboBox_Name = New ComboBox
        '----------------------------------------------------------------
        Dim i As Byte
        For i = 1 To 17
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        '----------------------------------------------------------------
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)
        '=================================================================
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：TIM中断源"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' These eight sources, in this order, map to TIM_IT_Update, TIM_IT_CC1 to TIM_IT_CC4,
        ' TIM_IT_COM, TIM_IT_Trigger and TIM_IT_Break in Creat_TIM_ITConfig. Inserting an item
        ' here shifts every mapping after it.
        ComboBox1.Items.Add("更新中断源")
        ComboBox1.Items.Add("捕获/比较1中断源")
        ComboBox1.Items.Add("捕获/比较2中断源")
        ComboBox1.Items.Add("捕获/比较3中断源")
        ComboBox1.Items.Add("捕获/比较4中断源")
        ComboBox1.Items.Add("COM中断源")
        ComboBox1.Items.Add("触发中断源")
        ComboBox1.Items.Add("刹车中断源")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)
        '=================================================================
        Group3 = New GroupBox
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：新状态"
        MainForm.Panel1.Controls.Add(Group3)

        ComboBox2 = New ComboBox
        ' Index 0 gives ENABLE and index 1 gives DISABLE. The same case in Creat_TIM_ITConfig also
        ' closes the call's parenthesis.
        ComboBox2.Items.Add("使能(ENABLE)")
        ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group3.Controls.Add(ComboBox2)
        '================================================================
        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Assembles one call from the three selections. For example, TIM2, capture/compare 3 and
    ''' disable give "TIM_ITConfig(TIM2, TIM_IT_CC3,DISABLE);".
    ''' </summary>
    Public Sub Creat_TIM_ITConfig()
        Dim Text As String
        Dim intText As Integer

        Text = "TIM_ITConfig("
        Text = Text & ComboBox_Name.Text & ", "

        intText = ComboBox1.SelectedIndex

        Select Case intText
            Case 0
                Text = Text & "TIM_IT_Update,"
            Case 1
                Text = Text & "TIM_IT_CC1,"
            Case 2
                Text = Text & "TIM_IT_CC2,"
            Case 3
                Text = Text & "TIM_IT_CC3,"
            Case 4
                Text = Text & "TIM_IT_CC4,"
            Case 5
                Text = Text & "TIM_IT_COM,"
            Case 6
                Text = Text & "TIM_IT_Trigger,"
            Case 7
                Text = Text & "TIM_IT_Break,"
        End Select

        ' The closing ");" is written inside each state case rather than after the Select, so the
        ' parenthesis and the chosen state come together.
        intText = ComboBox2.SelectedIndex
        Select Case intText

            Case 0
                Text = Text & "ENABLE);"
            Case 1
                Text = Text & "DISABLE);"
        End Select

        Text = Text & "//使能或者失能指定的TIM中断" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub

    ''' <summary>
    ''' Offers eight timers, TIM1 to TIM5 plus TIM9, TIM12 and TIM15, and four internal trigger
    ''' inputs.
    ''' </summary>
    Public Sub Layout_TIM_ITRxExternalClockConfig()

        Name = New Label()
        Name.Text = "void  TIM_ITRxExternalClockConfig (TIM_TypeDef *TIMx, uint16_t TIM_InputTriggerSource) " + vbCrLf + vbCrLf + "描述：设置TIMx内部触发为外部时钟模式"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        '==============================================================
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        '----------------------------------------------------------------
        ComboBox_Name = New ComboBox
        '----------------------------------------------------------------
        Dim i As Byte
        For i = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        '----------------------------------------------------------------
        ComboBox_Name.Items.Add("TIM9")
        ComboBox_Name.Items.Add("TIM12")
        ComboBox_Name.Items.Add("TIM15")

        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)
        '=================================================================
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：输入触发源"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("TIM内部触发0")
        ComboBox1.Items.Add("TIM内部触发1")
        ComboBox1.Items.Add("TIM内部触发2")
        ComboBox1.Items.Add("TIM内部触发3")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)
        '================================================================
        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Public Sub Creat_TIM_ITRxExternalClockConfig()

        Dim Text As String
        Dim intText As Integer

        Text = "TIM_ITRxExternalClockConfig("
        Text = Text & ComboBox_Name.Text & ", "
        intText = ComboBox1.SelectedIndex

        ' Item index n maps to TIM_TS_ITRn for n from 0 to 3. For example, the third item with
        ' TIM1 gives "TIM_ITRxExternalClockConfig(TIM1, TIM_TS_ITR2);".
        Select Case intText
            Case 0
                Text = Text & "TIM_TS_ITR0);"
            Case 1
                Text = Text & "TIM_TS_ITR1);"
            Case 2
                Text = Text & "TIM_TS_ITR2);"
            Case 3
                Text = Text & "TIM_TS_ITR3);"
        End Select

        Text = Text & "//设置TIMx内部触发为外部时钟模式" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub

    Public Sub Layout_TIM_OC1FastConfig()

        Name = New Label()
        Name.Text = "void  TIM_OC1FastConfig (TIM_TypeDef *TIMx, uint16_t TIM_OCFast) " + vbCrLf + vbCrLf + "描述：设置TIMx捕获比较1快速特征"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        '==============================================================
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        '----------------------------------------------------------------
        ComboBox_Name = New ComboBox
        '----------------------------------------------------------------
        Dim i As Byte
        ' Skipping 6 and 7 leaves 15 items, TIM1 to TIM5 and TIM8 to TIM17, so index 5 is TIM8
        ' rather than TIM6.
        For i = 1 To 17
            If i <> 6 And i <> 7 Then ComboBox_Name.Items.Add("TIM" & i)
        Next
        '----------------------------------------------------------------
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)
        '=================================================================
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：输出比较快速特征状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Item 0 maps to TIM_OCFast_Enable and item 1 to TIM_OCFast_Disable in
        ' Creat_TIM_OC1FastConfig.
        ComboBox1.Items.Add("输出比较快速特征性能使能")
        ComboBox1.Items.Add("输出比较快速特征性能失能")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)
        '================================================================
        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Writes a single TIM_OC1FastConfig call with the chosen timer and fast-mode constant,
    ''' followed by the description as a comment and a blank line. For example, the defaults give
    ''' "TIM_OC1FastConfig(TIM1, TIM_OCFast_Enable);".
    ''' </summary>
    Public Sub Creat_TIM_OC1FastConfig()

        Dim Text As String
        Dim intText As Integer

        Text = "TIM_OC1FastConfig("
        Text = Text & ComboBox_Name.Text & ", "
        intText = ComboBox1.SelectedIndex

        Select Case intText
            Case 0
                Text = Text & "TIM_OCFast_Enable);"
            Case 1
                Text = Text & "TIM_OCFast_Disable);"
        End Select

        Text = Text & "//设置TIMx捕获比较1快速特征" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
End Module

' Builds, for six timer-driver C functions, a parameter form on MainForm.Panel1 and turns the
' chosen values into one line of C source appended to MainForm.TextBox1. Each region pairs a
' Layout_ sub with a Creat_ sub. The Layout_ sub creates a header label, one GroupBox holding a
' ComboBox per argument, and a return-value label. The Creat_ sub reads those controls back. Both
' subs of a pair use the module-level fields Name, Group1–Group3, ComboBox_Name, ComboBox1,
' ComboBox2 and Return_Text, so a Creat_ sub must run after its own Layout_ sub and before another
' Layout_ sub reassigns those fields. The order of the combo items is what each Creat_ sub's index
' tests rely on.
Partial Module Code_TIM

#Region "void TIM_ClearOC4Ref (TIM_TypeDef *TIMx, uint16_t TIM_OCClear)"
    ''' <summary>
    ''' Places the controls at fixed pixel positions: the header label at y=10, the argument groups
    ''' from y=90 in steps of 60, and the return label at y=300. It adds them to Panel1 without
    ''' removing any controls already there.
    ''' </summary>
    Sub Layout_TIM_ClearOC4Ref()
        Name = New Label
        Name.Text = "void  TIM_ClearOC4Ref (TIM_TypeDef *TIMx, uint16_t TIM_OCClear) " & vbCrLf & vbCrLf & "描述：在一个外部事件时清除或者保持OCREF4信号"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ' The Byte loop adds TIM1 to TIM5, and TIM8 is appended afterwards, giving six choices, so
        ' index 5 is TIM8.
        For i As Byte = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ' Preselecting index 0 means Creat_ reads TIM1 even if the user never touches the box.
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：输出比较清除使能位状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ' Item order matters here because Creat_TIM_ClearOC4Ref maps index 0 to TIM_OCClear_Enable
        ' and index 1 to TIM_OCClear_Disable.
        ComboBox1.Items.Add("输出比较清除使能")
        ComboBox1.Items.Add("输出比较清除失能")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Builds the call from the timer box's displayed text and the second box's index. For example,
    ''' TIM3 with index 1 gives "TIM_ClearOC4Ref(TIM3, TIM_OCClear_Disable);" followed by the
    ''' description as a // comment.
    ''' </summary>
    Sub Creat_TIM_ClearOC4Ref()
        Dim str As String = "TIM_ClearOC4Ref("
        ' The combo's Text is copied verbatim, so whatever string the box shows becomes the first
        ' argument.
        str = str & ComboBox_Name.Text & ", "
        ' There is no Case Else, so an index other than 0 or 1, such as -1 when nothing is
        ' selected, appends neither a second argument nor the closing parenthesis.
        Select Case ComboBox1.SelectedIndex
            Case 0
                str = str & "TIM_OCClear_Enable);"
            Case 1
                str = str & "TIM_OCClear_Disable);"

        End Select
        ' The description comment ends with CRLF and the next line adds another, so consecutive
        ' generated calls are separated by a blank line.
        str = str & "//在一个外部事件时清除或者保持OCREF4信号" & vbCrLf
        ' Reassigns the whole TextBox text with the new line concatenated at the end, so earlier
        ' output is kept.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub
#End Region

#Region "void  TIM_Cmd (TIM_TypeDef *TIMx, FunctionalState NewState)"
    Sub Layout_TIM_Cmd()
        Name = New Label
        Name.Text = "void  TIM_Cmd (TIM_TypeDef *TIMx, FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：使能或者失能TIMx外设"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ' TIM_Cmd offers every timer from TIM1 through TIM17, 17 items, unlike the six-item list
        ' used for ClearOC4Ref.
        For i As Byte = 1 To 17
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Sub Creat_TIM_Cmd()
        Dim str As String = "TIM_Cmd("
        str = str & ComboBox_Name.Text & ", "
        ' Unlike the Select Case subs, any index other than 0, including -1, yields DISABLE, so
        ' the call is always closed.
        If ComboBox1.SelectedIndex = 0 Then
            str = str & "ENABLE);"
        Else
            str = str & "DISABLE);"
        End If
        str = str & "//使能或者失能TIMx外设" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub
#End Region

#Region "void  TIM_CounterModeConfig (TIM_TypeDef *TIMx, uint16_t TIM_CounterMode)"
    Sub Layout_TIM_CounterModeConfig()
        Name = New Label
        Name.Text = "void  TIM_CounterModeConfig (TIM_TypeDef *TIMx, uint16_t TIM_CounterMode) " & vbCrLf & vbCrLf & "描述：设置TIMx计数器模式"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ' Uses the same six-timer list as ClearOC4Ref: TIM1–TIM5 plus TIM8.
        For i As Byte = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待使用的计数器模式"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ' These five entries follow the order that the Select Case in Creat_TIM_CounterModeConfig
        ' expects, so inserting an entry would shift every later mapping.
        ComboBox1.Items.Add("TIM向上计数模式")
        ComboBox1.Items.Add("TIM向下计数模式")
        ComboBox1.Items.Add("TIM中央对齐模式1计数模式")
        ComboBox1.Items.Add("TIM中央对齐模式2计数模式")
        ComboBox1.Items.Add("TIM中央对齐模式3计数模式")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub
    Sub Creat_TIM_CounterModeConfig()
        Dim str As String = "TIM_CounterModeConfig("
        str = str & ComboBox_Name.Text & ", "
        ' For example, index 2 (the third item, center-aligned mode 1) appends
        ' TIM_CounterMode_CenterAligned1. Indices 0–4 map in list order, and any other index adds
        ' nothing.
        Select Case ComboBox1.SelectedIndex
            Case 0
                str = str & "TIM_CounterMode_Up);"
            Case 1
                str = str & "TIM_CounterMode_Down);"
            Case 2
                str = str & "TIM_CounterMode_CenterAligned1);"
            Case 3
                str = str & "TIM_CounterMode_CenterAligned2);"
            Case 4
                str = str & "TIM_CounterMode_CenterAligned3);"
        End Select
        str = str & "//设置TIMx计数器模式" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub
#End Region

#Region "void  TIM_CtrlPWMOutputs (TIM_TypeDef *TIMx, FunctionalState NewState)"
    Sub Layout_TIM_CtrlPWMOutputs()
        Name = New Label
        Name.Text = "void  TIM_CtrlPWMOutputs (TIM_TypeDef *TIMx, FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：使能或失能TIM外设的主输出"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ' Only five named timers are listed, each added individually, so index 2 here is TIM15
        ' rather than TIM3.
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("TIM1")
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Items.Add("TIM15")
        ComboBox_Name.Items.Add("TIM16")
        ComboBox_Name.Items.Add("TIM17")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：主输出新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub
    Sub Creat_TIM_CtrlPWMOutputs()
        Dim str As String = "TIM_CtrlPWMOutputs("
        str = str & ComboBox_Name.Text & ", "
        ' Index 0 gives ENABLE, and every other index gives DISABLE.
        If ComboBox1.SelectedIndex = 0 Then
            str = str & "ENABLE);"
        Else
            str = str & "DISABLE);"
        End If
        str = str & "//使能或失能TIM外设的主输出" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub
#End Region

#Region "void  TIM_DeInit (TIM_TypeDef *TIMx)"
    ''' <summary>
    ''' TIM_DeInit takes only the timer, so this layout creates no Group2 or ComboBox1. Those fields
    ''' keep whatever an earlier layout assigned.
    ''' </summary>
    Sub Layout_TIM_DeInit()
        Name = New Label
        Name.Text = "void  TIM_DeInit (TIM_TypeDef *TIMx) " & vbCrLf & vbCrLf & "描述：将外设TIMx寄存器重设为缺省值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        For i As Byte = 1 To 17
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Reads only ComboBox_Name and closes the call right after it, so TIM6 gives
    ''' "TIM_DeInit(TIM6);" plus the description comment.
    ''' </summary>
    Sub Creat_TIM_DeInit()
        Dim str As String = "TIM_DeInit("
        str = str & ComboBox_Name.Text & ");"
        str = str & "//将外设TIMx寄存器重设为缺省值" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub
#End Region

#Region "void  TIM_DMACmd (TIM_TypeDef *TIMx, uint16_t TIM_DMASource, FunctionalState NewState)"
    Sub Layout_TIM_DMACmd()
        Name = New Label
        Name.Text = "void  TIM_DMACmd (TIM_TypeDef *TIMx, uint16_t TIM_DMASource, FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：使能或者失能指定的TIMx的DMA请求"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ' The loop adds TIM1 to TIM8, then TIM15–TIM17 are appended, giving eleven items, so index
        ' 8 is TIM15.
        For i As Byte = 1 To 8
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM15")
        ComboBox_Name.Items.Add("TIM16")
        ComboBox_Name.Items.Add("TIM17")

        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待使能或者失能的TIM中断源"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ' The seven sources appear in the order that Creat_TIM_DMACmd's first Select Case maps
        ' them, from index 0 (Update) through index 6 (Trigger).
        ComboBox1.Items.Add("TIM更新中断源")
        ComboBox1.Items.Add("TIM捕获/比较1 DMA源")
        ComboBox1.Items.Add("TIM捕获/比较2 DMA源")
        ComboBox1.Items.Add("TIM捕获/比较3 DMA源")
        ComboBox1.Items.Add("TIM捕获/比较4 DMA源")
        ComboBox1.Items.Add("TIM COM DMA源")
        ComboBox1.Items.Add("TIM触发DMA源")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        ' The third argument gets its own group at y=210, 60 pixels below Group2 and still above
        ' the return label at y=300.
        Group3 = New GroupBox
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：新状态"
        MainForm.Panel1.Controls.Add(Group3)
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使能(ENABLE)")
        ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = Select_Layout.My_Color
        Group3.Controls.Add(ComboBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Assembles three arguments from the timer text and two independent index lookups. For
    ''' example, TIM2 with indices 5 and 1 yields "TIM_DMACmd(TIM2, TIM_DMA_COM, DISABLE);" before
    ''' the description comment.
    ''' </summary>
    Sub Creat_TIM_DMACmd()
        Dim str As String = "TIM_DMACmd("
        str = str & ComboBox_Name.Text & ", "
        Select Case ComboBox1.SelectedIndex
            Case 0
                str = str & "TIM_DMA_Update, "
            Case 1
                str = str & "TIM_DMA_CC1, "
            Case 2
                str = str & "TIM_DMA_CC2, "
            Case 3
                str = str & "TIM_DMA_CC3, "
            Case 4
                str = str & "TIM_DMA_CC4, "
            Case 5
                str = str & "TIM_DMA_COM, "
            Case 6
                str = str & "TIM_DMA_Trigger, "
        End Select
        ' The state here uses Select Case without Case Else, so an index outside 0–1 leaves the
        ' call without its last argument and closing parenthesis, unlike the If/Else in
        ' Creat_TIM_Cmd.
        Select Case ComboBox2.SelectedIndex
            Case 0
                str = str & "ENABLE);"
            Case 1
                str = str & "DISABLE);"
        End Select
        str = str & "//使能或者失能指定的TIMx的DMA请求" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub
#End Region

End Module

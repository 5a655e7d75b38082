' Builds input panels for six C timer-library calls and turns the user's choices into source text.
' Each Layout_ sub puts a description label, one or more group boxes holding combo boxes, and a
' return-value label onto MainForm.Panel1, and stores them in the module-level fields Name, Group1
' to Group3, ComboBox_Name, ComboBox1, ComboBox2 and Return_Text. The matching Creat_ sub reads
' those same shared fields and appends one generated call to MainForm.TextBox1. The Layout_ sub
' must run before its Creat_ sub, because a Creat_ sub reads whatever controls the most recent
' Layout_ sub created; after a different layout, the indexes map onto that layout's items instead.
Imports System.Windows.Forms
Partial Module Code_TIM
    ''' <summary>
    ''' Fills the shared fields and lays them out top-down: the name label at y 10, the groups 60
    ''' pixels apart from y 90, and the return label at y 300.
    ''' </summary>
    Sub Layout_TIM_SelectInputTrigger()
        Name = New Label                                        '名字
        Name.Text = "void  TIM_SelectInputTrigger (TIM_TypeDef *TIMx, uint16_t TIM_InputTriggerSource) " & vbCrLf & vbCrLf & "描述：选择TIMx输入触发源"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox                 '参数1
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ' A Byte loop from 1 to 5 yields TIM1 to TIM5, and the four adds below extend the list to
        ' nine entries, ending with TIM15.
        For Index As Byte = 1 To 5
            ComboBox_Name.Items.Add("TIM" & Index)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Items.Add("TIM9")
        ComboBox_Name.Items.Add("TIM12")
        ComboBox_Name.Items.Add("TIM15")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New System.Drawing.Size(258, 50)
        ' Selecting index 0 gives the box non-empty text, so Creat_TIM_SelectInputTrigger always
        ' has a timer name to copy even if the user never touches it.
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox                 '参数2
        Group2.Location = New Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：输入触发源"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ' The order of these eight items is the contract with Creat_TIM_SelectInputTrigger, which
        ' maps SelectedIndex 0 to 7 onto ITR0, ITR1, ITR2, ITR3, TI1F_ED, TI1FP1, TI2FP2 and ETRF;
        ' an inserted or moved item must be mirrored there.
        ComboBox1.Items.Add("内部触发0")
        ComboBox1.Items.Add("内部触发1")
        ComboBox1.Items.Add("内部触发2")
        ComboBox1.Items.Add("内部触发3")
        ComboBox1.Items.Add("TL1 边沿探测器")
        ComboBox1.Items.Add("经滤波定时器输入1")
        ComboBox1.Items.Add("经滤波定时器输入2")
        ComboBox1.Items.Add("外部触发输入")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        ' The return label sits at a fixed y of 300, below even a third group at y 210 with height
        ' 50, so every layout in this module can use the same position.
        Return_Text = New Label                                        '返回值
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Sub Creat_TIM_SelectInputTrigger()
        ' Builds the call text piece by piece. For example, TIM2 with the fifth trigger item
        ' selected produces "TIM_SelectInputTrigger(TIM2, TIM_TS_TI1F_ED);//选择TIMx输入触发源".
        Dim [String] As String = "TIM_SelectInputTrigger("
        ' The timer argument is the combo box text, copied verbatim, so the emitted name is
        ' whatever the box shows, including text typed into it.
        [String] = [String] & ComboBox_Name.Text & ", "
        ' Only indexes 0 to 7 append an argument and the closing ");"; any other index appends
        ' nothing here, and the line continues straight into the trailing comment.
        Select Case ComboBox1.SelectedIndex
            Case 0 : [String] = [String] & "TIM_TS_ITR0" & ");"
            Case 1 : [String] = [String] & "TIM_TS_ITR1);"
            Case 2 : [String] = [String] & "TIM_TS_ITR2);"
            Case 3 : [String] = [String] & "TIM_TS_ITR3);"
            Case 4 : [String] = [String] & "TIM_TS_TI1F_ED);"
            Case 5 : [String] = [String] & "TIM_TS_TI1FP1);"
            Case 6 : [String] = [String] & "TIM_TS_TI2FP2);"
            Case 7 : [String] = [String] & "TIM_TS_ETRF);"
        End Select
        ' The generated line carries its own C++-style comment so the pasted code explains itself.
        [String] = [String] & "//选择TIMx输入触发源" & vbCrLf
        ' Existing TextBox1 content is kept and the new line is added after it, so repeated clicks
        ' accumulate calls. Because the string already ends in vbCrLf and another is added, each
        ' call is followed by a blank line.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & [String] & vbCrLf
    End Sub

    ''' <summary>
    ''' Same shape as the input-trigger layout, with the same nine timers but only two mode choices.
    ''' </summary>
    Sub Layout_TIM_SelectMasterSlaveMode()
        Name = New Label                                        '名字
        Name.Text = "void  TIM_SelectMasterSlaveMode (TIM_TypeDef *TIMx, uint16_t TIM_MasterSlaveMode) " & vbCrLf & vbCrLf & "描述：设置或者重置TIMx主/从模式"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox                 '参数1
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        For Index As Byte = 1 To 5
            ComboBox_Name.Items.Add("TIM" & Index)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Items.Add("TIM9")
        ComboBox_Name.Items.Add("TIM12")
        ComboBox_Name.Items.Add("TIM15")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New System.Drawing.Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox                 '参数2
        Group2.Location = New Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：定时器主/从模式"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ' Index 0 becomes TIM_MasterSlaveMode_Enable and index 1 becomes
        ' TIM_MasterSlaveMode_Disable in Creat_TIM_SelectMasterSlaveMode, so this order must stay
        ' in step with that Select Case.
        ComboBox1.Items.Add("TIM主/从模式使能")
        ComboBox1.Items.Add("TIM主/从模式失能")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label                                        '返回值
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Sub Creat_TIM_SelectMasterSlaveMode()
        ' For example, TIM3 with the second item selected produces
        ' "TIM_SelectMasterSlaveMode(TIM3, TIM_MasterSlaveMode_Disable);" followed by the comment.
        Dim [String] As String = "TIM_SelectMasterSlaveMode("
        [String] = [String] & ComboBox_Name.Text & ", "
        Select Case ComboBox1.SelectedIndex
            Case 0 : [String] = [String] & "TIM_MasterSlaveMode_Enable" & ");"
            Case 1 : [String] = [String] & "TIM_MasterSlaveMode_Disable);"
        End Select
        [String] = [String] & "//设置或者重置TIMx主/从模式" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & [String] & vbCrLf
    End Sub
    ''' <summary>
    ''' This is the only layout in the module with a third parameter, so it also fills Group3 and
    ''' ComboBox2 for Creat_TIM_SelectOCxM to read.
    ''' </summary>
    Sub Layout_TIM_SelectOCxM()
        Name = New Label                                        '名字
        Name.Text = "void  TIM_SelectOCxM (TIM_TypeDef *TIMx, uint16_t TIM_Channel, uint16_t TIM_OCMode) " & vbCrLf & vbCrLf & "描述：选择TIM输出比较模式"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox                 '参数1
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ' The loop runs from 1 to 17 but skips 6 and 7, giving 15 entries: TIM1 to TIM5, then TIM8
        ' to TIM17.
        For Index As Byte = 1 To 17
            ' And here acts on two Booleans, and both comparisons are cheap, so evaluating both
            ' sides has no effect beyond the test itself.
            If (Index <> 6) And (Index <> 7) Then
                ComboBox_Name.Items.Add("TIM" & Index)
            End If

        Next
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New System.Drawing.Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox                 '参数2
        Group2.Location = New Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：通道"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ' The item at index i is emitted as TIM_Channel_(i+1), so 通道1 becomes TIM_Channel_1.
        ComboBox1.Items.Add("通道1")
        ComboBox1.Items.Add("通道2")
        ComboBox1.Items.Add("通道3")
        ComboBox1.Items.Add("通道4")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Group3 = New GroupBox                 '参数3
        Group3.Location = New Point(10, 210)
        Group3.Size = New System.Drawing.Size(270, 50)
        Group3.Text = "参数3：输出比较模式"
        MainForm.Panel1.Controls.Add(Group3)
        ComboBox2 = New ComboBox
        ' These items are the library constant names themselves, because Creat_TIM_SelectOCxM
        ' copies ComboBox2.Text unchanged instead of mapping an index. Editing an item's text here
        ' changes the generated code directly.
        ComboBox2.Items.Add("TIM_OCMode_Timing")
        ComboBox2.Items.Add("TIM_OCMode_Active")
        ComboBox2.Items.Add("TIM_OCMode_Toggle")
        ComboBox2.Items.Add("TIM_OCMode_PWM1")
        ComboBox2.Items.Add("TIM_OCMode_PWM2")
        ComboBox2.Items.Add("TIM_ForcedAction_Active")
        ComboBox2.Items.Add("TIM_ForcedAction_InActive")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New System.Drawing.Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = Select_Layout.My_Color
        Group3.Controls.Add(ComboBox2)

        Return_Text = New Label                                        '返回值
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Sub Creat_TIM_SelectOCxM()
        ' For example, TIM3, the second channel and PWM1 produce "TIM_SelectOCxM(TIM3,
        ' TIM_Channel_2, TIM_OCMode_PWM1);//选择TIM输出比较模式".
        Dim [String] As String = "TIM_SelectOCxM("
        [String] = [String] & ComboBox_Name.Text & ", "
        ' Each channel case ends with ", " itself, so the mode text appended afterwards lands as
        ' the third argument.
        Select Case ComboBox1.SelectedIndex
            Case 0 : [String] = [String] & "TIM_Channel_1, "
            Case 1 : [String] = [String] & "TIM_Channel_2, "
            Case 2 : [String] = [String] & "TIM_Channel_3, "
            Case 3 : [String] = [String] & "TIM_Channel_4, "
        End Select
        ' Unlike the channel argument, the mode is taken from the box's text, and the closing ");"
        ' is added here for every path.
        [String] = [String] & ComboBox2.Text & ");"
        [String] = [String] & "//选择TIM输出比较模式" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & [String] & vbCrLf
    End Sub
    Sub Layout_TIM_SelectOnePulseMode()
        Name = New Label                                        '名字
        Name.Text = "void  TIM_SelectOnePulseMode (TIM_TypeDef *TIMx, uint16_t TIM_OPMode) " & vbCrLf & vbCrLf & "描述：设置TIMx单脉冲模式"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox                 '参数1
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ' With no exclusions, this list holds all 17 entries from TIM1 to TIM17, TIM6 and TIM7
        ' included.
        For Index As Byte = 1 To 17
            ComboBox_Name.Items.Add("TIM" & Index)
        Next
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New System.Drawing.Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox                 '参数2
        Group2.Location = New Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：OPM模式"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ' The first item maps to TIM_OPMode_Repetitive and the second to TIM_OPMode_Single in
        ' Creat_TIM_SelectOnePulseMode.
        ComboBox1.Items.Add("生成重复的脉冲：在更新事件时计数器不停止")
        ComboBox1.Items.Add("生成单一的脉冲：计数器在下一个更新事件停止")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label                                        '返回值
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Sub Creat_TIM_SelectOnePulseMode()
        ' For example, TIM1 with the second item selected produces "TIM_SelectOnePulseMode(TIM1,
        ' TIM_OPMode_Single);" followed by the comment.
        Dim [String] As String = "TIM_SelectOnePulseMode("
        [String] = [String] & ComboBox_Name.Text & ", "
        Select Case ComboBox1.SelectedIndex
            Case 0 : [String] = [String] & "TIM_OPMode_Repetitive" & ");"
            Case 1 : [String] = [String] & "TIM_OPMode_Single" & ");"
        End Select
        [String] = [String] & "//设置TIMx单脉冲模式" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & [String] & vbCrLf
    End Sub
    Sub Layout_TIM_SelectOutputTrigger()
        Name = New Label                                        '名字
        Name.Text = "void  TIM_SelectOutputTrigger (TIM_TypeDef *TIMx, uint16_t TIM_TRGOSource) " & vbCrLf & vbCrLf & "描述：选择TIMx触发输出模式"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox                 '参数1
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ' TIM1 to TIM9 plus the two adds below give 11 timer entries, and this list is shared in
        ' shape with the slave-mode layout.
        For Index As Byte = 1 To 9
            ComboBox_Name.Items.Add("TIM" & Index)
        Next
        ComboBox_Name.Items.Add("TIM12")
        ComboBox_Name.Items.Add("TIM15")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New System.Drawing.Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox                 '参数2
        Group2.Location = New Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：触发输出模式"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ' The eight items map by position to TRGOSource Reset, Enable, Update, OC1, OC1Ref,
        ' OC2Ref, OC3Ref and OC4Ref in Creat_TIM_SelectOutputTrigger.
        ComboBox1.Items.Add("使用寄存器TIM_EGR的UG位作为触发输出")
        ComboBox1.Items.Add("使用计数器使能CEN作为触发输出")
        ComboBox1.Items.Add("使用更新事件作为触发输出")
        ComboBox1.Items.Add("捕获或者比较匹配发生,触发输出一个脉冲")
        ComboBox1.Items.Add("使用OC1REF作为触发输出")
        ComboBox1.Items.Add("使用OC2REF作为触发输出")
        ComboBox1.Items.Add("使用OC3REF作为触发输出")
        ComboBox1.Items.Add("使用OC4REF作为触发输出")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label                                        '返回值
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Sub Creat_TIM_SelectOutputTrigger()
        ' For example, TIM1 with the third item selected produces "TIM_SelectOutputTrigger(TIM1,
        ' TIM_TRGOSource_Update);//选择TIMx触发输出模式".
        Dim [String] As String = "TIM_SelectOutputTrigger("
        [String] = [String] & ComboBox_Name.Text & ", "
        Select Case ComboBox1.SelectedIndex
            Case 0 : [String] = [String] & "TIM_TRGOSource_Reset);"
            Case 1 : [String] = [String] & "TIM_TRGOSource_Enable);"
            Case 2 : [String] = [String] & "TIM_TRGOSource_Update);"
            Case 3 : [String] = [String] & "TIM_TRGOSource_OC1);"
            Case 4 : [String] = [String] & "TIM_TRGOSource_OC1Ref);"
            ' This case emits a space before the closing parenthesis. The C compiler ignores that
            ' space, so the call is the same, but the text differs from the other cases.
            Case 5 : [String] = [String] & "TIM_TRGOSource_OC2Ref );"
            Case 6 : [String] = [String] & "TIM_TRGOSource_OC3Ref);"
            Case 7 : [String] = [String] & "TIM_TRGOSource_OC4Ref);"
        End Select
        [String] = [String] & "//选择TIMx触发输出模式" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & [String] & vbCrLf
    End Sub
    ''' <summary>
    ''' Follows the same two-parameter pattern, with the same 11 timers as the output-trigger
    ''' layout.
    ''' </summary>
    Sub Layout_TIM_SelectSlaveMode()
        Name = New Label                                        '名字
        Name.Text = "void  TIM_SelectSlaveMode (TIM_TypeDef *TIMx, uint16_t TIM_SlaveMode) " & vbCrLf & vbCrLf & "描述：选择TIMx从模式"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox                 '参数1
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        For Index As Byte = 1 To 9
            ComboBox_Name.Items.Add("TIM" & Index)
        Next
        ComboBox_Name.Items.Add("TIM12")
        ComboBox_Name.Items.Add("TIM15")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New System.Drawing.Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox                 '参数2
        Group2.Location = New Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：选择TIMx从模式"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ' The four items map by position to TIM_SlaveMode_Reset, Gated, Trigger and External1 in
        ' Creat_TIM_SelectSlaveMode.
        ComboBox1.Items.Add("触发信号上升沿初始化计数器并触发更新")
        ComboBox1.Items.Add("当触发信号为高电平计数器时钟使能")
        ComboBox1.Items.Add("计数器在触发的上升沿开始")
        ComboBox1.Items.Add("选中触发的上升沿作为计数器时钟")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label                                        '返回值
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Sub Creat_TIM_SelectSlaveMode()
        ' For example, TIM2 with the second item selected produces "TIM_SelectSlaveMode(TIM2,
        ' TIM_SlaveMode_Gated);//选择TIMx从模式".
        Dim [String] As String = "TIM_SelectSlaveMode("
        [String] = [String] & ComboBox_Name.Text & ", "
        ' Only indexes 0 to 3 append an argument; any other index leaves the call text without its
        ' second argument or closing parenthesis before the comment is added.
        Select Case ComboBox1.SelectedIndex
            Case 0 : [String] = [String] & "TIM_SlaveMode_Reset);"
            Case 1 : [String] = [String] & "TIM_SlaveMode_Gated);"
            Case 2 : [String] = [String] & "TIM_SlaveMode_Trigger);"
            Case 3 : [String] = [String] & "TIM_SlaveMode_External1);"
        End Select
        [String] = [String] & "//选择TIMx从模式" & vbCrLf
        ' As in the other Creat_ subs, the line is added to whatever TextBox1 already holds and is
        ' followed by a blank line.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & [String] & vbCrLf
    End Sub
End Module

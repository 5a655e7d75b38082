' Builds input panels for six timer library calls (external trigger setup, forcing outputs 1 to 4
' to a level, and software event generation) and turns the user's choices into one line of C
' source per call. Each call has a Layout_ routine that puts a description label, group boxes
' holding combo boxes or a text box, and a return-value label on MainForm.Panel1. These controls
' are stored in the shared Name, Group, ComboBox, TextBox1 and Return_Text fields. The matching
' Creat_ routine reads those same fields, maps each combo index to a constant name, and appends
' the statement with a trailing comment to MainForm.TextBox1. The fields are reassigned by
' whichever Layout_ routine ran last, so a Creat_ routine must follow its own Layout_ routine;
' otherwise it reads controls built for another call, or fields not yet set.
Partial Module Code_TIM

    '=====================================配置TIMx外部触发==================================
    Public Sub Layout_TIM_ETRConfig()
        ' Builds the panel that Creat_TIM_ETRConfig reads. The four parameter groups are stacked
        ' 60 pixels apart starting at y=90, so the return label goes at y=330, just below the
        ' filter group, which ends at 320.
        Name = New Label
        Name.Text = "void  TIM_ETRConfig (TIM_TypeDef *TIMx, uint16_t TIM_ExtTRGPrescaler, uint16_t TIM_ExtTRGPolarity, uint16_t ExtTRGFilter) " + vbCrLf + vbCrLf + "描述：配置TIMx外部触发"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        '==================================================
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ' The timer list is TIM1 to TIM5 followed by TIM8, six entries in all. Index 0 is
        ' preselected, so the generated call has TIM1 as its timer if the user changes nothing.
        ComboBox_Name = New ComboBox
        For i As Byte = 1 To 5 Step 1
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)
        '==================================================
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：外部触发预分频"
        MainForm.Panel1.Controls.Add(Group2)
        ' Item order matters here: Creat_TIM_ETRConfig maps indexes 0 to 3 onto the OFF, DIV2,
        ' DIV4 and DIV8 prescaler constants. Any new entry needs a matching case there.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("TIM ETRP 预分频OFF")
        ComboBox1.Items.Add("TIM ETRP频率除以2")
        ComboBox1.Items.Add("TIM ETRP频率除以4")
        ComboBox1.Items.Add("TIM ETRP频率除以8")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)
        '==================================================
        Group3 = New GroupBox
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：外部触发极性"
        MainForm.Panel1.Controls.Add(Group3)
        ' In Creat_TIM_ETRConfig, index 0 (low level or falling edge) becomes the Inverted
        ' constant and index 1 becomes NonInverted.
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("低电平或下降沿有效")
        ComboBox2.Items.Add("高电平或上升沿有效")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group3.Controls.Add(ComboBox2)
        '==================================================
        Group4 = New GroupBox
        Group4.Location = New Point(10, 270)
        Group4.Size = New Size(270, 50)
        Group4.Text = "参数4：外部触发滤波器(0-0x0F)"
        MainForm.Panel1.Controls.Add(Group4)
        ' The filter is free text. Its default of 0x01 is copied into the generated call exactly
        ' as typed, with no check against the 0 to 0x0F range shown in the caption.
        TextBox1 = New TextBox
        TextBox1.Text = "0x01"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group4.Controls.Add(TextBox1)
        '==================================================
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 330)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Assembles the call from the controls made by Layout_TIM_ETRConfig. With the defaults it
    ''' appends TIM_ETRConfig(TIM1, TIM_ExtTRGPSC_OFF,TIM_ExtTRGPolarity_Inverted,0x01); followed by
    ''' the trailing comment.
    ''' </summary>
    Public Sub Creat_TIM_ETRConfig()
        Dim str As String
        str = "TIM_ETRConfig("
        ' Uses the displayed text rather than the index, so the timer name goes into the call
        ' unchanged.
        str += ComboBox_Name.Text + ", "
        ' Each constant carries its own trailing comma. An index outside 0 to 3 adds nothing,
        ' which leaves the prescaler argument out of the generated line; the polarity Select Case
        ' below behaves the same way.
        Select Case ComboBox1.SelectedIndex
            Case 0
                str += "TIM_ExtTRGPSC_OFF,"
            Case 1
                str += "TIM_ExtTRGPSC_DIV2,"
            Case 2
                str += "TIM_ExtTRGPSC_DIV4,"
            Case 3
                str += "TIM_ExtTRGPSC_DIV8,"
        End Select
        Select Case ComboBox2.SelectedIndex
            Case 0
                str += "TIM_ExtTRGPolarity_Inverted,"
            Case 1
                str += "TIM_ExtTRGPolarity_NonInverted,"
        End Select

        str += TextBox1.Text + ");"
        ' The vbCrLf here, plus the one added on the next line, leaves a blank line after each
        ' generated statement in MainForm.TextBox1.
        str += "//配置TIMx外部触发" + vbCrLf
        ' Appends instead of replacing, so repeated calls build up a sequence of statements in the
        ' output box.
        MainForm.TextBox1.Text += str + vbCrLf

    End Sub
    '====================================================================================
    '=====================================置TIMx输出1为活动或者非活动电平==================================
    Public Sub Layout_TIM_ForcedOC1Config()
        ' Panel for forcing output 1. It has only two parameter groups, so the return label is
        ' placed at y=300.
        Name = New Label
        Name.Text = "void  TIM_ForcedOC1Config (TIM_TypeDef *TIMx, uint16_t TIM_ForcedAction) " + vbCrLf + vbCrLf + "描述：置TIMx输出1为活动或者非活动电平"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        '==================================================
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ' Counts from 1 to 17 but skips 6 and 7, giving 15 entries: TIM1 to TIM5 and TIM8 to
        ' TIM17. This is a wider list than the panels for outputs 2 to 4 offer.
        For i As Byte = 1 To 17 Step 1
            If (i <> 6) And (i <> 7) Then
                ComboBox_Name.Items.Add("TIM" & i)
            End If
        Next
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)
        '==================================================
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：输出信号的设置动作"
        MainForm.Panel1.Controls.Add(Group2)
        ' Index 0 is the active level and index 1 the inactive level; Creat_TIM_ForcedOC1Config
        ' depends on this order.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("置为OCxREF上的活动电平")
        ComboBox1.Items.Add("置为OCxREF上的非活动电平")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)
        '==================================================
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    ''' <summary>
    ''' Emits TIM_ForcedOC1Config with the chosen timer and action. For example, TIM3 with the
    ''' second item gives TIM_ForcedOC1Config(TIM3, TIM_ForcedAction_InActive);.
    ''' </summary>
    Public Sub Creat_TIM_ForcedOC1Config()
        Dim str As String
        str = "TIM_ForcedOC1Config("
        str += ComboBox_Name.Text + ", "
        ' Only index 0 yields Active. Any other index, including -1 when nothing is selected,
        ' yields InActive, so the call is always closed.
        If ComboBox1.SelectedIndex = 0 Then
            str += "TIM_ForcedAction_Active);"
        Else
            str += "TIM_ForcedAction_InActive);"
        End If

        str += "//置TIMx输出1为活动或者非活动电平" + vbCrLf
        MainForm.TextBox1.Text += str + vbCrLf
    End Sub
    '====================================================================================
    '=====================================置TIMx输出2为活动或者非活动电平==================================
    Public Sub Layout_TIM_ForcedOC2Config()
        ' Same layout as the output 1 panel, but the timer list is limited to TIM1 to TIM5 plus
        ' TIM8.
        Name = New Label
        Name.Text = "void  TIM_ForcedOC2Config (TIM_TypeDef *TIMx, uint16_t TIM_ForcedAction) " + vbCrLf + vbCrLf + "描述：置TIMx输出2为活动或者非活动电平"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        '==================================================
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        For i As Byte = 1 To 5 Step 1
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)
        '==================================================
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：输出信号的设置动作"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("置为OCxREF上的活动电平")
        ComboBox1.Items.Add("置为OCxREF上的非活动电平")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)
        '==================================================
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    ''' <summary>
    ''' Identical to Creat_TIM_ForcedOC1Config except for the function name and the trailing
    ''' comment: index 0 gives Active and any other index gives InActive.
    ''' </summary>
    Public Sub Creat_TIM_ForcedOC2Config()
        Dim str As String
        str = "TIM_ForcedOC2Config("
        str += ComboBox_Name.Text + ", "
        If ComboBox1.SelectedIndex = 0 Then
            str += "TIM_ForcedAction_Active);"
        Else
            str += "TIM_ForcedAction_InActive);"
        End If

        str += "//置TIMx输出2为活动或者非活动电平" + vbCrLf
        MainForm.TextBox1.Text += str + vbCrLf
    End Sub
    '====================================================================================
    '=====================================置TIMx输出3为活动或者非活动电平==================================
    Public Sub Layout_TIM_ForcedOC3Config()
        ' Output 3 version of the forcing panel: six timers, two actions, and the return label at
        ' y=300.
        Name = New Label
        Name.Text = "void  TIM_ForcedOC3Config (TIM_TypeDef *TIMx, uint16_t TIM_ForcedAction) " + vbCrLf + vbCrLf + "描述：置TIMx输出3为活动或者非活动电平"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        '==================================================
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        For i As Byte = 1 To 5 Step 1
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)
        '==================================================
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：输出信号的设置动作"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("置为OCxREF上的活动电平")
        ComboBox1.Items.Add("置为OCxREF上的非活动电平")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)
        '==================================================
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    ''' <summary>
    ''' Builds TIM_ForcedOC3Config from the shared controls. It is only correct if
    ''' Layout_TIM_ForcedOC3Config was the last layout routine to run.
    ''' </summary>
    Public Sub Creat_TIM_ForcedOC3Config()
        Dim str As String
        str = "TIM_ForcedOC3Config("
        str += ComboBox_Name.Text + ", "
        If ComboBox1.SelectedIndex = 0 Then
            str += "TIM_ForcedAction_Active);"
        Else
            str += "TIM_ForcedAction_InActive);"
        End If

        str += "//置TIMx输出3为活动或者非活动电平" + vbCrLf
        MainForm.TextBox1.Text += str + vbCrLf
    End Sub
    '====================================================================================
    '=====================================置TIMx输出4为活动或者非活动电平==================================
    Public Sub Layout_TIM_ForcedOC4Config()
        ' Output 4 version. The control fields and positions match the other forcing panels, so
        ' the same Creat_ pattern reads them unchanged.
        Name = New Label
        Name.Text = "void  TIM_ForcedOC4Config (TIM_TypeDef *TIMx, uint16_t TIM_ForcedAction) " + vbCrLf + vbCrLf + "描述：置TIMx输出4为活动或者非活动电平"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        '==================================================
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        For i As Byte = 1 To 5 Step 1
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)
        '==================================================
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：输出信号的设置动作"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("置为OCxREF上的活动电平")
        ComboBox1.Items.Add("置为OCxREF上的非活动电平")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)
        '==================================================
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    ''' <summary>
    ''' With the default selections this appends TIM_ForcedOC4Config(TIM1,
    ''' TIM_ForcedAction_Active);, then the trailing comment and a blank line.
    ''' </summary>
    Public Sub Creat_TIM_ForcedOC4Config()
        Dim str As String
        str = "TIM_ForcedOC4Config("
        str += ComboBox_Name.Text + ", "
        If ComboBox1.SelectedIndex = 0 Then
            str += "TIM_ForcedAction_Active);"
        Else
            str += "TIM_ForcedAction_InActive);"
        End If

        str += "//置TIMx输出4为活动或者非活动电平" + vbCrLf
        MainForm.TextBox1.Text += str + vbCrLf
    End Sub
    '====================================================================================

    '=====================================设置TIMx事件由软件产生==================================
    Public Sub Layout_TIM_GenerateEvent()
        ' Panel for generating timer events in software. Unlike the forcing panels, it lists every
        ' timer from TIM1 to TIM17 with no gaps.
        Name = New Label
        Name.Text = "void  TIM_GenerateEvent (TIM_TypeDef *TIMx, uint16_t TIM_EventSource) " + vbCrLf + vbCrLf + "描述：设置TIMx事件由软件产生"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        '==================================================
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ' The Byte counter runs from 1 to 17, giving 17 entries, with index 0 as TIM1.
        For i As Byte = 1 To 17 Step 1
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)
        '==================================================
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：输出信号的设置动作"
        MainForm.Panel1.Controls.Add(Group2)
        ' Eight event sources in a fixed order that Creat_TIM_GenerateEvent maps by index 0 to 7:
        ' update, CC1 to CC4, COM, trigger and break.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("TIM更新事件源")
        ComboBox1.Items.Add("TIM捕获比较1事件源")
        ComboBox1.Items.Add("TIM捕获比较2事件源")
        ComboBox1.Items.Add("TIM捕获比较3事件源")
        ComboBox1.Items.Add("TIM捕获比较4事件源")
        ComboBox1.Items.Add("TIM COM事件源")
        ComboBox1.Items.Add("TIM触发事件源")
        ComboBox1.Items.Add("TIM刹车事件源")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)
        '==================================================
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    ''' <summary>
    ''' Maps the event index to a single constant name. For example, TIM1 with index 5 gives
    ''' TIM_GenerateEvent(TIM1, TIM_EventSource_COM);.
    ''' </summary>
    Public Sub Creat_TIM_GenerateEvent()
        Dim str As String
        str = "TIM_GenerateEvent("
        str += ComboBox_Name.Text + ", "
        ' Each case also closes the call. An index outside 0 to 7 leaves the line without its
        ' event argument and closing parenthesis.
        Select Case ComboBox1.SelectedIndex
            Case 0
                str += "TIM_EventSource_Update);"
            Case 1
                str += "TIM_EventSource_CC1);"
            Case 2
                str += "TIM_EventSource_CC2);"
            Case 3
                str += "TIM_EventSource_CC3);"
            Case 4
                str += "TIM_EventSource_CC4);"
            Case 5
                str += "TIM_EventSource_COM);"
            Case 6
                str += "TIM_EventSource_Trigger);"
            Case 7
                str += "TIM_EventSource_Break);"
        End Select

        str += "//设置TIMx事件由软件产生" + vbCrLf
        ' Same append pattern as the other Creat_ routines, ending with a blank line after the
        ' statement.
        MainForm.TextBox1.Text += str + vbCrLf
    End Sub
    '====================================================================================

End Module

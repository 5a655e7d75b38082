''' <summary>
''' Builds, for each of a set of RTC library calls, a parameter page on MainForm.Panel1 and then the
''' matching line of C code in MainForm.TextBox1. Each function comes as a pair of subs. A Layout_
''' sub creates fresh controls and stores them in the module's shared fields: a description label,
''' optional group boxes holding combo boxes or a text box, and a return-value label. The matching
''' Creat_ sub reads those same fields, turns a selected index or typed text into the argument list,
''' and appends the call plus a Chinese trailing comment. Because every pair shares the fields, a
''' Creat_ sub must run after its own Layout_ sub, since each Select Case expects the item positions
''' that its own Layout_ added.
''' </summary>
Module Code_RTC

    '/*--------------------------------------------------------RTC_ClearFlag------------------------------------------------------*/
    Private Name As New Label
    ''' <summary>
    ''' Every Layout_ sub points these fields at newly made controls, so they hold the controls of
    ''' the page built last, and the Creat_ subs read them from there.
    ''' </summary>
    Private Return_Text As New Label
    Private Label1 As New Label
    Private Label2 As New Label
    Private Label3 As New Label
    Private Label4 As New Label
    Private Label5 As New Label
    Private Label6 As New Label
    Private Label7 As New Label
    Private Label8 As New Label
    Private Label9 As New Label
    Private Label10 As New Label
    Private Label11 As New Label
    ''' <summary>
    ''' Group1 frames the first parameter and Group2 the second; the pages in this module place them
    ''' at y 90 and y 150 on the panel.
    ''' </summary>
    Private Group1 As New GroupBox
    Private Group2 As New GroupBox
    Private Group3 As New GroupBox
    Private Group4 As New GroupBox
    Private RadioBtn1 As New RadioButton
    Private RadioBtn2 As New RadioButton
    ''' <summary>
    ''' ComboBox1 and ComboBox2 carry enumerated choices; the Creat_ subs read only their
    ''' SelectedIndex, so an item's text matters to the user but not to the generated code.
    ''' </summary>
    Private ComboBox1 As New ComboBox
    Private ComboBox2 As New ComboBox
    Private ComboBox3 As New ComboBox
    Private ComboBox4 As New ComboBox
    Private ComboBox5 As New ComboBox
    Private ComboBox6 As New ComboBox
    Private ComboBox7 As New ComboBox
    Private ComboBox8 As New ComboBox
    Private ComboBox9 As New ComboBox
    Private ComboBox10 As New ComboBox
    ''' <summary>
    ''' This TextBox1 is the module's parameter box, distinct from MainForm.TextBox1, which receives
    ''' the generated code; the Set pages use it for a numeric argument typed as text.
    ''' </summary>
    Private TextBox1 As New TextBox
    Private TextBox2 As New TextBox
    Private TextBox3 As New TextBox
    Private TextBox4 As New TextBox
    Private TextBox5 As New TextBox
    Private TextBox6 As New TextBox

    '---------------------------------------------------------------------------------------
    Sub Layout_RTC_ClearFlag()
        ' Assigning a new Label gives this page its own control instead of reusing the one from
        ' the field initializer or from an earlier page.
        Name = New Label
        Name.Text = "void  RTC_ClearFlag (uint16_t RTC_FLAG) " & vbCrLf & vbCrLf & "描述：清除RTC的待处理标志位"
        Name.Location = New Point(10, 10)
        ' Name has a fixed Size rather than AutoSize, so the signature, blank line and description
        ' wrap inside 530 by 80 pixels instead of widening the label.
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：待清除的RTC标志位"
        MainForm.Panel1.Controls.Add(Group1)
        '---------------------
        ComboBox1 = New ComboBox
        ' Item order is the contract with Creat_RTC_ClearFlag: indices 0 to 3 map in turn to
        ' RTC_FLAG_RSF, RTC_FLAG_OW, RTC_FLAG_ALR and RTC_FLAG_SEC, so inserting or reordering
        ' items here needs the same change in that Select Case.
        ComboBox1.Items.Add("寄存器已同步标志位")
        ComboBox1.Items.Add("溢出中断标志位")
        ComboBox1.Items.Add("闹钟中断标志位")
        ComboBox1.Items.Add("秒中断标志位")

        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ' Preselecting index 0 means a Creat_ call made before the user touches the box still
        ' finds a matching Case; SelectedIndex -1 matches no Case and would leave the argument
        ' out.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        '---------------------

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        ' The return-value label sits at y 300, below the lowest group box used in this module
        ' (Group2 ends at y 200), so they do not overlap.
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_RTC_ClearFlag()

        Dim Text As String

        Text = "RTC_ClearFlag("

        ' Worked example: with the third item chosen, SelectedIndex is 2 and Text becomes
        ' RTC_ClearFlag(RTC_FLAG_ALR); the closing parenthesis and semicolon belong to each Case
        ' string, so an index matching no Case leaves the call unclosed.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Text = Text & "RTC_FLAG_RSF);"
            Case 1
                Text = Text & "RTC_FLAG_OW);"
            Case 2
                Text = Text & "RTC_FLAG_ALR);"
            Case 3
                Text = Text & "RTC_FLAG_SEC);"
        End Select

        ' The C comment is joined straight after the semicolon; this vbCrLf plus the one added on
        ' the next line end each snippet with a blank line, keeping successive calls apart in the
        ' output.
        Text = Text & "//清除RTC的待处理标志位" & vbCrLf

        ' Appends rather than replaces, so the output box builds up one snippet per Creat_ call in
        ' the order the calls are made.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf

    End Sub

    '/*--------------------------------------------------------RTC_ClearITPendingBit------------------------------------------------------*/
    '---------------------------------------------------------------------------------------
    Sub Layout_RTC_ClearITPendingBit()
        Name = New Label
        Name.Text = "void  RTC_ClearITPendingBit (uint16_t RTC_IT) " & vbCrLf & vbCrLf & "描述：清除RTC的中断待处理位"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：待清除的RTC中断待处理位"
        MainForm.Panel1.Controls.Add(Group1)
        '---------------------
        ComboBox1 = New ComboBox
        ' These three interrupt sources map to indices 0 to 2 in Creat_RTC_ClearITPendingBit as
        ' RTC_IT_OW, RTC_IT_ALR and RTC_IT_SEC; the GetITStatus and ITConfig pages offer the same
        ' three items in the same order.
        ComboBox1.Items.Add("溢出中断使能")
        ComboBox1.Items.Add("闹钟中断使能")
        ComboBox1.Items.Add("秒中断使能")

        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        '---------------------

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_RTC_ClearITPendingBit()

        Dim Text As String

        Text = "RTC_ClearITPendingBit("

        ' There is no Case 3 here because this page offers only three items, one fewer than the
        ' ClearFlag page.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Text = Text & "RTC_IT_OW);"
            Case 1
                Text = Text & "RTC_IT_ALR);"
            Case 2
                Text = Text & "RTC_IT_SEC);"
        End Select

        Text = Text & "//清除RTC的中断待处理位" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf

    End Sub

    '/*--------------------------------------------------------RTC_EnterConfigMode------------------------------------------------------*/
    '---------------------------------------------------------------------------------------
    Sub Layout_RTC_EnterConfigMode()
        ' This call takes no parameters, so the page has only the signature label and the return
        ' label; ComboBox1 and TextBox1 are not recreated and keep pointing at whatever an earlier
        ' page made.
        Name = New Label
        Name.Text = "void  RTC_EnterConfigMode (void) " & vbCrLf & vbCrLf & "描述：进入RTC配置模式"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_RTC_EnterConfigMode()

        Dim Text As String

        ' With no inputs to read, the generated line is fixed text and does not depend on any
        ' control.
        Text = "RTC_EnterConfigMode();"

        Text = Text & "//进入RTC配置模式" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf

    End Sub

    '/*--------------------------------------------------------RTC_ExitConfigMode------------------------------------------------------*/
    '---------------------------------------------------------------------------------------
    Sub Layout_RTC_ExitConfigMode()
        Name = New Label
        Name.Text = "void  RTC_ExitConfigMode (void) " & vbCrLf & vbCrLf & "描述：退出RTC配置模式"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Like the enter call, this output is fixed text; nothing in the module ties it to an earlier
    ''' RTC_EnterConfigMode line in the output.
    ''' </summary>
    Sub Creat_RTC_ExitConfigMode()

        Dim Text As String

        Text = "RTC_ExitConfigMode();"

        Text = Text & "//退出RTC配置模式" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf

    End Sub

    '/*--------------------------------------------------------RTC_GetCounter------------------------------------------------------*/
    '---------------------------------------------------------------------------------------
    Sub Layout_RTC_GetCounter()
        Name = New Label
        Name.Text = "uint32_t  RTC_GetCounter (void) " & vbCrLf & vbCrLf & "描述：获取RTC计数器的值"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：RTC计数器的值"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_RTC_GetCounter()

        Dim Text As String

        ' Emits two lines: a u32 declaration ended by vbCrLf, then the assignment with its
        ' trailing comment, so each generated snippet declares RTCCounterValue again.
        Text = "u32 RTCCounterValue;" & vbCrLf
        Text = Text & "RTCCounterValue = RTC_GetCounter();"

        Text = Text & "//获取RTC计数器的值" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf

    End Sub

    '/*--------------------------------------------------------RTC_GetDivider------------------------------------------------------*/
    '---------------------------------------------------------------------------------------
    Sub Layout_RTC_GetDivider()
        Name = New Label
        Name.Text = "uint32_t  RTC_GetDivider (void) " & vbCrLf & vbCrLf & "描述：获取RTC预分频分频因子的值"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：RTC预分频分频因子的值"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_RTC_GetDivider()

        Dim Text As String

        ' Same two-line shape as the counter snippet, with the result held in RTCDividerValue.
        Text = "u32 RTCDividerValue;" & vbCrLf
        Text = Text & "RTCDividerValue = RTC_GetDivider();"

        Text = Text & "//获取RTC预分频分频因子的值" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf

    End Sub

    '/*--------------------------------------------------------RTC_GetFlagStatus------------------------------------------------------*/
    '---------------------------------------------------------------------------------------
    Sub Layout_RTC_GetFlagStatus()
        Name = New Label
        Name.Text = "FlagStatus  RTC_GetFlagStatus (uint16_t RTC_FLAG) " & vbCrLf & vbCrLf & "描述：检查指定的RTC标志位设置与否"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：待检查的RTC标志位"
        MainForm.Panel1.Controls.Add(Group1)
        '---------------------
        ComboBox1 = New ComboBox
        ' This list starts with the RTC operation-off flag, so its indices are shifted by one
        ' against the ClearFlag page: RTC_FLAG_RSF is index 1 here but index 0 there.
        ComboBox1.Items.Add("RTC操作OFF标志位")
        ComboBox1.Items.Add("寄存器已同步标志位")
        ComboBox1.Items.Add("溢出中断标志位")
        ComboBox1.Items.Add("闹钟中断标志位")
        ComboBox1.Items.Add("秒中断标志位")

        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        '---------------------

        Return_Text = New Label
        Return_Text.Text = "返回值：RTC_FLAG的新状态（SET或者RESET）"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_RTC_GetFlagStatus()

        Dim Text As String

        ' The declared variable is named OverrunFlagStatus whatever flag is chosen; only the
        ' argument changes, e.g. index 0 yields RTC_GetFlagStatus(RTC_FLAG_RTOFF); after the
        ' declaration line.
        Text = "FlagStatus OverrunFlagStatus;" & vbCrLf & "OverrunFlagStatus = RTC_GetFlagStatus("

        Select Case ComboBox1.SelectedIndex
            Case 0
                Text = Text & "RTC_FLAG_RTOFF);"
            Case 1
                Text = Text & "RTC_FLAG_RSF);"
            Case 2
                Text = Text & "RTC_FLAG_OW);"
            Case 3
                Text = Text & "RTC_FLAG_ALR);"
            Case 4
                Text = Text & "RTC_FLAG_SEC);"
        End Select

        Text = Text & "//检查指定的RTC标志位设置与否" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf

    End Sub

    '/*--------------------------------------------------------RTC_GetITStatus------------------------------------------------------*/
    '---------------------------------------------------------------------------------------
    Sub Layout_RTC_GetITStatus()
        Name = New Label
        Name.Text = "ITStatus  RTC_GetITStatus (uint16_t RTC_IT) " & vbCrLf & vbCrLf & "描述：检查指定的RTC中断发生与否"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：待检查的RTC中断"
        MainForm.Panel1.Controls.Add(Group1)
        '---------------------
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("溢出中断使能")
        ComboBox1.Items.Add("闹钟中断使能")
        ComboBox1.Items.Add("秒中断使能")

        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        '---------------------

        Return_Text = New Label
        Return_Text.Text = "返回值：RTC_IT的新状态（SET或者RESET）"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_RTC_GetITStatus()

        Dim Text As String

        ' As with the flag snippet, the variable name SecondITStatus is fixed and only the RTC_IT_
        ' constant varies with ComboBox1.
        Text = "ITStatus SecondITStatus;" & vbCrLf & "SecondITStatus = RTC_GetITStatus("

        Select Case ComboBox1.SelectedIndex
            Case 0
                Text = Text & "RTC_IT_OW);"
            Case 1
                Text = Text & "RTC_IT_ALR);"
            Case 2
                Text = Text & "RTC_IT_SEC);"

        End Select

        Text = Text & "//检查指定的RTC中断发生与否" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf

    End Sub

    '/*--------------------------------------------------------RTC_ITConfig------------------------------------------------------*/
    '---------------------------------------------------------------------------------------
    Sub Layout_RTC_ITConfig()
        Name = New Label
        Name.Text = "void  RTC_ITConfig (uint16_t RTC_IT, FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：使能或者失能指定的RTC中断"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：RTC中断源"
        MainForm.Panel1.Controls.Add(Group1)
        '---------------------
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("溢出中断使能")
        ComboBox1.Items.Add("闹钟中断使能")
        ComboBox1.Items.Add("秒中断使能")

        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        '---------------------
        Group2 = New GroupBox
        ' Group2 sits 60 pixels below Group1 (y 150 against y 90), leaving 10 pixels between the
        ' two 50-pixel-high boxes.
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：RTC中断的新状态"
        MainForm.Panel1.Controls.Add(Group2)
        '---------------------
        ComboBox2 = New ComboBox
        ' Index 0 becomes ENABLE and index 1 DISABLE in Creat_RTC_ITConfig, so this order must
        ' match that Select Case.
        ComboBox2.Items.Add("使能(ENABLE)")
        ComboBox2.Items.Add("失能(DISABLE)")

        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group2.Controls.Add(ComboBox2)

        '---------------------

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_RTC_ITConfig()

        Dim Text As String

        Text = "RTC_ITConfig("

        ' Each Case here ends with a comma instead of ");" because the second Select Case supplies
        ' the last argument and the closing characters.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Text = Text & "RTC_IT_OW,"
            Case 1
                Text = Text & "RTC_IT_ALR,"
            Case 2
                Text = Text & "RTC_IT_SEC,"

        End Select

        ' Worked example: ComboBox1 at 2 and ComboBox2 at 1 give RTC_ITConfig(RTC_IT_SEC,DISABLE);
        ' with no space after the comma.
        Select Case ComboBox2.SelectedIndex
            Case 0
                Text = Text & "ENABLE);"
            Case 1
                Text = Text & "DISABLE);"
        End Select

        Text = Text & "//使能或者失能指定的RTC中断" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf

    End Sub

    '/*--------------------------------------------------------RTC_SetAlarm------------------------------------------------------*/
    '---------------------------------------------------------------------------------------
    Sub Layout_RTC_SetAlarm()
        Name = New Label
        Name.Text = "void  RTC_SetAlarm (uint32_t AlarmValue) " & vbCrLf & vbCrLf & "描述：设置RTC闹钟的值"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：新的RTC闹钟值"
        MainForm.Panel1.Controls.Add(Group1)
        '---------------------

        TextBox1 = New TextBox
        ' The default is plain text shown to the user; nothing in this module parses it or checks
        ' its range.
        TextBox1.Text = "0xFFFFFFFA"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 100
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)


        '---------------------

        Return_Text = New Label
        Return_Text.Text = "返回值:无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_RTC_SetAlarm()

        Dim Text As String

        Text = "RTC_SetAlarm("

        ' The box's text goes in verbatim between the parentheses, so the default yields
        ' RTC_SetAlarm(0xFFFFFFFA); and an empty box yields RTC_SetAlarm();.
        Text = Text & TextBox1.Text & ");"

        Text = Text & "//设置RTC闹钟的值" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf

    End Sub

    '/*--------------------------------------------------------RTC_SetCounter------------------------------------------------------*/
    '---------------------------------------------------------------------------------------
    Sub Layout_RTC_SetCounter()
        Name = New Label
        Name.Text = "void  RTC_SetCounter (uint32_t CounterValue) " & vbCrLf & vbCrLf & "描述：设置RTC计数器的值"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：新的RTC计数器值"
        MainForm.Panel1.Controls.Add(Group1)
        '---------------------

        TextBox1 = New TextBox
        ' This page makes its own TextBox1, so Creat_RTC_SetCounter reads this box provided this
        ' page was laid out last.
        TextBox1.Text = "0xFFFF5555"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 100
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)


        '---------------------

        Return_Text = New Label
        Return_Text.Text = "返回值:无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_RTC_SetCounter()

        Dim Text As String

        Text = "RTC_SetCounter("

        ' Same verbatim insertion as the alarm call: whatever is typed, spaces or a decimal number
        ' included, goes straight into the C line.
        Text = Text & TextBox1.Text & ");"

        Text = Text & "//设置RTC计数器的值" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf

    End Sub

    '/*--------------------------------------------------------RTC_SetPrescaler------------------------------------------------------*/
    '---------------------------------------------------------------------------------------
    Sub Layout_RTC_SetPrescaler()
        Name = New Label
        Name.Text = "void  RTC_SetPrescaler (uint32_t PrescalerValue) " & vbCrLf & vbCrLf & "描述：设置RTC预分频的值"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：新的RTC预分频值"
        MainForm.Panel1.Controls.Add(Group1)
        '---------------------

        TextBox1 = New TextBox
        ' Layout_RTC_SetPrescaler likewise replaces TextBox1, so the prescaler snippet never reads
        ' a box left by the alarm or counter page when this page is the one shown.
        TextBox1.Text = "0x7A12"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 100
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)


        '---------------------

        Return_Text = New Label
        Return_Text.Text = "返回值:无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_RTC_SetPrescaler()

        Dim Text As String

        Text = "RTC_SetPrescaler("

        ' With the default text the generated line is RTC_SetPrescaler(0x7A12); followed by its
        ' comment.
        Text = Text & TextBox1.Text & ");"

        Text = Text & "//设置RTC预分频的值" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf

    End Sub

    '/*--------------------------------------------------------RTC_WaitForLastTask------------------------------------------------------*/
    '---------------------------------------------------------------------------------------
    Sub Layout_RTC_WaitForLastTask()
        Name = New Label
        Name.Text = "void  RTC_WaitForLastTask (void) " & vbCrLf & vbCrLf & "描述：等待最近一次对RTC寄存器的写操作完成"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        ' The return label carries a second line saying this wait must be called before any write
        ' to an RTC register; AutoSize lets the label grow to fit both lines.
        Return_Text.Text = "返回值:无" & vbCrLf & "注意：在任何写RTC寄存器操作前,都必须调用此函数"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_RTC_WaitForLastTask()

        Dim Text As String

        Text = "RTC_WaitForLastTask();"

        Text = Text & "//等待最近一次对RTC寄存器的写操作完成" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf

    End Sub

    '/*--------------------------------------------------------RTC_WaitForSynchro------------------------------------------------------*/
    '---------------------------------------------------------------------------------------
    Sub Layout_RTC_WaitForSynchro()
        Name = New Label
        ' The description names the three registers that are synchronized with the APB clock,
        ' matching the text put into the generated comment below.
        Name.Text = "void  RTC_WaitForSynchro (void) " & vbCrLf & vbCrLf & "描述：等待RTC寄存器(RTC_CNT, RTC_ALR and RTC_PRL)与RTC的APB时钟同步"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值:无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_RTC_WaitForSynchro()

        Dim Text As String

        Text = "RTC_WaitForSynchro();"

        ' The trailing comment repeats the page's description, so the generated line explains
        ' itself in the output without the page being open.
        Text = Text & "//等待RTC寄存器(RTC_CNT, RTC_ALR and RTC_PRL)与RTC的APB时钟同步" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf

    End Sub

End Module

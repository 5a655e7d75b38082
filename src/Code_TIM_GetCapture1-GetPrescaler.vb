Imports System.Windows.Forms

Partial Module Code_TIM

    ''' <summary>
    ''' Layout_TIM_GetCapture1 builds the form for TIM_GetCapture1 on MainForm.Panel1: a signature
    ''' label, one timer picker and a return-value label. It assigns the shared fields [Name],
    ''' Group1, ComboBox_Name and Return_Text. Creat_TIM_GetCapture1 reads ComboBox_Name afterwards,
    ''' so this layout has to run before it.
    ''' </summary>
    Public Sub Layout_TIM_GetCapture1()
        [Name] = New Label
        ' The label joins the C prototype and the Chinese description with two vbCrLf, so a blank
        ' line separates them. The label keeps a fixed 530 by 80 size rather than autosizing, so
        ' its text stays inside that box.
        [Name].Text =    "uint16_t  TIM_GetCapture1 (TIM_TypeDef *TIMx) " + vbCrLf + vbCrLf + _
                        "描述：获得TIMx输入捕获1的值"
        [Name].Location = New Point(10, 10)
        [Name].Size = New Size(530, 80)
        ' Controls are added to Panel1 without removing earlier ones, so anything the panel
        ' already holds stays there.
        MainForm.Panel1.Controls.Add([Name])

        '参数1组合定时器
        Group1 = New GroupBox
        ' Group1 starts at y 90, directly under the signature label, which spans y 10 to 90.
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ' Each layout call creates a fresh ComboBox and stores it in the shared ComboBox_Name
        ' field. The Creat_ method then reads whichever box the most recent Layout_ call left
        ' there.
        ComboBox_Name = New ComboBox     '制定ComboBox对象名称
        '添加参数1的变量选择项
        For i As Byte = 1 To 17 Step 1
            ' TIM6 and TIM7 are left out, so the list holds 15 entries, TIM1–TIM5 then TIM8–TIM17.
            ' From TIM8 on, an index no longer equals the timer number minus one.
            If i <> 6 And i <> 7 Then
                ' "TIM" & i turns the Byte counter into text, so the entries read TIM1, TIM2 and
                ' so on. That is exactly how the name appears in the generated C call.
                ComboBox_Name.Items.Add("TIM" & i)
            End If
        Next i
        ' The location is relative to Group1 because the box is added to the group. A y of 20
        ' places it below the group's caption.
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ' Selecting the first item up front gives Creat_ a timer name even if the user never opens
        ' the list.
        ComboBox_Name.SelectedIndex = 0
        ' My_Color is the shared background used by every parameter box in this file.
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：输入捕获的值"
        ' A y of 300 keeps the return label clear of both parameter groups, which end at 200.
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)


    End Sub

    ''' <summary>
    ''' Creat_TIM_GetCapture1 builds one C statement from the current text of ComboBox_Name and
    ''' appends it to MainForm.TextBox1, keeping the earlier output. It does not check the text, so
    ''' an empty box yields "TIM_GetCapture1();".
    ''' </summary>
    Public Sub Creat_TIM_GetCapture1()
        Dim TextToWrite As String
        TextToWrite = "u16 ICAP1value = TIM_GetCapture1("
        ' The combo box text is copied as it stands. The box keeps its default editable style, so
        ' typed text lands in the generated call unchanged.
        TextToWrite &= ComboBox_Name.Text & ");"
        ' The Chinese description from the layout label is reused here as a C line comment placed
        ' after the call.
        TextToWrite &= "//获得TIMx输入捕获1的值"
        TextToWrite &= vbCrLf
        ' TextToWrite already ends in vbCrLf, so this second one leaves a blank line between
        ' snippets. For TIM3 the output gains "u16 ICAP1value =
        ' TIM_GetCapture1(TIM3);//获得TIMx输入捕获1的值" followed by two line breaks.
        MainForm.TextBox1.Text &= TextToWrite & vbCrLf
    End Sub

    ''' <summary>
    ''' Layout_TIM_GetCapture2 builds the same form as capture 1. Only the prototype, description
    ''' and timer list differ, and it overwrites the same shared fields.
    ''' </summary>
    Public Sub Layout_TIM_GetCapture2()
        [Name] = New Label
        [Name].Text =    "uint16_t  TIM_GetCapture2 (TIM_TypeDef *TIMx) " + vbCrLf + vbCrLf + _
                        "描述：获得TIMx输入捕获2的值"
        [Name].Location = New Point(10, 10)
        [Name].Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add([Name])

        '参数1组合定时器
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox     '制定ComboBox对象名称
        '添加参数1的变量选择项
        For i As Byte = 1 To 5 Step 1
            ' The loop covers TIM1 to TIM5. The higher timers are added one by one below, because
            ' they are not consecutive.
            ComboBox_Name.Items.Add("TIM" & i)
        Next i
        ' This list offers TIM1–TIM5, TIM8, TIM9, TIM12 and TIM15, nine entries in all.
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Items.Add("TIM9")
        ComboBox_Name.Items.Add("TIM12")
        ComboBox_Name.Items.Add("TIM15")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：输入捕获的值"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Creat_TIM_GetCapture2 follows the capture 1 pattern. With the default selection it appends
    ''' "u16 ICAP2value = TIM_GetCapture2(TIM1);" plus the comment and a blank line.
    ''' </summary>
    Public Sub Creat_TIM_GetCapture2()
        Dim TextToWrite As String
        TextToWrite = "u16 ICAP2value = TIM_GetCapture2("
        TextToWrite &= ComboBox_Name.Text & ");"
        TextToWrite &= "//获得TIMx输入捕获2的值"
        TextToWrite &= vbCrLf
        MainForm.TextBox1.Text &= TextToWrite & vbCrLf
    End Sub


    ''' <summary>
    ''' Layout_TIM_GetCapture3 builds the capture 3 form with the shorter six-entry timer list.
    ''' Index 5 is TIM8, not TIM6.
    ''' </summary>
    Public Sub Layout_TIM_GetCapture3()
        [Name] = New Label
        [Name].Text =    "uint16_t  TIM_GetCapture3 (TIM_TypeDef *TIMx) " + vbCrLf + vbCrLf + _
                        "描述：获得TIMx输入捕获3的值"
        [Name].Location = New Point(10, 10)
        [Name].Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add([Name])

        '参数1组合定时器
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox     '制定ComboBox对象名称
        '添加参数1的变量选择项
        For i As Byte = 1 To 5 Step 1
            ComboBox_Name.Items.Add("TIM" & i)
        Next i
        ' Only TIM1–TIM5 and TIM8 are offered here, six entries.
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：输入捕获的值"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Creat_TIM_GetCapture3 takes the timer name from the box that Layout_TIM_GetCapture3 built.
    ''' It assigns the call's result to ICAP3value.
    ''' </summary>
    Public Sub Creat_TIM_GetCapture3()
        Dim TextToWrite As String
        TextToWrite = "u16 ICAP3value = TIM_GetCapture3("
        TextToWrite &= ComboBox_Name.Text & ");"
        TextToWrite &= "//获得TIMx输入捕获3的值"
        TextToWrite &= vbCrLf
        MainForm.TextBox1.Text &= TextToWrite & vbCrLf
    End Sub

    ''' <summary>
    ''' Layout_TIM_GetCapture4 repeats the capture 3 layout with channel 4 text.
    ''' </summary>
    Public Sub Layout_TIM_GetCapture4()
        [Name] = New Label
        [Name].Text =    "uint16_t  TIM_GetCapture4 (TIM_TypeDef *TIMx) " + vbCrLf + vbCrLf + _
                        "描述：获得TIMx输入捕获4的值"
        [Name].Location = New Point(10, 10)
        [Name].Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add([Name])

        '参数1组合定时器
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox     '制定ComboBox对象名称
        '添加参数1的变量选择项
        For i As Byte = 1 To 5 Step 1
            ComboBox_Name.Items.Add("TIM" & i)
        Next i
        ' These are the same six timers as for capture channel 3.
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：输入捕获的值"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Creat_TIM_GetCapture4 emits the channel 4 call into ICAP4value. Its output format matches
    ''' the other capture generators.
    ''' </summary>
    Public Sub Creat_TIM_GetCapture4()
        Dim TextToWrite As String
        TextToWrite = "u16 ICAP4value = TIM_GetCapture4("
        TextToWrite &= ComboBox_Name.Text & ");"
        TextToWrite &= "//获得TIMx输入捕获4的值"
        TextToWrite &= vbCrLf
        MainForm.TextBox1.Text &= TextToWrite & vbCrLf
    End Sub

    ''' <summary>
    ''' Layout_TIM_GetCounter offers every timer from TIM1 to TIM17, including TIM6 and TIM7, which
    ''' the capture lists leave out.
    ''' </summary>
    Public Sub Layout_TIM_GetCounter()
        [Name] = New Label
        [Name].Text =    "uint16_t  TIM_GetCounter (TIM_TypeDef *TIMx) " + vbCrLf + vbCrLf + _
                        "描述：获得TIMx计数器的值"
        [Name].Location = New Point(10, 10)
        [Name].Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add([Name])

        '参数1组合定时器
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox     '制定ComboBox对象名称
        '添加参数1的变量选择项
        For i As Byte = 1 To 17 Step 1
            ' With all 17 added in order, every index equals the timer number minus one. For
            ' example, index 5 is TIM6.
            ComboBox_Name.Items.Add("TIM" & i)
        Next i
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：输入捕获的值"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Creat_TIM_GetCounter writes the counter read into a u16 named TIMCounter. With the default
    ''' selection the line is "u16 TIMCounter = TIM_GetCounter(TIM1);".
    ''' </summary>
    Public Sub Creat_TIM_GetCounter()
        Dim TextToWrite As String
        TextToWrite = "u16 TIMCounter = TIM_GetCounter("
        TextToWrite &= ComboBox_Name.Text & ");"
        TextToWrite &= "//获得TIMx计数器的值"
        TextToWrite &= vbCrLf
        MainForm.TextBox1.Text &= TextToWrite & vbCrLf
    End Sub

    ''' <summary>
    ''' Layout_TIM_GetFlagStatus adds a second parameter group below the timer group. It stores the
    ''' flag picker in the shared ComboBox1, which Creat_TIM_GetFlagStatus reads by index rather
    ''' than by text.
    ''' </summary>
    Public Sub Layout_TIM_GetFlagStatus()
        [Name] = New Label
        [Name].Text =    "FlagStatus  TIM_GetFlagStatus (TIM_TypeDef *TIMx, uint16_t TIM_FLAG) " + vbCrLf + vbCrLf + _
                        "描述：检查指定的TIM标志位设置与否"
        [Name].Location = New Point(10, 10)
        [Name].Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add([Name])

        '参数1组合定时器
        Group1 = New GroupBox
        ' The layout repeats the one-parameter forms up to this point, then adds Group2.
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox     '制定ComboBox对象名称
        '添加参数1的变量选择项
        For i As Byte = 1 To 17 Step 1
            ComboBox_Name.Items.Add("TIM" & i)
        Next i
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        '参数2组合标志
        Group2 = New GroupBox
        ' Group2 sits 10 pixels below Group1 (90 + 50 height = 140). The return label at y 300
        ' stays below both groups.
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待清除的TIM标志位"
        MainForm.Panel1.Controls.Add(Group2)

        ' ComboBox1 holds Chinese labels, not the C constant names, so the generator converts the
        ' position to a constant.
        ComboBox1 = New ComboBox      '制定ComboBox对象名称

        '添加参数2的变量选择项
        ComboBox1.Items.Add("更新标志位")
        ' There are twelve flag entries at indexes 0 to 11. Inserting or reordering any entry
        ' shifts every later index and changes which TIM_FLAG constant is generated.
        ComboBox1.Items.Add("捕获/比较1标志位")
        ComboBox1.Items.Add("捕获/比较2标志位")
        ComboBox1.Items.Add("捕获/比较3标志位")
        ComboBox1.Items.Add("捕获/比较4标志位")
        ComboBox1.Items.Add("COM标志位")
        ComboBox1.Items.Add("触发标志位")
        ComboBox1.Items.Add("刹车标志位")
        ComboBox1.Items.Add("捕获/比较1溢出标志位")
        ComboBox1.Items.Add("捕获/比较2溢出标志位")
        ComboBox1.Items.Add("捕获/比较3溢出标志位")
        ComboBox1.Items.Add("捕获/比较4溢出标志位")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ' Index 0 is the update flag, which Creat_TIM_GetFlagStatus maps to TIM_FLAG_Update.
        ComboBox1.SelectedIndex = 0
        ' The flag picker uses the same background as the timer picker.
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：TIM_FLAG的新状态（SET或者RESET）"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Creat_TIM_GetFlagStatus writes a FlagStatus declaration and then the call. The timer comes
    ''' from ComboBox_Name.Text and the flag constant from ComboBox1.SelectedIndex, so both boxes
    ''' must come from Layout_TIM_GetFlagStatus.
    ''' </summary>
    Public Sub Creat_TIM_GetFlagStatus()
        Dim TextToWrite As String
        ' Status is declared on its own line first, so the snippet is two C lines plus the
        ' trailing blank line.
        TextToWrite = "FlagStatus Status;" + vbCrLf
        ' For TIM2 with index 1 selected, the second C line becomes "Status =
        ' TIM_GetFlagStatus(TIM2, TIM_FLAG_CC1);" followed by the comment.
        TextToWrite &= "Status = TIM_GetFlagStatus("
        TextToWrite &= ComboBox_Name.Text & ", "
        ' The cases follow the order in which Layout_TIM_GetFlagStatus adds items to ComboBox1, so
        ' the two lists must change together. Only indexes 0 to 11 append a flag name and the
        ' closing ");".
        Select Case ComboBox1.SelectedIndex
            Case 0
                ' Index 0, the default selection, maps to the update flag.
                TextToWrite &= "TIM_FLAG_Update);"
            Case 1
                TextToWrite &= "TIM_FLAG_CC1);"
            Case 2
                TextToWrite &= "TIM_FLAG_CC2);"
            Case 3
                TextToWrite &= "TIM_FLAG_CC3);"
            Case 4
                TextToWrite &= "TIM_FLAG_CC4);"
            Case 5
                TextToWrite &= "TIM_FLAG_COM);"
            Case 6
                TextToWrite &= "TIM_FLAG_Trigger);"
            Case 7
                TextToWrite &= "TIM_FLAG_Break);"
            Case 8
                ' Indexes 8 to 11 are the four overflow entries, in channel order.
                TextToWrite &= "TIM_FLAG_CC1OF);"
            Case 9
                TextToWrite &= "TIM_FLAG_CC2OF);"
            Case 10
                TextToWrite &= "TIM_FLAG_CC3OF);"
            Case 11
                TextToWrite &= "TIM_FLAG_CC4OF);"
        End Select

        ' The comment is appended whatever the Select Case produced, so it always ends the second
        ' C line.
        TextToWrite &= "//检查指定的TIM标志位设置与否"
        TextToWrite &= vbCrLf
        MainForm.TextBox1.Text &= TextToWrite & vbCrLf
    End Sub

    ''' <summary>
    ''' Layout_TIM_GetITStatus has the same two-group structure as the flag-status form. ComboBox1
    ''' here holds interrupt sources instead of flags, and Creat_TIM_GetITStatus reads them by
    ''' index.
    ''' </summary>
    Public Sub Layout_TIM_GetITStatus()
        [Name] = New Label
        [Name].Text =    "ITStatus  TIM_GetITStatus (TIM_TypeDef *TIMx, uint16_t TIM_IT) " + vbCrLf + vbCrLf + _
                        "描述：检查指定的TIM中断发生与否"
        [Name].Location = New Point(10, 10)
        [Name].Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add([Name])

        '参数1组合定时器
        Group1 = New GroupBox
        ' Group1's placement and timer list match the other forms, so the TIM1 to TIM17 indexing
        ' holds here too.
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox     '制定ComboBox对象名称
        '添加参数1的变量选择项
        For i As Byte = 1 To 17 Step 1
            ComboBox_Name.Items.Add("TIM" & i)
        Next i
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        '参数2组合标志
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待清除的TIM中断挂起位"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox      '制定ComboBox对象名称
        '添加参数2的变量选择项
        ComboBox1.Items.Add("更新中断源")
        ' These eight entries repeat the first eight labels of the flag list with "中断源" in place
        ' of "标志位". The four overflow items have no interrupt counterpart here.
        ComboBox1.Items.Add("捕获/比较1中断源")
        ComboBox1.Items.Add("捕获/比较2中断源")
        ComboBox1.Items.Add("捕获/比较3中断源")
        ComboBox1.Items.Add("捕获/比较4中断源")
        ComboBox1.Items.Add("COM中断源")
        ComboBox1.Items.Add("触发中断源")
        ComboBox1.Items.Add("刹车中断源")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ' Index 0 is the update source, which Creat_TIM_GetITStatus maps to TIM_IT_Update.
        ComboBox1.SelectedIndex = 0
        ' The background matches the timer picker above.
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Creat_TIM_GetITStatus writes an ITStatus declaration, then assigns the result of
    ''' TIM_GetITStatus for the chosen timer and source. Selecting TIM3 and index 6 produces "Status
    ''' = TIM_GetITStatus(TIM3, TIM_IT_Trigger);".
    ''' </summary>
    Public Sub Creat_TIM_GetITStatus()
        Dim TextToWrite As String
        ' Here too the declaration comes first, making two C lines per snippet.
        TextToWrite = "ITStatus Status;" + vbCrLf
        TextToWrite &= "Status = TIM_GetITStatus("
        TextToWrite &= ComboBox_Name.Text & ", "
        ' The same rule applies to the eight items added in Layout_TIM_GetITStatus. Index order is
        ' the mapping, and only 0 to 7 append an argument.
        Select Case ComboBox1.SelectedIndex
            Case 0
                ' Index 0 is the default selection, so an untouched form generates the update
                ' source.
                TextToWrite &= "TIM_IT_Update);"
            Case 1
                TextToWrite &= "TIM_IT_CC1);"
            Case 2
                TextToWrite &= "TIM_IT_CC2);"
            Case 3
                TextToWrite &= "TIM_IT_CC3);"
            Case 4
                TextToWrite &= "TIM_IT_CC4);"
            Case 5
                TextToWrite &= "TIM_IT_COM);"
            Case 6
                TextToWrite &= "TIM_IT_Trigger);"
            Case 7
                TextToWrite &= "TIM_IT_Break);"
        End Select

        ' As in the flag generator, the comment and line breaks are appended after the Select
        ' Case.
        TextToWrite &= "//检查指定的TIM中断发生与否"
        TextToWrite &= vbCrLf
        MainForm.TextBox1.Text &= TextToWrite & vbCrLf
    End Sub

    ''' <summary>
    ''' Layout_TIM_GetPrescaler is a one-parameter form over the full TIM1 to TIM17 list. Its return
    ''' label describes the prescaler value.
    ''' </summary>
    Public Sub Layout_TIM_GetPrescaler()
        [Name] = New Label
        [Name].Text =    "uint16_t  TIM_GetPrescaler (TIM_TypeDef *TIMx) " + vbCrLf + vbCrLf + _
                        "描述：获得TIMx预分频值"
        [Name].Location = New Point(10, 10)
        [Name].Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add([Name])

        '参数1组合定时器
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox     '制定ComboBox对象名称
        '添加参数1的变量选择项
        For i As Byte = 1 To 17 Step 1
            ComboBox_Name.Items.Add("TIM" & i)
        Next i
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：预分频的值"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Creat_TIM_GetPrescaler reads the prescaler into a u16 named TIMPrescaler. Like the other
    ''' single-argument generators, it appends one C line and one blank line to MainForm.TextBox1.
    ''' </summary>
    Public Sub Creat_TIM_GetPrescaler()
        Dim TextToWrite As String
        TextToWrite = "u16 TIMPrescaler = TIM_GetPrescaler("
        TextToWrite &= ComboBox_Name.Text & ");"
        TextToWrite &= "//获得TIMx预分频值"
        TextToWrite &= vbCrLf
        ' Appending to TextBox1.Text rebuilds the whole string, so the output grows by the snippet
        ' each time and nothing is ever removed here.
        MainForm.TextBox1.Text &= TextToWrite & vbCrLf
    End Sub

End Module

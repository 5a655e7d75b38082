' Builds input panels and generates C call text for six timer library functions: TIM_CCxNCmd,
' TIM_ClearFlag, TIM_ClearITPendingBit and TIM_ClearOC1Ref to TIM_ClearOC3Ref. Each function has a
' pair of methods: a Layout_ method creates a label, group boxes and combo boxes on
' MainForm.Panel1, and the matching Creat_ method reads the user's choices back and appends one
' line of code to MainForm.TextBox1. The two methods share module-level fields (Name,
' Group1–Group3, ComboBox_Name, ComboBox1, ComboBox2 and Return_Text). Each Layout_ method
' reassigns these fields, so a Creat_ method reads whatever controls the most recent Layout_ call
' created, and that Layout_ call must be the matching one. Each Creat_ method maps the combo-box
' item order, by SelectedIndex, to library constant names in a Select Case.
Partial Module Code_TIM


    ''************************************************************************
    ''跳入布局函数
    Public Sub Layout_TIM_CCxNCmd()
        ' The label shows the C prototype, then a blank line, then the description. The 530x80
        ' size leaves room for the two text blocks.
        Name = New Label
        Name.Text = "void  TIM_CCxNCmd (TIM_TypeDef *TIMx, uint16_t TIM_Channel, uint16_t TIM_CCxN) " & ControlChars.NewLine & ControlChars.NewLine & "描述：使能或失能TIM捕获比较互补通道x"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)  '''加入主窗体控件列表

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)


        ' Creat_TIM_CCxNCmd copies this box's Text into the output unchanged, so an item string
        ' becomes the first C argument as written. For example, picking "TIM8" starts the output
        ' with "TIM_CCxNCmd(TIM8, ".
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("TIM1")
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Items.Add("TIM15")
        ComboBox_Name.Items.Add("TIM16")
        ComboBox_Name.Items.Add("TIM17")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ' Starting with item 0 selected means Text and SelectedIndex already hold a valid choice
        ' before the user picks anything.
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：通道选择"
        MainForm.Panel1.Controls.Add(Group2)
        ' The item order is significant: Creat_TIM_CCxNCmd maps index 0, 1 and 2 to TIM_Channel_1,
        ' TIM_Channel_2 and TIM_Channel_3.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("通道1")
        ComboBox1.Items.Add("通道2")
        ComboBox1.Items.Add("通道3")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Group3 = New GroupBox
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：新状态"
        MainForm.Panel1.Controls.Add(Group3)
        ' Index 0 produces TIM_CCxN_Enable, and any other index produces TIM_CCxN_Disable.
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使能(ENABLE)")
        ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group3.Controls.Add(ComboBox2)


        ' Placed at y=300, below the last group box, which ends at 210+50=260.
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)


    End Sub


    ''**************************************************************************
    '生成完整代码
    Public Sub Creat_TIM_CCxNCmd()
        ' Builds the call from the three combo boxes created by Layout_TIM_CCxNCmd. For example,
        ' TIM1, 通道2 and 失能 give "TIM_CCxNCmd(TIM1,
        ' TIM_Channel_2,TIM_CCxN_Disable);//使能或失能TIM捕获比较互补通道x". There is no space after the
        ' channel comma.
        Dim Code_String As String
        Code_String = "TIM_CCxNCmd("
        Code_String &= ComboBox_Name.Text & ", "

        ' An index outside 0–2 matches no case, and nothing is appended for the channel argument.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code_String &= "TIM_Channel_1,"
            Case 1
                Code_String &= "TIM_Channel_2,"
            Case 2
                Code_String &= "TIM_Channel_3,"
        End Select

        ' A plain If/Else, so every index other than 0, including -1, selects Disable, and this
        ' step always closes the call with ");".
        If ComboBox2.SelectedIndex = 0 Then
            Code_String &= "TIM_CCxN_Enable);"
        Else
            Code_String &= "TIM_CCxN_Disable);"
        End If


        ' The generated line ends with a C line comment that repeats the Chinese description shown
        ' in the label.
        Code_String &= "//使能或失能TIM捕获比较互补通道x" & ControlChars.NewLine

        ' Appends rather than replaces, so repeated generation builds up a list. Together with the
        ' NewLine added above, each entry is followed by a blank line.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_String & ControlChars.NewLine

    End Sub


    ''************************************************************************
    ''跳入布局函数
    Public Sub Layout_TIM_ClearFlag()
        ' Follows the same layout as Layout_TIM_CCxNCmd but with two parameters. ComboBox2 is not
        ' reassigned here, and Creat_TIM_ClearFlag does not read it.
        Name = New Label
        Name.Text = "void  TIM_ClearFlag (TIM_TypeDef *TIMx, uint16_t TIM_FLAG) " & ControlChars.NewLine & ControlChars.NewLine & "描述：清除TIMx的待处理标志位"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)  '''加入主窗体控件列表

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)


        ComboBox_Name = New ComboBox
        ' The Byte loop adds the 17 items TIM1 to TIM17. "TIM" & i turns the number into its
        ' decimal text.
        For i As Byte = 1 To 17
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待清除的TIM标志位"
        MainForm.Panel1.Controls.Add(Group2)
        ' The 12 items, in this order, match Case 0 to Case 11 in Creat_TIM_ClearFlag. Adding or
        ' reordering an item here needs the same change there.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("更新标志位")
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
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub


    ''**************************************************************************
    '生成完整代码
    Public Sub Creat_TIM_ClearFlag()
        ' For example, TIM3 with the ninth item (index 8) produces "TIM_ClearFlag(TIM3,
        ' TIM_FLAG_CC1OF);//清除TIMx的待处理标志位" followed by two newlines in TextBox1.
        Dim Code_String As String
        Code_String = "TIM_ClearFlag("
        Code_String &= ComboBox_Name.Text & ", "

        ' Each case appends both the flag constant and the closing ");". An index with no matching
        ' case leaves the string ending at ", " before the comment text is added.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code_String &= "TIM_FLAG_Update);"
            Case 1
                Code_String &= "TIM_FLAG_CC1);"
            Case 2
                Code_String &= "TIM_FLAG_CC2);"
            Case 3
                Code_String &= "TIM_FLAG_CC3);"
            Case 4
                Code_String &= "TIM_FLAG_CC4);"
            Case 5
                Code_String &= "TIM_FLAG_COM);"
            Case 6
                Code_String &= "TIM_FLAG_Trigger);"
            Case 7
                Code_String &= "TIM_FLAG_Break);"
            Case 8
                Code_String &= "TIM_FLAG_CC1OF);"
            Case 9
                Code_String &= "TIM_FLAG_CC2OF);"
            Case 10
                Code_String &= "TIM_FLAG_CC3OF);"
            Case 11
                Code_String &= "TIM_FLAG_CC4OF);"
        End Select


        ' The trailing C comment repeats the description, as in the other generators.
        Code_String &= "//清除TIMx的待处理标志位" & ControlChars.NewLine

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_String & ControlChars.NewLine

    End Sub


    ''************************************************************************
    ''跳入布局函数
    Public Sub Layout_TIM_ClearITPendingBit()
        ' Same structure as Layout_TIM_ClearFlag. Only the prototype text and the second list
        ' differ.
        Name = New Label
        Name.Text = "void  TIM_ClearITPendingBit (TIM_TypeDef *TIMx, uint16_t TIM_IT) " & ControlChars.NewLine & ControlChars.NewLine & "描述：清除TIMx的中断待处理位"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)  '''加入主窗体控件列表

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)


        ComboBox_Name = New ComboBox
        ' Adds TIM1 to TIM17, the same 17 entries as the flag panel.
        For i As Byte = 1 To 17
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待清除的TIM中断挂起位"
        MainForm.Panel1.Controls.Add(Group2)
        ' The eight interrupt sources, in this order, match Case 0 to Case 7 in
        ' Creat_TIM_ClearITPendingBit.
        ComboBox1 = New ComboBox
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

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''**************************************************************************
    '生成完整代码
    Public Sub Creat_TIM_ClearITPendingBit()
        ' For example, TIM1 with the sixth item (index 5) produces "TIM_ClearITPendingBit(TIM1,
        ' TIM_IT_COM);//清除TIMx的中断待处理位".
        Dim Code_String As String
        Code_String = "TIM_ClearITPendingBit("
        Code_String &= ComboBox_Name.Text & ", "

        ' Each case supplies both the TIM_IT_ constant and the closing ");". Indices outside 0–7
        ' append neither.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code_String &= "TIM_IT_Update);"
            Case 1
                Code_String &= "TIM_IT_CC1);"
            Case 2
                Code_String &= "TIM_IT_CC2);"
            Case 3
                Code_String &= "TIM_IT_CC3);"
            Case 4
                Code_String &= "TIM_IT_CC4);"
            Case 5
                Code_String &= "TIM_IT_COM);"
            Case 6
                Code_String &= "TIM_IT_Trigger);"
            Case 7
                Code_String &= "TIM_IT_Break);"
        End Select

        Code_String &= "//清除TIMx的中断待处理位" & ControlChars.NewLine

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_String & ControlChars.NewLine

    End Sub


    ''************************************************************************
    ''跳入布局函数
    Public Sub Layout_TIM_ClearOC1Ref()
        ' Same two-parameter layout. The timer list is shorter, and the second box offers only
        ' enable or disable for output-compare clear.
        Name = New Label
        Name.Text = "void  TIM_ClearOC1Ref (TIM_TypeDef *TIMx, uint16_t TIM_OCClear) " & ControlChars.NewLine & ControlChars.NewLine & "描述：在一个外部事件时清除或者保持OCREF1信号"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)  '''加入主窗体控件列表

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' The loop adds TIM1 to TIM5, and TIM8 is appended after it. That gives six items, with
        ' TIM8 at index 5.
        For i As Byte = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：输出比较清除使能位状态"
        MainForm.Panel1.Controls.Add(Group2)
        ' Index 0 maps to TIM_OCClear_Enable and index 1 to TIM_OCClear_Disable in
        ' Creat_TIM_ClearOC1Ref.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("输出比较清除使能")
        ComboBox1.Items.Add("输出比较清除失能")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''**************************************************************************
    '生成完整代码
    Public Sub Creat_TIM_ClearOC1Ref()
        ' For example, TIM8 with 输出比较清除失能 produces "TIM_ClearOC1Ref(TIM8,
        ' TIM_OCClear_Disable);//在一个外部事件时清除或者保持OCREF1信号".
        Dim Code_String As String
        Code_String = "TIM_ClearOC1Ref("
        Code_String &= ComboBox_Name.Text & ", "

        ' Unlike the If/Else in Creat_TIM_CCxNCmd, only indices 0 and 1 are handled here. Any
        ' other index appends nothing.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code_String &= "TIM_OCClear_Enable);"
            Case 1
                Code_String &= "TIM_OCClear_Disable);"
        End Select

        ' The trailing comment names OCREF1 and matches the label text.
        Code_String &= "//在一个外部事件时清除或者保持OCREF1信号" & ControlChars.NewLine

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_String & ControlChars.NewLine

    End Sub


    ''************************************************************************
    ''跳入布局函数
    Public Sub Layout_TIM_ClearOC2Ref()
        ' Identical to Layout_TIM_ClearOC1Ref except for the function name and the OCREF2
        ' description.
        Name = New Label
        Name.Text = "void  TIM_ClearOC2Ref (TIM_TypeDef *TIMx, uint16_t TIM_OCClear) " & ControlChars.NewLine & ControlChars.NewLine & "描述：在一个外部事件时清除或者保持OCREF2信号"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)  '''加入主窗体控件列表

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' Produces the same six-item list as the OC1 panel: TIM1 to TIM5, then TIM8.
        For i As Byte = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：输出比较清除使能位状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("输出比较清除使能")
        ComboBox1.Items.Add("输出比较清除失能")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''**************************************************************************
    '生成完整代码
    Public Sub Creat_TIM_ClearOC2Ref()
        ' Same mapping as Creat_TIM_ClearOC1Ref; only the function name and comment change. For
        ' example, TIM2 with index 0 gives "TIM_ClearOC2Ref(TIM2, TIM_OCClear_Enable);".
        Dim Code_String As String
        Code_String = "TIM_ClearOC2Ref("
        Code_String &= ComboBox_Name.Text & ", "

        Select Case ComboBox1.SelectedIndex
            Case 0
                Code_String &= "TIM_OCClear_Enable);"
            Case 1
                Code_String &= "TIM_OCClear_Disable);"
        End Select

        ' The trailing comment names OCREF2.
        Code_String &= "//在一个外部事件时清除或者保持OCREF2信号" & ControlChars.NewLine

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_String & ControlChars.NewLine

    End Sub


    ''************************************************************************
    ''跳入布局函数
    Public Sub Layout_TIM_ClearOC3Ref()
        ' Identical to the OC1 and OC2 layouts except for the function name and the OCREF3
        ' description.
        Name = New Label
        Name.Text = "void  TIM_ClearOC3Ref (TIM_TypeDef *TIMx, uint16_t TIM_OCClear) " & ControlChars.NewLine & ControlChars.NewLine & "描述：在一个外部事件时清除或者保持OCREF3信号"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)  '''加入主窗体控件列表

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' Same six timers as the OC1 and OC2 panels, with TIM8 added after the loop at index 5.
        For i As Byte = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)


        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：输出比较清除使能位状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("输出比较清除使能")
        ComboBox1.Items.Add("输出比较清除失能")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''**************************************************************************
    '生成完整代码
    Public Sub Creat_TIM_ClearOC3Ref()
        ' Reads the ComboBox_Name and ComboBox1 created by Layout_TIM_ClearOC3Ref. For example,
        ' TIM4 with index 1 gives "TIM_ClearOC3Ref(TIM4, TIM_OCClear_Disable);".
        Dim Code_String As String
        Code_String = "TIM_ClearOC3Ref("
        Code_String &= ComboBox_Name.Text & ", "

        Select Case ComboBox1.SelectedIndex
            Case 0
                Code_String &= "TIM_OCClear_Enable);"
            Case 1
                Code_String &= "TIM_OCClear_Disable);"
        End Select

        ' The trailing comment names OCREF3.
        Code_String &= "//在一个外部事件时清除或者保持OCREF3信号" & ControlChars.NewLine

        ' Like every generator here, it adds to the existing TextBox1 content. The output area is
        ' not cleared between calls.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_String & ControlChars.NewLine

    End Sub


End Module

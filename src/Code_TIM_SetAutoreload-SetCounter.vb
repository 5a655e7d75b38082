' Builds, for a series of timer library calls, a small input form on MainForm.Panel1 and turns the
' user's choices into one line of C source text. Each call has a Layout sub and a Creat sub. The
' Layout sub creates a heading label, a timer picker, a value control and a return-value label.
' The Creat sub reads those same controls back and appends the finished statement to
' MainForm.TextBox1. The two subs share only module-level fields such as ComboBox_Name, TextBox1
' and ComboBox1, and every Layout sub overwrites them. So a Creat sub must run after its own
' Layout sub and before any other Layout sub replaces the controls.
Partial Module Code_TIM
    '配置TIM_SetAutoreload函数****************************************
    Public Sub Layout_TIM_SetAutoreload()
        ' Lays out the autoreload form. The heading label spans y 10 to 90, so the first group box
        ' at y 90 sits directly beneath it, and the value box and return label follow at y 150 and
        ' y 300.
        Name = New Label()  '添加标签
        Name.Text = "void  TIM_SetAutoreload (TIM_TypeDef *TIMx, uint16_t Autoreload) " & vbCrLf & vbCrLf & "描述：设置TIMx自动重装载寄存器值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox   '添加分组信息
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox    '添加选择框
        Dim i As Byte
        ' Adds one entry per timer number, TIM1 through TIM17, which gives 17 items; a Byte
        ' counter is wide enough for a bound of 17.
        For i = 1 To 17
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ' Preselecting index 0 makes ComboBox_Name.Text start as TIM1 rather than empty, so the
        ' generated call has a first argument even if the user changes nothing.
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox   '添加分组信息2
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：自动重装载寄存器新值"
        MainForm.Panel1.Controls.Add(Group2)

        TextBox1 = New TextBox      '添加文本框
        ' The default is copied into the generated call exactly as written, so it is kept in C
        ' hexadecimal form; 0xFFFF is the largest value the uint16_t parameter in the heading can
        ' hold.
        TextBox1.Text = "0xFFFF"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Return_Text = New Label()  '添加标签
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '*****************************************************************
    '生成TIM_SetAutoreload函数
    Public Sub Creat_TIM_SetAutoreload()
        ' Assembles the statement from the controls that Layout_TIM_SetAutoreload stored in the
        ' shared fields. Example: TIM3 selected and 0x1000 typed gives TIM_SetAutoreload(TIM3,
        ' 0x1000); followed by the Chinese comment.
        Dim Code As String = "TIM_SetAutoreload("

        Code += ComboBox_Name.Text & ", "   '生成函数
        ' The text box contents are inserted verbatim without parsing, so whatever the user typed,
        ' including decimal or empty text, becomes the second argument.
        Code += TextBox1.Text & ");"

        Code += "//设置TIMx自动重装载寄存器值" & vbCrLf
        ' Code already ends in vbCrLf and another is added here, so each statement is followed by
        ' an empty line; += appends, so earlier generated lines stay in the output box.
        MainForm.TextBox1.Text += Code & vbCrLf '打印
    End Sub
    '配置TIM_SetClockDivision函数****************************************
    Public Sub Layout_TIM_SetClockDivision()
        ' Lays out the clock-division form. Its controls and positions match the autoreload form,
        ' except that the second parameter is a fixed three-item picker instead of a free text
        ' box.
        Name = New Label()  '添加标签
        Name.Text = "void  TIM_SetClockDivision (TIM_TypeDef *TIMx, uint16_t TIM_CKD) " & vbCrLf & vbCrLf & "描述：设置TIMx的时钟分割值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox   '添加分组信息
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox    '添加选择框
        Dim i As Byte
        For i = 1 To 17
            ' Skips numbers 6 and 7, leaving 15 timers. For i = 6 the first test is False and for
            ' i = 7 the second is, so neither is added; And evaluates both sides, which is
            ' harmless for these comparisons.
            If ((i <> 6) And (i <> 7)) Then ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox   '添加分组信息2
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：时钟分割值"
        MainForm.Panel1.Controls.Add(Group2)

        ' Creat_TIM_SetClockDivision reads these three items back by position, not by text, so
        ' their order here must stay in step with the Case values there.
        ComboBox1 = New ComboBox      '添加选择框
        ComboBox1.Items.Add("TDTS = Tck_tim")
        ComboBox1.Items.Add("TDTS = 2Tck_tim")
        ComboBox1.Items.Add("TDTS = 4Tck_tim")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()  '添加标签
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '*****************************************************************
    '生成TIM_SetClockDivision函数
    Public Sub Creat_TIM_SetClockDivision()
        ' Builds the statement from the timer picker text and the index of the division picker.
        ' Example: TIM2 with the second item chosen gives TIM_SetClockDivision(TIM2,
        ' TIM_CKD_DIV2);
        Dim Code As String = "TIM_SetClockDivision("

        Code += ComboBox_Name.Text & ", "   '生成函数
        ' Maps the picker index to a library constant: 0 to TIM_CKD_DIV1, 1 to TIM_CKD_DIV2, 2 to
        ' TIM_CKD_DIV4. Each case also appends the closing ); of the call, and an index outside 0
        ' to 2 appends nothing.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code += "TIM_CKD_DIV1);"
            Case 1
                Code += "TIM_CKD_DIV2);"
            Case 2
                Code += "TIM_CKD_DIV4);"
        End Select

        Code += "//设置TIMx的时钟分割值" & vbCrLf
        MainForm.TextBox1.Text += Code & vbCrLf '打印
    End Sub
    '配置TIM_SetCompare1函数****************************************
    Public Sub Layout_TIM_SetCompare1()
        ' Lays out the compare-1 form with the same controls and positions as the autoreload form.
        ' The timer list leaves out TIM6 and TIM7 and the default value is 0x7FFF.
        Name = New Label()  '添加标签
        Name.Text = "void  TIM_SetCompare1 (TIM_TypeDef *TIMx, uint16_t Compare1) " & vbCrLf & vbCrLf & "描述：设置TIMx捕获比较1寄存器值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox   '添加分组信息
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox    '添加选择框
        Dim i As Byte
        For i = 1 To 17
            ' Same filter as the clock-division list: TIM6 and TIM7 are dropped, leaving 15
            ' entries from TIM1 to TIM17.
            If ((i <> 6) And (i <> 7)) Then ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox   '添加分组信息2
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：捕获比较1寄存器新值"
        MainForm.Panel1.Controls.Add(Group2)

        TextBox1 = New TextBox      '添加文本框
        ' This default becomes the second argument unchanged unless the user edits it.
        TextBox1.Text = "0x7FFF"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Return_Text = New Label()  '添加标签
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '*****************************************************************
    '生成TIM_SetCompare1函数
    Public Sub Creat_TIM_SetCompare1()
        ' Works like the autoreload generator, using the picker text and text box from
        ' Layout_TIM_SetCompare1. Example: TIM4 and 0x0100 give TIM_SetCompare1(TIM4, 0x0100);
        Dim Code As String = "TIM_SetCompare1("

        Code += ComboBox_Name.Text & ", "   '生成函数
        Code += TextBox1.Text & ");"

        Code += "//设置TIMx捕获比较1寄存器值" & vbCrLf
        MainForm.TextBox1.Text += Code & vbCrLf '打印
    End Sub
    '配置TIM_SetCompare2函数****************************************
    Public Sub Layout_TIM_SetCompare2()
        ' Lays out the compare-2 form. Only the heading, the group caption and the timer list
        ' differ from the compare-1 form.
        Name = New Label()  '添加标签
        Name.Text = "void  TIM_SetCompare2 (TIM_TypeDef *TIMx, uint16_t Compare1) " & vbCrLf & vbCrLf & "描述：设置TIMx捕获比较2寄存器值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox   '添加分组信息
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox    '添加选择框
        Dim i As Byte
        ' The loop supplies TIM1 to TIM5 and the four explicit additions follow. The list has nine
        ' entries in this order: TIM1 to TIM5, TIM8, TIM9, TIM12, TIM15. Index 0 is still TIM1.
        For i = 1 To 5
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

        Group2 = New GroupBox   '添加分组信息2
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：捕获比较2寄存器新值"
        MainForm.Panel1.Controls.Add(Group2)

        TextBox1 = New TextBox      '添加文本框
        TextBox1.Text = "0x7FFF"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Return_Text = New Label()  '添加标签
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '*****************************************************************
    '生成TIM_SetCompare2函数
    Public Sub Creat_TIM_SetCompare2()
        ' Produces TIM_SetCompare2 with the chosen timer and the typed value, for example
        ' TIM_SetCompare2(TIM9, 0x7FFF); with the default value.
        Dim Code As String = "TIM_SetCompare2("

        Code += ComboBox_Name.Text & ", "   '生成函数
        Code += TextBox1.Text & ");"

        Code += "//设置TIMx捕获比较2寄存器值" & vbCrLf
        MainForm.TextBox1.Text += Code & vbCrLf '打印
    End Sub
    '配置TIM_SetCompare3函数****************************************
    Public Sub Layout_TIM_SetCompare3()
        ' Lays out the compare-3 form, which offers the shortest timer list in this module
        ' alongside the compare-4 form.
        Name = New Label()  '添加标签
        Name.Text = "void  TIM_SetCompare3 (TIM_TypeDef *TIMx, uint16_t Compare1) " & vbCrLf & vbCrLf & "描述：设置TIMx捕获比较3寄存器值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox   '添加分组信息
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox    '添加选择框
        Dim i As Byte
        ' Six entries: TIM1 to TIM5 from the loop, then TIM8 added after it.
        For i = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox   '添加分组信息2
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：捕获比较3寄存器新值"
        MainForm.Panel1.Controls.Add(Group2)

        TextBox1 = New TextBox      '添加文本框
        TextBox1.Text = "0x7FFF"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Return_Text = New Label()  '添加标签
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '*****************************************************************
    '生成TIM_SetCompare3函数
    Public Sub Creat_TIM_SetCompare3()
        ' Same assembly as the other compare generators. Example: TIM8 and 0x0200 give
        ' TIM_SetCompare3(TIM8, 0x0200);
        Dim Code As String = "TIM_SetCompare3("

        Code += ComboBox_Name.Text & ", "   '生成函数
        Code += TextBox1.Text & ");"

        Code += "//设置TIMx捕获比较3寄存器值" & vbCrLf
        MainForm.TextBox1.Text += Code & vbCrLf '打印
    End Sub
    '配置TIM_SetCompare4函数****************************************
    Public Sub Layout_TIM_SetCompare4()
        ' Lays out the compare-4 form. It uses the same six-timer list and the same 0x7FFF default
        ' as the compare-3 form.
        Name = New Label()  '添加标签
        Name.Text = "void  TIM_SetCompare4 (TIM_TypeDef *TIMx, uint16_t Compare1) " & vbCrLf & vbCrLf & "描述：设置TIMx捕获比较4寄存器值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox   '添加分组信息
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox    '添加选择框
        Dim i As Byte
        ' Six entries again: TIM1 to TIM5, then TIM8.
        For i = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox   '添加分组信息2
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：捕获比较4寄存器新值"
        MainForm.Panel1.Controls.Add(Group2)

        TextBox1 = New TextBox      '添加文本框
        TextBox1.Text = "0x7FFF"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Return_Text = New Label()  '添加标签
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '*****************************************************************
    '生成TIM_SetCompare4函数
    Public Sub Creat_TIM_SetCompare4()
        ' Example: TIM5 with the default value gives TIM_SetCompare4(TIM5, 0x7FFF); followed by
        ' the comment text and a blank line.
        Dim Code As String = "TIM_SetCompare4("

        Code += ComboBox_Name.Text & ", "   '生成函数
        Code += TextBox1.Text & ");"

        Code += "//设置TIMx捕获比较4寄存器值" & vbCrLf
        MainForm.TextBox1.Text += Code & vbCrLf '打印
    End Sub
    '配置TIM_SetCounter函数****************************************
    Public Sub Layout_TIM_SetCounter()
        ' Lays out the counter form. It offers the full TIM1 to TIM17 list with 0xFFFF as the
        ' default value, using the same controls and positions as the autoreload form.
        Name = New Label()  '添加标签
        Name.Text = "void  TIM_SetCounter (TIM_TypeDef *TIMx, uint16_t Counter) " & vbCrLf & vbCrLf & "描述：设置TIMx自动重装载寄存器值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox   '添加分组信息
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox    '添加选择框
        Dim i As Byte
        For i = 1 To 17
            ' Unfiltered loop: all 17 timer names are added, as in the autoreload form.
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox   '添加分组信息2
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：自动重装载寄存器新值"
        MainForm.Panel1.Controls.Add(Group2)

        TextBox1 = New TextBox      '添加文本框
        TextBox1.Text = "0xFFFF"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Return_Text = New Label()  '添加标签
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '*****************************************************************
    '生成TIM_SetCounter函数
    Public Sub Creat_TIM_SetCounter()
        ' Builds the counter statement from the controls stored by Layout_TIM_SetCounter. Example:
        ' TIM1 and 0 give TIM_SetCounter(TIM1, 0);
        Dim Code As String = "TIM_SetCounter("

        Code += ComboBox_Name.Text & ", "   '生成函数
        Code += TextBox1.Text & ");"

        Code += "//设置TIMx自动重装载寄存器值" & vbCrLf
        ' Appends rather than replaces, so repeated generation adds one statement and one empty
        ' line each time.
        MainForm.TextBox1.Text += Code & vbCrLf '打印
    End Sub
End Module

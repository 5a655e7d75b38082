' Builds a parameter form for seven timer library calls and turns the chosen values into one line
' of C code: the OC2–OC4 polarity setters and the OC1–OC4 preload setters. For each call, a
' Layout_ sub creates a caption label, two group boxes with one combo box each, and a return-value
' label on MainForm.Panel1. Every Layout_ sub assigns new controls to the same shared fields:
' Name, Group1, Group2, ComboBox_Name, ComboBox1 and Return_Text. The matching Creat_ sub reads
' ComboBox_Name and ComboBox1 back from those fields, so its Layout_ sub must run first. Otherwise
' it reads the controls left by whichever layout ran last. Each Creat_ sub appends to
' MainForm.TextBox1 and never overwrites it, so the generated calls build up in order.
Partial Module Code_TIM

    ''' <summary>
    ''' Lays out the form top to bottom: the signature and description label at y=10, parameter 1 at
    ''' y=90, parameter 2 at y=150 and the return label at y=300. Each new control is assigned to a
    ''' shared field, so the previous form's controls are no longer reachable through those fields.
    ''' This sub does not take them off the panel.
    ''' </summary>
    Public Sub Layout_TIM_OC2PolarityConfig()
        Name = New Label
        Name.Text = "void  TIM_OC2PolarityConfig (TIM_TypeDef *TIMx, uint16_t TIM_OCPolarity) " & vbCrLf & vbCrLf & "描述：设置通道2极性"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' The Byte loop adds TIM1 to TIM5, then four fixed names follow. That gives nine entries,
        ' with index 0 being TIM1.
        For i As Byte = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Items.Add("TIM9")
        ComboBox_Name.Items.Add("TIM12")
        ComboBox_Name.Items.Add("TIM15")

        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ' The index can only be set after the items exist, because selecting index 0 on an empty
        ' ComboBox throws. Starting with a selection means the generated line never gets an empty
        ' timer name by default.
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：通道的极性"
        MainForm.Panel1.Controls.Add(Group2)

        ' The order of these two items is the contract with Creat_TIM_OC2PolarityConfig: index 0
        ' becomes TIM_OCPolarity_High and index 1 becomes TIM_OCPolarity_Low.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("输出比较高有效")
        ComboBox1.Items.Add("输出比较低有效")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ' Defaulting to index 0 means that pressing generate without touching this box produces
        ' the TIM_OCPolarity_High variant.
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
    ''' Builds the call from three pieces: the fixed function name, the timer's display text, and a
    ''' constant picked by the polarity index. For example, TIM3 with index 1 gives
    ''' "TIM_OC2PolarityConfig(TIM3, TIM_OCPolarity_Low);//设置通道2的极性".
    ''' </summary>
    Public Sub Creat_TIM_OC2PolarityConfig()
        Dim str As String
        str = "TIM_OC2PolarityConfig("
        ' The combo's Text is used rather than its index, so the visible item name, such as
        ' "TIM12", is copied unchanged into the C code as the TIMx argument.
        str = str & ComboBox_Name.Text & ", "
        ' Each case string also closes the call with ");". The Chinese line comment is appended
        ' only after this point.
        Select Case ComboBox1.SelectedIndex
            Case 0
                str = str & "TIM_OCPolarity_High);"
            Case 1
                str = str & "TIM_OCPolarity_Low);"
        End Select

        str = str & "//设置通道2的极性" & vbCrLf

        ' str already ends in vbCrLf, and a second vbCrLf is added here. As a result, each
        ' generated call is followed by an empty line before the next one.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub

    ''' <summary>
    ''' Same layout as the OC2 polarity form. Only the caption text differs, along with the timer
    ''' list, which is shorter.
    ''' </summary>
    Public Sub Layout_TIM_OC3PolarityConfig()
        Name = New Label
        Name.Text = "void  TIM_OC3PolarityConfig (TIM_TypeDef *TIMx, uint16_t TIM_OCPolarity) " & vbCrLf & vbCrLf & "描述：设置通道3极性"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' This timer list stops at TIM1 to TIM5 plus TIM8, six entries in all. Channel 3 is
        ' offered on fewer timers here than channel 2 is above.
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
        Group2.Text = "参数2：通道的极性"
        MainForm.Panel1.Controls.Add(Group2)

        ' Same two-item order as the other polarity forms: index 0 is active-high and index 1 is
        ' active-low. Creat_TIM_OC3PolarityConfig depends on that order.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("输出比较高有效")
        ComboBox1.Items.Add("输出比较低有效")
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
    ''' Same construction as the OC2 version. Only the function name and the trailing comment
    ''' change. For example, TIM8 with index 0 gives "TIM_OC3PolarityConfig(TIM8,
    ''' TIM_OCPolarity_High);//设置通道3的极性".
    ''' </summary>
    Public Sub Creat_TIM_OC3PolarityConfig()
        Dim str As String
        str = "TIM_OC3PolarityConfig("
        str = str & ComboBox_Name.Text & ", "
        Select Case ComboBox1.SelectedIndex
            Case 0
                str = str & "TIM_OCPolarity_High);"
            Case 1
                str = str & "TIM_OCPolarity_Low);"
        End Select

        str = str & "//设置通道3的极性" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub

    ''' <summary>
    ''' Identical to the OC3 polarity layout apart from the caption. It offers the same six timers
    ''' and the same High/Low order.
    ''' </summary>
    Public Sub Layout_TIM_OC4PolarityConfig()
        Name = New Label
        Name.Text = "void  TIM_OC4PolarityConfig (TIM_TypeDef *TIMx, uint16_t TIM_OCPolarity) " & vbCrLf & vbCrLf & "描述：设置通道4极性"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' Six entries again, TIM1 to TIM5 and TIM8, matching the channel 3 list.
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
        Group2.Text = "参数2：通道的极性"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("输出比较高有效")
        ComboBox1.Items.Add("输出比较低有效")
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
    ''' Reads the controls created by Layout_TIM_OC4PolarityConfig. If another layout ran in
    ''' between, the timer list and the meaning of the index belong to that other form.
    ''' </summary>
    Public Sub Creat_TIM_OC4PolarityConfig()
        Dim str As String
        str = "TIM_OC4PolarityConfig("
        str = str & ComboBox_Name.Text & ", "
        Select Case ComboBox1.SelectedIndex
            Case 0
                str = str & "TIM_OCPolarity_High);"
            Case 1
                str = str & "TIM_OCPolarity_Low);"
        End Select

        str = str & "//设置通道4的极性" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub

    ''' <summary>
    ''' The preload forms keep the same geometry, but the second parameter becomes an enable/disable
    ''' choice instead of a polarity.
    ''' </summary>
    Public Sub Layout_TIM_OC1PreloadConfig()
        Name = New Label
        Name.Text = "void  TIM_OC1PreloadConfig (TIM_TypeDef *TIMx, uint16_t TIM_OCPreload) " & vbCrLf & vbCrLf & "描述：使能或失能TIM外设预装载寄存器在CCR1"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' Counts 1 to 17 and skips 6 and 7, which gives 15 entries: TIM1 to TIM5 and TIM8 to
        ' TIM17. Index 5 is therefore TIM8, not TIM6.
        For i As Byte = 1 To 17
            ' Both operands are plain comparisons, so the non-short-circuit And behaves the same
            ' as AndAlso here.
            If i <> 6 And i <> 7 Then
                ComboBox_Name.Items.Add("TIM" & i)
            End If
        Next

        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：预装载寄存器"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Index 0 (使能) maps to TIM_OCPreload_Enable and index 1 (失能) maps to TIM_OCPreload_Disable
        ' in the matching Creat_ sub. Reordering these items swaps the generated constants.
        ComboBox1.Items.Add("使能")
        ComboBox1.Items.Add("失能")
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
    ''' For example, TIM17 with the default index 0 produces "TIM_OC1PreloadConfig(TIM17,
    ''' TIM_OCPreload_Enable);//使能或失能TIM外设预装载寄存器在CCR1" followed by a blank line.
    ''' </summary>
    Public Sub Creat_TIM_OC1PreloadConfig()
        Dim str As String
        str = "TIM_OC1PreloadConfig("
        str = str & ComboBox_Name.Text & ", "
        ' Only the constant name depends on the index. The timer argument always comes from the
        ' combo's display text.
        Select Case ComboBox1.SelectedIndex
            Case 0
                str = str & "TIM_OCPreload_Enable);"
            Case 1
                str = str & "TIM_OCPreload_Disable);"
        End Select

        str = str & "//使能或失能TIM外设预装载寄存器在CCR1" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub

    ''' <summary>
    ''' The channel 2 preload form uses the same nine-timer list as the channel 2 polarity form:
    ''' TIM1 to TIM5, TIM8, TIM9, TIM12 and TIM15.
    ''' </summary>
    Public Sub Layout_TIM_OC2PreloadConfig()
        Name = New Label
        Name.Text = "void  TIM_OC2PreloadConfig (TIM_TypeDef *TIMx, uint16_t TIM_OCPreload) " & vbCrLf & vbCrLf & "描述：使能或失能TIM外设预装载寄存器在CCR2"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' As in the OC2 polarity form, the loop supplies TIM1 to TIM5 and the four fixed names
        ' follow. Index 6 is TIM9.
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
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：预装载寄存器"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能")
        ComboBox1.Items.Add("失能")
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
    ''' Same pattern as Creat_TIM_OC1PreloadConfig. The function name and the CCR2 text in the
    ''' trailing comment are the only differences.
    ''' </summary>
    Public Sub Creat_TIM_OC2PreloadConfig()
        Dim str As String
        str = "TIM_OC2PreloadConfig("
        str = str & ComboBox_Name.Text & ", "
        Select Case ComboBox1.SelectedIndex
            Case 0
                str = str & "TIM_OCPreload_Enable);"
            Case 1
                str = str & "TIM_OCPreload_Disable);"
        End Select

        str = str & "//使能或失能TIM外设预装载寄存器在CCR2" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub

    ''' <summary>
    ''' The channel 3 preload form narrows the timer choice to six entries, like the channel 3 and 4
    ''' polarity forms.
    ''' </summary>
    Public Sub Layout_TIM_OC3PreloadConfig()
        Name = New Label
        Name.Text = "void  TIM_OC3PreloadConfig (TIM_TypeDef *TIMx, uint16_t TIM_OCPreload) " & vbCrLf & vbCrLf & "描述：使能或失能TIM外设预装载寄存器在CCR3"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' Gives TIM1 to TIM5 plus TIM8, so index 5 is TIM8.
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
        Group2.Text = "参数2：预装载寄存器"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能")
        ComboBox1.Items.Add("失能")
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
    ''' For example, TIM2 with index 1 gives "TIM_OC3PreloadConfig(TIM2,
    ''' TIM_OCPreload_Disable);//使能或失能TIM外设预装载寄存器在CCR3".
    ''' </summary>
    Public Sub Creat_TIM_OC3PreloadConfig()
        Dim str As String
        str = "TIM_OC3PreloadConfig("
        str = str & ComboBox_Name.Text & ", "
        Select Case ComboBox1.SelectedIndex
            Case 0
                str = str & "TIM_OCPreload_Enable);"
            Case 1
                str = str & "TIM_OCPreload_Disable);"
        End Select

        str = str & "//使能或失能TIM外设预装载寄存器在CCR3" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub

    ''' <summary>
    ''' Last layout in the group. It matches the channel 3 preload form except for the caption
    ''' naming CCR4.
    ''' </summary>
    Public Sub Layout_TIM_OC4PreloadConfig()
        Name = New Label
        Name.Text = "void  TIM_OC4PreloadConfig (TIM_TypeDef *TIMx, uint16_t TIM_OCPreload) " & vbCrLf & vbCrLf & "描述：使能或失能TIM外设预装载寄存器在CCR4"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' Same six-entry list, TIM1 to TIM5 and TIM8, so the index-to-name mapping matches the
        ' other channel 3 and 4 forms.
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
        Group2.Text = "参数2：预装载寄存器"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能")
        ComboBox1.Items.Add("失能")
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
    ''' Reads the shared combo boxes created by Layout_TIM_OC4PreloadConfig and appends one
    ''' enable/disable call for channel 4 to the output text box.
    ''' </summary>
    Public Sub Creat_TIM_OC4PreloadConfig()
        Dim str As String
        str = "TIM_OC4PreloadConfig("
        str = str & ComboBox_Name.Text & ", "
        Select Case ComboBox1.SelectedIndex
            Case 0
                str = str & "TIM_OCPreload_Enable);"
            Case 1
                str = str & "TIM_OCPreload_Disable);"
        End Select

        ' The trailing C line comment ends in vbCrLf, and the append below adds a second line
        ' break. Output from this sub is therefore spaced the same way as every other generator in
        ' the module.
        str = str & "//使能或失能TIM外设预装载寄存器在CCR4" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub

End Module

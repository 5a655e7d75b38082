' Builds input forms for three C timer-library calls and turns the user's choices into one line of
' C code each. Each Layout_ routine creates labels, group boxes and input controls on
' MainForm.Panel1 and stores them in the module's shared fields (Name, Group1 to Group4,
' ComboBox_Name, ComboBox1, ComboBox2, TextBox1, Return_Text). The matching Creat_ routine reads
' those same fields back. Every layout reassigns the shared fields, so a Creat_ routine gives the
' intended call only when its own Layout_ routine was the last one run. Each generated call is
' appended to MainForm.TextBox1 with a trailing // description and a blank line.
Partial Module Code_TIM


    Sub Layout_TIM_TIxExternalClockConfig()
        ' i only counts the loop that names the first five timers, and Byte easily holds 1 to 5.
        Dim i As Byte

        Name = New Label
        Name.Text = "void  TIM_TIxExternalClockConfig (TIM_TypeDef *TIMx, uint16_t TIM_TIxExternalCLKSource," & _
            " uint16_t TIM_ICPolarity, uint16_t ICFilter) " & vbCrLf & vbCrLf & _
            "描述：设置TIMx触发为外部时钟"
        ' The title label spans the panel width. The groups below start at y=90 and step down by
        ' 60 pixels; each is 50 high, which leaves a 10-pixel gap between them.
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)


        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' The items are TIM1 to TIM5, then TIM8, TIM9, TIM12 and TIM15, nine in all.
        ' Creat_TIM_TIxExternalClockConfig copies the chosen item's text into the call, not its
        ' index.
        For i = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Items.Add("TIM9")
        ComboBox_Name.Items.Add("TIM12")
        ComboBox_Name.Items.Add("TIM15")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ' Preselecting index 0 means the Creat_ routine has a value to read even if the user never
        ' opens the list.
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：外部时钟源"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' The item order must match the Select Case in Creat_TIM_TIxExternalClockConfig: index 0
        ' maps to TI1ED, index 1 to TI1 and index 2 to TI2.
        ComboBox1.Items.Add("IC1连接到TI1：使用边沿探测")
        ComboBox1.Items.Add("IC1连接到TI1")
        ComboBox1.Items.Add("IC2连接到TI2 ")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Group3 = New GroupBox
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：TI极性"
        MainForm.Panel1.Controls.Add(Group3)

        ComboBox2 = New ComboBox
        ' Index 0 (falling edge) maps to TIM_ICPolarity_Falling and index 1 to
        ' TIM_ICPolarity_Rising.
        ComboBox2.Items.Add("下降沿")
        ComboBox2.Items.Add("上升沿")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group3.Controls.Add(ComboBox2)

        Group4 = New GroupBox
        Group4.Location = New Point(10, 270)
        Group4.Size = New Size(270, 50)
        Group4.Text = "参数4：滤波器值(0-0x0F)"
        MainForm.Panel1.Controls.Add(Group4)

        TextBox1 = New TextBox
        ' The text goes into the call exactly as typed, so the 0x00 default becomes the last
        ' argument. The 0 to 0x0F range named in the caption is not checked here.
        TextBox1.Text = "0x00"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group4.Controls.Add(TextBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        ' The return label is placed at y=330, just below the fourth group, which ends at y=320.
        Return_Text.Location = New Point(10, 330)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    Sub Creat_TIM_TIxExternalClockConfig()
        Dim str As String

        ' With the defaults this builds "TIM_TIxExternalClockConfig(TIM1,
        ' TIM_TIxExternalCLK1Source_TI1ED,TIM_ICPolarity_Falling,0x00);" before the description
        ' comment is added.
        str = "TIM_TIxExternalClockConfig("
        str = str & ComboBox_Name.Text & ", "

        ' Each case appends its own trailing comma. An index with no case, such as -1, appends
        ' nothing, so that argument is left out.
        Select Case ComboBox1.SelectedIndex
            Case 0
                str &= "TIM_TIxExternalCLK1Source_TI1ED,"
            Case 1
                str &= "TIM_TIxExternalCLK1Source_TI1,"
            Case 2
                str &= "TIM_TIxExternalCLK1Source_TI2,"
        End Select

        Select Case ComboBox2.SelectedIndex
            Case 0
                str &= "TIM_ICPolarity_Falling,"
            Case 1
                str &= "TIM_ICPolarity_Rising,"
        End Select
        str = str & TextBox1.Text & ");"

        str &= "//设置TIMx触发为外部时钟" & vbCrLf

        ' The line already ends in vbCrLf, so the extra vbCrLf leaves a blank line after each
        ' generated call.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub

    Sub Layout_TIM_UpdateDisableConfig()
        Dim i As Byte

        Name = New Label
        Name.Text = "void  TIM_UpdateDisableConfig (TIM_TypeDef *TIMx, FunctionalState NewState) " & vbCrLf & vbCrLf & _
            "描述：使能或者失能TIMx更新事件"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)


        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' This list offers TIM1 through TIM17 with no gaps, unlike the nine-timer list of the
        ' external-clock form.
        For i = 1 To 17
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
        Group2.Text = "参数2：新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        ' With only two groups, the return label sits at y=300 instead of y=330.
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    Sub Creat_TIM_UpdateDisableConfig()
        Dim str As String

        str = "TIM_UpdateDisableConfig("
        str = str & ComboBox_Name.Text & ", "

        ' Index 0 is the ENABLE item, so any other index, including -1, writes DISABLE.
        If ComboBox1.SelectedIndex = 0 Then
            str &= "ENABLE);"
        Else
            str &= "DISABLE);"
        End If

        str &= "//使能或者失能TIMx更新事件" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub

    Sub Layout_TIM_UpdateRequestConfig()
        Dim i As Byte

        Name = New Label
        Name.Text = "void  TIM_UpdateRequestConfig (TIM_TypeDef *TIMx, uint16_t TIM_UpdateSource) " & vbCrLf & vbCrLf & _
            "描述：设置TIMx更新请求源"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)


        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        For i = 1 To 17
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
        Group2.Text = "参数2：TIM更新请求源"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' The broader first item (overflow or underflow, UG bit, slave-mode update) pairs with the
        ' Global constant in Creat_TIM_UpdateRequestConfig. The overflow-only second item pairs
        ' with Regular.
        ComboBox1.Items.Add("计数上溢或下溢、置位UG位、从控制模式更新")
        ComboBox1.Items.Add("计数上溢出或下溢出")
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

    ''' <summary>
    ''' With the defaults this appends "TIM_UpdateRequestConfig(TIM1, TIM_UpdateSource_Global);".
    ''' Index 0 writes Global, and any other index writes Regular.
    ''' </summary>
    Sub Creat_TIM_UpdateRequestConfig()
        Dim str As String

        str = "TIM_UpdateRequestConfig("
        str = str & ComboBox_Name.Text & ", "

        If ComboBox1.SelectedIndex = 0 Then
            str &= "TIM_UpdateSource_Global);"
        Else
            str &= "TIM_UpdateSource_Regular);"
        End If

        str &= "//设置TIMx更新请求源" & vbCrLf
        ' Like the other Creat_ routines, this adds to the existing editor text rather than
        ' replacing it, so repeated clicks stack up calls.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub


End Module

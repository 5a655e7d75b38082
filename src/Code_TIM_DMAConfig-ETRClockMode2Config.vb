' Builds input forms on MainForm.Panel1 for four timer library calls and turns the user's choices
' into C statements appended to MainForm.TextBox1. Each call has a pair of routines: a Layout
' routine and a Creat routine. The Layout routine creates new controls and assigns them to the
' module's shared fields (Name, Group1–Group4, ComboBox_Name, ComboBox1–ComboBox3, TextBox1,
' Return_Text). The matching Creat routine reads those same fields back. Creat therefore has to
' run after its own Layout routine, because it reads whichever controls were assigned last. The
' generated text either copies a combo box's Text directly or maps its SelectedIndex to a fixed
' constant through Select Case.
Partial Module Code_TIM

    ''' <summary>
    ''' Places the signature label, three drop-down parameter groups and a return-value label for
    ''' TIM_DMAConfig. The groups sit 60 pixels apart, starting at y=90.
    ''' </summary>
    Public Sub Layout_TIM_DMAConfig()
        Name = New Label
        ' Two vbCrLf pairs leave a blank line between the C signature and the description inside
        ' the 530x80 label.
        Name.Text = "void  TIM_DMAConfig (TIM_TypeDef *TIMx, uint16_t TIM_DMABase, uint16_t TIM_DMABurstLength) " & vbCrLf & vbCrLf & "描述：设置TIMx的DMA接口"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        Dim i As Byte
        ' Adds TIM1 through TIM8 and then TIM15–TIM17, giving 11 entries. Creat_TIM_DMAConfig
        ' copies the chosen entry's text unchanged as the first argument.
        For i = 1 To 8
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM15")
        ComboBox_Name.Items.Add("TIM16")
        ComboBox_Name.Items.Add("TIM17")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ' Preselecting index 0 gives every parameter a value, so generating without touching the
        ' form yields TIM1, TIM_DMABase_CR1 and TIM_DMABurstLength_1Transfer.
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：DMA传输起始地址(寄存器地址)"
        MainForm.Panel1.Controls.Add(Group2)
        ' The 19 entries are the constant names themselves, because Creat_TIM_DMAConfig uses
        ' ComboBox1.Text directly instead of mapping an index.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("TIM_DMABase_CR1")
        ComboBox1.Items.Add("TIM_DMABase_CR2")
        ComboBox1.Items.Add("TIM_DMABase_SMCR")
        ComboBox1.Items.Add("TIM_DMABase_DIER")
        ComboBox1.Items.Add("TIM_DMABase_SR")
        ComboBox1.Items.Add("TIM_DMABase_EGR")
        ComboBox1.Items.Add("TIM_DMABase_CCMR1")
        ComboBox1.Items.Add("TIM_DMABase_CCMR2")
        ComboBox1.Items.Add("TIM_DMABase_CCER")
        ComboBox1.Items.Add("TIM_DMABase_CNT")
        ComboBox1.Items.Add("TIM_DMABase_PSC")
        ComboBox1.Items.Add("TIM_DMABase_ARR")
        ComboBox1.Items.Add("TIM_DMABase_RCR")
        ComboBox1.Items.Add("TIM_DMABase_CCR1")
        ComboBox1.Items.Add("TIM_DMABase_CCR2")
        ComboBox1.Items.Add("TIM_DMABase_CCR3")
        ComboBox1.Items.Add("TIM_DMABase_CCR4")
        ComboBox1.Items.Add("TIM_DMABase_BDTR")
        ComboBox1.Items.Add("TIM_DMABase_DCR")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Group3 = New GroupBox
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：DMA连续传送长度"
        MainForm.Panel1.Controls.Add(Group3)
        ComboBox2 = New ComboBox
        ' The singular form needs its own line. The loop then builds the plural names 2 through
        ' 18; for example, i=5 gives "TIM_DMABurstLength_5Transfers", for 18 entries in all.
        ComboBox2.Items.Add("TIM_DMABurstLength_1Transfer")
        For i = 2 To 18
            ComboBox2.Items.Add("TIM_DMABurstLength_" & i & "Transfers")
        Next

        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group3.Controls.Add(ComboBox2)

        ' The return label is placed below the third group (y=210, height 50), at y=300.
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Concatenates the three combo box texts into one call. With the defaults it produces
    ''' "TIM_DMAConfig(TIM1, TIM_DMABase_CR1, TIM_DMABurstLength_1Transfer);//设置TIMx的DMA接口". Any
    ''' text the user typed into a combo box passes through as typed.
    ''' </summary>
    Public Sub Creat_TIM_DMAConfig()
        Dim str As String = "TIM_DMAConfig("
        str = str & ComboBox_Name.Text & ", "
        str = str & ComboBox1.Text & ", "
        str = str & ComboBox2.Text & ");"
        str = str & "//设置TIMx的DMA接口" & vbCrLf
        ' Appends rather than replaces, so repeated calls accumulate statements. str already ends
        ' in vbCrLf, so the extra vbCrLf leaves one blank line after each statement.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub

    ''' <summary>
    ''' Lays out four parameter groups for TIM_EncoderInterfaceConfig. Here the timer list is
    ''' shorter, and the later choices are readable labels rather than constant names.
    ''' </summary>
    Public Sub Layout_TIM_EncoderInterfaceConfig()
        Name = New Label
        Name.Text = "void  TIM_EncoderInterfaceConfig (TIM_TypeDef *TIMx, uint16_t TIM_EncoderMode, uint16_t TIM_IC1Polarity, uint16_t TIM_IC2Polarity) " & vbCrLf & vbCrLf & "描述：设置TIMx编码界面"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        Dim i As Byte
        ' Offers TIM1–TIM5 plus TIM8, six entries in all.
        For i = 1 To 5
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
        Group2.Text = "参数2：编码模式"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ' Creat_TIM_EncoderInterfaceConfig maps these entries by position: index
        ' 0→TIM_EncoderMode_TI1, 1→TI2, 2→TI12. Reordering these Add calls changes the generated
        ' constant. The trailing spaces in the labels have no effect on the output.
        ComboBox1.Items.Add("编码模式1 ")
        ComboBox1.Items.Add("编码模式2 ")
        ComboBox1.Items.Add("编码模式3 ")

        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Group3 = New GroupBox
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：TI1极性"
        MainForm.Panel1.Controls.Add(Group3)
        ComboBox2 = New ComboBox
        ' Index 0 (下降沿) becomes TIM_ICPolarity_Falling and index 1 becomes TIM_ICPolarity_Rising.
        ' ComboBox3 below uses the same order.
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
        Group4.Text = "参数4：TI2极性"
        MainForm.Panel1.Controls.Add(Group4)
        ComboBox3 = New ComboBox
        ComboBox3.Items.Add("下降沿")
        ComboBox3.Items.Add("上升沿")

        ComboBox3.Location = New Point(6, 20)
        ComboBox3.Size = New Size(258, 50)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = My_Color
        Group4.Controls.Add(ComboBox3)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 330)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Each Select Case appends one argument plus its separator. The defaults give
    ''' "TIM_EncoderInterfaceConfig(TIM1,
    ''' TIM_EncoderMode_TI1,TIM_ICPolarity_Falling,TIM_ICPolarity_Falling);". Only the timer
    ''' argument is followed by ", "; the others use a bare comma.
    ''' </summary>
    Public Sub Creat_TIM_EncoderInterfaceConfig()
        Dim str As String = "TIM_EncoderInterfaceConfig("
        str = str & ComboBox_Name.Text & ", "
        ' If SelectedIndex matches no Case, for example -1 after the user types free text, nothing
        ' is appended for that argument or its separator.
        Select Case ComboBox1.SelectedIndex
            Case 0
                str = str & "TIM_EncoderMode_TI1,"
            Case 1
                str = str & "TIM_EncoderMode_TI2,"
            Case 2
                str = str & "TIM_EncoderMode_TI12,"
        End Select
        Select Case ComboBox2.SelectedIndex
            Case 0
                str = str & "TIM_ICPolarity_Falling" & ","
            Case 1
                str = str & "TIM_ICPolarity_Rising" & ","
        End Select
        ' This last argument also supplies the closing ");". An index outside 0–1 therefore leaves
        ' the call unclosed before the comment text is added.
        Select Case ComboBox3.SelectedIndex
            Case 0
                str = str & "TIM_ICPolarity_Falling" & ");"
            Case 1
                str = str & "TIM_ICPolarity_Rising" & ");"
        End Select
        str = str & "//设置TIMx编码界面" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub

    ''' <summary>
    ''' Builds the TIM_ETRClockMode1Config form: timer, prescaler and polarity drop-downs, plus a
    ''' free-text field for the filter value.
    ''' </summary>
    Public Sub Layout_TIM_ETRClockMode1Config()
        Name = New Label
        Name.Text = "void  TIM_ETRClockMode1Config (TIM_TypeDef *TIMx, uint16_t TIM_ExtTRGPrescaler, uint16_t TIM_ExtTRGPolarity, uint16_t ExtTRGFilter)" & vbCrLf & vbCrLf & "描述：配置TIMx外部时钟模式1"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        Dim i As Byte
        For i = 1 To 5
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
        Group2.Text = "参数2：外部触发预分频"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ' Creat_TIM_ETRClockMode1Config maps these by index to TIM_ExtTRGPSC_OFF, DIV2, DIV4 and
        ' DIV8. The label order must match that Case order.
        ComboBox1.Items.Add("TIM ETRP 预分频OFF")
        ComboBox1.Items.Add("TIM ETRP频率除以2")
        ComboBox1.Items.Add("TIM ETRP频率除以4")
        ComboBox1.Items.Add("TIM ETRP频率除以8")

        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Group3 = New GroupBox
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：外部触发极性"
        MainForm.Panel1.Controls.Add(Group3)
        ComboBox2 = New ComboBox
        ' Index 0 (low level or falling edge) maps to TIM_ExtTRGPolarity_Inverted, and index 1
        ' maps to NonInverted.
        ComboBox2.Items.Add("低电平或下降沿有效")
        ComboBox2.Items.Add("高电平或上升沿有效")

        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group3.Controls.Add(ComboBox2)

        Group4 = New GroupBox
        Group4.Location = New Point(10, 270)
        Group4.Size = New Size(270, 50)
        Group4.Text = "参数4：外部触发滤波器(0-0x0F)"
        MainForm.Panel1.Controls.Add(Group4)
        ' A plain TextBox instead of a combo box: its text becomes the final argument exactly as
        ' entered, defaulting to "0x01".
        TextBox1 = New TextBox
        TextBox1.Text = "0x01"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group4.Controls.Add(TextBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 330)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' The defaults produce "TIM_ETRClockMode1Config(TIM1,
    ''' TIM_ExtTRGPSC_OFF,TIM_ExtTRGPolarity_Inverted,0x01);//配置TIMx外部时钟模式1".
    ''' </summary>
    Public Sub Creat_TIM_ETRClockMode1Config()
        Dim str As String = "TIM_ETRClockMode1Config("
        str = str & ComboBox_Name.Text & ", "
        Select Case ComboBox1.SelectedIndex
            Case 0
                str = str & "TIM_ExtTRGPSC_OFF,"
            Case 1
                str = str & "TIM_ExtTRGPSC_DIV2,"
            Case 2
                str = str & "TIM_ExtTRGPSC_DIV4,"
            Case 3
                str = str & "TIM_ExtTRGPSC_DIV8,"
        End Select
        Select Case ComboBox2.SelectedIndex
            Case 0
                str = str & "TIM_ExtTRGPolarity_Inverted,"
            Case 1
                str = str & "TIM_ExtTRGPolarity_NonInverted,"
        End Select
        ' The filter text is inserted without parsing or range handling, so whatever is typed
        ' appears inside the parentheses.
        str = str & TextBox1.Text & ");"
        str = str & "//配置TIMx外部时钟模式1" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub

    ''' <summary>
    ''' Identical in layout and defaults to Layout_TIM_ETRClockMode1Config; only the signature and
    ''' description text differ. Both routines reuse the same shared fields, so only the most
    ''' recently shown form is read.
    ''' </summary>
    Public Sub Layout_TIM_ETRClockMode2Config()
        Name = New Label
        Name.Text = "void  TIM_ETRClockMode2Config (TIM_TypeDef *TIMx, uint16_t TIM_ExtTRGPrescaler, uint16_t TIM_ExtTRGPolarity, uint16_t ExtTRGFilter)" & vbCrLf & vbCrLf & "描述：配置TIMx外部时钟模式2"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        Dim i As Byte
        For i = 1 To 5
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
        Group2.Text = "参数2：外部触发预分频"
        MainForm.Panel1.Controls.Add(Group2)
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

        Group3 = New GroupBox
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：外部触发极性"
        MainForm.Panel1.Controls.Add(Group3)
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("低电平或下降沿有效")
        ComboBox2.Items.Add("高电平或上升沿有效")

        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group3.Controls.Add(ComboBox2)

        Group4 = New GroupBox
        Group4.Location = New Point(10, 270)
        Group4.Size = New Size(270, 50)
        Group4.Text = "参数4：外部触发滤波器(0-0x0F)"
        MainForm.Panel1.Controls.Add(Group4)
        TextBox1 = New TextBox
        TextBox1.Text = "0x01"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group4.Controls.Add(TextBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 330)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Uses the same index-to-constant mapping as Creat_TIM_ETRClockMode1Config and differs only in
    ''' the function name and trailing comment. A change to one mapping has to be repeated in the
    ''' other to keep them consistent.
    ''' </summary>
    Public Sub Creat_TIM_ETRClockMode2Config()
        Dim str As String = "TIM_ETRClockMode2Config("
        str = str & ComboBox_Name.Text & ", "
        Select Case ComboBox1.SelectedIndex
            Case 0
                str = str & "TIM_ExtTRGPSC_OFF,"
            Case 1
                str = str & "TIM_ExtTRGPSC_DIV2,"
            Case 2
                str = str & "TIM_ExtTRGPSC_DIV4,"
            Case 3
                str = str & "TIM_ExtTRGPSC_DIV8,"
        End Select
        Select Case ComboBox2.SelectedIndex
            Case 0
                str = str & "TIM_ExtTRGPolarity_Inverted,"
            Case 1
                str = str & "TIM_ExtTRGPolarity_NonInverted,"
        End Select
        ' As in mode 1, the filter field's raw text closes the argument list, so the default
        ' output ends with "0x01);".
        str = str & TextBox1.Text & ");"
        str = str & "//配置TIMx外部时钟模式2" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str & vbCrLf
    End Sub

End Module

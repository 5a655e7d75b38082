' Builds Windows Forms input panels for several timer output-compare library calls and turns the
' user's choices into C source text. Each region pairs a Layout_ sub, which puts labels, group
' boxes and combo boxes onto MainForm.Panel1 and stores them in shared module fields (Name,
' Group1, Group2, ComboBox_Name, ComboBox1 and others), with a Creat_ sub that reads those same
' fields and appends generated code to MainForm.TextBox1. A Creat_ sub therefore has to run after
' its own Layout_ sub, because every Layout_ sub reassigns the shared fields and a Creat_ sub
' reads whatever they currently hold. Nothing is parsed or checked: selected indices choose C
' constant names, and visible text is copied into the output.
Imports System.Windows.Forms
Partial Module Code_TIM


#Region "TIM_OC4Init函数"
    ''' <summary>
    ''' TIM_OC4Init
    ''' </summary>
    Public Sub Layout_TIM_OC4Init()
        ' Name is shared by every Layout_ sub. Assigning it replaces the reference, and this sub
        ' only adds controls to Panel1; it never removes any.
        Name = New Label()
        ' The label shows the C prototype, two line breaks and then a short description, so the
        ' user can see which call the panel will produce.
        Name.Text = "void  TIM_OC4Init (TIM_TypeDef *TIMx, TIM_OCInitTypeDef *TIM_OCInitStruct) " & vbCrLf & vbCrLf & "描述：根据TIM_OCInitStruct指定参数初始化定时器通道4"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' The loop adds TIM1 to TIM5 as indices 0 to 4, and TIM8 is added after it as index 5.
        ' Creat_TIM_OC4Init reads ComboBox_Name.Text rather than the index, so only the item text
        ' reaches the output.
        For n As Byte = 1 To 5
            ComboBox_Name.Items.Add("TIM" & n)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ' Setting SelectedIndex to 0 means a timer is already chosen before the user does
        ' anything, so the generated call always contains a name (TIM1 by default).
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(530, 140)
        Group2.Text = "参数2：配置信息"
        MainForm.Panel1.Controls.Add(Group2)

        Label1 = New Label
        Label1.Text = "定时器模式:"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)
        ' Item order is part of the contract with Creat_TIM_OC4Init, which maps SelectedIndex 0 to
        ' 5 onto Timing, Active, Inactive, Toggle, PWM1 and PWM2. Reordering or inserting items
        ' means changing that Select Case as well.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("冻结模式")
        ComboBox1.Items.Add("强制为有效电平")
        ComboBox1.Items.Add("强制为无效电平")
        ComboBox1.Items.Add("翻转模式")
        ComboBox1.Items.Add("PWM模式1")
        ComboBox1.Items.Add("PWM模式2")
        ComboBox1.Location = New Point(80, 20)
        ComboBox1.Size = New Size(100, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Label2 = New Label
        Label2.Text = "输出比较状态:"
        Label2.Location = New Point(250, 23)
        Label2.AutoSize = True
        Group2.Controls.Add(Label2)
        ComboBox2 = New ComboBox
        ' Enable is index 0 and disable is index 1. Creat_TIM_OC4Init relies on that order for
        ' both state combo boxes.
        ComboBox2.Items.Add("使能")
        ComboBox2.Items.Add("失能")
        ComboBox2.Location = New Point(350, 20)
        ComboBox2.Size = New Size(120, 40)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group2.Controls.Add(ComboBox2)

        Label3 = New Label
        Label3.Text = "互补输出比较状态:"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)
        ComboBox3 = New ComboBox
        ComboBox3.Items.Add("使能")
        ComboBox3.Items.Add("失能")
        ComboBox3.Location = New Point(120, 50)
        ComboBox3.Size = New Size(80, 20)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = My_Color
        Group2.Controls.Add(ComboBox3)

        Label4 = New Label
        Label4.Text = "脉冲宽度(0-0xFFFF):"
        Label4.Location = New Point(250, 53)
        Label4.AutoSize = True
        Group2.Controls.Add(Label4)
        ' The text in this box is pasted into the generated TIM_Pulse line exactly as typed. The
        ' 0-0xFFFF range in the label is shown as a hint only; nothing converts or checks the
        ' value.
        TextBox1 = New TextBox
        TextBox1.Text = "0x00FF"
        TextBox1.Location = New Point(380, 50)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Label5 = New Label
        Label5.Text = "输出极性:"
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group2.Controls.Add(Label5)
        ' ComboBox5 and ComboBox6 use index 0 for high active and index 1 for low active.
        ' Creat_TIM_OC4Init turns these into the _High and _Low polarity constants.
        ComboBox5 = New ComboBox
        ComboBox5.Items.Add("高电平有效")
        ComboBox5.Items.Add("低电平有效")
        ComboBox5.Location = New Point(80, 80)
        ComboBox5.Size = New Size(100, 20)
        ComboBox5.SelectedIndex = 0
        ComboBox5.BackColor = My_Color
        Group2.Controls.Add(ComboBox5)

        Label6 = New Label
        Label6.Text = "互补输出极性:"
        Label6.Location = New Point(250, 83)
        Label6.AutoSize = True
        Group2.Controls.Add(Label6)
        ComboBox6 = New ComboBox
        ComboBox6.Items.Add("高电平有效")
        ComboBox6.Items.Add("低电平有效")
        ComboBox6.Location = New Point(340, 80)
        ComboBox6.Size = New Size(100, 20)
        ComboBox6.SelectedIndex = 0
        ComboBox6.BackColor = My_Color
        Group2.Controls.Add(ComboBox6)

        Label7 = New Label
        Label7.Text = "空闲时引脚状态:"
        Label7.Location = New Point(6, 113)
        Label7.AutoSize = True
        Group2.Controls.Add(Label7)
        ' For both idle-state boxes, index 0 (high level) produces an _IdleState_Set constant and
        ' index 1 (low level) produces _IdleState_Reset.
        ComboBox7 = New ComboBox
        ComboBox7.Items.Add("高电平")
        ComboBox7.Items.Add("低电平")
        ComboBox7.Location = New Point(110, 110)
        ComboBox7.Size = New Size(80, 20)
        ComboBox7.SelectedIndex = 0
        ComboBox7.BackColor = My_Color
        Group2.Controls.Add(ComboBox7)

        Label8 = New Label
        Label8.Text = "空闲时互补引脚状态:"
        Label8.Location = New Point(250, 113)
        Label8.AutoSize = True
        Group2.Controls.Add(Label8)
        ComboBox8 = New ComboBox
        ComboBox8.Items.Add("高电平")
        ComboBox8.Items.Add("低电平")
        ComboBox8.Location = New Point(370, 110)
        ComboBox8.Size = New Size(80, 20)
        ComboBox8.SelectedIndex = 0
        ComboBox8.BackColor = My_Color
        Group2.Controls.Add(ComboBox8)

        ' The return line has a fixed size here, while the single-parameter panels below use
        ' AutoSize. In both cases it sits at y = 300, below Group2.
        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' TIM_OC4Init
    ''' </summary>
    Public Sub Creat_TIM_OC4Init()
        ' Produces a struct declaration, eight field assignments and the TIM_OC4Init call. Each
        ' assignment ends with // followed by the visible combo text, so the generated C carries
        ' the label the user picked.
        Dim txt As String

        txt = "TIM_OCInitTypeDef TIM_OCInitStructure;" & vbCrLf
        txt += "TIM_OCInitStructure.TIM_OCMode = "
        Select Case ComboBox1.SelectedIndex
            Case 0 : txt += "TIM_OCMode_Timing;"
            Case 1 : txt += "TIM_OCMode_Active;"
            Case 2 : txt += "TIM_OCMode_Inactive;"
            Case 3 : txt += "TIM_OCMode_Toggle;"
            Case 4 : txt += "TIM_OCMode_PWM1;"
            Case 5 : txt += "TIM_OCMode_PWM2;"
            ' An index outside 0 to 5, such as -1 when nothing is selected, replaces all text
            ' built so far with the marker. Every later step appends to that marker instead of to
            ' the declaration.
            Case Else : txt = "bug"
        End Select
        txt += "//" & ComboBox1.Text & vbCrLf

        txt += "TIM_OCInitStructure.TIM_OutputState = "
        ' The order of the Case arms has no effect on matching. Only indices 0 and 1 append a
        ' constant; any other index leaves the assignment without a value.
        Select Case ComboBox2.SelectedIndex
            Case 1 : txt += "TIM_OutputState_Disable;"
            Case 0 : txt += "TIM_OutputState_Enable;"
        End Select
        txt += "//" & ComboBox2.Text & vbCrLf

        txt += "TIM_OCInitStructure.TIM_OutputNState = "
        Select Case ComboBox3.SelectedIndex
            Case 1 : txt += "TIM_OutputNState_Disable;"
            Case 0 : txt += "TIM_OutputNState_Enable;"
        End Select
        txt += "//" & ComboBox3.Text & vbCrLf

        txt += "TIM_OCInitStructure.TIM_Pulse = "
        ' With the default text the generated line is "TIM_OCInitStructure.TIM_Pulse = 0x00FF;".
        ' The fixed comment after it takes the place of a combo label.
        txt += (TextBox1.Text) & ";"
        txt += "//脉冲宽度,由这个设置占空比" & vbCrLf

        txt += "TIM_OCInitStructure.TIM_OCPolarity = "
        Select Case ComboBox5.SelectedIndex
            Case 0 : txt += "TIM_OCPolarity_High;"
            Case 1 : txt += "TIM_OCPolarity_Low;"
        End Select
        txt += "//" & ComboBox5.Text & vbCrLf

        txt += "TIM_OCInitStructure.TIM_OCNPolarity = "
        Select Case ComboBox6.SelectedIndex
            Case 0 : txt += "TIM_OCNPolarity_High;"
            Case 1 : txt += "TIM_OCNPolarity_Low;"
        End Select
        txt += "//" & ComboBox6.Text & vbCrLf

        txt += "TIM_OCInitStructure.TIM_OCIdleState = "
        Select Case ComboBox7.SelectedIndex
            Case 0 : txt += "TIM_OCIdleState_Set;"
            Case 1 : txt += "TIM_OCIdleState_Reset;"
        End Select
        txt += "//" & ComboBox7.Text & vbCrLf

        txt += "TIM_OCInitStructure.TIM_OCNIdleState = "
        Select Case ComboBox8.SelectedIndex
            Case 0 : txt += "TIM_OCNIdleState_Set;"
            Case 1 : txt += "TIM_OCNIdleState_Reset;"
        End Select
        ' This last assignment has no line break of its own. The next step starts with vbCrLf, so
        ' the call still begins on a new line.
        txt += "//" & ComboBox8.Text

        txt += vbCrLf & "TIM_OC4Init("
        ' The call uses the timer's display text directly. Choosing TIM8 gives
        ' "TIM_OC4Init(TIM8,&TIM_OCInitStructure);".
        txt += (ComboBox_Name.Text) & ","
        txt += "&TIM_OCInitStructure);//初始化" & vbCrLf

        ' Output is appended to MainForm.TextBox1, not assigned, so repeated generations build up
        ' in order. The extra vbCrLf leaves a blank line between blocks.
        MainForm.TextBox1.Text += txt & vbCrLf
    End Sub
#End Region

#Region "TIM_OC1NPolarityConfig函数"
    ''' <summary>
    ''' TIM_OC1NPolarityConfig
    ''' </summary>
    Public Sub Layout_TIM_OC1NPolarityConfig()
        Name = New Label()
        Name.Text = "void  TIM_OC1NPolarityConfig (TIM_TypeDef *TIMx, uint16_t TIM_OCNPolarity) " & vbCrLf & vbCrLf & "描述：设置互补通道1极性"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ' This panel lists five timers, TIM1, TIM8, TIM15, TIM16 and TIM17, as indices 0 to 4. The
        ' choices differ from the OC4Init list because each panel builds its own list.
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("TIM1")
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Items.Add("TIM15")
        ComboBox_Name.Items.Add("TIM16")
        ComboBox_Name.Items.Add("TIM17")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        ' Group2 is narrower and shorter than in the OC4Init panel because it holds only one combo
        ' box, which is placed at the same offset as ComboBox_Name in Group1.
        Group2.Text = "参数2：互补通道的极性"
        MainForm.Panel1.Controls.Add(Group2)

        ' ComboBox1 is reassigned here, so after this layout runs, the field points to a two-item
        ' polarity list and no longer to the six-item mode list.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("输出比较高有效")
        ComboBox1.Items.Add("输出比较低有效")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' TIM_OC1NPolarityConfig
    ''' </summary>
    Public Sub Creat_TIM_OC1NPolarityConfig()
        Dim txt As String

        txt = "TIM_OC1NPolarityConfig("
        txt += (ComboBox_Name.Text) & ", "
        ' The closing ");" is part of each case string. Index 0 or 1 finishes the call, and with
        ' any other index the call text stays open before the comment is appended.
        Select Case ComboBox1.SelectedIndex
            Case 0 : txt += "TIM_OCNPolarity_High);"
            Case 1 : txt += "TIM_OCNPolarity_Low);"
        End Select
        txt += "//设置互补通道的极性" & vbCrLf

        MainForm.TextBox1.Text += txt & vbCrLf
    End Sub
#End Region

#Region "TIM_OC2NPolarityConfig函数"
    ''' <summary>
    ''' TIM_OC2NPolarityConfig
    ''' </summary>
    Public Sub Layout_TIM_OC2NPolarityConfig()
        Name = New Label()
        Name.Text = "void  TIM_OC2NPolarityConfig (TIM_TypeDef *TIMx, uint16_t TIM_OCNPolarity) " & vbCrLf & vbCrLf & "描述：设置互补通道2极性"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ' Only TIM1 and TIM8 are offered for complementary channel 2, so ComboBox_Name has two
        ' items here.
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("TIM1")
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：互补通道的极性"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("输出比较高有效")
        ComboBox1.Items.Add("输出比较低有效")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' TIM_OC2NPolarityConfig
    ''' </summary>
    Public Sub Creat_TIM_OC2NPolarityConfig()
        Dim txt As String

        ' Works the same way as Creat_TIM_OC1NPolarityConfig, but uses the channel-2 function name
        ' and a channel-2 comment. It depends on the ComboBox_Name and ComboBox1 created by
        ' Layout_TIM_OC2NPolarityConfig.
        txt = "TIM_OC2NPolarityConfig("
        txt += (ComboBox_Name.Text) & ", "
        Select Case ComboBox1.SelectedIndex
            Case 0 : txt += "TIM_OCNPolarity_High);"
            Case 1 : txt += "TIM_OCNPolarity_Low);"
        End Select
        txt += "//设置互补通道2的极性" & vbCrLf

        MainForm.TextBox1.Text += txt & vbCrLf
    End Sub
#End Region

#Region "TIM_OC3NPolarityConfig函数"
    ''' <summary>
    ''' TIM_OC3NPolarityConfig
    ''' </summary>
    Public Sub Layout_TIM_OC3NPolarityConfig()
        Name = New Label()
        Name.Text = "void  TIM_OC3NPolarityConfig (TIM_TypeDef *TIMx, uint16_t TIM_OCNPolarity) " & vbCrLf & vbCrLf & "描述：设置互补通道3极性"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ' The timer list is again limited to TIM1 and TIM8, the same as for channel 2.
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("TIM1")
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：互补通道的极性"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("输出比较高有效")
        ComboBox1.Items.Add("输出比较低有效")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' TIM_OC3NPolarityConfig
    ''' </summary>
    Public Sub Creat_TIM_OC3NPolarityConfig()
        Dim txt As String

        ' Example: choosing TIM8 and 输出比较低有效 gives "TIM_OC3NPolarityConfig(TIM8,
        ' TIM_OCNPolarity_Low);//设置互补通道3的极性".
        txt = "TIM_OC3NPolarityConfig("
        txt += (ComboBox_Name.Text) & ", "
        Select Case ComboBox1.SelectedIndex
            Case 0 : txt += "TIM_OCNPolarity_High);"
            Case 1 : txt += "TIM_OCNPolarity_Low);"
        End Select
        txt += "//设置互补通道3的极性" & vbCrLf

        MainForm.TextBox1.Text += txt & vbCrLf
    End Sub
#End Region

#Region "TIM_OC1PolarityConfig函数"
    ''' <summary>
    ''' TIM_OC1PolarityConfig
    ''' </summary>
    Public Sub Layout_TIM_OC1PolarityConfig()
        Name = New Label()
        Name.Text = "void  TIM_OC1PolarityConfig (TIM_TypeDef *TIMx, uint16_t TIM_OCPolarity) " & vbCrLf & vbCrLf & "描述：设置通道1极性"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' The Byte loop over 1 to 17 leaves out 6 and 7, which gives 15 entries: TIM1 to TIM5 at
        ' indices 0 to 4 and TIM8 to TIM17 at indices 5 to 14. Both Not tests are evaluated, and
        ' an item is added only when n is neither 6 nor 7.
        For n As Byte = 1 To 17
            If Not (n = 6) And Not (n = 7) Then
                ComboBox_Name.Items.Add("TIM" & n)
            End If
        Next
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox()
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
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' TIM_OC1PolarityConfig
    ''' </summary>
    Public Sub Creat_TIM_OC1PolarityConfig()
        Dim txt As String

        txt = "TIM_OC1PolarityConfig("
        txt += (ComboBox_Name.Text) & ", "
        ' Unlike the N-channel regions, this appends TIM_OCPolarity_High or TIM_OCPolarity_Low,
        ' which belong to the main output channel rather than the complementary one.
        Select Case ComboBox1.SelectedIndex
            Case 0 : txt += "TIM_OCPolarity_High);"
            Case 1 : txt += "TIM_OCPolarity_Low);"
        End Select
        txt += "//设置通道1的极性" & vbCrLf

        ' As in every Creat_ sub, the text is appended with an extra line break, so this call
        ' follows earlier output as its own block.
        MainForm.TextBox1.Text += txt & vbCrLf
    End Sub
#End Region


End Module

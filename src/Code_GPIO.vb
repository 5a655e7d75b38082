' Builds parameter pages for a set of C GPIO library calls, then turns the choices made on those
' pages into lines of C source. Each Layout_ routine puts three kinds of control onto
' MainForm.Panel1: a signature label, one GroupBox per argument holding a ComboBox or TextBox, and
' a return-value label. The matching Creat_ routine later reads those same module-level controls
' and appends a call with a trailing // comment to MainForm.TextBox1. The two halves share state
' only through the private fields below, so a Creat_ routine must run after its own Layout_
' routine; otherwise it reads whatever controls an earlier page left in those fields. ComboBox10
' carries the first argument on every page that has one, and ComboBox1 carries the second, except
' on the GPIO_Write page, which uses TextBox1.
Imports System.Drawing.Color

Module Code_GPIO

    ''' <summary>
    ''' Holds the label showing the C signature and its description. Every Layout_ routine replaces
    ''' it with a new Label, so it refers to the most recently built page's label.
    ''' </summary>
    Private Name As New Label
    ''' <summary>
    ''' Label at the bottom of each page that describes the return value; every Layout_ routine
    ''' reassigns it, just as it does Name.
    ''' </summary>
    Private Return_Text As New Label
    ''' <summary>
    ''' Label1 to Label3 are the captions for pin, speed and mode inside the configuration box of
    ''' the GPIO_Init page.
    ''' </summary>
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
    ''' Group1, Group2 and Group3 frame the first, second and third arguments at y = 90, 150 and 210
    ''' on Panel1, which gives each argument row 60 pixels.
    ''' </summary>
    Private Group1 As New GroupBox
    Private Group2 As New GroupBox
    Private Group3 As New GroupBox
    Private Group4 As New GroupBox

    Private RadioBtn1 As New RadioButton
    Private RadioBtn2 As New RadioButton

    ''' <summary>
    ''' ComboBox2 and ComboBox3 serve the speed and mode of GPIO_Init and the bit value of
    ''' GPIO_WriteBit. Creat_ routines read either a combo's Text or its SelectedIndex, so the item
    ''' lists built in the layout routines and the Case branches in the generators must stay in
    ''' agreement.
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
    ''' TextBox1 holds the port value for the GPIO_Write page. It is a module control, separate from
    ''' MainForm.TextBox1, which receives the generated code.
    ''' </summary>
    Private TextBox1 As New TextBox
    Private TextBox2 As New TextBox
    Private TextBox3 As New TextBox
    Private TextBox4 As New TextBox
    Private TextBox5 As New TextBox
    Private TextBox6 As New TextBox


#Region "布局"
    '****************************************************
    ' 函数名称：
    '   GPIO_AFIODeInit
    '    功能：
    '    此函数将复用功能（重映射事件控制和EXTI设置）重设为缺省值。
    '    输入参数：
    '    无
    '    输出参数：
    '    无
    '    返回值：
    '    无
    '****************************************************

    Sub Layout_GPIO_AFIODeInit()
        ' A new Label is created on each call rather than reusing the old instance, so the page
        ' gets its own control. The previous label stays in whatever collection it was added to
        ' until something removes it.
        Name = New Label
        ' The label text is the return type, the C prototype, a blank line and a description. The
        ' 530 by 80 size leaves room for the wrapped prototype with the description under it.
        Name.Text = "void " & " GPIO_AFIODeInit (void) " & vbCrLf & vbCrLf & "描述：将复用功能（重映射事件控制和EXTI设置）重设为缺省值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        ' Return_Text sits at y = 300, below the lowest argument box any page builds (Group3 ends
        ' at 210 + 50 = 260), so it never overlaps a parameter row. AutoSize lets the label widen
        ' to fit its text.
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '****************************************************
    ' 函数名称：
    '   GPIO_DeInit
    '****************************************************

    Sub Layout_GPIO_DeInit()
        Name = New Label
        Name.Text = "void " & " GPIO_DeInit (GPIO_TypeDef *GPIOx) " & vbCrLf & vbCrLf & "描述：将外设GPIOx寄存器重设为缺省值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        ' Group1 starts at y = 90, just under the 80-pixel-high signature label that begins at y =
        ' 10.
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择GPIO外设"
        MainForm.Panel1.Controls.Add(Group1)

        ' Creat_GPIO_DeInit copies the selected item's text straight into the call, so each entry
        ' must be spelled exactly as the port's C identifier.
        ComboBox10 = New ComboBox
        ComboBox10.Items.Add("GPIOA")
        ComboBox10.Items.Add("GPIOB")
        ComboBox10.Items.Add("GPIOC")
        ComboBox10.Items.Add("GPIOD")
        ComboBox10.Items.Add("GPIOE")
        ComboBox10.Items.Add("GPIOF")
        ComboBox10.Items.Add("GPIOG")
        ' The combo sits at (6, 20) inside the group so that it clears the group caption, and its
        ' 258-pixel width nearly fills the 270-pixel box.
        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(258, 50)
        ' Selecting index 0 up front means the generator always finds a selection. Without it,
        ' SelectedIndex would be -1 and Text empty, and the generated call would lack its
        ' argument.
        ComboBox10.SelectedIndex = 0
        ' Background colour comes from the shared My_Color value, so input controls on every page
        ' share one tint.
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    '****************************************************
    ' 函数名称：
    '   GPIO_ETH_MediaInterfaceConfig
    '****************************************************

    Sub Layout_GPIO_ETH_MediaInterfaceConfig()
        Name = New Label
        Name.Text = "void " & " GPIO_ETH_MediaInterfaceConfig (uint32_t GPIO_ETH_MediaInterface) " & vbCrLf & vbCrLf & "描述：选择以太网媒体接口"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：媒体接口模式"
        MainForm.Panel1.Controls.Add(Group1)

        ' These items show descriptive text rather than identifiers, so
        ' Creat_GPIO_ETH_MediaInterfaceConfig maps them by position: index 0 becomes
        ' GPIO_ETH_MediaInterface_MII and index 1 becomes GPIO_ETH_MediaInterface_RMII. Reordering
        ' this list would swap the generated constants.
        ComboBox10 = New ComboBox
        ComboBox10.Items.Add("MII模式")
        ComboBox10.Items.Add("RMII模式")

        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(258, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '****************************************************
    ' 函数名称：
    '   GPIO_EventOutputCmd
    '****************************************************

    Sub Layout_GPIO_EventOutputCmd()
        Name = New Label
        Name.Text = "void " & " GPIO_EventOutputCmd (FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：使能或者失能事件输出"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：事件输出的新状态"
        MainForm.Panel1.Controls.Add(Group1)

        ' Creat_GPIO_EventOutputCmd translates these by position, index 0 to ENABLE and index 1 to
        ' DISABLE. The visible text itself never reaches the output.
        ComboBox10 = New ComboBox
        ComboBox10.Items.Add("使能(ENABLE)")
        ComboBox10.Items.Add("失能(DISABLE)")


        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(258, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '****************************************************
    ' 函数名称：
    '   GPIO_EventOutputConfig
    '****************************************************

    Sub Layout_GPIO_EventOutputConfig()
        Name = New Label
        Name.Text = "void " & " GPIO_EventOutputConfig (uint8_t GPIO_PortSource, uint8_t GPIO_PinSource) " & vbCrLf & vbCrLf & "描述：选择GPIO管脚用作事件输出"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：用作事件输出的GPIO端口"
        MainForm.Panel1.Controls.Add(Group1)

        ' This page offers only five ports. The generator prefixes the chosen text with
        ' GPIO_PortSource, so "GPIOC" yields GPIO_PortSourceGPIOC.
        ComboBox10 = New ComboBox
        ComboBox10.Items.Add("GPIOA")
        ComboBox10.Items.Add("GPIOB")
        ComboBox10.Items.Add("GPIOC")
        ComboBox10.Items.Add("GPIOD")
        ComboBox10.Items.Add("GPIOE")


        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(258, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：事件输出的管脚"
        MainForm.Panel1.Controls.Add(Group2)

        ' Items read "Pin0" to "Pin15" in order, so the selected index equals the pin number.
        ' Creat_GPIO_EventOutputConfig appends that index, not the item text, to GPIO_PinSource.
        ' The Byte loop variable covers 0 to 15 without trouble.
        ComboBox1 = New ComboBox
        For i As Byte = 0 To 15
            ComboBox1.Items.Add("Pin" & i)
        Next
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

    '****************************************************
    ' 函数名称：
    '   GPIO_EXTILineConfig
    '****************************************************

    Sub Layout_GPIO_EXTILineConfig()
        Name = New Label
        Name.Text = "void " & " GPIO_EXTILineConfig (uint8_t GPIO_PortSource, uint8_t GPIO_PinSource) " & vbCrLf & vbCrLf & "描述：选择GPIO管脚用作外部中断线路"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择用作外部中断线源的端口"
        MainForm.Panel1.Controls.Add(Group1)

        ' The generator joins the chosen port onto GPIO_PortSource, so "GPIOA" becomes
        ' GPIO_PortSourceGPIOA.
        ComboBox10 = New ComboBox
        ComboBox10.Items.Add("GPIOA")
        ComboBox10.Items.Add("GPIOB")
        ComboBox10.Items.Add("GPIOC")
        ComboBox10.Items.Add("GPIOD")
        ComboBox10.Items.Add("GPIOE")
        ComboBox10.Items.Add("GPIOF")
        ComboBox10.Items.Add("GPIOG")


        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(258, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待设置的外部中断线路"
        MainForm.Panel1.Controls.Add(Group2)

        ' As on the event-output page, the index doubles as the pin number: picking "Pin13" yields
        ' GPIO_PinSource13 in the generated call.
        ComboBox1 = New ComboBox
        For i As Byte = 0 To 15
            ComboBox1.Items.Add("Pin" & i)
        Next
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

    '****************************************************
    ' 函数名称：
    '   GPIO_Init
    '****************************************************

    Sub Layout_GPIO_Init()
        Name = New Label
        Name.Text = "void " & " GPIO_Init (GPIO_TypeDef *GPIOx, GPIO_InitTypeDef *GPIO_InitStruct) " & vbCrLf & vbCrLf & "描述：初始化外设GPIOx寄存器"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择GPIO外设"
        MainForm.Panel1.Controls.Add(Group1)

        ' The port chosen here is copied as text into the first argument of the generated
        ' GPIO_Init call.
        ComboBox10 = New ComboBox
        ComboBox10.Items.Add("GPIOA")
        ComboBox10.Items.Add("GPIOB")
        ComboBox10.Items.Add("GPIOC")
        ComboBox10.Items.Add("GPIOD")
        ComboBox10.Items.Add("GPIOE")
        ComboBox10.Items.Add("GPIOF")
        ComboBox10.Items.Add("GPIOG")


        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(258, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        ' This box is 520 by 90, nearly twice the usual width and height, so that it can hold two
        ' rows of caption and combo: pin and speed on the row at y = 20, and mode on the row at y
        ' = 50.
        Group2.Size = New Size(520, 90)
        Group2.Text = "参数2：配置信息"
        MainForm.Panel1.Controls.Add(Group2)

        Label1 = New Label
        Label1.Text = "GPIO管脚:"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)

        ' Seventeen entries: GPIO_Pin_0 to GPIO_Pin_15 at indexes 0 to 15, then GPIO_Pin_All at
        ' index 16. The generator copies the Text, so each entry must be the exact C constant.
        ComboBox1 = New ComboBox
        For i As Byte = 0 To 15
            ComboBox1.Items.Add("GPIO_Pin_" & i)
        Next
        ComboBox1.Items.Add("GPIO_Pin_All")

        ' In the left column, captions start at x = 6 and combos at x = 110. The right column puts
        ' its caption at x = 250 and its combo at x = 360.
        ComboBox1.Location = New Point(110, 20)
        ComboBox1.Size = New Size(100, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Label2 = New Label
        Label2.Text = "管脚的速率:"
        Label2.Location = New Point(250, 23)
        Label2.AutoSize = True
        Group2.Controls.Add(Label2)

        ' The order 10 MHz, 2 MHz, 50 MHz is not sorted by speed. It has to stay as it is unless
        ' Creat_GPIO_Init's Case 0, 1 and 2 branches change with it, because the generator maps by
        ' index.
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("最高输出速率10MHz")
        ComboBox2.Items.Add("最高输出速率2MHz")
        ComboBox2.Items.Add("最高输出速率50MHz")


        ComboBox2.Location = New Point(360, 20)
        ComboBox2.Size = New Size(120, 20)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group2.Controls.Add(ComboBox2)

        Label3 = New Label
        Label3.Text = "管脚的工作状态:"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)


        ' Eight modes sit at indexes 0 to 7. Creat_GPIO_Init maps index 0 to GPIO_Mode_AIN, and so
        ' on in this same order through index 7 to GPIO_Mode_AF_PP, so inserting an item here
        ' shifts every later mode.
        ComboBox3 = New ComboBox
        ComboBox3.Items.Add("模拟输入")
        ComboBox3.Items.Add("浮空输入")
        ComboBox3.Items.Add("下拉输入")
        ComboBox3.Items.Add("上拉输入")
        ComboBox3.Items.Add("开漏输出")
        ComboBox3.Items.Add("推挽输出")
        ComboBox3.Items.Add("复用开漏输出")
        ComboBox3.Items.Add("复用推挽输出")

        ComboBox3.Location = New Point(110, 50)
        ComboBox3.Size = New Size(100, 20)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = My_Color
        Group2.Controls.Add(ComboBox3)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '****************************************************
    ' 函数名称：
    '   GPIO_PinLockConfig
    '****************************************************

    Sub Layout_GPIO_PinLockConfig()
        Name = New Label
        Name.Text = "void " & " GPIO_PinLockConfig (GPIO_TypeDef *GPIOx, uint16_t GPIO_Pin) " & vbCrLf & vbCrLf & "描述：锁定GPIO管脚设置寄存器"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择GPIO外设"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox10 = New ComboBox
        ComboBox10.Items.Add("GPIOA")
        ComboBox10.Items.Add("GPIOB")
        ComboBox10.Items.Add("GPIOC")
        ComboBox10.Items.Add("GPIOD")
        ComboBox10.Items.Add("GPIOE")
        ComboBox10.Items.Add("GPIOF")
        ComboBox10.Items.Add("GPIOG")


        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(258, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待锁定的端口位"
        MainForm.Panel1.Controls.Add(Group2)

        ' Only sixteen entries, with no GPIO_Pin_All, unlike the GPIO_Init page. The text is
        ' copied verbatim into the generated call.
        ComboBox1 = New ComboBox
        For i As Byte = 0 To 15
            ComboBox1.Items.Add("GPIO_Pin_" & i)
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(100, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '****************************************************
    ' 函数名称：
    '   GPIO_PinRemapConfig
    '****************************************************

    Sub Layout_GPIO_PinRemapConfig()
        Name = New Label
        Name.Text = "void " & " GPIO_PinRemapConfig (uint32_t GPIO_Remap, FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：改变指定管脚的映射"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择重映射的管脚"
        MainForm.Panel1.Controls.Add(Group1)

        ' These 44 entries are the remap constants themselves, so Creat_GPIO_PinRemapConfig uses
        ' the selected text as the first argument with no mapping. Adding a remap means adding its
        ' exact identifier here.
        ComboBox10 = New ComboBox
        ComboBox10.Items.Add("GPIO_Remap_SPI1")
        ComboBox10.Items.Add("GPIO_Remap_I2C1")
        ComboBox10.Items.Add("GPIO_Remap_USART1")
        ComboBox10.Items.Add("GPIO_Remap_USART2")
        ComboBox10.Items.Add("GPIO_PartialRemap_USART3")
        ComboBox10.Items.Add("GPIO_FullRemap_USART3")
        ComboBox10.Items.Add("GPIO_PartialRemap_TIM1")
        ComboBox10.Items.Add("GPIO_FullRemap_TIM1")
        ComboBox10.Items.Add("GPIO_PartialRemap1_TIM2")
        ComboBox10.Items.Add("GPIO_PartialRemap2_TIM2")
        ComboBox10.Items.Add("GPIO_FullRemap_TIM2")
        ComboBox10.Items.Add("GPIO_PartialRemap_TIM3")
        ComboBox10.Items.Add("GPIO_FullRemap_TIM3")
        ComboBox10.Items.Add("GPIO_Remap_TIM4")
        ComboBox10.Items.Add("GPIO_Remap1_CAN1")
        ComboBox10.Items.Add("GPIO_Remap2_CAN1")
        ComboBox10.Items.Add("GPIO_Remap_PD01")
        ComboBox10.Items.Add("GPIO_Remap_TIM5CH4_LSI")
        ComboBox10.Items.Add("GPIO_Remap_ADC1_ETRGINJ")
        ComboBox10.Items.Add("GPIO_Remap_ADC1_ETRGREG")
        ComboBox10.Items.Add("GPIO_Remap_ADC2_ETRGINJ")
        ComboBox10.Items.Add("GPIO_Remap_ADC2_ETRGREG")
        ComboBox10.Items.Add("GPIO_Remap_ETH")
        ComboBox10.Items.Add("GPIO_Remap_CAN2")
        ComboBox10.Items.Add("GPIO_Remap_SWJ_NoJTRST")
        ComboBox10.Items.Add("GPIO_Remap_SWJ_JTAGDisable")
        ComboBox10.Items.Add("GPIO_Remap_SWJ_Disable")
        ComboBox10.Items.Add("GPIO_Remap_SPI3")
        ComboBox10.Items.Add("GPIO_Remap_TIM2ITR1_PTP_SOF")
        ComboBox10.Items.Add("GPIO_Remap_PTP_PPS")
        ComboBox10.Items.Add("GPIO_Remap_TIM15")
        ComboBox10.Items.Add("GPIO_Remap_TIM16")
        ComboBox10.Items.Add("GPIO_Remap_TIM17")
        ComboBox10.Items.Add("GPIO_Remap_CEC")
        ComboBox10.Items.Add("GPIO_Remap_TIM1_DMA")
        ComboBox10.Items.Add("GPIO_Remap_TIM9")
        ComboBox10.Items.Add("GPIO_Remap_TIM10")
        ComboBox10.Items.Add("GPIO_Remap_TIM11")
        ComboBox10.Items.Add("GPIO_Remap_TIM13")
        ComboBox10.Items.Add("GPIO_Remap_TIM14")
        ComboBox10.Items.Add("GPIO_Remap_FSMC_NADV")
        ComboBox10.Items.Add("GPIO_Remap_TIM67_DAC_DMA")
        ComboBox10.Items.Add("GPIO_Remap_TIM12")
        ComboBox10.Items.Add("GPIO_Remap_MISC")


        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(258, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：管脚重映射的新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ' By position, index 0 generates ENABLE and index 1 generates DISABLE in
        ' Creat_GPIO_PinRemapConfig.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")


        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(100, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    '****************************************************
    ' 函数名称：
    '   GPIO_ReadInputData
    '****************************************************

    Sub Layout_GPIO_ReadInputData()
        ' Unlike the void pages, this signature starts with uint16_t, and the return label below
        ' names the port value. Creat_GPIO_ReadInputData declares a u16 variable to receive it.
        Name = New Label
        Name.Text = "uint16_t " & " GPIO_ReadInputData (GPIO_TypeDef *GPIOx) " & vbCrLf & vbCrLf & "描述：读取指定的GPIO端口输入"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择GPIO外设"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox10 = New ComboBox
        ComboBox10.Items.Add("GPIOA")
        ComboBox10.Items.Add("GPIOB")
        ComboBox10.Items.Add("GPIOC")
        ComboBox10.Items.Add("GPIOD")
        ComboBox10.Items.Add("GPIOE")
        ComboBox10.Items.Add("GPIOF")
        ComboBox10.Items.Add("GPIOG")


        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(258, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Return_Text = New Label
        ' Only the return label distinguishes a read page from a void one. The argument boxes are
        ' built exactly as on the other port pages.
        Return_Text.Text = "返回值：GPIO输入数据端口值"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    '****************************************************
    ' 函数名称：
    '   GPIO_ReadInputDataBit
    '****************************************************

    Sub Layout_GPIO_ReadInputDataBit()
        ' The uint8_t return shown here matches the u8 ReadValue that Creat_GPIO_ReadInputDataBit
        ' declares.
        Name = New Label
        Name.Text = "uint8_t " & " GPIO_ReadInputDataBit (GPIO_TypeDef *GPIOx, uint16_t GPIO_Pin) " & vbCrLf & vbCrLf & "描述：读取指定端口管脚的输入"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择GPIO外设"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox10 = New ComboBox
        ComboBox10.Items.Add("GPIOA")
        ComboBox10.Items.Add("GPIOB")
        ComboBox10.Items.Add("GPIOC")
        ComboBox10.Items.Add("GPIOD")
        ComboBox10.Items.Add("GPIOE")
        ComboBox10.Items.Add("GPIOF")
        ComboBox10.Items.Add("GPIOG")


        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(258, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待读取的端口位"
        MainForm.Panel1.Controls.Add(Group2)

        ' The chosen pin is copied by text into the second argument, for example GPIO_Pin_7.
        ComboBox1 = New ComboBox
        For i As Byte = 0 To 15
            ComboBox1.Items.Add("GPIO_Pin_" & i)
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(100, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：输入端口管脚值"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '****************************************************
    ' 函数名称：
    '   GPIO_ReadOutputData
    '****************************************************

    Sub Layout_GPIO_ReadOutputData()
        ' Output-register twin of the GPIO_ReadInputData page, with the same single port argument.
        Name = New Label
        Name.Text = "uint16_t " & " GPIO_ReadOutputData (GPIO_TypeDef *GPIOx) " & vbCrLf & vbCrLf & "描述：读取指定的GPIO端口输出"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择GPIO外设"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox10 = New ComboBox
        ComboBox10.Items.Add("GPIOA")
        ComboBox10.Items.Add("GPIOB")
        ComboBox10.Items.Add("GPIOC")
        ComboBox10.Items.Add("GPIOD")
        ComboBox10.Items.Add("GPIOE")
        ComboBox10.Items.Add("GPIOF")
        ComboBox10.Items.Add("GPIOG")


        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(258, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Return_Text = New Label
        Return_Text.Text = "返回值：GPIO输出数据端口值"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    '****************************************************
    ' 函数名称：
    '   GPIO_ReadOutputDataBit
    '****************************************************

    Sub Layout_GPIO_ReadOutputDataBit()
        ' Output-register twin of the GPIO_ReadInputDataBit page: a port in Group1 and a pin in
        ' Group2.
        Name = New Label
        Name.Text = "uint8_t " & " GPIO_ReadOutputDataBit (GPIO_TypeDef *GPIOx, uint16_t GPIO_Pin) " & vbCrLf & vbCrLf & "描述：读取指定端口管脚的输出"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择GPIO外设"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox10 = New ComboBox
        ComboBox10.Items.Add("GPIOA")
        ComboBox10.Items.Add("GPIOB")
        ComboBox10.Items.Add("GPIOC")
        ComboBox10.Items.Add("GPIOD")
        ComboBox10.Items.Add("GPIOE")
        ComboBox10.Items.Add("GPIOF")
        ComboBox10.Items.Add("GPIOG")


        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(258, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待读取的端口位"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        For i As Byte = 0 To 15
            ComboBox1.Items.Add("GPIO_Pin_" & i)
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(100, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：输出端口管脚值"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '****************************************************
    ' 函数名称：
    '   GPIO_ResetBits
    '****************************************************

    Sub Layout_GPIO_ResetBits()
        ' Shares the port-and-pin layout with the GPIO_SetBits page; only the label texts differ.
        Name = New Label
        Name.Text = "void " & " GPIO_ResetBits (GPIO_TypeDef *GPIOx, uint16_t GPIO_Pin) " & vbCrLf & vbCrLf & "描述：清除指定的数据端口位"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择GPIO外设"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox10 = New ComboBox
        ComboBox10.Items.Add("GPIOA")
        ComboBox10.Items.Add("GPIOB")
        ComboBox10.Items.Add("GPIOC")
        ComboBox10.Items.Add("GPIOD")
        ComboBox10.Items.Add("GPIOE")
        ComboBox10.Items.Add("GPIOF")
        ComboBox10.Items.Add("GPIOG")


        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(258, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待清除的端口位"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        For i As Byte = 0 To 15
            ComboBox1.Items.Add("GPIO_Pin_" & i)
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(100, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '****************************************************
    ' 函数名称：
    '   GPIO_SetBits
    '****************************************************

    Sub Layout_GPIO_SetBits()
        Name = New Label
        Name.Text = "void " & " GPIO_SetBits (GPIO_TypeDef *GPIOx, uint16_t GPIO_Pin) " & vbCrLf & vbCrLf & "描述：设置指定的数据端口位"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择GPIO外设"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox10 = New ComboBox
        ComboBox10.Items.Add("GPIOA")
        ComboBox10.Items.Add("GPIOB")
        ComboBox10.Items.Add("GPIOC")
        ComboBox10.Items.Add("GPIOD")
        ComboBox10.Items.Add("GPIOE")
        ComboBox10.Items.Add("GPIOF")
        ComboBox10.Items.Add("GPIOG")


        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(258, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待设置的端口位"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        For i As Byte = 0 To 15
            ComboBox1.Items.Add("GPIO_Pin_" & i)
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(100, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '****************************************************
    ' 函数名称：
    '   GPIO_StructInit
    '****************************************************

    Sub Layout_GPIO_StructInit()
        ' GPIO_StructInit takes only the structure pointer, which the generator declares itself,
        ' so this page builds no argument boxes.
        Name = New Label
        Name.Text = "void " & " GPIO_StructInit (GPIO_InitTypeDef *GPIO_InitStruct) " & vbCrLf & vbCrLf & "描述：把GPIO_InitStruct中的每一个参数按缺省值填入"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)


        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '****************************************************
    ' 函数名称：
    '   GPIO_Write
    '****************************************************

    Sub Layout_GPIO_Write()
        Name = New Label
        Name.Text = "void " & " GPIO_Write (GPIO_TypeDef *GPIOx, uint16_t PortVal) " & vbCrLf & vbCrLf & "描述：向指定GPIO数据端口写入数据"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择GPIO外设"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox10 = New ComboBox
        ComboBox10.Items.Add("GPIOA")
        ComboBox10.Items.Add("GPIOB")
        ComboBox10.Items.Add("GPIOC")
        ComboBox10.Items.Add("GPIOD")
        ComboBox10.Items.Add("GPIOE")
        ComboBox10.Items.Add("GPIOF")
        ComboBox10.Items.Add("GPIOG")


        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(258, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待写入端口数据寄存器的值"
        MainForm.Panel1.Controls.Add(Group2)


        ' Free text with a default of "0x1234". Creat_GPIO_Write pastes it unchanged, so whatever
        ' the user types becomes the second argument. The width is fixed at 50 pixels.
        TextBox1 = New TextBox
        TextBox1.Text = "0x1234"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 50
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '****************************************************
    ' 函数名称：
    '   GPIO_WriteBit
    '****************************************************

    Sub Layout_GPIO_WriteBit()
        Name = New Label
        Name.Text = "void " & " GPIO_WriteBit (GPIO_TypeDef *GPIOx, uint16_t GPIO_Pin, BitAction BitVal) " & vbCrLf & vbCrLf & "描述：设置或者清除指定的数据端口位"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择GPIO外设"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox10 = New ComboBox
        ComboBox10.Items.Add("GPIOA")
        ComboBox10.Items.Add("GPIOB")
        ComboBox10.Items.Add("GPIOC")
        ComboBox10.Items.Add("GPIOD")
        ComboBox10.Items.Add("GPIOE")
        ComboBox10.Items.Add("GPIOF")
        ComboBox10.Items.Add("GPIOG")


        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(258, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待设置或者清除指的端口位"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        For i As Byte = 0 To 15
            ComboBox1.Items.Add("GPIO_Pin_" & i)
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(100, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        ' Third argument box at y = 210; only the GPIO_WriteBit page uses Group3.
        Group3 = New GroupBox
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：待写入的值"
        MainForm.Panel1.Controls.Add(Group3)


        ' Creat_GPIO_WriteBit maps index 0 ("清0") to Bit_RESET and index 1 ("置1") to Bit_SET.
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("清0")
        ComboBox2.Items.Add("置1")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(100, 50)
        ' Defaults to index 1, so a page left untouched generates Bit_SET.
        ComboBox2.SelectedIndex = 1
        ComboBox2.BackColor = My_Color
        Group3.Controls.Add(ComboBox2)


        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub
#End Region

#Region "生成"

    ''' <summary>
    ''' This generator and Creat_GPIO_StructInit are the only ones that read no controls, so their
    ''' output is the same whichever page is shown. The call is followed directly by its // comment
    ''' on the same line.
    ''' </summary>
    Sub Creat_GPIO_AFIODeInit()
        Dim Text As String = "GPIO_AFIODeInit();"
        Text &= "//将复用功能重设为缺省值" & vbCrLf

        ' Each generator appends and never clears, so MainForm.TextBox1 grows call by call. The
        ' line ends with the comment's vbCrLf plus this one, which leaves one blank line between
        ' snippets.
        MainForm.TextBox1.Text &= Text & vbCrLf
    End Sub

    Sub Creat_GPIO_DeInit()
        ' Example: with "GPIOC" selected, the output is GPIO_DeInit(GPIOC); followed by the
        ' comment.
        Dim Text As String = "GPIO_DeInit(" & ComboBox10.Text & ");"
        Text &= "//将外设GPIOx寄存器重设为缺省值" & vbCrLf

        MainForm.TextBox1.Text &= Text & vbCrLf
    End Sub

    Sub Creat_GPIO_ETH_MediaInterfaceConfig()
        Dim Text As String = "GPIO_ETH_MediaInterfaceConfig("
        ' If SelectedIndex is neither 0 nor 1, for example -1 when nothing is selected, no branch
        ' runs. The output then keeps the open parenthesis with no argument and no closing ");"
        ' before the comment.
        Select Case ComboBox10.SelectedIndex
            Case 0
                Text &= "GPIO_ETH_MediaInterface_MII);"
            Case 1
                Text &= "GPIO_ETH_MediaInterface_RMII);"
        End Select
        Text &= "//选择以太网媒体接口" & vbCrLf

        MainForm.TextBox1.Text &= Text & vbCrLf
    End Sub

    Sub Creat_GPIO_EventOutputCmd()
        Dim Text As String = "GPIO_EventOutputCmd("
        ' Maps the enable/disable choice by position: index 0 appends ENABLE); and index 1 appends
        ' DISABLE);.
        Select Case ComboBox10.SelectedIndex
            Case 0
                Text &= "ENABLE);"
            Case 1
                Text &= "DISABLE);"
        End Select
        Text &= "//使能或者失能事件输出" & vbCrLf

        MainForm.TextBox1.Text &= Text & vbCrLf
    End Sub

    Sub Creat_GPIO_EventOutputConfig()
        ' Worked example: with GPIOB and "Pin5" (index 5) selected, the output is
        ' GPIO_EventOutputConfig(GPIO_PortSourceGPIOB, GPIO_PinSource5); followed by the comment.
        ' The port comes from Text because its item text is already the needed suffix.
        Dim Text As String = "GPIO_EventOutputConfig(GPIO_PortSource" & ComboBox10.Text & ", "
        ' SelectedIndex is an Integer and concatenates as its decimal digits, so index 12 gives
        ' GPIO_PinSource12. The item text "Pin12" could not be used here.
        Text &= "GPIO_PinSource" & ComboBox1.SelectedIndex & ");"
        Text &= "//选择GPIO管脚用作事件输出" & vbCrLf

        MainForm.TextBox1.Text &= Text & vbCrLf
    End Sub

    Sub Creat_GPIO_EXTILineConfig()
        ' Built the same way as the event-output call: port text after GPIO_PortSource, pin index
        ' after GPIO_PinSource. GPIOA with index 0 gives GPIO_EXTILineConfig(GPIO_PortSourceGPIOA,
        ' GPIO_PinSource0);.
        Dim Text As String = "GPIO_EXTILineConfig(GPIO_PortSource" & ComboBox10.Text & ", "
        Text &= "GPIO_PinSource" & ComboBox1.SelectedIndex & ");"
        Text &= "//选择GPIO管脚用作外部中断线路" & vbCrLf

        MainForm.TextBox1.Text &= Text & vbCrLf
    End Sub

    Sub Creat_GPIO_Init()

        ' Emits a complete block: a local GPIO_InitStructure declaration, three field assignments,
        ' then the GPIO_Init call. The pin field takes ComboBox1's text directly, so index 16
        ' produces GPIO_Pin_All.
        Dim Text As String = "GPIO_InitTypeDef GPIO_InitStructure;" & vbCrLf & "GPIO_InitStructure.GPIO_Pin = " & ComboBox1.Text & ";"
        Text &= vbCrLf & "GPIO_InitStructure.GPIO_Speed = "
        ' Speed and mode are mapped by index because their combos show descriptions. Each chosen
        ' line carries its own // comment, and the next assignment starts with vbCrLf so it lands
        ' on a new line.
        Select Case ComboBox2.SelectedIndex
            Case 0
                Text &= "GPIO_Speed_10MHz;//最高输出速率10MHz"
            Case 1
                Text &= "GPIO_Speed_2MHz;//最高输出速率2MHz"
            Case 2
                Text &= "GPIO_Speed_50MHz;//最高输出速率50MHz"
        End Select
        Text &= vbCrLf & "GPIO_InitStructure.GPIO_Mode = "
        ' Example: index 5 gives GPIO_Mode_Out_PP;//推挽输出. An unmatched index leaves
        ' "GPIO_InitStructure.GPIO_Mode = " with nothing after it.
        Select Case ComboBox3.SelectedIndex
            Case 0
                Text &= "GPIO_Mode_AIN;//模拟输入"
            Case 1
                Text &= "GPIO_Mode_IN_FLOATING;//浮空输入"
            Case 2
                Text &= "GPIO_Mode_IPD;//下拉输入"
            Case 3
                Text &= "GPIO_Mode_IPU;//上拉输入"
            Case 4
                Text &= "GPIO_Mode_Out_OD;//开漏输出"
            Case 5
                Text &= "GPIO_Mode_Out_PP;//推挽输出"
            Case 6
                Text &= "GPIO_Mode_AF_OD;//复用开漏输出"
            Case 7
                Text &= "GPIO_Mode_AF_PP;//复用推挽输出"
        End Select
        ' The port text becomes the first argument, and the structure is passed by address. With
        ' GPIOA selected, the block ends GPIO_Init(GPIOA, &GPIO_InitStructure); whatever the pin,
        ' speed and mode.
        Text &= vbCrLf & "GPIO_Init(" & ComboBox10.Text & ", &GPIO_InitStructure);"
        Text &= "//初始化外设GPIOx寄存器" & vbCrLf

        MainForm.TextBox1.Text &= Text & vbCrLf
    End Sub

    Sub Creat_GPIO_PinLockConfig()
        ' Both arguments are copied as displayed text: GPIOB and GPIO_Pin_9 give
        ' GPIO_PinLockConfig(GPIOB, GPIO_Pin_9);.
        Dim Text As String = "GPIO_PinLockConfig(" & ComboBox10.Text & ", " & ComboBox1.Text & ");"
        Text &= "//锁定GPIO管脚设置寄存器" & vbCrLf

        MainForm.TextBox1.Text &= Text & vbCrLf
    End Sub

    Sub Creat_GPIO_PinRemapConfig()
        ' The first argument is the remap constant's text, and ComboBox1's index chooses the
        ' second. GPIO_Remap_USART1 with index 0 gives GPIO_PinRemapConfig(GPIO_Remap_USART1,
        ' ENABLE);.
        Dim Text As String = "GPIO_PinRemapConfig(" & ComboBox10.Text & ", "
        Select Case ComboBox1.SelectedIndex
            Case 0
                Text &= "ENABLE);"
            Case 1
                Text &= "DISABLE);"
        End Select
        Text &= "//改变指定管脚的映射" & vbCrLf

        MainForm.TextBox1.Text &= Text & vbCrLf
    End Sub

    Sub Creat_GPIO_ReadInputData()
        ' Puts a u16 ReadValue declaration on its own line before the assignment, so each call
        ' emits its own declaration together with the read.
        Dim Text As String = "u16 ReadValue;" & vbCrLf & "ReadValue = GPIO_ReadInputData(" & ComboBox10.Text & ");"
        Text &= "//读取指定的GPIO端口输入" & vbCrLf

        MainForm.TextBox1.Text &= Text & vbCrLf
    End Sub

    Sub Creat_GPIO_ReadInputDataBit()
        ' Same pattern with u8, matching the uint8_t return of the bit read. Port and pin text
        ' pass straight through, for example ReadValue = GPIO_ReadInputDataBit(GPIOE,
        ' GPIO_Pin_2);.
        Dim Text As String = "u8 ReadValue;" & vbCrLf & "ReadValue = GPIO_ReadInputDataBit(" & ComboBox10.Text & ", " & ComboBox1.Text & ");"
        Text &= "//读取指定端口管脚的输入" & vbCrLf

        MainForm.TextBox1.Text &= Text & vbCrLf
    End Sub


    Sub Creat_GPIO_ReadOutputData()
        ' Output-register counterpart of Creat_GPIO_ReadInputData, with the same u16 ReadValue
        ' declaration before the call.
        Dim Text As String = "u16 ReadValue;" & vbCrLf & "ReadValue = GPIO_ReadOutputData(" & ComboBox10.Text & ");"
        Text &= "//读取指定的GPIO端口输出" & vbCrLf

        MainForm.TextBox1.Text &= Text & vbCrLf
    End Sub

    Sub Creat_GPIO_ReadOutputDataBit()
        ' Output-register counterpart of Creat_GPIO_ReadInputDataBit; it declares u8 ReadValue and
        ' passes port and pin text through.
        Dim Text As String = "u8 ReadValue;" & vbCrLf & "ReadValue = GPIO_ReadOutputDataBit(" & ComboBox10.Text & ", " & ComboBox1.Text & ");"
        Text &= "//读取指定端口管脚的输出" & vbCrLf

        MainForm.TextBox1.Text &= Text & vbCrLf
    End Sub

    Sub Creat_GPIO_ResetBits()
        ' Port and pin are copied as text: GPIOD with GPIO_Pin_0 gives GPIO_ResetBits(GPIOD,
        ' GPIO_Pin_0);.
        Dim Text As String = "GPIO_ResetBits(" & ComboBox10.Text & ", " & ComboBox1.Text & ");"
        Text &= "//清除指定的数据端口位" & vbCrLf

        MainForm.TextBox1.Text &= Text & vbCrLf
    End Sub

    Sub Creat_GPIO_SetBits()
        ' Built exactly like Creat_GPIO_ResetBits but emits GPIO_SetBits. Both read ComboBox10 and
        ' ComboBox1 from the page last laid out.
        Dim Text As String = "GPIO_SetBits(" & ComboBox10.Text & ", " & ComboBox1.Text & ");"
        Text &= "//设置指定的数据端口位" & vbCrLf

        MainForm.TextBox1.Text &= Text & vbCrLf
    End Sub

    Sub Creat_GPIO_StructInit()
        ' Declares the structure and passes its address on the next line. It reads no controls, so
        ' it needs no prior layout call.
        Dim Text As String = "GPIO_InitTypeDef GPIO_InitStructure;" & vbCrLf & "GPIO_StructInit(&GPIO_InitStructure);"
        Text &= "//把GPIO_InitStruct中的每一个参数按缺省值填入" & vbCrLf

        MainForm.TextBox1.Text &= Text & vbCrLf
    End Sub

    Sub Creat_GPIO_Write()
        ' The value is TextBox1.Text unchanged, so the default gives GPIO_Write(GPIOA, 0x1234);.
        ' Whatever is typed, in any notation, appears exactly as the second argument.
        Dim Text As String = "GPIO_Write(" & ComboBox10.Text & ", " & TextBox1.Text & ");"
        Text &= "//向指定GPIO数据端口写入数据" & vbCrLf

        MainForm.TextBox1.Text &= Text & vbCrLf
    End Sub

    Sub Creat_GPIO_WriteBit()
        ' Example: GPIOC, GPIO_Pin_13 and the default "置1" give GPIO_WriteBit(GPIOC, GPIO_Pin_13,
        ' Bit_SET);.
        Dim Text As String = "GPIO_WriteBit(" & ComboBox10.Text & ", " & ComboBox1.Text & ", "
        Select Case ComboBox2.SelectedIndex
            Case 0
                Text &= "Bit_RESET);"
            Case 1
                Text &= "Bit_SET);"
        End Select
        Text &= "//设置或者清除指定的数据端口位" & vbCrLf

        MainForm.TextBox1.Text &= Text & vbCrLf
    End Sub
#End Region
End Module

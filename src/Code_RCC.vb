' Builds a parameter form and a code generator for each of a set of C RCC clock-control functions;
' the generator appends C call text to MainForm.TextBox1. Each function has a pair of methods.
' Layout_X creates new title, group box, input and return-value controls on MainForm.Panel1 and
' stores them in this module's shared fields. Creat_X later reads those same fields to choose the
' arguments. Because every pair shares the same fields, Creat_X reflects the user's choice only if
' Layout_X was the last layout drawn. Most generators turn a combo box's SelectedIndex into a C
' constant through a Select Case, and every generator ends its output with a trailing line comment
' and a blank line.
Imports System.Windows.Forms

Module Code_RCC

    ''' <summary>
    ''' Title label that shows the C prototype and description. Every Layout_ method assigns a new
    ''' Label here, so the field always points to the title of the form drawn most recently.
    ''' </summary>
    Private Name As New Label

    ''' <summary>
    ''' Bottom label that describes the return value, and sometimes adds a usage note. Every Layout_
    ''' method recreates it at the same position.
    ''' </summary>
    Private Return_Text As New Label
    Private Label1 As New Label 'sequels text
    Private Label2 As New Label 'sequels text
    Private Label3 As New Label 'sequels text
    Private Label4 As New Label 'sequels text
    Private Label5 As New Label 'sequels text
    Private Label6 As New Label 'sequels text
    Private Label7 As New Label 'sequels text
    Private Label8 As New Label 'sequels text
    Private Label9 As New Label 'sequels text
    Private Label10 As New Label 'sequels text
    Private Label11 As New Label 'sequels text

    ''' <summary>
    ''' Group boxes that frame one parameter each. Only Group1 and Group2 are assigned in the code
    ''' shown, with Group1 at y=90 and Group2 at y=150 on the panel.
    ''' </summary>
    Private Group1 As New GroupBox 'parameter 1
    Private Group2 As New GroupBox 'parameter 2
    Private Group3 As New GroupBox 'parameter 3
    Private Group4 As New GroupBox 'parameter 4

    Private RadioBtn1 As New RadioButton 'parameter 1
    Private RadioBtn2 As New RadioButton 'parameter 1
    ''' <summary>
    ''' Main input shared by almost every form. Layout_ methods replace it with a new combo filled
    ''' with that form's options, and the matching Creat_ method reads its SelectedIndex or Text. A
    ''' Creat_ call made after a different form's layout therefore reads the wrong list.
    ''' </summary>
    Private ComboBox1 As New ComboBox 'parameter 1
    ''' <summary>
    ''' Second-parameter combo, used by forms with two arguments (peripheral clock/reset commands,
    ''' ITConfig, PLLConfig). Its index is read the same way as ComboBox1.
    ''' </summary>
    Private ComboBox2 As New ComboBox 'parameter 2
    Private ComboBox3 As New ComboBox 'parameter 3
    Private ComboBox4 As New ComboBox 'parameter 4

    Private ComboBox5 As New ComboBox
    Private ComboBox6 As New ComboBox
    Private ComboBox7 As New ComboBox
    Private ComboBox8 As New ComboBox
    Private ComboBox9 As New ComboBox
    Private ComboBox10 As New ComboBox

    ''' <summary>
    ''' Free-text input, assigned only by the HSI calibration form. Its text is copied into the
    ''' generated call without any change.
    ''' </summary>
    Private TextBox1 As New TextBox
    Private TextBox2 As New TextBox
    Private TextBox3 As New TextBox
    Private TextBox4 As New TextBox
    Private TextBox5 As New TextBox
    Private TextBox6 As New TextBox

#Region "------------RCC_ADCCLKConfig------------------"

    ''' <summary>
    ''' Draws the ADC clock prescaler form: a title, one group holding a four-entry divider combo,
    ''' and the return label. Creat_RCC_ADCCLKConfig depends on the ComboBox1 instance created here.
    ''' </summary>
    Public Sub Layout_RCC_ADCCLKConfig() '--------------------Draw RCC_ADCCLKConfig interface------------------------------
        ' A new Label is created on each call, not reused, because the previous instance may still
        ' belong to the panel's control collection from an earlier draw.
        Name = New Label
        Name.Text = "void  RCC_ADCCLKConfig (uint32_t RCC_PCLK2) " & vbCrLf & vbCrLf & _
                                    "描述：设置ADC时钟（ADCCLK）"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        ' Adds the control to the shared panel. This method does not remove earlier controls, so
        ' whatever calls it decides when the panel is emptied.
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：定义ADCCLK"
        MainForm.Panel1.Controls.Add(Group1)

        ' The order of the entries fixes the index mapping in Creat_RCC_ADCCLKConfig: 0→/2, 1→/4,
        ' 2→/6, 3→/8. Reordering these lines without changing the Select Case would emit the wrong
        ' divider.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("ADC时钟= PCLK / 2")
        ComboBox1.Items.Add("ADC时钟= PCLK / 4")
        ComboBox1.Items.Add("ADC时钟= PCLK / 6")
        ComboBox1.Items.Add("ADC时钟= PCLK / 8")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ' Index 0 is selected by default so that Generate always finds a matching Case. This has
        ' to come after the Items.Add calls, because setting SelectedIndex on an empty list throws
        ' ArgumentOutOfRangeException.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        ' The combo is a child of the group box, so its Location (6,20) is measured from the
        ' group's corner, not from the panel.
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        ' A fixed y of 300 leaves room for up to two parameter groups (ending near y=200) above
        ' the return label.
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Emits one RCC_ADCCLKConfig call built from the ComboBox1 that Layout_RCC_ADCCLKConfig
    ''' created. If ComboBox1 holds some other form's list, an index above 3 or -1 matches no Case,
    ''' and the text gets neither an argument nor a closing parenthesis.
    ''' </summary>
    Public Sub Creat_RCC_ADCCLKConfig()
        Dim text As String
        text = "RCC_ADCCLKConfig("

        ' Maps the index to a constant. For example, index 2 adds "RCC_PCLK2_Div6);", which makes
        ' "RCC_ADCCLKConfig(RCC_PCLK2_Div6);".
        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "RCC_PCLK2_Div2);"
            Case 1
                text &= "RCC_PCLK2_Div4);"
            Case 2
                text &= "RCC_PCLK2_Div6);"
            Case 3
                text &= "RCC_PCLK2_Div8);"
        End Select

        ' The trailing // comment keeps the generated line self-describing in C. Its vbCrLf,
        ' together with the one added on the next line, leaves a blank line between consecutive
        ' generated calls.
        text &= "//设置ADC时钟（ADCCLK）" & vbCrLf
        ' Appends to the output box rather than replacing its text, so repeated Generate clicks
        ' build up a sequence of calls in the order they were made.
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_AdjustHSICalibrationValue------------------"

    ''' <summary>
    ''' Draws the HSI trim form. Unlike the combo-based forms, it collects its single argument
    ''' through the free-text TextBox1.
    ''' </summary>
    Public Sub Layout_RCC_AdjustHSICalibrationValue() '--------------------Draw RCC_AdjustHSICalibrationValue interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_AdjustHSICalibrationValue (uint8_t HSICalibrationValue) " & vbCrLf & vbCrLf & _
                                    "描述：调整内部高速晶振（HSI）校准值"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1： 校准补偿值(0-0x1F)"
        MainForm.Panel1.Controls.Add(Group1)

        ' Recreated on each draw, so Creat_RCC_AdjustHSICalibrationValue always reads the box
        ' shown on the current form.
        TextBox1 = New TextBox
        ' Pre-filled with the upper end of the range stated in the group caption, which gives the
        ' user a syntactically valid C literal to start from.
        TextBox1.Text = "0x1F"
        TextBox1.Location = New Point(6, 20)
        ' Width of 30 is enough for a four-character hex literal such as the default text.
        TextBox1.Width = 30
        TextBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(TextBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Builds the call by plain concatenation of whatever text TextBox1 holds. Nothing checks the
    ''' range or format, so input "0x10" gives "RCC_AdjustHSICalibrationValue(0x10);", and any other
    ''' text is copied just as it is.
    ''' </summary>
    Public Sub Creat_RCC_AdjustHSICalibrationValue()
        Dim text As String
        text = "RCC_AdjustHSICalibrationValue(" & TextBox1.Text & ");"
        text &= "//调整内部高速晶振（HSI）校准值" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_AHBPeriphClockCmd------------------"

    ''' <summary>
    ''' Draws the AHB peripheral clock form, which has two parameters: a peripheral combo in Group1
    ''' and an ENABLE/DISABLE combo in Group2.
    ''' </summary>
    Public Sub Layout_RCC_AHBPeriphClockCmd() '--------------------Draw RCC_AHBPeriphClockCmd interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_AHBPeriphClockCmd (uint32_t RCC_AHBPeriph, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                                    "描述：使能或者失能AHB外设时钟"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：门控AHB外设时钟"
        MainForm.Panel1.Controls.Add(Group1)

        ' Seven display entries whose indexes 0–6 match the Case order in
        ' Creat_RCC_AHBPeriphClockCmd (DMA1, DMA2, SRAM, FLITF, CRC, FSMC, SDIO).
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("DMA1时钟")
        ComboBox1.Items.Add("DMA2时钟")
        ComboBox1.Items.Add("SRAM时钟")
        ComboBox1.Items.Add("FLITF时钟")
        ComboBox1.Items.Add("CRC时钟")
        ComboBox1.Items.Add("FSMC时钟")
        ComboBox1.Items.Add("SDIO时钟")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)

        ' The second group sits 60 pixels below the first, the same offset used by every
        ' two-parameter form in this module.
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：指定外设时钟的新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ' Index 0 is ENABLE and index 1 is DISABLE. Every state combo in this module uses that
        ' same order, so the generators can share the same two Cases.
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使能(ENABLE)")
        ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New System.Drawing.Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Assembles the call from two independent index lookups. The first adds the peripheral
    ''' constant and a comma, and the second closes the argument list.
    ''' </summary>
    Public Sub Creat_RCC_AHBPeriphClockCmd()
        Dim text As String
        text = "RCC_AHBPeriphClockCmd("

        ' For example, ComboBox1 index 4 with ComboBox2 index 1 gives
        ' "RCC_AHBPeriphClockCmd(RCC_AHBPeriph_CRC,DISABLE);".
        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "RCC_AHBPeriph_DMA1,"
            Case 1
                text &= "RCC_AHBPeriph_DMA2,"
            Case 2
                text &= "RCC_AHBPeriph_SRAM,"
            Case 3
                text &= "RCC_AHBPeriph_FLITF,"
            Case 4
                text &= "RCC_AHBPeriph_CRC,"
            Case 5
                text &= "RCC_AHBPeriph_FSMC,"
            Case 6
                text &= "RCC_AHBPeriph_SDIO,"
        End Select


        ' If this index matched no Case, the call would stay open after the comma. The default
        ' selection of 0 set in the layout prevents that as long as the layout ran first.
        Select Case ComboBox2.SelectedIndex
            Case 0
                text &= "ENABLE);"
            Case 1
                text &= "DISABLE);"
        End Select

        ' Same comment-and-newline suffix as the other generators, so the output keeps a uniform
        ' layout.
        text &= "//使能或者失能AHB外设时钟" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_APB1PeriphClockCmd------------------"

    ''' <summary>
    ''' Draws the APB1 peripheral clock form. Its combo lists the C constant names themselves rather
    ''' than Chinese descriptions.
    ''' </summary>
    Public Sub Layout_RCC_APB1PeriphClockCmd() '--------------------Draw RCC_APB1PeriphClockCmd interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_APB1PeriphClockCmd (uint32_t RCC_APB1Periph, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                                    "描述：使能或者失能APB1外设时钟"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：门控APB1外设时钟"
        MainForm.Panel1.Controls.Add(Group1)


        ' Because each entry already is the exact C identifier, Creat_RCC_APB1PeriphClockCmd
        ' copies the text and needs no Select Case, so adding a peripheral takes only one more
        ' Items.Add line.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("RCC_APB1Periph_TIM2")
        ComboBox1.Items.Add("RCC_APB1Periph_TIM3")
        ComboBox1.Items.Add("RCC_APB1Periph_TIM4")
        ComboBox1.Items.Add("RCC_APB1Periph_TIM5")
        ComboBox1.Items.Add("RCC_APB1Periph_TIM6")
        ComboBox1.Items.Add("RCC_APB1Periph_TIM7")
        ComboBox1.Items.Add("RCC_APB1Periph_WWDG")
        ComboBox1.Items.Add("RCC_APB1Periph_SPI2")
        ComboBox1.Items.Add("RCC_APB1Periph_SPI3")
        ComboBox1.Items.Add("RCC_APB1Periph_USART2")
        ComboBox1.Items.Add("RCC_APB1Periph_USART3")
        ComboBox1.Items.Add("RCC_APB1Periph_UART4")
        ComboBox1.Items.Add("RCC_APB1Periph_UART5")
        ComboBox1.Items.Add("RCC_APB1Periph_I2C1")
        ComboBox1.Items.Add("RCC_APB1Periph_I2C2")
        ComboBox1.Items.Add("RCC_APB1Periph_USB")
        ComboBox1.Items.Add("RCC_APB1Periph_CAN1")
        ComboBox1.Items.Add("RCC_APB1Periph_BKP")
        ComboBox1.Items.Add("RCC_APB1Periph_PWR")
        ComboBox1.Items.Add("RCC_APB1Periph_DAC")
        ComboBox1.Items.Add("RCC_APB1Periph_CEC")
        ComboBox1.Items.Add("RCC_APB1Periph_TIM12")
        ComboBox1.Items.Add("RCC_APB1Periph_TIM13")
        ComboBox1.Items.Add("RCC_APB1Periph_TIM14")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)


        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：指定外设时钟的新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使能(ENABLE)")
        ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New System.Drawing.Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Copies ComboBox1.Text directly into the call. With the WinForms default DropDown style the
    ''' user can also type into the combo, and any typed text is emitted just as it is.
    ''' </summary>
    Public Sub Creat_RCC_APB1PeriphClockCmd()
        Dim text As String
        text = "RCC_APB1PeriphClockCmd("
        ' For example, choosing "RCC_APB1Periph_USART2" produces
        ' "RCC_APB1PeriphClockCmd(RCC_APB1Periph_USART2," before the state is added.
        text &= ComboBox1.Text & ","

        ' The state is still chosen by index, so the combo's display text "使能(ENABLE)" never
        ' appears in the output; only ENABLE or DISABLE does.
        Select Case ComboBox2.SelectedIndex
            Case 0
                text &= "ENABLE);"
            Case 1
                text &= "DISABLE);"
        End Select

        text &= "//使能或者失能APB1外设时钟" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_APB1PeriphResetCmd------------------"

    ''' <summary>
    ''' Draws the APB1 reset form. It uses the same peripheral list and state combo as the APB1
    ''' clock form, but generates a reset call.
    ''' </summary>
    Public Sub Layout_RCC_APB1PeriphResetCmd() '--------------------Draw RCC_APB1PeriphResetCmd interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_APB1PeriphResetCmd (uint32_t RCC_APB1Periph, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                                    "描述：强制或者释放低速APB（APB1）外设复位"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：APB1外设复位"
        MainForm.Panel1.Controls.Add(Group1)


        ' Same 24 identifiers as the APB1 clock list, duplicated here because each layout builds
        ' its own ComboBox1. A change to one list does not carry over to the other.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("RCC_APB1Periph_TIM2")
        ComboBox1.Items.Add("RCC_APB1Periph_TIM3")
        ComboBox1.Items.Add("RCC_APB1Periph_TIM4")
        ComboBox1.Items.Add("RCC_APB1Periph_TIM5")
        ComboBox1.Items.Add("RCC_APB1Periph_TIM6")
        ComboBox1.Items.Add("RCC_APB1Periph_TIM7")
        ComboBox1.Items.Add("RCC_APB1Periph_WWDG")
        ComboBox1.Items.Add("RCC_APB1Periph_SPI2")
        ComboBox1.Items.Add("RCC_APB1Periph_SPI3")
        ComboBox1.Items.Add("RCC_APB1Periph_USART2")
        ComboBox1.Items.Add("RCC_APB1Periph_USART3")
        ComboBox1.Items.Add("RCC_APB1Periph_UART4")
        ComboBox1.Items.Add("RCC_APB1Periph_UART5")
        ComboBox1.Items.Add("RCC_APB1Periph_I2C1")
        ComboBox1.Items.Add("RCC_APB1Periph_I2C2")
        ComboBox1.Items.Add("RCC_APB1Periph_USB")
        ComboBox1.Items.Add("RCC_APB1Periph_CAN1")
        ComboBox1.Items.Add("RCC_APB1Periph_BKP")
        ComboBox1.Items.Add("RCC_APB1Periph_PWR")
        ComboBox1.Items.Add("RCC_APB1Periph_DAC")
        ComboBox1.Items.Add("RCC_APB1Periph_CEC")
        ComboBox1.Items.Add("RCC_APB1Periph_TIM12")
        ComboBox1.Items.Add("RCC_APB1Periph_TIM13")
        ComboBox1.Items.Add("RCC_APB1Periph_TIM14")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)


        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：APB1外设复位的新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使能(ENABLE)")
        ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New System.Drawing.Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Generates the APB1 reset call. ENABLE holds the peripheral in reset and DISABLE releases it,
    ''' as the title's description text says.
    ''' </summary>
    Public Sub Creat_RCC_APB1PeriphResetCmd()
        Dim text As String
        text = "RCC_APB1PeriphResetCmd("
        ' Text-based like the clock variant, so whatever the combo shows or the user typed becomes
        ' the first argument.
        text &= ComboBox1.Text & ","

        Select Case ComboBox2.SelectedIndex
            Case 0
                text &= "ENABLE);"
            Case 1
                text &= "DISABLE);"
        End Select

        text &= "//强制或者释放低速APB（APB1）外设复位" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_APB2PeriphClockCmd------------------"

    ''' <summary>
    ''' Draws the APB2 peripheral clock form, using the same text-copy approach as the APB1 forms
    ''' but with the APB2 identifier list.
    ''' </summary>
    Public Sub Layout_RCC_APB2PeriphClockCmd() '--------------------Draw RCC_APB2PeriphClockCmd interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_APB2PeriphClockCmd (uint32_t RCC_APB2Periph, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                                    "描述：使能或者失能APB2外设时钟"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：门控APB2外设时钟"
        MainForm.Panel1.Controls.Add(Group1)

        ' The combo is created before its 21 identifiers are added. The entries must exist before
        ' SelectedIndex is set at the end of this block.
        ComboBox1 = New ComboBox

        ComboBox1.Items.Add("RCC_APB2Periph_AFIO")
        ComboBox1.Items.Add("RCC_APB2Periph_GPIOA")
        ComboBox1.Items.Add("RCC_APB2Periph_GPIOB")
        ComboBox1.Items.Add("RCC_APB2Periph_GPIOC")
        ComboBox1.Items.Add("RCC_APB2Periph_GPIOD")
        ComboBox1.Items.Add("RCC_APB2Periph_GPIOE")
        ComboBox1.Items.Add("RCC_APB2Periph_GPIOF")
        ComboBox1.Items.Add("RCC_APB2Periph_GPIOG")
        ComboBox1.Items.Add("RCC_APB2Periph_ADC1")
        ComboBox1.Items.Add("RCC_APB2Periph_ADC2")
        ComboBox1.Items.Add("RCC_APB2Periph_TIM1")
        ComboBox1.Items.Add("RCC_APB2Periph_SPI1")
        ComboBox1.Items.Add("RCC_APB2Periph_TIM8")
        ComboBox1.Items.Add("RCC_APB2Periph_USART1")
        ComboBox1.Items.Add("RCC_APB2Periph_ADC3")
        ComboBox1.Items.Add("RCC_APB2Periph_TIM15")
        ComboBox1.Items.Add("RCC_APB2Periph_TIM16")
        ComboBox1.Items.Add("RCC_APB2Periph_TIM17")
        ComboBox1.Items.Add("RCC_APB2Periph_TIM9")
        ComboBox1.Items.Add("RCC_APB2Periph_TIM10")
        ComboBox1.Items.Add("RCC_APB2Periph_TIM11")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)


        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：指定外设时钟的新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使能(ENABLE)")
        ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New System.Drawing.Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Builds "RCC_APB2PeriphClockCmd(&lt;combo text&gt;,ENABLE|DISABLE);". For example, the
    ''' default selection gives "RCC_APB2PeriphClockCmd(RCC_APB2Periph_AFIO,ENABLE);".
    ''' </summary>
    Public Sub Creat_RCC_APB2PeriphClockCmd()
        Dim text As String
        text = "RCC_APB2PeriphClockCmd("
        ' Uses Text instead of SelectedIndex, so the output depends on the exact spelling of the
        ' items added in the layout.
        text &= ComboBox1.Text & ","
        Select Case ComboBox2.SelectedIndex
            Case 0
                text &= "ENABLE);"
            Case 1
                text &= "DISABLE);"
        End Select
        text &= "//使能或者失能APB2外设时钟" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_APB2PeriphResetCmd------------------"

    ''' <summary>
    ''' Draws the APB2 reset form, a copy of the APB2 clock layout with a reset-specific title and
    ''' group captions.
    ''' </summary>
    Public Sub Layout_RCC_APB2PeriphResetCmd() '--------------------Draw RCC_APB2PeriphResetCmd interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_APB2PeriphResetCmd (uint32_t RCC_APB2Periph, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                                    "描述：强制或者释放高速APB（APB2）外设复位"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：APB2外设复位"
        MainForm.Panel1.Controls.Add(Group1)

        ' A separate combo with its own copy of the APB2 list, so it must be kept in step with the
        ' clock form by hand if identifiers change.
        ComboBox1 = New ComboBox

        ComboBox1.Items.Add("RCC_APB2Periph_AFIO")
        ComboBox1.Items.Add("RCC_APB2Periph_GPIOA")
        ComboBox1.Items.Add("RCC_APB2Periph_GPIOB")
        ComboBox1.Items.Add("RCC_APB2Periph_GPIOC")
        ComboBox1.Items.Add("RCC_APB2Periph_GPIOD")
        ComboBox1.Items.Add("RCC_APB2Periph_GPIOE")
        ComboBox1.Items.Add("RCC_APB2Periph_GPIOF")
        ComboBox1.Items.Add("RCC_APB2Periph_GPIOG")
        ComboBox1.Items.Add("RCC_APB2Periph_ADC1")
        ComboBox1.Items.Add("RCC_APB2Periph_ADC2")
        ComboBox1.Items.Add("RCC_APB2Periph_TIM1")
        ComboBox1.Items.Add("RCC_APB2Periph_SPI1")
        ComboBox1.Items.Add("RCC_APB2Periph_TIM8")
        ComboBox1.Items.Add("RCC_APB2Periph_USART1")
        ComboBox1.Items.Add("RCC_APB2Periph_ADC3")
        ComboBox1.Items.Add("RCC_APB2Periph_TIM15")
        ComboBox1.Items.Add("RCC_APB2Periph_TIM16")
        ComboBox1.Items.Add("RCC_APB2Periph_TIM17")
        ComboBox1.Items.Add("RCC_APB2Periph_TIM9")
        ComboBox1.Items.Add("RCC_APB2Periph_TIM10")
        ComboBox1.Items.Add("RCC_APB2Periph_TIM11")

        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)


        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：APB2外设复位的新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使能(ENABLE)")
        ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New System.Drawing.Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Generates the APB2 reset call from the combo text plus the state index, with the same
    ''' assembly as the APB1 reset generator.
    ''' </summary>
    Public Sub Creat_RCC_APB2PeriphResetCmd()
        Dim text As String
        text = "RCC_APB2PeriphResetCmd("
        ' Copies the visible text, including anything the user typed into the editable combo.
        text &= ComboBox1.Text & "," 'APB2外设复位

        Select Case ComboBox2.SelectedIndex
            Case 0
                text &= "ENABLE);"
            Case 1
                text &= "DISABLE);"
        End Select

        text &= "//强制或者释放高速APB（APB2）外设复位" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_BackupResetCmd------------------"

    ''' <summary>
    ''' Draws the backup-domain reset form, whose only parameter is the ENABLE/DISABLE state in
    ''' Group1.
    ''' </summary>
    Public Sub Layout_RCC_BackupResetCmd() '--------------------Draw RCC_BackupResetCmd interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_BackupResetCmd (FunctionalState NewState) " & vbCrLf & vbCrLf & _
                                    "描述：强制或者释放后备域复位"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：后备域复位的新状态"
        MainForm.Panel1.Controls.Add(Group1)

        ' Here the state combo is ComboBox1, not ComboBox2, because it is the only parameter. The
        ' generator therefore reads ComboBox1 for ENABLE/DISABLE.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)


        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Emits "RCC_BackupResetCmd(ENABLE);" for index 0 and "RCC_BackupResetCmd(DISABLE);" for index
    ''' 1.
    ''' </summary>
    Public Sub Creat_RCC_BackupResetCmd()
        Dim text As String
        text = "RCC_BackupResetCmd("
        ' Reading ComboBox1 here works only after Layout_RCC_BackupResetCmd. After, say, the HCLK
        ' layout, index 0 would still give ENABLE even though the user picked a divider.
        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "ENABLE);"
            Case 1
                text &= "DISABLE);"
        End Select

        text &= "//强制或者释放后备域复位" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_ClearFlag------------------"

    ''' <summary>
    ''' Draws the reset-flag clear form. The C function takes no arguments, so only the title and
    ''' return labels are drawn.
    ''' </summary>
    Public Sub Layout_RCC_ClearFlag() '--------------------Draw RCC_ClearFlag interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_ClearFlag (void) " & vbCrLf & vbCrLf & _
                                    "描述：清除RCC的复位标志位"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        ' No group or input controls are created, so Group1 and ComboBox1 keep pointing at
        ' whatever an earlier layout made.
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Writes a fixed call that does not depend on any control, so it gives the same text whichever
    ''' form was drawn last.
    ''' </summary>
    Public Sub Creat_RCC_ClearFlag()
        Dim text As String
        text = "RCC_ClearFlag();"
        text &= "//清除RCC的复位标志位" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_ClearITPendingBit------------------"

    ''' <summary>
    ''' Draws the interrupt pending-bit clear form with a six-entry interrupt-source combo.
    ''' </summary>
    Public Sub Layout_RCC_ClearITPendingBit() '--------------------Draw RCC_ClearITPendingBit interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_ClearITPendingBit (uint8_t RCC_IT) " & vbCrLf & vbCrLf & _
                                    "描述：清除RCC的中断待处理位"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：待检查的RCC中断源"
        MainForm.Panel1.Controls.Add(Group1)

        ' Six sources, including the clock security interrupt at index 5. The ITConfig list stops
        ' at five entries, so the two lists are not interchangeable.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("LSI晶振就绪中断")
        ComboBox1.Items.Add("LSE晶振就绪中断")
        ComboBox1.Items.Add("HSI晶振就绪中断")
        ComboBox1.Items.Add("HSE晶振就绪中断")
        ComboBox1.Items.Add("PLL就绪中断")
        ComboBox1.Items.Add("时钟安全系统中断")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Maps index 0–5 to RCC_IT_LSIRDY, LSERDY, HSIRDY, HSERDY, PLLRDY and CSS, in the same order
    ''' as the layout's entries.
    ''' </summary>
    Public Sub Creat_RCC_ClearITPendingBit()
        Dim text As String
        text = "RCC_ClearITPendingBit("
        ' For example, index 3 yields "RCC_ClearITPendingBit(RCC_IT_HSERDY);".
        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "RCC_IT_LSIRDY);"
            Case 1
                text &= "RCC_IT_LSERDY);"
            Case 2
                text &= "RCC_IT_HSIRDY);"
            Case 3
                text &= "RCC_IT_HSERDY);"
            Case 4
                text &= "RCC_IT_PLLRDY);"
            Case 5
                text &= "RCC_IT_CSS);"
        End Select

        text &= "//清除RCC的中断待处理位" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_ClockSecuritySystemCmd------------------"

    ''' <summary>
    ''' Draws the clock security system on/off form with a single state combo in Group1.
    ''' </summary>
    Public Sub Layout_RCC_ClockSecuritySystemCmd() '--------------------Draw RCC_ClockSecuritySystemCmd interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_ClockSecuritySystemCmd (FunctionalState NewState) " & vbCrLf & vbCrLf & _
                                    "描述：使能或者失能时钟安全系统"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：时钟安全系统的新状态"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)


        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Uses the shared two-Case ENABLE/DISABLE mapping on ComboBox1, the same as the other
    ''' single-state generators.
    ''' </summary>
    Public Sub Creat_RCC_ClockSecuritySystemCmd()
        Dim text As String
        text = "RCC_ClockSecuritySystemCmd("

        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "ENABLE);"
            Case 1
                text &= "DISABLE);"
        End Select

        text &= "//使能或者失能时钟安全系统" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_DeInit------------------"

    ''' <summary>
    ''' Draws the register-reset form. It has no parameters, so only the title and return labels are
    ''' created.
    ''' </summary>
    Public Sub Layout_RCC_DeInit() '--------------------Draw RCC_DeInit interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_DeInit (void) " & vbCrLf & vbCrLf & _
                                    "描述：将外设RCC寄存器重设为缺省值"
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
    ''' Fixed text with no dependence on any control, like the ClearFlag generator.
    ''' </summary>
    Public Sub Creat_RCC_DeInit()
        Dim text As String
        text = "RCC_DeInit();"
        text &= "//将外设RCC寄存器重设为缺省值" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_GetClocksFreq------------------"

    ''' <summary>
    ''' Draws the clock-frequency query form. The function writes into a caller-supplied struct, so
    ''' there is no input control.
    ''' </summary>
    Public Sub Layout_RCC_GetClocksFreq() '--------------------Draw RCC_GetClocksFreq interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_GetClocksFreq (RCC_ClocksTypeDef *RCC_Clocks) " & vbCrLf & vbCrLf & _
                                    "描述：返回不同片上时钟的频率"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        ' Tells the user the result goes into the RCC_Clocks structure, which matches the variable
        ' name declared in the generated code.
        Return_Text.Text = "返回值：无(结果保存在结构体RCC_Clocks里)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Emits two C lines: a declaration of RCC_Clocks and a call that passes its address. The
    ''' declaration is repeated on each click, so two clicks in the same C scope would declare the
    ''' variable twice.
    ''' </summary>
    Public Sub Creat_RCC_GetClocksFreq()
        Dim text As String
        ' The vbCrLf inside the string splits the output, so the declaration and the call land on
        ' separate lines, and the // comment follows the call.
        text = "RCC_ClocksTypeDef RCC_Clocks;" & vbCrLf & "RCC_GetClocksFreq(&RCC_Clocks);"

        text &= "//返回不同片上时钟的频率" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_GetFlagStatus------------------"

    ''' <summary>
    ''' Draws the flag query form with an eleven-entry flag combo. Its return label says the
    ''' function yields SET or RESET.
    ''' </summary>
    Public Sub Layout_RCC_GetFlagStatus() '--------------------Draw RCC_GetFlagStatus interface------------------------------
        Name = New Label
        Name.Text = "FlagStatus  RCC_GetFlagStatus (uint8_t RCC_FLAG) " & vbCrLf & vbCrLf & _
                                    "描述：检查指定的RCC标志位设置与否"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：待检查的RCC标志位"
        MainForm.Panel1.Controls.Add(Group1)

        ' Entries 0–4 are oscillator-ready flags and 5–10 are reset-cause flags. Their order must
        ' match the eleven Cases in Creat_RCC_GetFlagStatus.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("HSI晶振就绪")
        ComboBox1.Items.Add("HSE晶振就绪")
        ComboBox1.Items.Add("PLL就绪")
        ComboBox1.Items.Add("LSI晶振就绪")
        ComboBox1.Items.Add("LSE晶振就绪")
        ComboBox1.Items.Add("管脚复位")
        ComboBox1.Items.Add("POR/PDR复位")
        ComboBox1.Items.Add("软件复位")
        ComboBox1.Items.Add("IWDG复位")
        ComboBox1.Items.Add("WWDG复位")
        ComboBox1.Items.Add("低功耗复位")

        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：RCC_FLAG的新状态（SET或者RESET）"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Produces a FlagStatus declaration followed by an assignment, so the generated C captures the
    ''' result in a variable named Status.
    ''' </summary>
    Public Sub Creat_RCC_GetFlagStatus()
        Dim text As String
        ' "Status" is hard-coded, so inserting this snippet twice in one C scope, or alongside
        ' Creat_RCC_GetITStatus (which also declares Status), repeats the name.
        text = "FlagStatus Status;" & vbCrLf & "Status = RCC_GetFlagStatus("
        ' For example, index 8 gives "Status = RCC_GetFlagStatus(RCC_FLAG_IWDGRST);" on the second
        ' line.
        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "RCC_FLAG_HSIRDY);"
            Case 1
                text &= "RCC_FLAG_HSERDY);"
            Case 2
                text &= "RCC_FLAG_PLLRDY);"
            Case 3
                text &= "RCC_FLAG_LSIRDY);"
            Case 4
                text &= "RCC_FLAG_LSERDY);"
            Case 5
                text &= "RCC_FLAG_PINRST);"
            Case 6
                text &= "RCC_FLAG_PORRST);"
            Case 7
                text &= "RCC_FLAG_SFTRST);"
            Case 8
                text &= "RCC_FLAG_IWDGRST);"
            Case 9
                text &= "RCC_FLAG_WWDGRST);"
            Case 10
                text &= "RCC_FLAG_LPWRRST);"
        End Select

        text &= "//检查指定的RCC标志位设置与否" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_GetITStatus------------------"

    ''' <summary>
    ''' Draws the interrupt status query form. It reuses the six-entry interrupt list also used by
    ''' ClearITPendingBit.
    ''' </summary>
    Public Sub Layout_RCC_GetITStatus() '--------------------Draw RCC_GetITStatus interface------------------------------
        Name = New Label
        Name.Text = "ITStatus  RCC_GetITStatus (uint8_t RCC_IT) " & vbCrLf & vbCrLf & _
                                    "描述：检查指定的RCC中断发生与否"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：待检查的RCC中断源"
        MainForm.Panel1.Controls.Add(Group1)

        ' Same entries and order as the ClearITPendingBit form, so the Cases in
        ' Creat_RCC_GetITStatus mirror that generator's mapping.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("LSI晶振就绪中断")
        ComboBox1.Items.Add("LSE晶振就绪中断")
        ComboBox1.Items.Add("HSI晶振就绪中断")
        ComboBox1.Items.Add("HSE晶振就绪中断")
        ComboBox1.Items.Add("PLL就绪中断")
        ComboBox1.Items.Add("时钟安全系统中断")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：RCC_IT的新状态"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Declares an ITStatus variable and assigns the call's result to it, using the same two-line
    ''' shape as the flag query.
    ''' </summary>
    Public Sub Creat_RCC_GetITStatus()
        Dim text As String
        ' The declared type here is ITStatus rather than FlagStatus, but the variable name Status
        ' is the same as in the flag generator.
        text = "ITStatus Status;" & vbCrLf & "Status = RCC_GetITStatus("
        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "RCC_IT_LSIRDY);"
            Case 1
                text &= "RCC_IT_LSERDY);"
            Case 2
                text &= "RCC_IT_HSIRDY);"
            Case 3
                text &= "RCC_IT_HSERDY);"
            Case 4
                text &= "RCC_IT_PLLRDY);"
            Case 5
                text &= "RCC_IT_CSS);"
        End Select

        text &= "//检查指定的RCC中断发生与否" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_GetSYSCLKSource------------------"

    ''' <summary>
    ''' Draws the system-clock source query form. It has no parameters, and the return label lists
    ''' the possible codes.
    ''' </summary>
    Public Sub Layout_RCC_GetSYSCLKSource() '--------------------Draw RCC_GetSYSCLKSource interface------------------------------
        Name = New Label
        Name.Text = "uint8_t  RCC_GetSYSCLKSource (void) " & vbCrLf & vbCrLf & _
                                    "描述：返回用作系统时钟的时钟源"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        ' These codes appear only in the label for the user; the generator does not use them.
        Return_Text.Text = "返回值：用作系统时钟的时钟源：(0x00:HSI;0X04:HSE;0X08:PLL)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Emits "uint8_t val;" and "val = RCC_GetSYSCLKSource();" on separate lines, so the caller
    ''' gets the source code in a variable named val.
    ''' </summary>
    Public Sub Creat_RCC_GetSYSCLKSource()
        Dim text As String
        text = "uint8_t val;" & vbCrLf & "val = RCC_GetSYSCLKSource();"
        text &= "//返回用作系统时钟的时钟源" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_HCLKConfig------------------"

    ''' <summary>
    ''' Draws the AHB prescaler form with nine divider choices from /1 to /512.
    ''' </summary>
    Public Sub Layout_RCC_HCLKConfig() '--------------------Draw RCC_HCLKConfig interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_HCLKConfig (uint32_t RCC_SYSCLK) " & vbCrLf & vbCrLf & _
                                    "描述：设置AHB时钟（HCLK）"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：定义HCLK"
        MainForm.Panel1.Controls.Add(Group1)

        ' The divider list skips /32, so index and divider are not a simple power of two: 0→1,
        ' 1→2, 2→4, 3→8, 4→16, then 5→64, 6→128, 7→256, 8→512.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("AHB时钟=系统时钟")
        ComboBox1.Items.Add("AHB时钟=系统时钟/2")
        ComboBox1.Items.Add("AHB时钟=系统时钟/4")
        ComboBox1.Items.Add("AHB时钟=系统时钟/8")
        ComboBox1.Items.Add("AHB时钟=系统时钟/16")
        ComboBox1.Items.Add("AHB时钟=系统时钟/64")
        ComboBox1.Items.Add("AHB时钟=系统时钟/128")
        ComboBox1.Items.Add("AHB时钟=系统时钟/256")
        ComboBox1.Items.Add("AHB时钟=系统时钟/512")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Translates the divider index into an RCC_SYSCLK_DivN constant through nine explicit Cases
    ''' rather than computing N, because of the gap in the sequence.
    ''' </summary>
    Public Sub Creat_RCC_HCLKConfig()
        Dim text As String
        text = "RCC_HCLKConfig("
        ' For example, index 5 gives "RCC_HCLKConfig(RCC_SYSCLK_Div64);", not Div32, which matches
        ' the fifth-position label "/64".
        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "RCC_SYSCLK_Div1);"
            Case 1
                text &= "RCC_SYSCLK_Div2);"
            Case 2
                text &= "RCC_SYSCLK_Div4);"
            Case 3
                text &= "RCC_SYSCLK_Div8);"
            Case 4
                text &= "RCC_SYSCLK_Div16);"
            Case 5
                text &= "RCC_SYSCLK_Div64);"
            Case 6
                text &= "RCC_SYSCLK_Div128);"
            Case 7
                text &= "RCC_SYSCLK_Div256);"
            Case 8
                text &= "RCC_SYSCLK_Div512);"
        End Select

        text &= "//设置AHB时钟（HCLK）" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_HSEConfig------------------"

    ''' <summary>
    ''' Draws the external high-speed oscillator form with three mode choices: off, on and bypass.
    ''' </summary>
    Public Sub Layout_RCC_HSEConfig() '--------------------Draw RCC_HSEConfig interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_HSEConfig (uint32_t RCC_HSE) " & vbCrLf & vbCrLf & _
                                    "描述：设置外部高速晶振（HSE）"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1： HSE的新状态"
        MainForm.Panel1.Controls.Add(Group1)

        ' The order of OFF, ON and bypass fixes the mapping used in Creat_RCC_HSEConfig:
        ' 0→RCC_HSE_OFF, 1→RCC_HSE_ON, 2→RCC_HSE_Bypass.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("HSE晶振OFF")
        ComboBox1.Items.Add("HSE晶振ON")
        ComboBox1.Items.Add("HSE晶振被外部时钟旁路")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)


        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Emits the HSE mode call. The default index 0 produces the OFF constant, so the generated
    ''' call turns HSE off unless the user changes the selection.
    ''' </summary>
    Public Sub Creat_RCC_HSEConfig()
        Dim text As String
        text = "RCC_HSEConfig("

        ' The Cases use the same index order as the layout, so keep the two in step when adding a
        ' mode.
        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "RCC_HSE_OFF);"
            Case 1
                text &= "RCC_HSE_ON);"
            Case 2
                text &= "RCC_HSE_Bypass);"
        End Select

        text &= "//设置外部高速晶振（HSE）" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_HSICmd------------------"

    ''' <summary>
    ''' Draws the internal high-speed oscillator enable form with one ENABLE/DISABLE combo.
    ''' </summary>
    Public Sub Layout_RCC_HSICmd() '--------------------Draw RCC_HSICmd interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_HSICmd (FunctionalState NewState) " & vbCrLf & vbCrLf & _
                                    "描述：使能或者失能内部高速晶振（HSI）"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：HSI新状态"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)


        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Maps ComboBox1 index 0/1 to ENABLE/DISABLE inside RCC_HSICmd(...).
    ''' </summary>
    Public Sub Creat_RCC_HSICmd()
        Dim text As String
        text = "RCC_HSICmd("

        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "ENABLE);"
            Case 1
                text &= "DISABLE);"
        End Select

        text &= "//使能或者失能内部高速晶振（HSI）" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_ITConfig------------------"

    ''' <summary>
    ''' Draws the interrupt enable form: a five-entry interrupt source in Group1 and the new state
    ''' in Group2.
    ''' </summary>
    Public Sub Layout_RCC_ITConfig() '--------------------Draw RCC_ITConfig interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_ITConfig (uint8_t RCC_IT, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                                    "描述：使能或者失能指定的RCC中断"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：待使能或者失能的RCC中断源"
        MainForm.Panel1.Controls.Add(Group1)

        ' Only five sources here; the clock security entry found in the status and clear lists is
        ' not offered, so index 5 never exists on this form.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("LSI就绪中断")
        ComboBox1.Items.Add("LSE就绪中断")
        ComboBox1.Items.Add("HSI就绪中断 ")
        ComboBox1.Items.Add("HSE就绪中断")
        ComboBox1.Items.Add("PLL就绪中断")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：RCC中断的新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使能(ENABLE)")
        ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New System.Drawing.Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Combines the interrupt constant from ComboBox1 with the state from ComboBox2, the same
    ''' two-step assembly as the peripheral clock generators.
    ''' </summary>
    Public Sub Creat_RCC_ITConfig()
        Dim text As String
        text = "RCC_ITConfig("
        ' For example, index 4 and state index 0 give "RCC_ITConfig(RCC_IT_PLLRDY,ENABLE);".
        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "RCC_IT_LSIRDY,"
            Case 1
                text &= "RCC_IT_LSERDY,"
            Case 2
                text &= "RCC_IT_HSIRDY,"
            Case 3
                text &= "RCC_IT_HSERDY,"
            Case 4
                text &= "RCC_IT_PLLRDY,"
        End Select

        ' The state is looked up separately, so any source can be paired with either ENABLE or
        ' DISABLE.
        Select Case ComboBox2.SelectedIndex
            Case 0
                text &= "ENABLE);"
            Case 1
                text &= "DISABLE);"
        End Select

        text &= "//使能或者失能指定的RCC中断" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_LSEConfig------------------"

    ''' <summary>
    ''' Draws the external low-speed oscillator form, with the same off/on/bypass layout as the HSE
    ''' form.
    ''' </summary>
    Public Sub Layout_RCC_LSEConfig() '--------------------Draw RCC_LSEConfig interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_LSEConfig (uint8_t RCC_LSE) " & vbCrLf & vbCrLf & _
                                    "描述：设置外部低速晶振（LSE）"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1： LSE的新状态"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("LSE晶振OFF")
        ComboBox1.Items.Add("LSE晶振ON")
        ComboBox1.Items.Add("LSE晶振被外部时钟旁路")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Maps 0→RCC_LSE_OFF, 1→RCC_LSE_ON and 2→RCC_LSE_Bypass, in the order of the layout's entries.
    ''' </summary>
    Public Sub Creat_RCC_LSEConfig()
        Dim text As String
        text = "RCC_LSEConfig("
        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "RCC_LSE_OFF);"
            Case 1
                text &= "RCC_LSE_ON);"
            Case 2
                text &= "RCC_LSE_Bypass);"
        End Select
        text &= "//设置外部低速晶振（LSE）" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_LSICmd------------------"

    ''' <summary>
    ''' Draws the internal low-speed oscillator enable form with a single state combo.
    ''' </summary>
    Public Sub Layout_RCC_LSICmd() '--------------------Draw RCC_LSICmd interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_LSICmd (FunctionalState NewState) " & vbCrLf & vbCrLf & _
                                    "描述：使能或者失能内部低速晶振（LSI）"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：LSI新状态"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)


        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Produces "RCC_LSICmd(ENABLE);" or "RCC_LSICmd(DISABLE);" from ComboBox1's index.
    ''' </summary>
    Public Sub Creat_RCC_LSICmd()
        Dim text As String
        text = "RCC_LSICmd("

        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "ENABLE);"
            Case 1
                text &= "DISABLE);"
        End Select

        text &= "//使能或者失能内部低速晶振（LSI）" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_MCOConfig------------------"

    ''' <summary>
    ''' Draws the MCO output source form with five clock choices and an extra warning line in the
    ''' return label.
    ''' </summary>
    Public Sub Layout_RCC_MCOConfig() '--------------------Draw RCC_MCOConfig interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_MCOConfig (uint8_t RCC_MCO) " & vbCrLf & vbCrLf & _
                                    "描述：选择在MCO管脚上输出的时钟源"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：指定输出的时钟源"
        MainForm.Panel1.Controls.Add(Group1)

        ' Index 0 is "no clock" and index 4 is PLL/2. Creat_RCC_MCOConfig's Cases follow exactly
        ' this order.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("无时钟被选中")
        ComboBox1.Items.Add("选中系统时钟")
        ComboBox1.Items.Add("选中HSI")
        ComboBox1.Items.Add("选中HSE")
        ComboBox1.Items.Add("选中PLL时钟除以2")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)


        Return_Text = New Label
        ' The return text has two lines joined with vbCrLf; AutoSize lets the label grow to show
        ' the warning under "返回值：无".
        Return_Text.Text = "返回值：无" & vbCrLf & _
                                "警告：当选中系统时钟作为MCO管脚的输出时,注意它的时钟频率不超过50MHz(最大I/O速率)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Emits the MCO source call from the selected index; it does not check the frequency limit
    ''' mentioned in the layout's warning.
    ''' </summary>
    Public Sub Creat_RCC_MCOConfig()
        Dim text As String
        text = "RCC_MCOConfig("
        ' For example, index 1 gives "RCC_MCOConfig(RCC_MCO_SYSCLK);".
        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "RCC_MCO_NoClock);"
            Case 1
                text &= "RCC_MCO_SYSCLK);"
            Case 2
                text &= "RCC_MCO_HSI);"
            Case 3
                text &= "RCC_MCO_HSE);"
            Case 4
                text &= "RCC_MCO_PLLCLK_Div2);"
        End Select

        text &= "//选择在MCO管脚上输出的时钟源" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_PCLK1Config------------------"

    ''' <summary>
    ''' Draws the APB1 prescaler form with five HCLK dividers from /1 to /16.
    ''' </summary>
    Public Sub Layout_RCC_PCLK1Config() '--------------------Draw RCC_PCLK1Config interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_PCLK1Config (uint32_t RCC_HCLK) " & vbCrLf & vbCrLf & _
                                    "描述：设置低速AHB时钟（PCLK1）"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：定义PCLK1"
        MainForm.Panel1.Controls.Add(Group1)

        ' Powers of two with no gaps, so index k corresponds to divider 2^k (index 3 → /8).
        ' Creat_RCC_PCLK1Config still lists each Case explicitly.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("APB1时钟= HCLK")
        ComboBox1.Items.Add("APB1时钟= HCLK / 2")
        ComboBox1.Items.Add("APB1时钟= HCLK / 4")
        ComboBox1.Items.Add("APB1时钟= HCLK / 8")
        ComboBox1.Items.Add("APB1时钟= HCLK / 16")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Emits RCC_PCLK1Config with an RCC_HCLK_DivN constant chosen by index.
    ''' </summary>
    Public Sub Creat_RCC_PCLK1Config()
        Dim text As String
        text = "RCC_PCLK1Config("

        ' For example, index 4 yields "RCC_PCLK1Config(RCC_HCLK_Div16);".
        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "RCC_HCLK_Div1);"
            Case 1
                text &= "RCC_HCLK_Div2);"
            Case 2
                text &= "RCC_HCLK_Div4);"
            Case 3
                text &= "RCC_HCLK_Div8);"
            Case 4
                text &= "RCC_HCLK_Div16);"
        End Select
        text &= "//设置低速AHB时钟（PCLK1）" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_PCLK2Config------------------"

    ''' <summary>
    ''' Draws the APB2 prescaler form. It is structurally the same as the PCLK1 form and uses the
    ''' same five divider choices.
    ''' </summary>
    Public Sub Layout_RCC_PCLK2Config() '--------------------Draw RCC_PCLK2Config interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_PCLK2Config (uint32_t RCC_HCLK) " & vbCrLf & vbCrLf & _
                                    "描述：设置低速AHB时钟（PCLK2）"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：定义PCLK2"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("APB2时钟= HCLK")
        ComboBox1.Items.Add("APB2时钟= HCLK / 2")
        ComboBox1.Items.Add("APB2时钟= HCLK / 4")
        ComboBox1.Items.Add("APB2时钟= HCLK / 8")
        ComboBox1.Items.Add("APB2时钟= HCLK / 16")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Uses the same RCC_HCLK_DivN constants as the PCLK1 generator; only the function name in the
    ''' output differs.
    ''' </summary>
    Public Sub Creat_RCC_PCLK2Config()
        Dim text As String
        text = "RCC_PCLK2Config("

        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "RCC_HCLK_Div1);"
            Case 1
                text &= "RCC_HCLK_Div2);"
            Case 2
                text &= "RCC_HCLK_Div4);"
            Case 3
                text &= "RCC_HCLK_Div8);"
            Case 4
                text &= "RCC_HCLK_Div16);"
        End Select
        text &= "//设置低速AHB时钟（PCLK2）" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_PLLCmd------------------"

    ''' <summary>
    ''' Draws the PLL enable form with a single state combo and a usage note in the return label.
    ''' </summary>
    Public Sub Layout_RCC_PLLCmd() '--------------------Draw RCC_PLLCmd interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_PLLCmd (FunctionalState NewState) " & vbCrLf & vbCrLf & _
                                    "描述：使能或者失能PLL "
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：PLL新状态"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)


        Return_Text = New Label
        ' The note about not disabling the PLL while it drives the system clock is shown to the
        ' user only; Creat_RCC_PLLCmd emits DISABLE whenever it is selected.
        Return_Text.Text = "返回值：无(注意：如果PLL被用于系统时钟,那么它不能被失能)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Produces RCC_PLLCmd with ENABLE for index 0 and DISABLE for index 1.
    ''' </summary>
    Public Sub Creat_RCC_PLLCmd()
        Dim text As String
        text = "RCC_PLLCmd("

        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "ENABLE);"
            Case 1
                text &= "DISABLE);"
        End Select

        text &= "//使能或者失能PLL " & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_PLLConfig------------------"

    ''' <summary>
    ''' Draws the PLL configuration form: the input source in Group1 and a multiplier list generated
    ''' in a loop in Group2.
    ''' </summary>
    Public Sub Layout_RCC_PLLConfig() '--------------------Draw RCC_PLLConfig interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_PLLConfig (uint32_t RCC_PLLSource, uint32_t RCC_PLLMul) " & vbCrLf & vbCrLf & _
                                    "描述：设置PLL时钟源及倍频系数"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：PLL的输入时钟源"
        MainForm.Panel1.Controls.Add(Group1)

        ' Three sources whose order gives 0→HSI/2, 1→HSE, 2→HSE/2, matching the Cases in
        ' Creat_RCC_PLLConfig.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("HSI时钟频率除以2")
        ComboBox1.Items.Add("HSE时钟频率")
        ComboBox1.Items.Add("HSE时钟频率除以2")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：指定外设时钟的新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox2 = New ComboBox
        ' Generates fifteen entries, "x 2" through "x 16". The generator relies on entry k having
        ' multiplier k+2 instead of storing the values.
        For i As Byte = 2 To 16
            ComboBox2.Items.Add("PLL输入时钟 x " & i)
        Next
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New System.Drawing.Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox2)


        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Builds the source constant by lookup and the multiplier constant by arithmetic on the index,
    ''' so the multiplier part needs no Select Case.
    ''' </summary>
    Public Sub Creat_RCC_PLLConfig()
        Dim text As String
        text = "RCC_PLLConfig("
        ' For example, index 2 adds "RCC_PLLSource_HSE_Div2,".
        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "RCC_PLLSource_HSI_Div2,"
            Case 1
                text &= "RCC_PLLSource_HSE_Div1,"
            Case 2
                text &= "RCC_PLLSource_HSE_Div2,"
        End Select

        ' In VB, + binds tighter than &, so SelectedIndex + 2 is added as a number before being
        ' concatenated. For example, index 7 gives "RCC_PLLMul_9);". An index of -1 would give
        ' "RCC_PLLMul_1", so the layout's default of 0 matters.
        text &= "RCC_PLLMul_" & ComboBox2.SelectedIndex + 2 & ");"
        text &= "//设置PLL时钟源及倍频系数" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_RTCCLKCmd------------------"

    ''' <summary>
    ''' Draws the RTC clock enable form with one state combo and a note about call order.
    ''' </summary>
    Public Sub Layout_RCC_RTCCLKCmd() '--------------------Draw RCC_RTCCLKCmd interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_RTCCLKCmd (FunctionalState NewState) " & vbCrLf & vbCrLf & _
                                    "描述：使能或者失能RTC时钟"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：RTC时钟的新状态"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        ' The note says RCC_RTCCLKConfig must be called first. The generators do not enforce this;
        ' the user has to produce the calls in that order in the output box.
        Return_Text.Text = "返回值：无(注意：该函数只有在通过函数RCC_RTCCLKConfig选择RTC时钟后,才能调用)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Emits RCC_RTCCLKCmd with ENABLE or DISABLE from ComboBox1's index.
    ''' </summary>
    Public Sub Creat_RCC_RTCCLKCmd()
        Dim text As String
        text = "RCC_RTCCLKCmd("

        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "ENABLE);"
            Case 1
                text &= "DISABLE);"
        End Select

        text &= "//使能或者失能RTC时钟" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_RTCCLKConfig------------------"

    ''' <summary>
    ''' Draws the RTC clock source form with three source options.
    ''' </summary>
    Public Sub Layout_RCC_RTCCLKConfig() '--------------------Draw RCC_RTCCLKConfig interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_RTCCLKConfig (uint32_t RCC_RTCCLKSource) " & vbCrLf & vbCrLf & _
                                    "描述：设置RTC时钟（RTCCLK）"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：定义RTCCLK"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("选择LSE作为RTC时钟")
        ComboBox1.Items.Add("选择LSI作为RTC时钟")
        ComboBox1.Items.Add("选择HSE时钟频率除以128作为RTC时钟")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        ' The label warns that the source cannot be changed without a backup-domain reset, which
        ' the RCC_BackupResetCmd form can generate.
        Return_Text.Text = "返回值：无(注意：RTC时钟一经选定即不能更改,除非复位后备域)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Maps the source index to an RCC_RTCCLKSource constant and closes the call.
    ''' </summary>
    Public Sub Creat_RCC_RTCCLKConfig()
        Dim text As String
        text = "RCC_RTCCLKConfig("

        ' For example, index 2 gives "RCC_RTCCLKConfig(RCC_RTCCLKSource_HSE_Div128);".
        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "RCC_RTCCLKSource_LSE);"
            Case 1
                text &= "RCC_RTCCLKSource_LSI);"
            Case 2
                text &= "RCC_RTCCLKSource_HSE_Div128);"
        End Select
        text &= "//设置RTC时钟（RTCCLK）" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_SYSCLKConfig------------------"

    ''' <summary>
    ''' Draws the system clock source form with HSI, HSE and PLL choices.
    ''' </summary>
    Public Sub Layout_RCC_SYSCLKConfig() '--------------------Draw RCC_SYSCLKConfig interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_SYSCLKConfig (uint32_t RCC_SYSCLKSource) " & vbCrLf & vbCrLf & _
                                    "描述：设置系统时钟（SYSCLK）"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：用作系统时钟的时钟源"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("选择HSI作为系统时钟")
        ComboBox1.Items.Add("选择HSE作为系统时钟")
        ComboBox1.Items.Add("选择PLL作为系统时钟")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Emits RCC_SYSCLKConfig with the source constant chosen by index.
    ''' </summary>
    Public Sub Creat_RCC_SYSCLKConfig()
        Dim text As String
        text = "RCC_SYSCLKConfig("

        ' Order is 0→HSI, 1→HSE, 2→PLLCLK. Note the PLL constant is named PLLCLK, not PLL.
        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "RCC_SYSCLKSource_HSI);"
            Case 1
                text &= "RCC_SYSCLKSource_HSE);"
            Case 2
                text &= "RCC_SYSCLKSource_PLLCLK);"
        End Select
        text &= "//设置系统时钟（SYSCLK）" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_USBCLKConfig------------------"

    ''' <summary>
    ''' Draws the USB clock form with two PLL-derived choices.
    ''' </summary>
    Public Sub Layout_RCC_USBCLKConfig() '--------------------Draw RCC_USBCLKConfig interface------------------------------
        Name = New Label
        Name.Text = "void  RCC_USBCLKConfig (uint32_t RCC_USBCLKSource) " & vbCrLf & vbCrLf & _
                                    "描述：设置USB时钟（USBCLK）"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：定义USBCLK"
        MainForm.Panel1.Controls.Add(Group1)

        ' Index 0 is PLL/1.5 and index 1 is PLL/1, matching the two Cases in
        ' Creat_RCC_USBCLKConfig.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("USB时钟= PLL时钟除以1.5")
        ComboBox1.Items.Add("USB时钟= PLL时钟")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Emits the USB clock call. The 1.5 divider's constant is spelled "1Div5", because a decimal
    ''' point cannot appear in a C identifier.
    ''' </summary>
    Public Sub Creat_RCC_USBCLKConfig()
        Dim text As String
        text = "RCC_USBCLKConfig("
        ' For example, the default index 0 produces
        ' "RCC_USBCLKConfig(RCC_USBCLKSource_PLLCLK_1Div5);".
        Select Case ComboBox1.SelectedIndex
            Case 0
                text &= "RCC_USBCLKSource_PLLCLK_1Div5);"
            Case 1
                text &= "RCC_USBCLKSource_PLLCLK_Div1);"
        End Select
        text &= "//设置USB时钟（USBCLK）" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

#Region "------------RCC_WaitForHSEStartUp------------------"

    ''' <summary>
    ''' Draws the HSE start-up wait form. The function takes no arguments, and the return label
    ''' explains its two outcomes.
    ''' </summary>
    Public Sub Layout_RCC_WaitForHSEStartUp() '--------------------Draw RCC_WaitForHSEStartUp interface------------------------------
        Name = New Label
        Name.Text = "ErrorStatus  RCC_WaitForHSEStartUp (void) " & vbCrLf & vbCrLf & _
                                    "描述：等待HSE起振,该函数将等待直到HSE就绪,或者在超时的情况下退出"
        Name.Location = New Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        ' Describes SUCCESS and ERROR for the user; the generated code only stores the value and
        ' does not test it.
        Return_Text.Text = "返回值：SUCCESS：HSE晶振稳定且就绪；ERROR：HSE晶振未就绪"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    ''' <summary>
    ''' Emits an ErrorStatus declaration and an assignment from RCC_WaitForHSEStartUp, so later
    ''' generated lines can check HSEStartUpStatus.
    ''' </summary>
    Public Sub Creat_RCC_WaitForHSEStartUp()
        Dim text As String
        text = "ErrorStatus HSEStartUpStatus;" & vbCrLf & "HSEStartUpStatus = RCC_WaitForHSEStartUp();"
        ' The comment here is a shortened form of the title's description, which keeps the
        ' generated line short.
        text &= "//等待HSE起振" & vbCrLf
        MainForm.TextBox1.Text &= (text & vbCrLf)
    End Sub
#End Region

End Module

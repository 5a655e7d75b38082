''' <summary>
''' Builds a small input form for each ADC peripheral library call and turns the user's choices into
''' C source text. Each call has a Layout_ method that puts a signature label, parameter group boxes
''' and a return-value label on MainForm.Panel1, and a Creat_ method that reads those same controls
''' and appends the matching call, with a Chinese trailing comment, to MainForm.TextBox1. The
''' controls live in module-level fields that the Layout_ methods reassign, so a Creat_ method
''' reflects the user's input only when it runs after its own Layout_ method and before any other.
''' Choices map to C constants by list position, so item order and Case order must stay in step.
''' </summary>
Module Code_ADC
    'Code_ADC//*************************************************************************ADC*****************************************************************
    'void ADC_AnalogWatchdogCmd (ADC_TypeDef* ADCx, uint32_t ADC_AnalogWatchdog)
    '使能或者失能指定单个/全体,规则/注入组通道上的模拟看门狗
#Region "Layout_ADC_AnalogWatchdogCmd"
    ''' <summary>
    ''' Label at the top of the panel that shows the C signature and a one-line description. Each
    ''' Layout_ method replaces it with a fresh instance, so the field always points at the label of
    ''' the most recent layout.
    ''' </summary>
    Private Name As New Label()
    ''' <summary>
    ''' Label near the bottom that states the return value and, for calls that return something, the
    ''' name of the variable the generated code declares. Like the other fields, it is recreated by
    ''' every Layout_ method that shows it.
    ''' </summary>
    Private Return_Text As New Label()             '返回值

    ''' <summary>
    ''' Caption labels for the multi-field forms. Layout_ADC_Init uses all six to name its parameter
    ''' boxes, and Layout_ADC_StructInit reuses Label1 for its block of default values.
    ''' </summary>
    Private Label1 As New Label()
    Private Label2 As New Label()
    Private Label3 As New Label()
    Private Label4 As New Label()
    Private Label5 As New Label()
    Private Label6 As New Label()

    ''' <summary>
    ''' Group boxes that frame each parameter, numbered top to bottom. Group1 holds the ADC choice
    ''' at y=90, Group2 to Group4 hold the later parameters at y=150, 210 and 270; Group4 is only
    ''' used by the two channel-config layouts that take four parameters.
    ''' </summary>
    Private Group1 As New GroupBox()
    Private Group2 As New GroupBox()
    Private Group3 As New GroupBox()
    Private Group4 As New GroupBox()

    ''' <summary>
    ''' The ADC1/ADC2 choice shared by every layout that takes an ADCx argument. The initializer
    ''' instances are never shown and start unchecked, so a Creat_ method called before any layout
    ''' takes its Else branch and emits ADC2.
    ''' </summary>
    Private RadioBtn1 As New RadioButton()
    Private RadioBtn2 As New RadioButton()

    ''' <summary>
    ''' Drop-down lists whose SelectedIndex the Creat_ methods translate into C constants. The
    ''' initializer instances have no items and a SelectedIndex of -1, which lands in the Case Else
    ''' branch of any Select that reads them before a layout has replaced them.
    ''' </summary>
    Private ComboBox1 As New ComboBox()
    Private ComboBox2 As New ComboBox()
    Private ComboBox3 As New ComboBox()
    Private ComboBox4 As New ComboBox()
    Private ComboBox5 As New ComboBox()

    ''' <summary>
    ''' Free-text inputs whose Text is pasted into the output unchanged. These are module fields,
    ''' distinct from MainForm.TextBox1, which is the output box that every Creat_ method appends
    ''' to.
    ''' </summary>
    Private TextBox1 As New TextBox()
    Private TextBox2 As New TextBox()
    ''' <summary>
    ''' Shows the form for the watchdog enable call: ADC choice in Group1 and the seven watchdog
    ''' modes in Group2. Must run before Creat_ADC_AnalogWatchdogCmd, which reads RadioBtn1 and
    ''' ComboBox1 from the instances created here.
    ''' </summary>
    Sub Layout_ADC_AnalogWatchdogCmd()
        ' A new label is created rather than reusing the old one, because the previous label may
        ' still belong to Panel1 from an earlier layout; the code here only adds controls and
        ' never removes any.
        Name = New Label()
        Name.Text = "void ADC_AnalogWatchdogCmd (ADC_TypeDef *ADCx, uint32_t ADC_AnalogWatchdog)" & vbCrLf &
        vbCrLf & "描述：使能或者失能指定单个/全体,规则/注入组通道上的模拟看门狗"
        Name.Location = New Point(10, 10)
        Name.Width = 530
        Name.Height = 40
        ' Panel1 receives the label directly, while the parameter controls below are added to
        ' their group boxes and only the boxes are added to Panel1.
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        ' RadioBtn1 starts checked so the form always has an ADC selected; both buttons sit in
        ' Group1, so checking one unchecks the other and the Else branch in the Creat_ method
        ' means ADC2.
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：ADC模拟看门狗设置"
        MainForm.Panel1.Controls.Add(Group2)
        ' The seven items are added in the same order as Case 0 to Case 6 in
        ' Creat_ADC_AnalogWatchdogCmd; inserting or reordering an item here shifts every later
        ' constant unless the Select is changed to match.
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("单个规则通道上设置模拟看门狗")
        ComboBox1.Items.Add("单个注入通道上设置模拟看门狗")
        ComboBox1.Items.Add("单个规则通道或者注入通道上设置模拟看门狗")
        ComboBox1.Items.Add("所有规则通道上设置模拟看门狗")
        ComboBox1.Items.Add("所有注入通道上设置模拟看门狗")
        ComboBox1.Items.Add("所有规则通道和所有注入通道上上设置模拟看门狗")
        ComboBox1.Items.Add("不设置模拟看门狗")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ' The list is 258 pixels wide but the longest item text is wider, so the opened drop-down
        ' is widened to 300 pixels so the entries can be read.
        ComboBox1.DropDownWidth = 300
        ' Selecting index 0 up front means the Creat_ method sees a valid index even if the user
        ' never touches the list.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        ' Placed at y=300, below the last group box, which ends at y=200 here.
        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_AnalogWatchdogCmd call to the output. The ADC comes from RadioBtn1, the
    ''' watchdog constant from ComboBox1's position; for ADC2 with index 3 the line is
    ''' ADC_AnalogWatchdogCmd(ADC2,ADC_AnalogWatchdog_AllRegEnable); followed by the Chinese
    ''' description comment.
    ''' </summary>
    Sub Creat_ADC_AnalogWatchdogCmd()
        Dim textbuf As String = "ADC_AnalogWatchdogCmd("

        ' The trailing comma is part of the ADC text so the next parameter can be appended
        ' directly; no space is inserted after it.
        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If

        ' Each case both appends the constant and closes the call with ");", so the text after the
        ' Select only needs to add the comment.
        Select Case ComboBox1.SelectedIndex
            Case 0
                textbuf = textbuf & "ADC_AnalogWatchdog_SingleRegEnable);"
            Case 1
                textbuf = textbuf & "ADC_AnalogWatchdog_SingleInjecEnable);"
            Case 2
                textbuf = textbuf & "ADC_AnalogWatchdog_SingleRegOrInjecEnable);"
            Case 3
                textbuf = textbuf & "ADC_AnalogWatchdog_AllRegEnable);"
            Case 4
                textbuf = textbuf & "ADC_AnalogWatchdog_AllInjecEnable);"
            Case 5
                textbuf = textbuf & "ADC_AnalogWatchdog_AllRegAllInjecEnable);"
            Case 6
                textbuf = textbuf & "ADC_AnalogWatchdog_None);"
            ' An index outside 0 to 6, such as -1 when nothing is selected, discards the whole
            ' prefix and leaves only the marker text, to which the description comment is still
            ' appended.
            Case Else
                textbuf = "BUG"
        End Select
        ' The C line comment goes on the same line as the call, then a line break ends the
        ' snippet.
        textbuf = textbuf & "//使能或者失能指定单个/全体,规则/注入组通道上的模拟看门狗" & vbCrLf
        ' Appends rather than replaces, so repeated calls build up a script; together with the
        ' line break already in textbuf, each snippet is followed by one empty line.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_AnalogWatchdogSingleChannelConfig (ADC_TypeDef* ADCx, uint8_t ADC_Channel) 
    '对单个ADC通道设置模拟看门狗
#Region "Layout_ADC_AnalogWatchdogSingleChannelConfig"

    ''' <summary>
    ''' Shows the form for choosing the single channel the watchdog guards: ADC in Group1 and a
    ''' channel list in Group2. Creat_ADC_AnalogWatchdogSingleChannelConfig reads the RadioBtn1 and
    ''' ComboBox1 instances made here.
    ''' </summary>
    Sub Layout_ADC_AnalogWatchdogSingleChannelConfig()
        Name = New Label()
        Name.Text = "void  ADC_AnalogWatchdogSingleChannelConfig (ADC_TypeDef *ADCx, uint8_t ADC_Channel) " & vbCrLf &
        vbCrLf & "描述：对单个ADC通道设置模拟看门狗"
        Name.Location = New Point(10, 10)
        Name.Width = 530
        Name.Height = 40
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：ADC通道选择"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ' Items are added for channels 0 to 17 in ascending order, so an item's index equals its
        ' channel number; the Creat_ method relies on that to build the constant name from
        ' SelectedIndex alone.
        For u As Byte = 0 To 17
            ComboBox1.Items.Add("ADC通道" & u)
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.DropDownWidth = 300
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_AnalogWatchdogSingleChannelConfig call, building the channel constant from
    ''' the list position instead of mapping it through a Select.
    ''' </summary>
    Sub Creat_ADC_AnalogWatchdogSingleChannelConfig()
        Dim textbuf As String = "ADC_AnalogWatchdogSingleChannelConfig("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        ' The index is concatenated as a number, so index 10 yields ADC_Channel_10 and index 0
        ' yields ADC_Channel_0; a SelectedIndex of -1 would yield ADC_Channel_-1.
        textbuf = textbuf & "ADC_Channel_" & ComboBox1.SelectedIndex & ");"
        textbuf = textbuf & "//对单个ADC通道设置模拟看门狗" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_AnalogWatchdogThresholdsConfig (ADC_TypeDef* ADCx, uint16_t HighThreshold, uint16_t LowThreshold) 
    '设置模拟看门狗的高/低阈值
#Region "Layout_ADC_AnalogWatchdogThresholdsConfig"

    ''' <summary>
    ''' Shows the threshold form: ADC in Group1, high threshold in a text box in Group2 and low
    ''' threshold in a text box in Group3. Creat_ADC_AnalogWatchdogThresholdsConfig reads TextBox1
    ''' and TextBox2 exactly as typed.
    ''' </summary>
    Sub Layout_ADC_AnalogWatchdogThresholdsConfig()
        Name = New Label()
        Name.Text = "void  ADC_AnalogWatchdogThresholdsConfig (ADC_TypeDef *ADCx, uint16_t HighThreshold, uint16_t LowThreshold) " & vbCrLf &
        vbCrLf & "描述：设置模拟看门狗的高/低阈值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：模拟看门狗的高阈值(HignThreshold)"
        MainForm.Panel1.Controls.Add(Group2)
        ' TextBox1 here is the module field, not MainForm.TextBox1; the Creat_ method reads this
        ' one as input and writes to the form's box as output.
        TextBox1 = New TextBox()
        ' The defaults are written as C hexadecimal literals because the text is copied into the
        ' generated call without any parsing.
        TextBox1.Text = "0x400"
        TextBox1.Location = New Point(6, 20)
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Group3 = New GroupBox()
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：模拟看门狗的低阈值(LowThreshold)"
        MainForm.Panel1.Controls.Add(Group3)
        TextBox2 = New TextBox()
        TextBox2.Text = "0x100"
        TextBox2.Location = New Point(6, 20)
        TextBox2.BackColor = My_Color
        Group3.Controls.Add(TextBox2)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one threshold call, inserting both text boxes verbatim with a comma and space
    ''' between them.
    ''' </summary>
    Sub Creat_ADC_AnalogWatchdogThresholdsConfig()
        Dim textbuf As String = "ADC_AnalogWatchdogThresholdsConfig("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        ' No validation or conversion is done, so the C compiler sees exactly what was typed; with
        ' the defaults the output is ADC_AnalogWatchdogThresholdsConfig(ADC1,0x400, 0x100); and an
        ' empty box produces an empty argument.
        textbuf = textbuf & TextBox1.Text & ", " & TextBox2.Text & ");"
        textbuf = textbuf & "//设置模拟看门狗的高/低阈值" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_AutoInjectedConvCmd (ADC_TypeDef* ADCx, FunctionalState NewState) 
    '使能或者失能指定ADC在规则组转化后自动开始注入组转换
#Region "Layout_ADC_AutoInjectedConvCmd"

    ''' <summary>
    ''' Shows the form for the automatic injected-conversion switch: ADC in Group1 and an
    ''' ENABLE/DISABLE list in Group2.
    ''' </summary>
    Sub Layout_ADC_AutoInjectedConvCmd()
        Name = New Label()
        Name.Text = "void  ADC_AutoInjectedConvCmd (ADC_TypeDef *ADCx, FunctionalState NewState) " & vbCrLf &
        vbCrLf & "描述：使能或者失能指定ADC在规则组转化后自动开始注入组转换"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：ADC自动注入转化的新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ' ENABLE is item 0 and DISABLE item 1; the Creat_ method tests only for index 0, so this
        ' order decides which constant each item produces.
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_AutoInjectedConvCmd call with the chosen ADC and state.
    ''' </summary>
    Sub Creat_ADC_AutoInjectedConvCmd()
        Dim textbuf As String = "ADC_AutoInjectedConvCmd("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        ' Only index 0 yields ENABLE; any other index, including -1, falls to DISABLE, so this
        ' two-way test has no marker branch.
        If ComboBox1.SelectedIndex = 0 Then
            textbuf = textbuf & "ENABLE);"
        Else
            textbuf = textbuf & "DISABLE);"
        End If
        textbuf = textbuf & "//使能或者失能指定ADC在规则组转化后自动开始注入组转换" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_ClearFlag (ADC_TypeDef* ADCx, uint8_t ADC_FLAG) 
    '清除ADCx的待处理标志位
#Region "Layout_ADC_ClearFlag"

    ''' <summary>
    ''' Shows the form for clearing a pending flag: ADC in Group1 and the five flag choices in
    ''' Group2.
    ''' </summary>
    Sub Layout_ADC_ClearFlag()
        Name = New Label()
        Name.Text = "void  ADC_ClearFlag (ADC_TypeDef *ADCx, uint8_t ADC_FLAG) " & vbCrLf &
        vbCrLf & "描述：清除ADCx的待处理标志位"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待处理的标志位"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ' The order AWD, EOC, JEOC, JSTRT, STRT must match Case 0 to Case 4 in
        ' Creat_ADC_ClearFlag; the same five labels and order are repeated in
        ' Layout_ADC_GetFlagStatus.
        ComboBox1.Items.Add("模拟看门狗标志位")
        ComboBox1.Items.Add("转换结束标志位")
        ComboBox1.Items.Add("注入组转换结束标志位")
        ComboBox1.Items.Add("注入组转换开始标志位")
        ComboBox1.Items.Add("规则组转换开始标志位")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_ClearFlag call, mapping the flag list position to its constant.
    ''' </summary>
    Sub Creat_ADC_ClearFlag()
        Dim textbuf As String = "ADC_ClearFlag("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        ' For example, index 2 yields ADC_FLAG_JEOC); and index 4 yields ADC_FLAG_STRT); an index
        ' outside 0 to 4 replaces the buffer with the lowercase marker text.
        Select Case ComboBox1.SelectedIndex
            Case 0
                textbuf = textbuf & "ADC_FLAG_AWD);"
            Case 1
                textbuf = textbuf & "ADC_FLAG_EOC);"
            Case 2
                textbuf = textbuf & "ADC_FLAG_JEOC);"
            Case 3
                textbuf = textbuf & "ADC_FLAG_JSTRT);"
            Case 4
                textbuf = textbuf & "ADC_FLAG_STRT);"
            Case Else
                textbuf = "bug"
        End Select
        textbuf = textbuf & "//清除ADCx的待处理标志位" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_ClearITPendingBit (ADC_TypeDef* ADCx, uint16_t ADC_IT) 
    '清除ADCx的中断待处理位
#Region "Layout_ADC_ClearITPendingBit"

    ''' <summary>
    ''' Shows the form for clearing an interrupt pending bit: ADC in Group1 and the three interrupt
    ''' sources in Group2.
    ''' </summary>
    Sub Layout_ADC_ClearITPendingBit()
        Name = New Label()
        Name.Text = "void  ADC_ClearITPendingBit (ADC_TypeDef *ADCx, uint16_t ADC_IT) " & vbCrLf &
        vbCrLf & "描述：清除ADCx的中断待处理位"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待清除的ADC中断待处理位"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ' The order EOC, AWD, JEOC is shared with the GetITStatus and ITConfig layouts and must
        ' match the three cases in each of their Creat_ methods.
        ComboBox1.Items.Add("EOC中断屏蔽")
        ComboBox1.Items.Add("AWDOG中断屏蔽")
        ComboBox1.Items.Add("JEOC中断屏蔽")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_ClearITPendingBit call with the chosen interrupt constant.
    ''' </summary>
    Sub Creat_ADC_ClearITPendingBit()
        Dim textbuf As String = "ADC_ClearITPendingBit("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        ' Index 0 yields ADC_IT_EOC, 1 yields ADC_IT_AWD and 2 yields ADC_IT_JEOC; anything else
        ' replaces the buffer with the marker text.
        Select Case ComboBox1.SelectedIndex
            Case 0
                textbuf = textbuf & "ADC_IT_EOC);"
            Case 1
                textbuf = textbuf & "ADC_IT_AWD);"
            Case 2
                textbuf = textbuf & "ADC_IT_JEOC);"
            Case Else
                textbuf = "bug"
        End Select
        textbuf = textbuf & "//清除ADCx的中断待处理位" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_Cmd (ADC_TypeDef* ADCx, FunctionalState NewState) 
    '使能或者失能指定的ADC
#Region "Layout_ADC_Cmd"

    ''' <summary>
    ''' Shows the form for switching the ADC itself on or off: ADC in Group1 and ENABLE/DISABLE in
    ''' Group2.
    ''' </summary>
    Sub Layout_ADC_Cmd()
        Name = New Label()
        Name.Text = "void  ADC_Cmd (ADC_TypeDef *ADCx, FunctionalState NewState) " & vbCrLf &
        vbCrLf & "描述：使能或者失能指定的ADC"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：外设ADCx的新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_Cmd call; index 0 of ComboBox1 gives ENABLE and every other index gives
    ''' DISABLE.
    ''' </summary>
    Sub Creat_ADC_Cmd()
        Dim textbuf As String = "ADC_Cmd("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        If ComboBox1.SelectedIndex = 0 Then
            textbuf = textbuf & "ENABLE);"
        Else
            textbuf = textbuf & "DISABLE);"
        End If
        textbuf = textbuf & "//使能或者失能指定的ADC" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_DeInit (ADC_TypeDef* ADCx) 
    '将外设ADCx的全部寄存器重设为缺省值
#Region "Layout_ADC_DeInit"

    ''' <summary>
    ''' Shows only the ADC choice, because the reset call has no other parameter; Group2 and the
    ''' combo boxes keep whatever instances an earlier layout left.
    ''' </summary>
    Sub Layout_ADC_DeInit()
        Name = New Label()
        Name.Text = "void  ADC_DeInit (ADC_TypeDef *ADCx) " & vbCrLf &
        vbCrLf & "描述：将外设ADCx的全部寄存器重设为缺省值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)


        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' The ADC name is followed straight by ");" since there is no second argument.
    ''' </summary>
    Sub Creat_ADC_DeInit()
        Dim textbuf As String = "ADC_DeInit("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1);"
        Else
            textbuf = textbuf & "ADC2);"
        End If
        textbuf = textbuf & "//将外设ADCx的全部寄存器重设为缺省值" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_DiscModeChannelCountConfig (ADC_TypeDef* ADCx, uint8_t Number) 
    '对ADC规则组通道配置间断模式
#Region "Layout_ADC_DiscModeChannelCountConfig"

    ''' <summary>
    ''' Shows the form for the discontinuous-mode channel count: ADC in Group1 and counts 1 to 8 in
    ''' Group2.
    ''' </summary>
    Sub Layout_ADC_DiscModeChannelCountConfig()
        Name = New Label()
        Name.Text = "void  ADC_DiscModeChannelCountConfig (ADC_TypeDef *ADCx, uint8_t Number) " & vbCrLf &
        vbCrLf & "描述：对ADC规则组通道配置间断模式"
        Name.Location = New Point(10, 10)
        Name.Width = 530
        Name.Height = 40
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：间断模式规则组通道计数器的值"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ' Item text carries a leading space before the number, so the Creat_ method derives the
        ' count from the index rather than from the text.
        For u As Byte = 1 To 8
            ComboBox1.Items.Add(" " & u)
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_DiscModeChannelCountConfig call with the count taken from the list position.
    ''' </summary>
    Sub Creat_ADC_DiscModeChannelCountConfig()
        Dim textbuf As String = "ADC_DiscModeChannelCountConfig("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        ' The list starts at 1, so the count is index plus 1: index 0 gives 1 and index 7 gives 8.
        ' The parentheses make the addition happen before the number is joined to the string.
        textbuf = textbuf & (ComboBox1.SelectedIndex + 1) & ");"
        textbuf = textbuf & "//对ADC规则组通道配置间断模式" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_DiscModeCmd (ADC_TypeDef* ADCx, FunctionalState NewState) 
    '使能或者失能指定的ADC规则组通道的间断模式
#Region "Layout_ADC_DiscModeCmd"

    ''' <summary>
    ''' Shows the form for turning regular-group discontinuous mode on or off: ADC in Group1 and
    ''' ENABLE/DISABLE in Group2.
    ''' </summary>
    Sub Layout_ADC_DiscModeCmd()
        Name = New Label()
        Name.Text = "void  ADC_DiscModeCmd (ADC_TypeDef *ADCx, FunctionalState NewState) " & vbCrLf &
        vbCrLf & "描述：使能或者失能指定的ADC规则组通道的间断模式"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：ADC规则组通道上间断模式的新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_DiscModeCmd call; only index 0 of ComboBox1 produces ENABLE.
    ''' </summary>
    Sub Creat_ADC_DiscModeCmd()
        Dim textbuf As String = "ADC_DiscModeCmd("
        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        If ComboBox1.SelectedIndex = 0 Then
            textbuf = textbuf & "ENABLE);"
        Else
            textbuf = textbuf & "DISABLE);"
        End If
        textbuf = textbuf & "//使能或者失能指定的ADC规则组通道的间断模式" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_DMACmd (ADC_TypeDef* ADCx, FunctionalState NewState) 
    '使能或者失能指定的ADC的DMA请求
#Region "Layout_ADC_DMACmd"

    ''' <summary>
    ''' Shows the form for the ADC DMA request switch, with the same ADC and ENABLE/DISABLE controls
    ''' as the other Cmd layouts.
    ''' </summary>
    Sub Layout_ADC_DMACmd()
        Name = New Label()
        Name.Text = "void  ADC_DMACmd (ADC_TypeDef *ADCx, FunctionalState NewState) " & vbCrLf &
        vbCrLf & "描述：使能或者失能指定的ADC的DMA请求"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：ADC DMA传输的新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_DMACmd call, reading RadioBtn1 for the ADC and ComboBox1 index 0 for ENABLE.
    ''' </summary>
    Sub Creat_ADC_DMACmd()
        Dim textbuf As String = "ADC_DMACmd("
        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        If ComboBox1.SelectedIndex = 0 Then
            textbuf = textbuf & "ENABLE);"
        Else
            textbuf = textbuf & "DISABLE);"
        End If
        textbuf = textbuf & "//使能或者失能指定的ADC的DMA请求" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_ExternalTrigConvCmd (ADC_TypeDef* ADCx, FunctionalState NewState) 
    '使能或者失能ADCx的经外部触发启动转换功能
#Region "Layout_ADC_ExternalTrigConvCmd"

    ''' <summary>
    ''' Shows the form for enabling conversion start by external trigger on the regular group.
    ''' </summary>
    Sub Layout_ADC_ExternalTrigConvCmd()
        Name = New Label()
        Name.Text = "void  ADC_ExternalTrigConvCmd (ADC_TypeDef *ADCx, FunctionalState NewState) " & vbCrLf &
        vbCrLf & "描述：使能或者失能ADCx的经外部触发启动转换功能"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：ADC外部触发转换启动的新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_ExternalTrigConvCmd call; the choice of which trigger is made separately
    ''' through the ADC_Init form's external trigger list.
    ''' </summary>
    Sub Creat_ADC_ExternalTrigConvCmd()
        Dim textbuf As String = "ADC_ExternalTrigConvCmd("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        If ComboBox1.SelectedIndex = 0 Then
            textbuf = textbuf & "ENABLE);"
        Else
            textbuf = textbuf & "DISABLE);"
        End If
        textbuf = textbuf & "//使能或者失能ADCx的经外部触发启动转换功能" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_ExternalTrigInjectedConvCmd (ADC_TypeDef* ADCx, FunctionalState NewState) 
    '使能或者失能ADCx的经外部触发启动注入组转换功能
#Region "Layout_ADC_ExternalTrigInjectedConvCmd"

    ''' <summary>
    ''' Shows the form for enabling external-trigger start of injected-group conversion.
    ''' </summary>
    Sub Layout_ADC_ExternalTrigInjectedConvCmd()
        Name = New Label()
        Name.Text = "void  ADC_ExternalTrigInjectedConvCmd (ADC_TypeDef *ADCx, FunctionalState NewState) " & vbCrLf &
        vbCrLf & "描述：使能或者失能ADCx的经外部触发启动注入组转换功能"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：ADC外部触发启动注入转换的新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_ExternalTrigInjectedConvCmd call; ComboBox1 index 0 gives ENABLE, any other
    ''' gives DISABLE.
    ''' </summary>
    Sub Creat_ADC_ExternalTrigInjectedConvCmd()
        Dim textbuf As String = "ADC_ExternalTrigInjectedConvCmd("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        If ComboBox1.SelectedIndex = 0 Then
            textbuf = textbuf & "ENABLE);"
        Else
            textbuf = textbuf & "DISABLE);"
        End If
        textbuf = textbuf & "//使能或者失能ADCx的经外部触发启动注入组转换功能" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_ExternalTrigInjectedConvConfig (ADC_TypeDef* ADCx, uint32_t ADC_ExternalTrigInjecConv) 
    '配置ADCx的外部触发启动注入组转换功能
#Region "Layout_ADC_ExternalTrigInjectedConvConfig"

    ''' <summary>
    ''' Shows the form for selecting the injected-group trigger source: ADC in Group1 and eight
    ''' sources in Group2, the last being software start.
    ''' </summary>
    Sub Layout_ADC_ExternalTrigInjectedConvConfig()
        Name = New Label()
        Name.Text = "void  ADC_ExternalTrigInjectedConvConfig (ADC_TypeDef *ADCx, uint32_t ADC_ExternalTrigInjecConv) " & vbCrLf &
        vbCrLf & "描述：配置ADCx的外部触发启动注入组转换功能"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)


        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：启动注入转换的ADC触发"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ' The eight items map by position to Case 0 to Case 7 in
        ' Creat_ADC_ExternalTrigInjectedConvConfig; the last item is the one that produces the
        ' None constant.
        ComboBox1.Items.Add("定时器1的TRGO作为注入转换外部触发")
        ComboBox1.Items.Add("定时器1的捕获比较4作为注入转换外部触")
        ComboBox1.Items.Add("定时器2的TRGO作为注入转换外部触发")
        ComboBox1.Items.Add("定时器2的捕获比较1作为注入转换外部触发")
        ComboBox1.Items.Add("定时器3的捕获比较4作为注入转换外部触发")
        ComboBox1.Items.Add("定时器4的TRGO作为注入转换外部触发")
        ComboBox1.Items.Add("外部中断线15事件作为注入转换外部触发或定时器8捕获比较4")
        ComboBox1.Items.Add("注入转换由软件而不是外部触发启动")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.DropDownWidth = 300
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_ExternalTrigInjectedConvConfig call with the trigger constant chosen by list
    ''' position.
    ''' </summary>
    Sub Creat_ADC_ExternalTrigInjectedConvConfig()
        Dim textbuf As String = "ADC_ExternalTrigInjectedConvConfig("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        ' For example, index 6 yields ADC_ExternalTrigInjecConv_Ext_IT15_TIM8_CC4); and index 7
        ' yields ADC_ExternalTrigInjecConv_None); an index outside 0 to 7 leaves only the marker
        ' text.
        Select Case ComboBox1.SelectedIndex
            Case 0
                textbuf = textbuf & "ADC_ExternalTrigInjecConv_T1_TRGO);"
            Case 1
                textbuf = textbuf & "ADC_ExternalTrigInjecConv_T1_CC4);"
            Case 2
                textbuf = textbuf & "ADC_ExternalTrigInjecConv_T2_TRGO);"
            Case 3
                textbuf = textbuf & "ADC_ExternalTrigInjecConv_T2_CC1);"
            Case 4
                textbuf = textbuf & "ADC_ExternalTrigInjecConv_T3_CC4);"
            Case 5
                textbuf = textbuf & "ADC_ExternalTrigInjecConv_T4_TRGO);"
            Case 6
                textbuf = textbuf & "ADC_ExternalTrigInjecConv_Ext_IT15_TIM8_CC4);"
            Case 7
                textbuf = textbuf & "ADC_ExternalTrigInjecConv_None);"
            Case Else
                textbuf = "bug"
        End Select
        textbuf = textbuf & "//配置ADCx的外部触发启动注入组转换功能" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'FlagStatus  ADC_GetCalibrationStatus (ADC_TypeDef* ADCx) 
    '获取指定ADC的校准程序

#Region "Layout_ADC_GetCalibrationStatus"

    ''' <summary>
    ''' Shows the form for reading calibration status: only the ADC choice, plus a return label
    ''' telling the user which variable the generated code declares.
    ''' </summary>
    Sub Layout_ADC_GetCalibrationStatus()
        Name = New Label()
        Name.Text = "FlagStatus  ADC_GetCalibrationStatus (ADC_TypeDef *ADCx) " & vbCrLf &
        vbCrLf & "描述：获取指定ADC的校准程序"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)


        Return_Text = New Label()
        ' This return label has two lines, so it is given an explicit 530 by 30 size instead of
        ' the default single-line height.
        Return_Text.Text = "返回值：ADC校准的新状态（SET或者RESET）" & vbCrLf &
        "PS：生成代码中存在定义变量Status,可重新设定"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Emits a variable declaration followed by the call that assigns to it, so the status result
    ''' has somewhere to go.
    ''' </summary>
    Sub Creat_ADC_GetCalibrationStatus()
        ' The declaration ends with a line break and the assignment is left open, so with ADC1 the
        ' output is FlagStatus Status; on one line and Status = ADC_GetCalibrationStatus(ADC1); on
        ' the next.
        Dim textbuf As String = "FlagStatus Status;" & vbCrLf &
        "Status = ADC_GetCalibrationStatus("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1);"
        Else
            textbuf = textbuf & "ADC2);"
        End If
        textbuf = textbuf & "//获取指定ADC的校准程序" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'uint16_t  ADC_GetConversionValue (ADC_TypeDef* ADCx) 
    '返回最近一次ADCx规则组的转换结果

#Region "Layout_ADC_GetConversionValue"

    ''' <summary>
    ''' Shows the form for reading the latest regular-group result: ADC choice and a return label
    ''' naming the DataValue variable.
    ''' </summary>
    Sub Layout_ADC_GetConversionValue()
        Name = New Label()
        Name.Text = "uint16_t  ADC_GetConversionValue (ADC_TypeDef *ADCx) " & vbCrLf &
        vbCrLf & "描述：返回最近一次ADCx规则组的转换结果"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)


        Return_Text = New Label()
        Return_Text.Text = "返回值：转换结果" & vbCrLf &
        "PS：生成代码中存在定义变量DataValue,可重新设定"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_ADC_GetConversionValue()
        ' The result is stored in a u16 variable, matching the uint16_t return type in the
        ' displayed signature.
        Dim textbuf As String = "u16 DataValue;" & vbCrLf &
        "DataValue = ADC_GetConversionValue("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1);"
        Else
            textbuf = textbuf & "ADC2);"
        End If
        textbuf = textbuf & "//返回最近一次ADCx规则组的转换结果" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'uint32_t  ADC_GetDualModeConversionValue (void) 
    '返回最近一次双ADC模式下的转换结果

#Region "Layout_ADC_GetDualModeConversionValue"

    ''' <summary>
    ''' Shows the form for the dual-mode result call; the signature takes no ADC argument, yet the
    ''' layout still places the ADC radio group on the panel.
    ''' </summary>
    Sub Layout_ADC_GetDualModeConversionValue()
        Name = New Label()
        Name.Text = "uint32_t  ADC_GetDualModeConversionValue (void) " & vbCrLf &
        vbCrLf & "描述：返回最近一次双ADC模式下的转换结果"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)


        Return_Text = New Label()
        Return_Text.Text = "返回值：转换结果" & vbCrLf &
        "PS：生成代码中存在定义变量DataValue,可重新设定"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Emits fixed text: a u32 DataValue declaration and the argument-free call, without reading
    ''' any control, so the output is the same whatever the form shows.
    ''' </summary>
    Sub Creat_ADC_GetDualModeConversionValue()
        Dim textbuf As String = "u32 DataValue;" & vbCrLf &
        "DataValue = ADC_GetDualModeConversionValue();"
        textbuf = textbuf & "//返回最近一次双ADC模式下的转换结果" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'FlagStatus  ADC_GetFlagStatus (ADC_TypeDef* ADCx, uint8_t ADC_FLAG) 
    '检查制定ADC标志位置1与否
#Region "Layout_ADC_GetFlagStatus"

    ''' <summary>
    ''' Shows the form for testing a flag: ADC in Group1, the five flags in Group2, and a return
    ''' label naming the Status variable.
    ''' </summary>
    Sub Layout_ADC_GetFlagStatus()
        Name = New Label()
        Name.Text = "FlagStatus  ADC_GetFlagStatus (ADC_TypeDef *ADCx, uint8_t ADC_FLAG) " & vbCrLf &
        vbCrLf & "描述：检查制定ADC标志位置1与否"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：指定需检查的标志位"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("模拟看门狗标志位")
        ComboBox1.Items.Add("转换结束标志位")
        ComboBox1.Items.Add("注入组转换结束标志位")
        ComboBox1.Items.Add("注入组转换开始标志位")
        ComboBox1.Items.Add("规则组转换开始标志位")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.DropDownWidth = 300
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)


        Return_Text = New Label()
        Return_Text.Text = "返回值：状态" & vbCrLf &
        "PS：生成代码中存在定义变量Status,可重新设定"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Emits a FlagStatus declaration and an assignment from ADC_GetFlagStatus with the chosen ADC
    ''' and flag constant.
    ''' </summary>
    Sub Creat_ADC_GetFlagStatus()
        Dim textbuf As String = "FlagStatus Status;" & vbCrLf &
        "Status = ADC_GetFlagStatus("
        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        ' Same index-to-flag mapping as Creat_ADC_ClearFlag: 0 AWD, 1 EOC, 2 JEOC, 3 JSTRT, 4
        ' STRT; an index outside that range replaces the declaration and call with the marker
        ' text.
        Select Case ComboBox1.SelectedIndex
            Case 0
                textbuf = textbuf & "ADC_FLAG_AWD);"
            Case 1
                textbuf = textbuf & "ADC_FLAG_EOC);"
            Case 2
                textbuf = textbuf & "ADC_FLAG_JEOC);"
            Case 3
                textbuf = textbuf & "ADC_FLAG_JSTRT);"
            Case 4
                textbuf = textbuf & "ADC_FLAG_STRT);"
            Case Else
                textbuf = "bug"
        End Select
        textbuf = textbuf & "//检查制定ADC标志位置1与否" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'uint16_t  ADC_GetInjectedConversionValue (ADC_TypeDef* ADCx, uint8_t ADC_InjectedChannel) 
    '返回ADC指定注入通道的转换结果
#Region "Layout_ADC_GetInjectedConversionValue"

    ''' <summary>
    ''' Shows the form for reading one injected channel's result: ADC in Group1 and injected
    ''' channels 1 to 4 in Group2.
    ''' </summary>
    Sub Layout_ADC_GetInjectedConversionValue()
        Name = New Label()
        Name.Text = "uint16_t  ADC_GetInjectedConversionValue (ADC_TypeDef *ADCx, uint8_t ADC_InjectedChannel) " & vbCrLf &
        vbCrLf & "描述：返回ADC指定注入通道的转换结果"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：被转换的ADC注入通道"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("注入通道1")
        ComboBox1.Items.Add("注入通道2")
        ComboBox1.Items.Add("注入通道3")
        ComboBox1.Items.Add("注入通道4")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.DropDownWidth = 300
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：转换结果" & vbCrLf &
        "PS：生成代码中存在定义变量InjectedDataValue,可重新设定"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Emits a u16 InjectedDataValue declaration and an assignment from
    ''' ADC_GetInjectedConversionValue.
    ''' </summary>
    Sub Creat_ADC_GetInjectedConversionValue()
        Dim textbuf As String = "u16 InjectedDataValue;" & vbCrLf &
        "InjectedDataValue = ADC_GetInjectedConversionValue("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        ' Injected channels are numbered from 1, so the constant is index plus one: index 0 yields
        ' ADC_InjectedChannel_1 and index 3 yields ADC_InjectedChannel_4.
        Select Case ComboBox1.SelectedIndex
            Case 0
                textbuf = textbuf & "ADC_InjectedChannel_1);"
            Case 1
                textbuf = textbuf & "ADC_InjectedChannel_2);"
            Case 2
                textbuf = textbuf & "ADC_InjectedChannel_3);"
            Case 3
                textbuf = textbuf & "ADC_InjectedChannel_4);"
            Case Else
                textbuf = "bug"
        End Select
        textbuf = textbuf & "//返回ADC指定注入通道的转换结果" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'ITStatus  ADC_GetITStatus (ADC_TypeDef* ADCx, uint16_t ADC_IT) 
    '检查指定的ADC中断是否发生
#Region "Layout_ADC_GetITStatus"

    ''' <summary>
    ''' Shows the form for checking whether an interrupt occurred: ADC in Group1 and the three
    ''' interrupt sources in Group2.
    ''' </summary>
    Sub Layout_ADC_GetITStatus()
        Name = New Label()
        Name.Text = "ITStatus  ADC_GetITStatus (ADC_TypeDef *ADCx, uint16_t ADC_IT) " & vbCrLf &
        vbCrLf & "描述：检查指定的ADC中断是否发生"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：将要被检查指定ADC中断源"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("EOC中断屏蔽")
        ComboBox1.Items.Add("AWDOG中断屏蔽")
        ComboBox1.Items.Add("JEOC中断屏蔽")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.DropDownWidth = 300
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)


        Return_Text = New Label()
        Return_Text.Text = "返回值：状态" & vbCrLf &
        "PS：生成代码中存在定义变量Status,可重新设定"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Emits an ITStatus declaration and the ADC_GetITStatus assignment; the interrupt constant
    ''' follows the shared EOC, AWD, JEOC order.
    ''' </summary>
    Sub Creat_ADC_GetITStatus()
        Dim textbuf As String = "ITStatus Status;" & vbCrLf &
        "Status = ADC_GetITStatus("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        Select Case ComboBox1.SelectedIndex
            Case 0
                textbuf = textbuf & "ADC_IT_EOC);"
            Case 1
                textbuf = textbuf & "ADC_IT_AWD);"
            Case 2
                textbuf = textbuf & "ADC_IT_JEOC);"
            Case Else
                textbuf = "bug"
        End Select
        textbuf = textbuf & "//检查指定的ADC中断是否发生" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'FlagStatus  ADC_GetResetCalibrationStatus (ADC_TypeDef* ADCx) 
    '获取ADC重置校准寄存器的状态
#Region "Layout_ADC_GetResetCalibrationStatus"

    ''' <summary>
    ''' Shows the form for reading the reset-calibration status: only the ADC choice and a two-line
    ''' return label.
    ''' </summary>
    Sub Layout_ADC_GetResetCalibrationStatus()
        Name = New Label()
        Name.Text = "FlagStatus  ADC_GetResetCalibrationStatus (ADC_TypeDef *ADCx) " & vbCrLf &
        vbCrLf & "描述：获取ADC重置校准寄存器的状态"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)


        Return_Text = New Label()
        Return_Text.Text = "返回值：ADC重置校准寄存器的新状态（SET或者RESET）" & vbCrLf &
        "PS：生成代码中存在定义变量Status,可重新设定"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Emits a FlagStatus Status declaration and the ADC_GetResetCalibrationStatus assignment for
    ''' the chosen ADC.
    ''' </summary>
    Sub Creat_ADC_GetResetCalibrationStatus()
        Dim textbuf As String = "FlagStatus Status;" & vbCrLf &
        "Status = ADC_GetResetCalibrationStatus("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1);"
        Else
            textbuf = textbuf & "ADC2);"
        End If
        textbuf = textbuf & "//获取ADC重置校准寄存器的状态" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'FlagStatus  ADC_GetSoftwareStartConvStatus (ADC_TypeDef* ADCx) 
    '获取ADC软件转换启动状态
#Region "Layout_ADC_GetSoftwareStartConvStatus"

    ''' <summary>
    ''' Shows the form for reading the regular-group software-start status: ADC choice and return
    ''' label only.
    ''' </summary>
    Sub Layout_ADC_GetSoftwareStartConvStatus()
        Name = New Label()
        Name.Text = "FlagStatus  ADC_GetSoftwareStartConvStatus (ADC_TypeDef *ADCx) " & vbCrLf &
        vbCrLf & "描述：获取ADC软件转换启动状态"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Return_Text = New Label()
        Return_Text.Text = "返回值：ADC软件转换启动的新状态（SET或者RESET）" & vbCrLf &
        "PS：生成代码中存在定义变量Status,可重新设定"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Emits a FlagStatus Status declaration and the ADC_GetSoftwareStartConvStatus assignment.
    ''' </summary>
    Sub Creat_ADC_GetSoftwareStartConvStatus()
        Dim textbuf As String = "FlagStatus Status;" & vbCrLf &
        "Status = ADC_GetSoftwareStartConvStatus("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1);"
        Else
            textbuf = textbuf & "ADC2);"
        End If
        textbuf = textbuf & "//获取ADC软件转换启动状态" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'FlagStatus  ADC_GetSoftwareStartInjectedConvCmdStatus (ADC_TypeDef* ADCx) 
    '获取ADC注入组软件转换启动状态
#Region "Layout_ADC_GetSoftwareStartInjectedConvCmdStatus"

    ''' <summary>
    ''' Shows the form for reading the injected-group software-start status: ADC choice and return
    ''' label only.
    ''' </summary>
    Sub Layout_ADC_GetSoftwareStartInjectedConvCmdStatus()
        Name = New Label()
        Name.Text = "FlagStatus  ADC_GetSoftwareStartInjectedConvCmdStatus (ADC_TypeDef *ADCx) " & vbCrLf &
        vbCrLf & "描述：获取ADC注入组软件转换启动状态"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Return_Text = New Label()
        Return_Text.Text = "返回值：ADC注入组软件转换启动的新状态（SET或者RESET）" & vbCrLf &
        "PS：生成代码中存在定义变量Status,可重新设定"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Emits a FlagStatus Status declaration and the ADC_GetSoftwareStartInjectedConvCmdStatus
    ''' assignment.
    ''' </summary>
    Sub Creat_ADC_GetSoftwareStartInjectedConvCmdStatus()
        Dim textbuf As String = "FlagStatus Status;" & vbCrLf &
        "Status = ADC_GetSoftwareStartInjectedConvCmdStatus("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1);"
        Else
            textbuf = textbuf & "ADC2);"
        End If
        textbuf = textbuf & "//获取ADC注入组软件转换启动状态" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_Init (ADC_TypeDef* ADCx, ADC_InitTypeDef* ADC_InitStruct) 
    '根据ADC_InitStruct中指定的参数初始化外设ADCx的寄存器
#Region "Layout_ADC_Init"

    ''' <summary>
    ''' Builds the largest form in the module: ADC choice plus one wide Group2 holding six labelled
    ''' fields for the init structure. Creat_ADC_Init reads ComboBox1 to ComboBox5 and TextBox1 from
    ''' the instances created here.
    ''' </summary>
    Sub Layout_ADC_Init()
        Name = New Label()
        Name.Text = "void  ADC_Init (ADC_TypeDef *ADCx, ADC_InitTypeDef *ADC_InitStruct) " & vbCrLf &
        vbCrLf & "描述：根据ADC_InitStruct中指定的参数初始化外设ADCx的寄存器"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        ' Group2 is 530 by 120 here, twice the usual width and taller, to hold three rows of two
        ' fields; the return label at y=300 still clears it, since it ends at y=270.
        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(530, 120)
        Group2.Text = "参数2：外设ADC的配置信息"
        MainForm.Panel1.Controls.Add(Group2)

        Label1 = New Label()
        Label1.Text = "模式:"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)
        ' Ten modes, mapped by position to Case 0 to Case 9 in Creat_ADC_Init; index 0 is
        ' independent mode and is the default.
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("独立模式")
        ComboBox1.Items.Add("同步规则和同步注入模式")
        ComboBox1.Items.Add("同步规则模式和交替触发模式")
        ComboBox1.Items.Add("同步规则模式和快速交替模式")
        ComboBox1.Items.Add("同步注入模式和慢速交替模式")
        ComboBox1.Items.Add("同步注入模式")
        ComboBox1.Items.Add("同步规则模式")
        ComboBox1.Items.Add("快速交替模式")
        ComboBox1.Items.Add("慢速交替模式")
        ComboBox1.Items.Add("交替触发模式")
        ComboBox1.Location = New Point(45, 20)
        ComboBox1.Size = New Size(180, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Label2 = New Label()
        Label2.Text = "扫描转换模式:"
        Label2.Location = New Point(250, 23)
        Label2.AutoSize = True
        Group2.Controls.Add(Label2)
        ' Default index 1 selects single-channel, so a fresh form produces ADC_ScanConvMode =
        ' DISABLE.
        ComboBox2 = New ComboBox()
        ComboBox2.Items.Add("扫描模式(多通道)")
        ComboBox2.Items.Add("单次模式(单通道)")
        ComboBox2.Location = New Point(333, 20)
        ComboBox2.Size = New Size(130, 40)
        ComboBox2.SelectedIndex = 1
        ComboBox2.BackColor = My_Color
        Group2.Controls.Add(ComboBox2)

        Label3 = New Label()
        Label3.Text = "连续转换模式:"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)
        ' Index 0, continuous, is the default and produces ENABLE; index 1 produces DISABLE.
        ComboBox3 = New ComboBox()
        ComboBox3.Items.Add("连续模式")
        ComboBox3.Items.Add("单次模式")
        ComboBox3.Location = New Point(90, 50)
        ComboBox3.Size = New Size(80, 20)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = My_Color
        Group2.Controls.Add(ComboBox3)

        Label4 = New Label()
        Label4.Text = "外部触发选择:"
        Label4.Location = New Point(190, 53)
        Label4.AutoSize = True
        Group2.Controls.Add(Label4)
        ' Default index 7 is software start, so a fresh form produces ADC_ExternalTrigConv_None
        ' rather than a timer trigger.
        ComboBox4 = New ComboBox()
        ComboBox4.Items.Add("定时器1的捕获比较1作为转换外部触发")
        ComboBox4.Items.Add("定时器1的捕获比较2作为转换外部触发")
        ComboBox4.Items.Add("定时器2的捕获比较2作为转换外部触发")
        ComboBox4.Items.Add("定时器3的TRGO作为转换外部触发")
        ComboBox4.Items.Add("定时器4的捕获比较4作为转换外部触发")
        ComboBox4.Items.Add("外部中断线11事件作为转换外部触发")
        ComboBox4.Items.Add("定时器1的捕获比较3作为转换外部触发")
        ComboBox4.Items.Add("转换由软件而不是外部触发启动")
        ComboBox4.Location = New Point(273, 50)
        ComboBox4.Size = New Size(220, 20)
        ComboBox4.SelectedIndex = 7
        ComboBox4.BackColor = My_Color
        Group2.Controls.Add(ComboBox4)

        Label5 = New Label()
        Label5.Text = "数据对齐:"
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group2.Controls.Add(Label5)
        ' Index 0 gives right alignment and anything else gives left alignment.
        ComboBox5 = New ComboBox()
        ComboBox5.Items.Add("ADC数据右对齐")
        ComboBox5.Items.Add("ADC数据左对齐")
        ComboBox5.Location = New Point(70, 80)
        ComboBox5.Size = New Size(100, 20)
        ComboBox5.SelectedIndex = 0
        ComboBox5.BackColor = My_Color
        Group2.Controls.Add(ComboBox5)

        Label6 = New Label()
        Label6.Text = "规则转换通道数量(1-16):"
        Label6.Location = New Point(200, 83)
        Label6.AutoSize = True
        Group2.Controls.Add(Label6)
        ' Channel count text, defaulting to 1; the caption gives 1 to 16 but the value is copied
        ' into the output without a range check.
        TextBox1 = New TextBox()
        TextBox1.Text = "1"
        TextBox1.Location = New Point(350, 80)
        TextBox1.Width = 30
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Emits a complete init sequence: the structure declaration, one assignment per field in the
    ''' order Mode, ScanConvMode, ContinuousConvMode, ExternalTrigConv, DataAlign, NbrOfChannel, and
    ''' finally the ADC_Init call that passes the structure's address.
    ''' </summary>
    Sub Creat_ADC_Init()
        Dim textbuf As String = "ADC_InitTypeDef ADC_InitStructure;" & vbCrLf &
        "ADC_InitStructure.ADC_Mode = "
        ' Maps the mode list position to its constant; an index outside 0 to 9 replaces everything
        ' built so far with the marker text, and the later steps keep appending to it.
        Select Case ComboBox1.SelectedIndex
            Case 0
                textbuf = textbuf & "ADC_Mode_Independent;"
            Case 1
                textbuf = textbuf & "ADC_Mode_RegInjecSimult;"
            Case 2
                textbuf = textbuf & "ADC_Mode_RegSimult_AlterTrig;"
            Case 3
                textbuf = textbuf & "ADC_Mode_InjecSimult_FastInterl;"
            Case 4
                textbuf = textbuf & "ADC_Mode_InjecSimult_SlowInterl;"
            Case 5
                textbuf = textbuf & "ADC_Mode_InjecSimult;"
            Case 6
                textbuf = textbuf & "ADC_Mode_RegSimult;"
            Case 7
                textbuf = textbuf & "ADC_Mode_FastInterl;"
            Case 8
                textbuf = textbuf & "ADC_Mode_SlowInterl;"
            Case 9
                textbuf = textbuf & "ADC_Mode_AlterTrig;"
            Case Else
                textbuf = "bug"
        End Select
        ' Each field line ends with a C comment holding the combo box's visible Chinese text, so
        ' the generated code documents the choice made for that field.
        textbuf = textbuf & "//" & ComboBox1.Text & vbCrLf &
            "ADC_InitStructure.ADC_ScanConvMode = "
        ' Index 0 of ComboBox2 is multi-channel scan and yields ENABLE; with the default index 1
        ' the line reads ADC_InitStructure.ADC_ScanConvMode = DISABLE; followed by the item text
        ' as a comment.
        If ComboBox2.SelectedIndex = 0 Then
            textbuf = textbuf & "ENABLE;"
        Else
            textbuf = textbuf & "DISABLE;"
        End If
        textbuf = textbuf & "//" & ComboBox2.Text & vbCrLf &
            "ADC_InitStructure.ADC_ContinuousConvMode = "
        If ComboBox3.SelectedIndex = 0 Then
            textbuf = textbuf & "ENABLE;"
        Else
            textbuf = textbuf & "DISABLE;"
        End If
        textbuf = textbuf & "//" & ComboBox3.Text & vbCrLf &
            "ADC_InitStructure.ADC_ExternalTrigConv = "
        ' Maps the eight trigger choices by position; index 5 yields
        ' ADC_ExternalTrigConv_Ext_IT11_TIM8_TRGO and index 7 yields ADC_ExternalTrigConv_None.
        Select Case ComboBox4.SelectedIndex
            Case 0
                textbuf = textbuf & "ADC_ExternalTrigConv_T1_CC1;"
            Case 1
                textbuf = textbuf & "ADC_ExternalTrigConv_T1_CC2;"
            Case 2
                textbuf = textbuf & "ADC_ExternalTrigConv_T2_CC2;"
            Case 3
                textbuf = textbuf & "ADC_ExternalTrigConv_T3_TRGO;"
            Case 4
                textbuf = textbuf & "ADC_ExternalTrigConv_T4_CC4;"
            Case 5
                textbuf = textbuf & "ADC_ExternalTrigConv_Ext_IT11_TIM8_TRGO;"
            Case 6
                textbuf = textbuf & "ADC_ExternalTrigConv_T1_CC3;"
            Case 7
                textbuf = textbuf & "ADC_ExternalTrigConv_None;"
            Case Else
                textbuf = "bug"
        End Select
        textbuf = textbuf & "//" & ComboBox4.Text & vbCrLf &
            "ADC_InitStructure.ADC_DataAlign = "

        ' Only two alignments exist, so a plain If chooses between them with no marker branch.
        If ComboBox5.SelectedIndex = 0 Then
            textbuf = textbuf & "ADC_DataAlign_Right;"
        Else
            textbuf = textbuf & "ADC_DataAlign_Left;"
        End If
        textbuf = textbuf & "//" & ComboBox5.Text & vbCrLf &
            "ADC_InitStructure.ADC_NbrOfChannel = "
        ' The channel count is inserted as typed, so a value of 3 gives
        ' ADC_InitStructure.ADC_NbrOfChannel = 3; and an empty box leaves nothing after the equals
        ' sign.
        textbuf = textbuf & TextBox1.Text & ";//规则转换的ADC的通道数目,取值范围为1-16"

        ' The ADC_Init call comes last so that every field of the structure has been assigned
        ' before it is passed in.
        textbuf = textbuf & vbCrLf & "ADC_Init("
        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        textbuf = textbuf & "&ADC_InitStructure);//初始化配置" & vbCrLf

        ' The whole multi-line block is appended in one step, followed by the usual empty line.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_InjectedChannelConfig (ADC_TypeDef* ADCx, uint8_t ADC_Channel, uint8_t Rank, uint8_t ADC_SampleTime) 
    '设置指定ADC的注入组通道,设置它们的转化顺序和采样时间
#Region "Layout_ADC_InjectedChannelConfig"

    ''' <summary>
    ''' Shows the form for configuring one injected channel: ADC in Group1, channel in Group2, rank
    ''' in Group3 and sample time in Group4. Creat_ADC_InjectedChannelConfig reads ComboBox1 to
    ''' ComboBox3 from here.
    ''' </summary>
    Sub Layout_ADC_InjectedChannelConfig()
        Name = New Label()
        Name.Text = "void  ADC_InjectedChannelConfig (ADC_TypeDef *ADCx, uint8_t ADC_Channel, uint8_t Rank, uint8_t ADC_SampleTime) " & vbCrLf &
        vbCrLf & "描述：设置指定ADC的注入组通道,设置它们的转化顺序和采样时间"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：设置的ADC通道"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ' As in the other channel lists, items are added for 0 to 17 so the index equals the
        ' channel number used in the constant name.
        For u As Byte = 0 To 17
            ComboBox1.Items.Add("ADC通道" & u)
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(80, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Group3 = New GroupBox()
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：规则组采样顺序"
        MainForm.Panel1.Controls.Add(Group3)
        ' Ranks are offered as the strings 1 to 4 and are later copied by their text, not their
        ' index.
        ComboBox2 = New ComboBox()
        ComboBox2.Items.Add("1")
        ComboBox2.Items.Add("2")
        ComboBox2.Items.Add("3")
        ComboBox2.Items.Add("4")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(30, 20)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group3.Controls.Add(ComboBox2)

        Group4 = New GroupBox()
        Group4.Location = New Point(10, 270)
        Group4.Size = New Size(270, 50)
        Group4.Text = "参数4：ADC通道的采样时间值"
        MainForm.Panel1.Controls.Add(Group4)
        ' Eight sample times in ascending order, matching Case 0 to Case 7 in both channel-config
        ' Creat_ methods; the same list appears in Layout_ADC_RegularChannelConfig.
        ComboBox3 = New ComboBox()
        ComboBox3.Items.Add("1.5周期")
        ComboBox3.Items.Add("7.5周期")
        ComboBox3.Items.Add("13.5周期")
        ComboBox3.Items.Add("28.5周期")
        ComboBox3.Items.Add("41.5周期")
        ComboBox3.Items.Add("55.5周期")
        ComboBox3.Items.Add("71.5周期")
        ComboBox3.Items.Add("239.5周期")
        ComboBox3.Location = New Point(6, 20)
        ComboBox3.Size = New Size(80, 20)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = My_Color
        Group4.Controls.Add(ComboBox3)

        ' Placed at y=330 instead of 300, because Group4 here spans y=270 to 320.
        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 330)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_InjectedChannelConfig call built from the ADC, the channel index, the rank
    ''' text and the sample-time constant.
    ''' </summary>
    Sub Creat_ADC_InjectedChannelConfig()
        Dim textbuf As String = "ADC_InjectedChannelConfig("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        ' The channel comes from the index and the rank from the text, so channel index 5 with
        ' rank 2 gives ADC_Channel_5, 2, and the sample-time constant follows.
        textbuf = textbuf & "ADC_Channel_" & ComboBox1.SelectedIndex & ", " & ComboBox2.Text & ", "
        ' Index 0 yields ADC_SampleTime_1Cycles5 and index 7 yields ADC_SampleTime_239Cycles5; any
        ' other index replaces the built text with the marker.
        Select Case ComboBox3.SelectedIndex
            Case 0
                textbuf = textbuf & "ADC_SampleTime_1Cycles5);"
            Case 1
                textbuf = textbuf & "ADC_SampleTime_7Cycles5);"
            Case 2
                textbuf = textbuf & "ADC_SampleTime_13Cycles5);"
            Case 3
                textbuf = textbuf & "ADC_SampleTime_28Cycles5);"
            Case 4
                textbuf = textbuf & "ADC_SampleTime_41Cycles5);"
            Case 5
                textbuf = textbuf & "ADC_SampleTime_55Cycles5);"
            Case 6
                textbuf = textbuf & "ADC_SampleTime_71Cycles5);"
            Case 7
                textbuf = textbuf & "ADC_SampleTime_239Cycles5);"
            Case Else
                textbuf = "bug"
        End Select
        textbuf = textbuf & "//设置指定ADC的注入组通道,设置它们的转化顺序和采样时间" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_InjectedDiscModeCmd (ADC_TypeDef* ADCx, FunctionalState NewState) 
    '使能或者失能指定ADC的注入组间断模式
#Region "Layout_ADC_InjectedDiscModeCmd"

    ''' <summary>
    ''' Shows the form for injected-group discontinuous mode: ADC in Group1 and ENABLE/DISABLE in
    ''' Group2.
    ''' </summary>
    Sub Layout_ADC_InjectedDiscModeCmd()
        Name = New Label()
        Name.Text = "void  ADC_InjectedDiscModeCmd (ADC_TypeDef *ADCx, FunctionalState NewState) " & vbCrLf &
        vbCrLf & "描述：使能或者失能指定ADC的注入组间断模式"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：ADC注入组通道上间断模式的新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_InjectedDiscModeCmd call; index 0 of ComboBox1 gives ENABLE and every other
    ''' index gives DISABLE.
    ''' </summary>
    Sub Creat_ADC_InjectedDiscModeCmd()
        Dim textbuf As String = "ADC_InjectedDiscModeCmd("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        If ComboBox1.SelectedIndex = 0 Then
            textbuf = textbuf & "ENABLE);"
        Else
            textbuf = textbuf & "DISABLE);"
        End If
        textbuf = textbuf & "//使能或者失能指定ADC的注入组间断模式" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_InjectedSequencerLengthConfig (ADC_TypeDef* ADCx, uint8_t Length) 
    '设置注入组通道的转换序列长度
#Region "Layout_ADC_InjectedSequencerLengthConfig"

    ''' <summary>
    ''' Shows the form for the injected sequence length: ADC in Group1 and lengths 1 to 4 in Group2.
    ''' </summary>
    Sub Layout_ADC_InjectedSequencerLengthConfig()
        Name = New Label()
        Name.Text = "void  ADC_InjectedSequencerLengthConfig (ADC_TypeDef *ADCx, uint8_t Length) " & vbCrLf &
        vbCrLf & "描述：设置注入组通道的转换序列长度"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：序列长度"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("1")
        ComboBox1.Items.Add("2")
        ComboBox1.Items.Add("3")
        ComboBox1.Items.Add("4")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_ADC_InjectedSequencerLengthConfig()
        Dim textbuf As String = "ADC_InjectedSequencerLengthConfig("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        ' The length is copied from the combo box's text rather than mapped from the index, so
        ' whatever text the box shows ends up as the argument.
        textbuf = textbuf & ComboBox1.Text & ");"
        textbuf = textbuf & "//设置注入组通道的转换序列长度" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_ITConfig (ADC_TypeDef* ADCx, uint16_t ADC_IT, FunctionalState NewState) 
    '使能或者失能指定的ADC的中断
#Region "Layout_ADC_ITConfig"

    ''' <summary>
    ''' Shows the form for enabling or disabling one interrupt: ADC in Group1, interrupt source in
    ''' Group2 and ENABLE/DISABLE in Group3, the only Cmd-style form with two combo boxes.
    ''' </summary>
    Sub Layout_ADC_ITConfig()
        Name = New Label()
        Name.Text = "void  ADC_ITConfig (ADC_TypeDef *ADCx, uint16_t ADC_IT, FunctionalState NewState) " & vbCrLf &
        vbCrLf & "描述：使能或者失能指定的ADC的中断"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：ADC中断源"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("EOC中断屏蔽")
        ComboBox1.Items.Add("AWDOG中断屏蔽")
        ComboBox1.Items.Add("JEOC中断屏蔽")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Group3 = New GroupBox()
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：ADC中断的新状态"
        MainForm.Panel1.Controls.Add(Group3)
        ComboBox2 = New ComboBox()
        ComboBox2.Items.Add("使能(ENABLE)")
        ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(258, 20)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group3.Controls.Add(ComboBox2)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_ITConfig call; the interrupt constant and state are appended in turn, with
    ''' the source case supplying the separating comma and space.
    ''' </summary>
    Sub Creat_ADC_ITConfig()
        Dim textbuf As String = "ADC_ITConfig("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        ' Same EOC, AWD, JEOC order as the other interrupt forms; an index outside 0 to 2 replaces
        ' the buffer with the marker, after which the state and comment are still appended.
        Select Case ComboBox1.SelectedIndex
            Case 0
                textbuf = textbuf & "ADC_IT_EOC, "
            Case 1
                textbuf = textbuf & "ADC_IT_AWD , "
            Case 2
                textbuf = textbuf & "ADC_IT_JEOC, "
            Case Else
                textbuf = "bug"
        End Select
        ' The new state comes from ComboBox2, not ComboBox1, because ComboBox1 holds the interrupt
        ' source on this form.
        If ComboBox2.SelectedIndex = 0 Then
            textbuf = textbuf & "ENABLE);"
        Else
            textbuf = textbuf & "DISABLE);"
        End If
        textbuf = textbuf & "//使能或者失能指定的ADC的中断" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_RegularChannelConfig (ADC_TypeDef* ADCx, uint8_t ADC_Channel, uint8_t Rank, uint8_t ADC_SampleTime) 
    '设置指定ADC的规则组通道,设置它们的转化顺序和采样时间
#Region "Layout_ADC_RegularChannelConfig"

    ''' <summary>
    ''' Shows the form for configuring one regular channel: ADC, channel, rank and sample time in
    ''' Group1 to Group4. Unlike the injected form, ranks run from 1 to 16.
    ''' </summary>
    Sub Layout_ADC_RegularChannelConfig()
        Name = New Label()
        Name.Text = "void  ADC_RegularChannelConfig (ADC_TypeDef *ADCx, uint8_t ADC_Channel, uint8_t Rank, uint8_t ADC_SampleTime) " & vbCrLf &
        vbCrLf & "描述：设置指定ADC的规则组通道,设置它们的转化顺序和采样时间"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：设置的ADC通道"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        For u As Byte = 0 To 17
            ComboBox1.Items.Add("ADC通道" & u)
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(80, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Group3 = New GroupBox()
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：规则组采样顺序"
        MainForm.Panel1.Controls.Add(Group3)
        ComboBox2 = New ComboBox()
        ' Items are added as Byte values 1 to 16; the combo box shows them as numbers, and the
        ' Creat_ method reads that displayed text as the rank.
        For u As Byte = 1 To 16
            ComboBox2.Items.Add(u)
        Next
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(30, 20)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group3.Controls.Add(ComboBox2)

        Group4 = New GroupBox()
        Group4.Location = New Point(10, 270)
        Group4.Size = New Size(270, 50)
        Group4.Text = "参数4：ADC通道的采样时间值"
        MainForm.Panel1.Controls.Add(Group4)
        ComboBox3 = New ComboBox()
        ComboBox3.Items.Add("1.5周期")
        ComboBox3.Items.Add("7.5周期")
        ComboBox3.Items.Add("13.5周期")
        ComboBox3.Items.Add("28.5周期")
        ComboBox3.Items.Add("41.5周期")
        ComboBox3.Items.Add("55.5周期")
        ComboBox3.Items.Add("71.5周期")
        ComboBox3.Items.Add("239.5周期")
        ComboBox3.Location = New Point(6, 20)
        ComboBox3.Size = New Size(80, 20)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = My_Color
        Group4.Controls.Add(ComboBox3)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 330)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_RegularChannelConfig call assembled the same way as the injected channel
    ''' call.
    ''' </summary>
    Sub Creat_ADC_RegularChannelConfig()
        Dim textbuf As String = "ADC_RegularChannelConfig("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        ' For example, channel index 17 with rank 16 produces ADC_Channel_17, 16, before the
        ' sample-time constant is appended.
        textbuf = textbuf & "ADC_Channel_" & ComboBox1.SelectedIndex & ", " & ComboBox2.Text & ", "
        Select Case ComboBox3.SelectedIndex
            Case 0
                textbuf = textbuf & "ADC_SampleTime_1Cycles5);"
            Case 1
                textbuf = textbuf & "ADC_SampleTime_7Cycles5);"
            Case 2
                textbuf = textbuf & "ADC_SampleTime_13Cycles5);"
            Case 3
                textbuf = textbuf & "ADC_SampleTime_28Cycles5);"
            Case 4
                textbuf = textbuf & "ADC_SampleTime_41Cycles5);"
            Case 5
                textbuf = textbuf & "ADC_SampleTime_55Cycles5);"
            Case 6
                textbuf = textbuf & "ADC_SampleTime_71Cycles5);"
            Case 7
                textbuf = textbuf & "ADC_SampleTime_239Cycles5);"
            Case Else
                textbuf = "bug"
        End Select
        textbuf = textbuf & "//设置指定ADC的规则组通道,设置它们的转化顺序和采样时间" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_ResetCalibration (ADC_TypeDef* ADCx) 
    '重置指定的ADC的校准寄存器
#Region "Layout_ADC_ResetCalibration"

    ''' <summary>
    ''' Shows only the ADC choice, because resetting the calibration register takes no other
    ''' argument.
    ''' </summary>
    Sub Layout_ADC_ResetCalibration()
        Name = New Label()
        Name.Text = "void  ADC_ResetCalibration (ADC_TypeDef *ADCx) " & vbCrLf &
        vbCrLf & "描述：重置指定的ADC的校准寄存器"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_ResetCalibration call for the chosen ADC, with the call closed right after
    ''' the ADC name.
    ''' </summary>
    Sub Creat_ADC_ResetCalibration()
        Dim textbuf As String = "ADC_ResetCalibration("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1);"
        Else
            textbuf = textbuf & "ADC2);"
        End If
        textbuf = textbuf & "//重置指定的ADC的校准寄存器" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_SetInjectedOffset (ADC_TypeDef* ADCx, uint8_t ADC_InjectedChannel, uint16_t Offset) 
    '设置注入组通道的转换偏移值
#Region "Layout_ADC_SetInjectedOffset"

    ''' <summary>
    ''' Shows the form for an injected channel's offset: ADC in Group1, injected channel 1 to 4 in
    ''' Group2 and a 12-bit offset text box in Group3.
    ''' </summary>
    Sub Layout_ADC_SetInjectedOffset()
        Name = New Label()
        Name.Text = "void  ADC_SetInjectedOffset (ADC_TypeDef *ADCx, uint8_t ADC_InjectedChannel, uint16_t Offset) " & vbCrLf &
        vbCrLf & "描述：设置注入组通道的转换偏移值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：转换偏移值的ADC注入通道"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("注入通道1 ")
        ComboBox1.Items.Add("注入通道2")
        ComboBox1.Items.Add("注入通道3")
        ComboBox1.Items.Add("注入通道4")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 80)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Group3 = New GroupBox()
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：转换偏移值(12位)"
        MainForm.Panel1.Controls.Add(Group3)
        ' Defaults to the C literal 0x100; the caption mentions 12 bits, but the text is copied
        ' without any range check.
        TextBox1 = New TextBox()
        TextBox1.Text = "0x100"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group3.Controls.Add(TextBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_SetInjectedOffset call built from the ADC, the injected channel constant and
    ''' the offset text.
    ''' </summary>
    Sub Creat_ADC_SetInjectedOffset()
        Dim textbuf As String = "ADC_SetInjectedOffset("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        ' Each case appends the channel constant with a trailing comma and space, so index 0
        ' followed by the default offset gives ADC_InjectedChannel_1, 0x100);
        Select Case ComboBox1.SelectedIndex
            Case 0
                textbuf = textbuf & "ADC_InjectedChannel_1, "
            Case 1
                textbuf = textbuf & "ADC_InjectedChannel_2, "
            Case 2
                textbuf = textbuf & "ADC_InjectedChannel_3, "
            Case 3
                textbuf = textbuf & "ADC_InjectedChannel_4, "
            Case Else
                textbuf = "bug"
        End Select
        textbuf = textbuf & TextBox1.Text & ");"
        textbuf = textbuf & "//设置注入组通道的转换偏移值" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_SoftwareStartConvCmd (ADC_TypeDef* ADCx, FunctionalState NewState) 
    '使能或者失能指定的ADC的软件转换启动功能
#Region "Layout_ADC_SoftwareStartConvCmd"

    ''' <summary>
    ''' Shows the form for the regular-group software start switch: ADC in Group1 and ENABLE/DISABLE
    ''' in Group2.
    ''' </summary>
    Sub Layout_ADC_SoftwareStartConvCmd()
        Name = New Label()
        Name.Text = "void  ADC_SoftwareStartConvCmd (ADC_TypeDef *ADCx, FunctionalState NewState) " & vbCrLf &
        vbCrLf & "描述：使能或者失能指定的ADC的软件转换启动功能"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：ADC的软件转换启动新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_SoftwareStartConvCmd call; only index 0 of ComboBox1 produces ENABLE.
    ''' </summary>
    Sub Creat_ADC_SoftwareStartConvCmd()
        Dim textbuf As String = "ADC_SoftwareStartConvCmd("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        If ComboBox1.SelectedIndex = 0 Then
            textbuf = textbuf & "ENABLE);"
        Else
            textbuf = textbuf & "DISABLE);"
        End If
        textbuf = textbuf & "//使能或者失能指定的ADC的软件转换启动功能" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_SoftwareStartInjectedConvCmd (ADC_TypeDef* ADCx, FunctionalState NewState) 
    '使能或者失能ADCx软件启动注入组转换功能
#Region "Layout_ADC_SoftwareStartInjectedConvCmd"

    ''' <summary>
    ''' Shows the form for the injected-group software start switch, using the same two controls as
    ''' the regular-group form.
    ''' </summary>
    Sub Layout_ADC_SoftwareStartInjectedConvCmd()
        Name = New Label()
        Name.Text = "void  ADC_SoftwareStartInjectedConvCmd (ADC_TypeDef *ADCx, FunctionalState NewState) " & vbCrLf &
        vbCrLf & "描述：使能或者失能ADCx软件启动注入组转换功能"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox()
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：ADC软件触发启动注入转换的新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_SoftwareStartInjectedConvCmd call for the chosen ADC and state.
    ''' </summary>
    Sub Creat_ADC_SoftwareStartInjectedConvCmd()
        Dim textbuf As String = "ADC_SoftwareStartInjectedConvCmd("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1,"
        Else
            textbuf = textbuf & "ADC2,"
        End If
        If ComboBox1.SelectedIndex = 0 Then
            textbuf = textbuf & "ENABLE);"
        Else
            textbuf = textbuf & "DISABLE);"
        End If
        textbuf = textbuf & "//使能或者失能ADCx软件启动注入组转换功能" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_StartCalibration (ADC_TypeDef* ADCx) 
    '开始指定ADC的校准状态
#Region "Layout_ADC_StartCalibration"

    ''' <summary>
    ''' Shows only the ADC choice, because starting calibration takes no other argument.
    ''' </summary>
    Sub Layout_ADC_StartCalibration()
        Name = New Label()
        Name.Text = "void  ADC_StartCalibration (ADC_TypeDef *ADCx) " & vbCrLf &
        vbCrLf & "描述：开始指定ADC的校准状态"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择ADC"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton()
        RadioBtn1.Checked = True
        RadioBtn1.Text = "ADC1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "ADC2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_StartCalibration call for the chosen ADC.
    ''' </summary>
    Sub Creat_ADC_StartCalibration()
        Dim textbuf As String = "ADC_StartCalibration("

        If RadioBtn1.Checked = True Then
            textbuf = textbuf & "ADC1);"
        Else
            textbuf = textbuf & "ADC2);"
        End If
        textbuf = textbuf & "//开始指定ADC的校准状态" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_StructInit (ADC_InitTypeDef* ADC_InitStruct) 
    '把ADC_InitStruct中的每一个参数按缺省值填入
#Region "Layout_ADC_StructInit"

    ''' <summary>
    ''' Shows the signature and a read-only list of the structure defaults; there are no inputs, so
    ''' Creat_ADC_StructInit reads no controls.
    ''' </summary>
    Sub Layout_ADC_StructInit()
        Name = New Label()
        Name.Text = "void  ADC_StructInit (ADC_InitTypeDef *ADC_InitStruct) " & vbCrLf &
        vbCrLf & "描述：把ADC_InitStruct中的每一个参数按缺省值填入"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        ' Label1 shows all six field defaults as one multi-line text; AutoSize lets it grow to fit
        ' the lines.
        Label1 = New Label()
        Label1.Text = "ADC_InitStruct缺省值如下：" & vbCrLf &
        "ADC_Mode = ADC_Mode_Independent" & vbCrLf &
        "ADC_ScanConvMode = DISABLE" & vbCrLf &
        "ADC_ContinuousConvMode = DISABLE" & vbCrLf &
        "ADC_ExternalTrigConv = ADC_ExternalTrigConv_T1_CC1" & vbCrLf &
         "ADC_DataAlign = ADC_DataAlign_Right" & vbCrLf &
         "ADC_NbrOfChannel = 1"
        Label1.Location = New Point(10, 90)
        Label1.AutoSize = True
        MainForm.Panel1.Controls.Add(Label1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Emits fixed text: a structure declaration followed by the ADC_StructInit call on its
    ''' address.
    ''' </summary>
    Sub Creat_ADC_StructInit()
        Dim textbuf As String = "ADC_InitTypeDef ADC_InitStructure;" & vbCrLf &
        "ADC_StructInit(&ADC_InitStructure);"
        textbuf = textbuf & "//把ADC_InitStruct中的每一个参数按缺省值填入" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region

    'void  ADC_TempSensorVrefintCmd (FunctionalState NewState) 
    '使能或者失能温度传感器和内部参考电压通道
#Region "Layout_ADC_TempSensorVrefintCmd"
    ''' <summary>
    ''' Shows a single ENABLE/DISABLE choice, because the temperature sensor and reference voltage
    ''' switch takes no ADC argument; no ADC radio group is created.
    ''' </summary>
    Sub Layout_ADC_TempSensorVrefintCmd()
        Name = New Label()
        Name.Text = "void  ADC_TempSensorVrefintCmd (FunctionalState NewState) " & vbCrLf &
        vbCrLf & "描述：使能或者失能温度传感器和内部参考电压通道"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        ' Group2 sits at y=90, the slot the other forms use for Group1, since there is no ADC
        ' group above it.
        Group2 = New GroupBox()
        Group2.Location = New Point(10, 90)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数1：温度传感器和内部参考电压通道新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 80)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Appends one ADC_TempSensorVrefintCmd call; index 0 of ComboBox1 gives ENABLE, any other
    ''' index gives DISABLE, and no ADC choice is read.
    ''' </summary>
    Sub Creat_ADC_TempSensorVrefintCmd()
        Dim textbuf As String = "ADC_TempSensorVrefintCmd("

        If ComboBox1.SelectedIndex = 0 Then
            textbuf = textbuf & "ENABLE);"
        Else
            textbuf = textbuf & "DISABLE);"
        End If
        textbuf = textbuf & "//使能或者失能温度传感器和内部参考电压通道" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & textbuf & vbCrLf
    End Sub
#End Region
End Module

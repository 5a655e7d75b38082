''' <summary>
''' Builds a parameter form for each routine of a DAC peripheral library on MainForm.Panel1, then
''' turns the chosen values into C code that is appended to MainForm.TextBox1. Each routine comes as
''' a pair of methods. A Layout_ method creates fresh controls, stores them in the module-level
''' fields and adds them to the panel. The matching Creat_ method later reads those same fields to
''' build the text. All pairs share the fields Name, Group1–Group4, RadioBtn1/2, ComboBox1–4 and
''' TextBox1/2, so a Creat_ method is only meaningful right after its own Layout_ method; any other
''' layout reassigns the fields and gives the same index a different meaning. The Layout_ methods
''' only add controls to the panel and never remove any, and the Creat_ methods only append to the
''' output, never replacing what is already there.
''' </summary>
Module Code_DAC

    Private Label5 As Label = New Label
    Private Label6 As Label = New Label
    Private Label7 As Label = New Label
    Private Label8 As Label = New Label
    Private Label9 As Label = New Label
    Private Label10 As Label = New Label
    Private Label11 As Label = New Label
    ''' <summary>
    ''' Built only by the dual-channel data form, where it holds the third parameter in the slot at
    ''' y=210.
    ''' </summary>
    Private Group4 As GroupBox = New GroupBox
    Private ComboBox5 As ComboBox = New ComboBox
    Private ComboBox6 As ComboBox = New ComboBox
    Private ComboBox7 As ComboBox = New ComboBox
    Private ComboBox8 As ComboBox = New ComboBox
    Private ComboBox9 As ComboBox = New ComboBox
    Private ComboBox10 As ComboBox = New ComboBox
    Private TextBox3 As TextBox = New TextBox
    Private TextBox4 As TextBox = New TextBox
    Private TextBox5 As TextBox = New TextBox
    Private TextBox6 As TextBox = New TextBox

#Region "DAC_Cmd"
    ''' <summary>
    ''' Caption label holding the C prototype and a one-line description. Every Layout_ method
    ''' replaces it with a new Label, so the field refers to the most recently built form.
    ''' </summary>
    Private Name As Label = New Label
    ''' <summary>
    ''' Label describing the return value, placed at y=300 so it sits below the lowest parameter
    ''' slot (y=210) used by any form here.
    ''' </summary>
    Private Return_Text As Label = New Label
    ''' <summary>
    ''' Container for the two channel radio buttons. Putting both in one GroupBox is what makes them
    ''' mutually exclusive, so exactly one channel is chosen once RadioBtn1 starts checked.
    ''' </summary>
    Private Group1 As GroupBox = New GroupBox
    Private RadioBtn1 As RadioButton = New RadioButton
    Private RadioBtn2 As RadioButton = New RadioButton
    ''' <summary>
    ''' Holds the second parameter in most forms. It holds the first parameter when the routine has
    ''' no channel argument, as in DAC_DualSoftwareTriggerCmd and the data setters, and moves up to
    ''' y=90 in that case.
    ''' </summary>
    Private Group2 As GroupBox = New GroupBox
    ''' <summary>
    ''' What this combo means depends on the last layout built: new state here, trigger source in
    ''' DAC_Init, data alignment in the data setters, wave type in DAC_WaveGenerationCmd. Each
    ''' Creat_ method decodes it purely by index, so item order is the contract between the two
    ''' methods of a pair.
    ''' </summary>
    Private ComboBox1 As ComboBox = New ComboBox
    ''' <summary>
    ''' Builds the DAC_Cmd form with the channel radios at y=90 and the state combo at y=150, each
    ''' in a 270-wide group. The fields are reassigned to these new controls, which is what
    ''' Creat_DAC_Cmd reads.
    ''' </summary>
    Public Sub Layout_DAC_Cmd()
        Name = New Label
        ' The prototype, a blank line, then the description; the 530x80 size leaves room for the
        ' text to wrap.
        Name.Text = "void  DAC_Cmd (uint32_t DAC_Channel, FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：使能或失能指定的 DAC 通道"
        Name.Location = New Drawing.Point(10, 10)
        Name.Size = New Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New Drawing.Point(10, 90)
        Group1.Size = New Drawing.Size(270, 50)
        Group1.Text = "参数1：DAC通道选择"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton
        ' Preselecting channel 1 means the generated call always names a channel even if the user
        ' changes nothing.
        RadioBtn1.Checked = True
        RadioBtn1.Text = "通道1"
        RadioBtn1.Location = New Drawing.Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "通道2"
        RadioBtn2.Location = New Drawing.Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group2 = New GroupBox
        Group2.Location = New Drawing.Point(10, 150)
        Group2.Size = New Drawing.Size(270, 50)
        Group2.Text = "参数2：新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ' Index 0 is decoded as ENABLE and any other index as DISABLE, so ENABLE must stay first
        ' in this list.
        ComboBox1.Items.Add("使能(ENABLE)") : ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Drawing.Point(6, 20)
        ComboBox1.Size = New Drawing.Size(258, 50)
        ' Selecting index 0 up front makes ENABLE the default output.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Builds one C statement from the current radios and combo, then appends it. For example,
    ''' channel 2 with the second combo item gives DAC_Cmd(DAC_Channel_2,DISABLE); followed by a //
    ''' comment carrying the description.
    ''' </summary>
    Public Sub Creat_DAC_Cmd()
        Dim Str_Name As String = "DAC_Cmd("
        ' Only RadioBtn1 is tested; because the pair is exclusive, an unchecked RadioBtn1 stands
        ' for channel 2.
        If RadioBtn1.Checked Then
            Str_Name = Str_Name & "DAC_Channel_1,"
        Else
            Str_Name = Str_Name & "DAC_Channel_2,"
        End If
        If ComboBox1.SelectedIndex = 0 Then
            Str_Name = Str_Name & "ENABLE);"
        Else
            Str_Name = Str_Name & "DISABLE);"
        End If
        ' The trailing // comment repeats the description from the caption, so the generated C
        ' explains itself.
        Str_Name = Str_Name & "//" & "使能或失能指定的 DAC 通道" & vbCrLf
        ' Str_Name already ends in a line break, and the extra vbCrLf leaves a blank line between
        ' successive snippets in the output box.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Str_Name & vbCrLf
    End Sub
#End Region

#Region "DAC_DeInit"
    ''' <summary>
    ''' DAC_DeInit takes no arguments, so only the caption and return labels are built. Group1, the
    ''' radios and ComboBox1 keep whatever the previous layout put in them, and Creat_DAC_DeInit
    ''' never reads them.
    ''' </summary>
    Public Sub Layout_DAC_DeInit()
        Name = New Label
        Name.Text = "void  DAC_DeInit (void) " & vbCrLf & vbCrLf & "描述：将 DAC 部件的寄存器复位为默认值"
        Name.Location = New Drawing.Point(10, 10)
        Name.Size = New Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Emits a fixed statement; the output does not depend on any control.
    ''' </summary>
    Public Sub Creat_DAC_DeInit()
        Dim Str_Name As String = "DAC_DeInit();"
        Str_Name = Str_Name & "//将 DAC 部件的寄存器复位为默认值" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Str_Name & vbCrLf
    End Sub
#End Region

#Region "DAC_DMACmd"
    ''' <summary>
    ''' Same controls at the same positions as the DAC_Cmd form, with only the caption text
    ''' differing. Creat_DAC_DMACmd therefore decodes the radios and combo exactly as Creat_DAC_Cmd
    ''' does.
    ''' </summary>
    Public Sub Layout_DAC_DMACmd()
        Name = New Label
        Name.Text = "void  DAC_DMACmd (uint32_t DAC_Channel, FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：使能或失能指定的 DAC 通道 DMA 请求"
        Name.Location = New Drawing.Point(10, 10)
        Name.Size = New Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New Drawing.Point(10, 90)
        Group1.Size = New Drawing.Size(270, 50)
        Group1.Text = "参数1：DAC通道选择"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "通道1"
        RadioBtn1.Location = New Drawing.Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "通道2"
        RadioBtn2.Location = New Drawing.Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group2 = New GroupBox
        Group2.Location = New Drawing.Point(10, 150)
        Group2.Size = New Drawing.Size(270, 50)
        Group2.Text = "参数2：新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)") : ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Drawing.Point(6, 20)
        ComboBox1.Size = New Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' With the defaults (channel 1, index 0) this yields DAC_DMACmd(DAC_Channel_1,ENABLE); plus
    ''' the description comment.
    ''' </summary>
    Public Sub Creat_DAC_DMACmd()
        Dim Str_Name As String = "DAC_DMACmd("
        If RadioBtn1.Checked Then
            Str_Name = Str_Name & "DAC_Channel_1,"
        Else
            Str_Name = Str_Name & "DAC_Channel_2,"
        End If
        If ComboBox1.SelectedIndex = 0 Then
            Str_Name = Str_Name & "ENABLE);"
        Else
            Str_Name = Str_Name & "DISABLE);"
        End If
        Str_Name = Str_Name & "//使能或失能指定的 DAC 通道 DMA 请求" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Str_Name & vbCrLf
    End Sub
#End Region

#Region "DAC_DualSoftwareTriggerCmd"
    ''' <summary>
    ''' There is no channel parameter, so the state group takes the first slot at y=90 and is
    ''' captioned as parameter 1. Group1 and the radios are not rebuilt here.
    ''' </summary>
    Public Sub Layout_DAC_DualSoftwareTriggerCmd()
        Name = New Label
        Name.Text = "void  DAC_DualSoftwareTriggerCmd (FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：使能或失能两个 DAC 通道同步软件触发"
        Name.Location = New Drawing.Point(10, 10)
        Name.Size = New Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group2 = New GroupBox
        Group2.Location = New Drawing.Point(10, 90)
        Group2.Size = New Drawing.Size(270, 50)
        Group2.Text = "参数1：新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)") : ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Drawing.Point(6, 20)
        ComboBox1.Size = New Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Reads only ComboBox1: index 0 gives DAC_DualSoftwareTriggerCmd(ENABLE); and any other index
    ''' gives DISABLE.
    ''' </summary>
    Public Sub Creat_DAC_DualSoftwareTriggerCmd()
        Dim Str_Name As String = "DAC_DualSoftwareTriggerCmd("
        If ComboBox1.SelectedIndex = 0 Then
            Str_Name = Str_Name & "ENABLE);"
        Else
            Str_Name = Str_Name & "DISABLE);"
        End If
        Str_Name = Str_Name & "//使能或失能两个 DAC 通道同步软件触发" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Str_Name & vbCrLf
    End Sub
#End Region

#Region "DAC_GetDataOutputValue"
    ''' <summary>
    ''' Builds only the channel selector. The return label names the returned value instead of none,
    ''' because this routine returns uint16_t.
    ''' </summary>
    Public Sub Layout_DAC_GetDataOutputValue()
        Name = New Label
        Name.Text = "uint16_t  DAC_GetDataOutputValue (uint32_t DAC_Channel) " & vbCrLf & vbCrLf & "描述：返回最新的 DAC 通道数据寄存器输出值"
        Name.Location = New Drawing.Point(10, 10)
        Name.Size = New Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New Drawing.Point(10, 90)
        Group1.Size = New Drawing.Size(270, 50)
        Group1.Text = "参数1：DAC通道选择"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "通道1"
        RadioBtn1.Location = New Drawing.Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "通道2"
        RadioBtn2.Location = New Drawing.Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Return_Text = New Label
        Return_Text.Text = "返回值：选定的 DAC 数据输出值"
        Return_Text.Location = New Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Public Sub Creat_DAC_GetDataOutputValue()
        ' The snippet declares a uint16_t Val and assigns the call to it, so the result has
        ' somewhere to go. With channel 2 selected, the second line reads Val =
        ' DAC_GetDataOutputValue(DAC_Channel_2); followed by the description comment.
        Dim Str_Name As String = "uint16_t Val;" & vbCrLf & "Val = DAC_GetDataOutputValue("
        If RadioBtn1.Checked Then
            Str_Name = Str_Name & "DAC_Channel_1);"
        Else
            Str_Name = Str_Name & "DAC_Channel_2);"
        End If
        Str_Name = Str_Name & "//" & "返回最新的 DAC 通道数据寄存器输出值" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Str_Name & vbCrLf
    End Sub
#End Region

#Region "DAC_Init"
    ''' <summary>
    ''' Label1–Label4 and ComboBox2–ComboBox4 are built by the DAC_Init form. ComboBox2 is rebuilt
    ''' again by the DAC_WaveGenerationCmd form with different items.
    ''' </summary>
    Private Label1 As Label = New Label
    Private Label2 As Label = New Label
    Private Label3 As Label = New Label
    Private Label4 As Label = New Label
    Private ComboBox2 As ComboBox = New ComboBox
    Private ComboBox3 As ComboBox = New ComboBox
    Private ComboBox4 As ComboBox = New ComboBox
    ''' <summary>
    ''' Builds the channel selector plus a 530-wide group holding four label/combo pairs, one per
    ''' DAC_InitTypeDef member. Each combo's item order matches a Select Case in Creat_DAC_Init, so
    ''' adding or reordering items needs the same change there.
    ''' </summary>
    Public Sub Layout_DAC_Init()
        Name = New Label
        Name.Text = "void  DAC_Init (uint32_t DAC_Channel, DAC_InitTypeDef *DAC_InitStruct) " & vbCrLf & vbCrLf & "描述：初始化DAC"
        Name.Location = New Drawing.Point(10, 10)
        Name.Size = New Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New Drawing.Point(10, 90)
        Group1.Size = New Drawing.Size(270, 50)
        Group1.Text = "参数1：DAC通道选择"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "通道1"
        RadioBtn1.Location = New Drawing.Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "通道2"
        RadioBtn2.Location = New Drawing.Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group2 = New GroupBox
        Group2.Location = New Drawing.Point(10, 150)
        Group2.Size = New Drawing.Size(530, 120)
        Group2.Text = "参数2：配置信息"
        MainForm.Panel1.Controls.Add(Group2)
        Label1 = New Label
        Label1.Text = "外部触发源选择:"
        Label1.Location = New Drawing.Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)
        ComboBox1 = New ComboBox
        ' Eleven entries with indices 0–10, mapped one to one onto DAC_Trigger_ constants in
        ' Creat_DAC_Init. The order is not by timer number: index 1 is timer 6, index 2 is timer
        ' 8, index 3 is timer 3, and so on.
        ComboBox1.Items.Add("无外部触发") : ComboBox1.Items.Add("定时器6") : ComboBox1.Items.Add("定时器8") : ComboBox1.Items.Add("定时器3") : ComboBox1.Items.Add("定时器7") : ComboBox1.Items.Add("定时器5") : ComboBox1.Items.Add("定时器15") : ComboBox1.Items.Add("定时器2") : ComboBox1.Items.Add("定时器4") : ComboBox1.Items.Add("外部中断线9") : ComboBox1.Items.Add("软件触发")
        ComboBox1.Location = New Drawing.Point(110, 20)
        ComboBox1.Size = New Drawing.Size(100, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Label2 = New Label
        Label2.Text = "波形输出选择:"
        Label2.Location = New Drawing.Point(250, 23)
        Label2.AutoSize = True
        Group2.Controls.Add(Label2)
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("无波形输出") : ComboBox2.Items.Add("噪声波形") : ComboBox2.Items.Add("三角波波形")
        ComboBox2.Location = New Drawing.Point(333, 20)
        ComboBox2.Size = New Drawing.Size(100, 40)
        ' Default index 1 selects the noise entry, so the default snippet sets
        ' DAC_WaveGeneration_Noise.
        ComboBox2.SelectedIndex = 1
        ComboBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox2)
        Label3 = New Label
        Label3.Text = "屏蔽/幅值选择器:"
        Label3.Location = New Drawing.Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)
        ComboBox3 = New ComboBox
        ' Indices 0–11 are the LFSR unmask settings and indices 12–23 are the triangle amplitudes;
        ' one member of the structure holds either kind. The index alone decides the emitted
        ' constant, whatever wave type ComboBox2 shows.
        ComboBox3.Items.Add("不屏蔽LSFR位0")
        ComboBox3.Items.Add("不屏蔽LSFR位[1:0]")
        ComboBox3.Items.Add("不屏蔽LSFR位[2:0]")
        ComboBox3.Items.Add("不屏蔽LSFR位[3:0]")
        ComboBox3.Items.Add("不屏蔽LSFR位[4:0]")
        ComboBox3.Items.Add("不屏蔽LSFR位[5:0]")
        ComboBox3.Items.Add("不屏蔽LSFR位[6:0]")
        ComboBox3.Items.Add("不屏蔽LSFR位[7:0]")
        ComboBox3.Items.Add("不屏蔽LSFR位[8:0]")
        ComboBox3.Items.Add("不屏蔽LSFR位[9:0]")
        ComboBox3.Items.Add("不屏蔽LSFR位[10:0]")
        ComboBox3.Items.Add("不屏蔽LSFR位[11:0]")
        ComboBox3.Items.Add("三角波幅值等于1")
        ComboBox3.Items.Add("三角波幅值等于3")
        ComboBox3.Items.Add("三角波幅值等于7")
        ComboBox3.Items.Add("三角波幅值等于15")
        ComboBox3.Items.Add("三角波幅值等于31")
        ComboBox3.Items.Add("三角波幅值等于63")
        ComboBox3.Items.Add("三角波幅值等于127")
        ComboBox3.Items.Add("三角波幅值等于255")
        ComboBox3.Items.Add("三角波幅值等于511")
        ComboBox3.Items.Add("三角波幅值等于1023")
        ComboBox3.Items.Add("三角波幅值等于2047")
        ComboBox3.Items.Add("三角波幅值等于4095")
        ComboBox3.Location = New Drawing.Point(120, 50)
        ComboBox3.Size = New Drawing.Size(160, 40)
        ' Default index 1 emits DAC_LFSRUnmask_Bits1_0.
        ComboBox3.SelectedIndex = 1
        ComboBox3.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox3)
        Label4 = New Label
        Label4.Text = "输出缓冲状态:"
        Label4.Location = New Drawing.Point(350, 53)
        Label4.AutoSize = True
        Group2.Controls.Add(Label4)
        ComboBox4 = New ComboBox
        ComboBox4.Items.Add("使能") : ComboBox4.Items.Add("失能")
        ComboBox4.Location = New Drawing.Point(440, 50)
        ComboBox4.Size = New Drawing.Size(50, 20)
        ComboBox4.SelectedIndex = 0
        ComboBox4.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox4)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Drawing.Point(10, 300)
        Return_Text.Size = New Drawing.Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Emits a declaration of DAC_InitStructure, one assignment per member with the chosen item's
    ''' visible text as a trailing comment, and then the DAC_Init call. With every default the
    ''' members become DAC_Trigger_None, DAC_WaveGeneration_Noise, DAC_LFSRUnmask_Bits1_0 and
    ''' DAC_OutputBuffer_Enable, and the last line is
    ''' DAC_Init(DAC_Channel_1,&amp;DAC_InitStructure);.
    ''' </summary>
    Public Sub Creat_DAC_Init()
        Dim Str_Name As String = "DAC_InitTypeDef DAC_InitStructure;" & vbCrLf & "DAC_InitStructure.DAC_Trigger = "
        ' Each Case number must line up with the position of the matching item added in
        ' Layout_DAC_Init.
        Select Case ComboBox1.SelectedIndex
            Case 0 : Str_Name = Str_Name & "DAC_Trigger_None;"
            Case 1 : Str_Name = Str_Name & "DAC_Trigger_T6_TRGO;"
            Case 2 : Str_Name = Str_Name & "DAC_Trigger_T8_TRGO;"
            Case 3 : Str_Name = Str_Name & "DAC_Trigger_T3_TRGO;"
            Case 4 : Str_Name = Str_Name & "DAC_Trigger_T7_TRGO;"
            Case 5 : Str_Name = Str_Name & "DAC_Trigger_T5_TRGO;"
            Case 6 : Str_Name = Str_Name & "DAC_Trigger_T15_TRGO;"
            Case 7 : Str_Name = Str_Name & "DAC_Trigger_T2_TRGO;"
            Case 8 : Str_Name = Str_Name & "DAC_Trigger_T4_TRGO;"
            Case 9 : Str_Name = Str_Name & "DAC_Trigger_Ext_IT9;"
            Case 10 : Str_Name = Str_Name & "DAC_Trigger_Software;"
            ' An index outside 0–10, such as -1 when no item is selected, replaces everything
            ' built so far with the text bug. The later steps keep appending to that text. The
            ' other three Select Case blocks below behave the same way.
            Case Else : Str_Name = "bug"
        End Select
        ' ComboBox1.Text is the label of the selected item, so the generated C comment repeats the
        ' user's choice as it appeared in the form.
        Str_Name = Str_Name & "//" & ComboBox1.Text & vbCrLf & "DAC_InitStructure.DAC_WaveGeneration = "
        Select Case ComboBox2.SelectedIndex
            Case 0 : Str_Name = Str_Name & "DAC_WaveGeneration_None;"
            Case 1 : Str_Name = Str_Name & "DAC_WaveGeneration_Noise;"
            Case 2 : Str_Name = Str_Name & "DAC_WaveGeneration_Triangle;"
            Case Else : Str_Name = "bug"
        End Select
        ' The wave-generation line is built the same way: constant chosen by index, then the item
        ' label as a comment.
        Str_Name = Str_Name & "//" & ComboBox2.Text & vbCrLf & "DAC_InitStructure.DAC_LFSRUnmask_TriangleAmplitude = "
        Select Case ComboBox3.SelectedIndex
            Case 0 : Str_Name = Str_Name & "DAC_LFSRUnmask_Bit0;"
            Case 1 : Str_Name = Str_Name & "DAC_LFSRUnmask_Bits1_0;"
            Case 2 : Str_Name = Str_Name & "DAC_LFSRUnmask_Bits2_0;"
            Case 3 : Str_Name = Str_Name & "DAC_LFSRUnmask_Bits3_0;"
            Case 4 : Str_Name = Str_Name & "DAC_LFSRUnmask_Bits4_0;"
            Case 5 : Str_Name = Str_Name & "DAC_LFSRUnmask_Bits5_0;"
            Case 6 : Str_Name = Str_Name & "DAC_LFSRUnmask_Bits6_0;"
            Case 7 : Str_Name = Str_Name & "DAC_LFSRUnmask_Bits7_0;"
            Case 8 : Str_Name = Str_Name & "DAC_LFSRUnmask_Bits8_0;"
            Case 9 : Str_Name = Str_Name & "DAC_LFSRUnmask_Bits9_0;"
            Case 10 : Str_Name = Str_Name & "DAC_LFSRUnmask_Bits10_0;"
            Case 11 : Str_Name = Str_Name & "DAC_LFSRUnmask_Bits11_0;"
            Case 12 : Str_Name = Str_Name & "DAC_TriangleAmplitude_1;"
            Case 13 : Str_Name = Str_Name & "DAC_TriangleAmplitude_3;"
            Case 14 : Str_Name = Str_Name & "DAC_TriangleAmplitude_7;"
            Case 15 : Str_Name = Str_Name & "DAC_TriangleAmplitude_15;"
            Case 16 : Str_Name = Str_Name & "DAC_TriangleAmplitude_31;"
            Case 17 : Str_Name = Str_Name & "DAC_TriangleAmplitude_63;"
            Case 18 : Str_Name = Str_Name & "DAC_TriangleAmplitude_127;"
            Case 19 : Str_Name = Str_Name & "DAC_TriangleAmplitude_255;"
            Case 20 : Str_Name = Str_Name & "DAC_TriangleAmplitude_511;"
            Case 21 : Str_Name = Str_Name & "DAC_TriangleAmplitude_1023;"
            Case 22 : Str_Name = Str_Name & "DAC_TriangleAmplitude_2047;"
            Case 23 : Str_Name = Str_Name & "DAC_TriangleAmplitude_4095;"
            Case Else : Str_Name = "bug"
        End Select
        ' Only two buffer states exist, so indices 0 and 1 cover the whole list.
        Str_Name = Str_Name & "//" & ComboBox3.Text & vbCrLf & "DAC_InitStructure.DAC_OutputBuffer = "
        Select Case ComboBox4.SelectedIndex
            Case 0 : Str_Name = Str_Name & "DAC_OutputBuffer_Enable;"
            Case 1 : Str_Name = Str_Name & "DAC_OutputBuffer_Disable;"
            Case Else : Str_Name = "bug"
        End Select
        ' The last member line gets its comment but no line break here; the break is added at the
        ' start of the next statement, just before DAC_Init(.
        Str_Name = Str_Name & "//" & ComboBox4.Text
        Str_Name = Str_Name & vbCrLf & "DAC_Init("
        If RadioBtn1.Checked Then
            Str_Name = Str_Name & "DAC_Channel_1,"
        Else
            Str_Name = Str_Name & "DAC_Channel_2,"
        End If
        ' The structure is passed by address to match the DAC_InitTypeDef pointer parameter in the
        ' prototype.
        Str_Name = Str_Name & "&DAC_InitStructure);" & "//" & "初始化配置" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Str_Name & vbCrLf
    End Sub
#End Region

#Region "DAC_SetChannel1Data"
    Private Return_Text2 As Label = New Label
    ''' <summary>
    ''' Third-slot group, used at y=150 by the single-channel data setters and at y=210 by the
    ''' DAC_WaveGenerationCmd form.
    ''' </summary>
    Private Group3 As GroupBox = New GroupBox
    ''' <summary>
    ''' Module-level data input box, distinct from MainForm.TextBox1, which receives the generated
    ''' code. Its text is copied into the call unchanged.
    ''' </summary>
    Private TextBox1 As TextBox = New TextBox
    ''' <summary>
    ''' Builds an alignment combo in the first slot and a free-text data box in the second,
    ''' prefilled with 0x0038.
    ''' </summary>
    Public Sub Layout_DAC_SetChannel1Data()
        Name = New Label
        Name.Text = "void  DAC_SetChannel1Data (uint32_t DAC_Align, uint16_t Data) " & vbCrLf & vbCrLf & "描述：设置 DAC 通道1 选定的数据保持寄存器值"
        Name.Location = New Drawing.Point(10, 10)
        Name.Size = New Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group2 = New GroupBox
        Group2.Location = New Drawing.Point(10, 90)
        Group2.Size = New Drawing.Size(270, 50)
        Group2.Text = "参数1：DAC通道1指定数据对齐"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ' Indices 0, 1 and 2 map to DAC_Align_8b_R, DAC_Align_12b_L and DAC_Align_12b_R in the
        ' Creat_ methods; the same three-item list is used by all three data forms.
        ComboBox1.Items.Add("8位数据右对齐") : ComboBox1.Items.Add("12位数据左对齐") : ComboBox1.Items.Add("12位数据右对齐")
        ComboBox1.Location = New Drawing.Point(6, 20)
        ComboBox1.Size = New Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Group3 = New GroupBox
        Group3.Location = New Drawing.Point(10, 150)
        Group3.Size = New Drawing.Size(270, 50)
        Group3.Text = "参数2：装入数据保持寄存器的数据"
        MainForm.Panel1.Controls.Add(Group3)
        TextBox1 = New TextBox
        TextBox1.Text = "0x0038"
        TextBox1.Location = New Drawing.Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = Select_Layout.My_Color
        Group3.Controls.Add(TextBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' With the defaults this produces DAC_SetChannel1Data(DAC_Align_8b_R,0x0038); followed by the
    ''' description comment.
    ''' </summary>
    Public Sub Creat_DAC_SetChannel1Data()
        Dim Str_Name As String = "DAC_SetChannel1Data("
        ' This block has no Case Else, so an index outside 0–2 adds no alignment argument, and the
        ' data value becomes the first argument.
        Select Case ComboBox1.SelectedIndex
            Case 0 : Str_Name = Str_Name & "DAC_Align_8b_R,"
            Case 1 : Str_Name = Str_Name & "DAC_Align_12b_L,"
            Case 2 : Str_Name = Str_Name & "DAC_Align_12b_R,"
        End Select
        ' The box contents go in verbatim with no parsing or range check. Whatever is typed,
        ' whether hex, decimal or a C expression, appears as the Data argument; an empty box
        ' leaves the argument empty.
        Str_Name = Str_Name & TextBox1.Text & ");"
        Str_Name = Str_Name & "//" & "设置 DAC 通道1 选定的数据保持寄存器值" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Str_Name & vbCrLf
    End Sub
#End Region

#Region "DAC_SetChannel2Data"
    ''' <summary>
    ''' Identical to the channel 1 form apart from the captions, so Creat_DAC_SetChannel2Data
    ''' decodes the combo and text box the same way.
    ''' </summary>
    Public Sub Layout_DAC_SetChannel2Data()
        Name = New Label
        Name.Text = "void  DAC_SetChannel2Data (uint32_t DAC_Align, uint16_t Data) " & vbCrLf & vbCrLf & "描述：设置 DAC 通道2 选定的数据保持寄存器值"
        Name.Location = New Drawing.Point(10, 10)
        Name.Size = New Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group2 = New GroupBox
        Group2.Location = New Drawing.Point(10, 90)
        Group2.Size = New Drawing.Size(270, 50)
        Group2.Text = "参数1：DAC通道2指定数据对齐"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("8位数据右对齐") : ComboBox1.Items.Add("12位数据左对齐") : ComboBox1.Items.Add("12位数据右对齐")
        ComboBox1.Location = New Drawing.Point(6, 20)
        ComboBox1.Size = New Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Group3 = New GroupBox
        Group3.Location = New Drawing.Point(10, 150)
        Group3.Size = New Drawing.Size(270, 50)
        Group3.Text = "参数2：装入数据保持寄存器的数据"
        MainForm.Panel1.Controls.Add(Group3)
        TextBox1 = New TextBox
        TextBox1.Text = "0x0038"
        TextBox1.Location = New Drawing.Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = Select_Layout.My_Color
        Group3.Controls.Add(TextBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Same decoding as Creat_DAC_SetChannel1Data. Choosing index 1 with the default text gives
    ''' DAC_SetChannel2Data(DAC_Align_12b_L,0x0038);.
    ''' </summary>
    Public Sub Creat_DAC_SetChannel2Data()
        Dim Str_Name As String = "DAC_SetChannel2Data("
        Select Case ComboBox1.SelectedIndex
            Case 0 : Str_Name = Str_Name & "DAC_Align_8b_R,"
            Case 1 : Str_Name = Str_Name & "DAC_Align_12b_L,"
            Case 2 : Str_Name = Str_Name & "DAC_Align_12b_R,"
        End Select
        Str_Name = Str_Name & TextBox1.Text & ");"
        Str_Name = Str_Name & "//" & "设置 DAC 通道2 选定的数据保持寄存器值" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Str_Name & vbCrLf
    End Sub
#End Region

#Region "DAC_SetDualChannelData"
    ''' <summary>
    ''' Second data input box, built only by the dual-channel form.
    ''' </summary>
    Private TextBox2 As TextBox = New TextBox
    ''' <summary>
    ''' Three groups stacked at y=90, 150 and 210: alignment first, then the channel 2 value in
    ''' TextBox1, then the channel 1 value in TextBox2. This matches the Data2, Data1 parameter
    ''' order of the prototype.
    ''' </summary>
    Public Sub Layout_DAC_SetDualChannelData()
        Name = New Label
        Name.Text = "void  DAC_SetDualChannelData (uint32_t DAC_Align, uint16_t Data2, uint16_t Data1) " & vbCrLf & vbCrLf & "描述：设置双通道 DAC 指定的数据保持寄存器值"
        Name.Location = New Drawing.Point(10, 10)
        Name.Size = New Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group2 = New GroupBox
        Group2.Location = New Drawing.Point(10, 90)
        Group2.Size = New Drawing.Size(270, 50)
        Group2.Text = "参数1：DAC通道指定数据对齐"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("8位数据右对齐") : ComboBox1.Items.Add("12位数据左对齐") : ComboBox1.Items.Add("12位数据右对齐")
        ComboBox1.Location = New Drawing.Point(6, 20)
        ComboBox1.Size = New Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Group3 = New GroupBox
        Group3.Location = New Drawing.Point(10, 150)
        Group3.Size = New Drawing.Size(270, 50)
        Group3.Text = "参数2：装入通道2的数据"
        MainForm.Panel1.Controls.Add(Group3)
        TextBox1 = New TextBox
        TextBox1.Text = "0x0038"
        TextBox1.Location = New Drawing.Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = Select_Layout.My_Color
        Group3.Controls.Add(TextBox1)
        Group4 = New GroupBox
        Group4.Location = New Drawing.Point(10, 210)
        Group4.Size = New Drawing.Size(270, 50)
        Group4.Text = "参数3：装入通道1的数据"
        MainForm.Panel1.Controls.Add(Group4)
        TextBox2 = New TextBox
        TextBox2.Text = "0x0038"
        TextBox2.Location = New Drawing.Point(6, 20)
        TextBox2.Width = 80
        TextBox2.BackColor = Select_Layout.My_Color
        Group4.Controls.Add(TextBox2)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Arguments follow the prototype order, so TextBox1 (channel 2) is written before TextBox2
    ''' (channel 1). Choosing 12-bit right alignment with both boxes at their default gives
    ''' DAC_SetDualChannelData(DAC_Align_12b_R,0x0038,0x0038);.
    ''' </summary>
    Public Sub Creat_DAC_SetDualChannelData()
        Dim Str_Name As String = "DAC_SetDualChannelData("
        Select Case ComboBox1.SelectedIndex
            Case 0 : Str_Name = Str_Name & "DAC_Align_8b_R,"
            Case 1 : Str_Name = Str_Name & "DAC_Align_12b_L,"
            Case 2 : Str_Name = Str_Name & "DAC_Align_12b_R,"
        End Select
        Str_Name = Str_Name & TextBox1.Text & ","
        Str_Name = Str_Name & TextBox2.Text & ");"
        Str_Name = Str_Name & "//" & "设置双通道 DAC 指定的数据保持寄存器值" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Str_Name & vbCrLf
    End Sub
#End Region

#Region "DAC_SoftwareTriggerCmd"
    ''' <summary>
    ''' Same controls at the same positions as the DAC_Cmd form; only the caption differs.
    ''' </summary>
    Public Sub Layout_DAC_SoftwareTriggerCmd()
        Name = New Label
        Name.Text = "void  DAC_SoftwareTriggerCmd (uint32_t DAC_Channel, FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：使能或失能选择的 DAC 通道软件触发"
        Name.Location = New Drawing.Point(10, 10)
        Name.Size = New Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New Drawing.Point(10, 90)
        Group1.Size = New Drawing.Size(270, 50)
        Group1.Text = "参数1：DAC通道选择"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "通道1"
        RadioBtn1.Location = New Drawing.Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "通道2"
        RadioBtn2.Location = New Drawing.Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group2 = New GroupBox
        Group2.Location = New Drawing.Point(10, 150)
        Group2.Size = New Drawing.Size(270, 50)
        Group2.Text = "参数2：新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)") : ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Drawing.Point(6, 20)
        ComboBox1.Size = New Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Decoded like Creat_DAC_Cmd: channel 1 with the second state item gives
    ''' DAC_SoftwareTriggerCmd(DAC_Channel_1,DISABLE);.
    ''' </summary>
    Public Sub Creat_DAC_SoftwareTriggerCmd()
        Dim Str_Name As String = "DAC_SoftwareTriggerCmd("
        If RadioBtn1.Checked Then
            Str_Name = Str_Name & "DAC_Channel_1,"
        Else
            Str_Name = Str_Name & "DAC_Channel_2,"
        End If
        If ComboBox1.SelectedIndex = 0 Then
            Str_Name = Str_Name & "ENABLE);"
        Else
            Str_Name = Str_Name & "DISABLE);"
        End If
        Str_Name = Str_Name & "//" & "使能或失能选择的 DAC 通道软件触发" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Str_Name & vbCrLf
    End Sub
#End Region

#Region "DAC_StructInit"
    ''' <summary>
    ''' The routine's only argument is a structure pointer that the generated snippet declares
    ''' itself, so no parameter controls are built.
    ''' </summary>
    Public Sub Layout_DAC_StructInit()
        Name = New Label
        Name.Text = "void  DAC_StructInit (DAC_InitTypeDef *DAC_InitStruct) " & vbCrLf & vbCrLf & "描述：用默认值填充 DAC_InitStruct 结构的每一个成员"
        Name.Location = New Drawing.Point(10, 10)
        Name.Size = New Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Public Sub Creat_DAC_StructInit()
        ' Declares DAC_InitStruct, a different name from the DAC_InitStructure emitted by
        ' Creat_DAC_Init, and passes its address to DAC_StructInit.
        Dim Str_Name As String = "DAC_InitTypeDef DAC_InitStruct;" & vbCrLf & "DAC_StructInit(&DAC_InitStruct);"
        Str_Name = Str_Name & "//" & "用默认值填充 DAC_InitStruct 结构的每一个成员" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Str_Name & vbCrLf
    End Sub
#End Region

#Region "DAC_WaveGenerationCmd"
    ''' <summary>
    ''' Fills three slots: channel radios at y=90, wave type in ComboBox1 at y=150, and state in
    ''' ComboBox2 inside Group3 at y=210. ComboBox2 holds two items here, unlike its three-item role
    ''' in the DAC_Init form, so its indices mean ENABLE/DISABLE only after this layout runs.
    ''' </summary>
    Public Sub Layout_DAC_WaveGenerationCmd()
        Name = New Label
        Name.Text = "void  DAC_WaveGenerationCmd (uint32_t DAC_Channel, uint32_t DAC_Wave, FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：使能或失能选择的 DAC 通道波形发生"
        Name.Location = New Drawing.Point(10, 10)
        Name.Size = New Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New Drawing.Point(10, 90)
        Group1.Size = New Drawing.Size(270, 50)
        Group1.Text = "参数1：DAC通道选择"
        MainForm.Panel1.Controls.Add(Group1)
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "通道1"
        RadioBtn1.Location = New Drawing.Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "通道2"
        RadioBtn2.Location = New Drawing.Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group2 = New GroupBox
        Group2.Location = New Drawing.Point(10, 150)
        Group2.Size = New Drawing.Size(270, 50)
        Group2.Text = "参数2：指定的波形类型"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("噪音波形发生") : ComboBox1.Items.Add("三角波形发生")
        ComboBox1.Location = New Drawing.Point(6, 20)
        ComboBox1.Size = New Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Group3 = New GroupBox
        Group3.Location = New Drawing.Point(10, 210)
        Group3.Size = New Drawing.Size(270, 50)
        Group3.Text = "参数3：新状态"
        MainForm.Panel1.Controls.Add(Group3)
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使能(ENABLE)") : ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New Drawing.Point(6, 20)
        ComboBox2.Size = New Drawing.Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = Select_Layout.My_Color
        Group3.Controls.Add(ComboBox2)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Index 0 of ComboBox1 maps to DAC_Wave_Noise and index 0 of ComboBox2 to ENABLE; any other
    ''' index maps to DAC_Wave_Triangle or DISABLE. Channel 2 with triangle and enable gives
    ''' DAC_WaveGenerationCmd(DAC_Channel_2,DAC_Wave_Triangle,ENABLE);.
    ''' </summary>
    Public Sub Creat_DAC_WaveGenerationCmd()
        Dim Str_Name As String = "DAC_WaveGenerationCmd("
        If RadioBtn1.Checked Then
            Str_Name = Str_Name & "DAC_Channel_1,"
        Else
            Str_Name = Str_Name & "DAC_Channel_2,"
        End If
        If ComboBox1.SelectedIndex = 0 Then
            Str_Name = Str_Name & "DAC_Wave_Noise,"
        Else
            Str_Name = Str_Name & "DAC_Wave_Triangle,"
        End If
        If ComboBox2.SelectedIndex = 0 Then
            Str_Name = Str_Name & "ENABLE);"
        Else
            Str_Name = Str_Name & "DISABLE);"
        End If
        Str_Name = Str_Name & "//" & "使能或失能选择的 DAC 通道波形发生" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Str_Name & vbCrLf
    End Sub
#End Region

End Module

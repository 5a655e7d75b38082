' Builds parameter forms for several timer library functions on MainForm.Panel1 and turns the
' user's choices into C call snippets appended to MainForm.TextBox1. Each function has a Layout_
' sub and a Creat_ sub. The Layout_ sub creates new controls and stores them in the module-level
' fields. The Creat_ sub reads those same fields to build its text. A Creat_ sub therefore reads
' whichever controls the most recent Layout_ call stored, so the matching Layout_ must run first.
' Every function shares the same fields, so each Layout_ call replaces the references the previous
' one set. Each generated statement ends with a // remark in the form's language, and every
' appended block is followed by an extra blank line.
Partial Module Code_TIM
    ''' <summary>
    ''' Holds the function signature and description shown at the top of the panel. Every Layout_
    ''' sub reassigns it to a new Label.
    ''' </summary>
    Dim Name As New Label
    ''' <summary>
    ''' Holds the "return value" caption. Every Layout_ sub places it at y = 300, below the
    ''' parameter groups.
    ''' </summary>
    Dim Return_Text As New Label
    Dim Label1 As New Label
    Dim Label2 As New Label
    Dim Label3 As New Label
    Dim Label4 As New Label
    Dim Label5 As New Label
    Dim Label6 As New Label
    Dim Label7 As New Label
    Dim Label8 As New Label
    Dim Label9 As New Label
    Dim Label10 As New Label
    Dim Label11 As New Label
    Dim Group1 As New GroupBox
    Dim Group2 As New GroupBox
    Dim Group3 As New GroupBox
    Dim Group4 As New GroupBox
    Dim RadioBtn1 As New RadioButton
    Dim RadioBtn2 As New RadioButton
    ''' <summary>
    ''' Holds the timer selector. Each Creat_ sub copies its Text verbatim into the generated call,
    ''' so a name the user types into the box appears as typed.
    ''' </summary>
    Dim ComboBox_Name As New ComboBox
    Dim ComboBox1 As New ComboBox
    Dim ComboBox2 As New ComboBox
    Dim ComboBox3 As New ComboBox
    Dim ComboBox4 As New ComboBox
    Dim ComboBox5 As New ComboBox
    Dim ComboBox6 As New ComboBox
    Dim ComboBox7 As New ComboBox
    Dim ComboBox8 As New ComboBox
    Dim ComboBox9 As New ComboBox
    Dim ComboBox10 As New ComboBox
    ''' <summary>
    ''' This module-level TextBox is separate from MainForm.TextBox1. Only Layout_TIM_BDTRConfig
    ''' fills it, with the dead-time value, and Creat_TIM_BDTRConfig reads it.
    ''' </summary>
    Dim TextBox1 As New TextBox
    Dim TextBox2 As New TextBox
    Dim TextBox3 As New TextBox
    Dim TextBox4 As New TextBox
    Dim TextBox5 As New TextBox
    Dim TextBox6 As New TextBox

#Region "布局与代码生成程序"

#Region " void  TIM_ARRPreloadConfig (TIM_TypeDef *TIMx, FunctionalState NewState) "

    ''' <summary>
    ''' Lays out two parameters: the timer, and ENABLE/DISABLE. Creat_TIM_ARRPreloadConfig reads
    ''' ComboBox_Name and ComboBox1 afterwards.
    ''' </summary>
    Public Sub Layout_TIM_ARRPreloadConfig()
        Name = New Label
        Name.Text = "void  TIM_ARRPreloadConfig (TIM_TypeDef *TIMx, FunctionalState NewState) " & vbCrLf & vbCrLf _
            & "描述：使能或者失能TIMx在ARR上的预装载寄存器"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name) '将控件符加入到GUI窗体中

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ' A Byte counter is enough for the range 1 to 17.
        Dim i As Byte = 1
        ' The Do...Loop While runs its body before testing, so it adds TIM1 through TIM17, 17
        ' items, with TIM1 at index 0.
        Do
            ComboBox_Name.Items.Add("TIM" & i)
            i += 1
        Loop While i <= 17
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ' Preselecting index 0 means the generated call has a timer name even if the user never
        ' opens the list.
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
        ' The item order matters: the Creat_ sub treats index 0 as ENABLE and any other index as
        ' DISABLE.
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
    ''' Builds one line from the current selections. For example, TIM3 with the second state item
    ''' gives "TIM_ARRPreloadConfig(TIM3, DISABLE);" followed by the Chinese remark.
    ''' </summary>
    Public Sub Creat_TIM_ARRPreloadConfig()
        Dim txt As String = "TIM_ARRPreloadConfig("
        txt = txt & ComboBox_Name.Text & ", "
        If ComboBox1.SelectedIndex = 0 Then
            txt = txt & "ENABLE);"
        Else
            txt = txt & "DISABLE);"
        End If
        txt = txt & "//使能或者失能TIMx在ARR上的预装载寄存器" & vbCrLf
        ' Appends rather than replaces, so repeated generation accumulates snippets in
        ' MainForm.TextBox1. The extra vbCrLf leaves a blank line between blocks.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & txt & vbCrLf

    End Sub

#End Region

#Region "void  TIM_BDTRConfig (TIM_TypeDef *TIMx, TIM_BDTRInitTypeDef *TIM_BDTRInitStruct)"

    ''' <summary>
    ''' Only TIM1 and TIM8 are offered here. Group2 gathers seven settings: the OSSR state, OSSI
    ''' state, lock level, dead time, break, break polarity and automatic output. Dead time is the
    ''' only free-text entry.
    ''' </summary>
    Public Sub Layout_TIM_BDTRConfig()
        Name = New Label
        Name.Text = "void  TIM_BDTRConfig (TIM_TypeDef *TIMx, TIM_BDTRInitTypeDef *TIM_BDTRInitStruct) " & vbCrLf & vbCrLf _
            & "描述：配置刹车和死区(BDTR)"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name) '将控件符加入到GUI窗体中

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ' Unlike the other layouts, the timer list here is filled explicitly with two items
        ' instead of by a loop.
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("TIM1")
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(530, 140)
        Group2.Text = "参数2：配置信息"
        MainForm.Panel1.Controls.Add(Group2)
        Label1 = New Label
        Label1.Text = "运行模式关闭状态选择:"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)
        ' In this combo and the other enable/disable combos in this group, index 0 is the enable
        ' item. Creat_TIM_BDTRConfig relies on that order.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能")
        ComboBox1.Items.Add("失能")
        ComboBox1.Location = New Point(140, 20)
        ComboBox1.Size = New Size(50, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Label2 = New Label
        Label2.Text = "空闲模式关闭状态选择:"
        Label2.Location = New Point(250, 23)
        Label2.AutoSize = True
        Group2.Controls.Add(Label2)
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使能")
        ComboBox2.Items.Add("失能")
        ComboBox2.Location = New Point(390, 20)
        ComboBox2.Size = New Size(50, 40)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group2.Controls.Add(ComboBox2)

        Label3 = New Label
        Label3.Text = "锁定级别:"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)
        ' The four lock items map by index, 0 to 3, to TIM_LOCKLevel_OFF, _1, _2 and _3 in the
        ' Creat_ sub.
        ComboBox3 = New ComboBox
        ComboBox3.Items.Add("锁定关闭")
        ComboBox3.Items.Add("锁定级别1")
        ComboBox3.Items.Add("锁定级别2")
        ComboBox3.Items.Add("锁定级别3")
        ComboBox3.Location = New Point(80, 50)
        ComboBox3.Size = New Size(100, 20)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = My_Color
        Group2.Controls.Add(ComboBox3)

        Label4 = New Label
        Label4.Text = "死区时间(0-0xFF):"
        Label4.Location = New Point(190, 53)
        Label4.AutoSize = True
        Group2.Controls.Add(Label4)
        ' The dead time is plain text copied into the output without checking the 0-0xFF range
        ' shown in Label4. The default "0x55" produces "TIM_BDTRStruct.TIM_DeadTime = 0x55;".
        TextBox1 = New TextBox
        TextBox1.Text = "0x55"
        TextBox1.Location = New Point(303, 50)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Label5 = New Label
        Label5.Text = "刹车功能:"
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group2.Controls.Add(Label5)
        ' ComboBox4 is skipped in this layout. The break setting uses ComboBox5.
        ComboBox5 = New ComboBox
        ComboBox5.Items.Add("使能")
        ComboBox5.Items.Add("失能")
        ComboBox5.Location = New Point(80, 80)
        ComboBox5.Size = New Size(100, 20)
        ComboBox5.SelectedIndex = 0
        ComboBox5.BackColor = My_Color
        Group2.Controls.Add(ComboBox5)

        Label6 = New Label
        Label6.Text = "刹车输入极性:"
        Label6.Location = New Point(200, 83)
        Label6.AutoSize = True
        Group2.Controls.Add(Label6)
        ComboBox6 = New ComboBox
        ComboBox6.Items.Add("低电平有效")
        ComboBox6.Items.Add("高电平有效")
        ComboBox6.Location = New Point(300, 80)
        ComboBox6.Size = New Size(100, 20)
        ComboBox6.SelectedIndex = 0
        ComboBox6.BackColor = My_Color
        Group2.Controls.Add(ComboBox6)

        Label7 = New Label
        Label7.Text = "自动输出使能:"
        Label7.Location = New Point(6, 113)
        Label7.AutoSize = True
        Group2.Controls.Add(Label7)
        ComboBox7 = New ComboBox
        ComboBox7.Items.Add("使能")
        ComboBox7.Items.Add("失能")
        ComboBox7.Location = New Point(100, 110)
        ComboBox7.Size = New Size(100, 20)
        ComboBox7.SelectedIndex = 0
        ComboBox7.BackColor = My_Color
        Group2.Controls.Add(ComboBox7)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Emits a TIM_BDTRStruct declaration, seven field assignments and the TIM_BDTRConfig call.
    ''' Each assignment's // remark is the chosen combo's display text, for example
    ''' "TIM_LOCKLevel_2;//锁定级别2".
    ''' </summary>
    Public Sub Creat_TIM_BDTRConfig()
        Dim txt As String = "TIM_BDTRInitTypeDef TIM_BDTRStruct;" & vbCrLf
        txt = txt & "TIM_BDTRStruct.TIM_OSSRState = "
        Select Case ComboBox1.SelectedIndex
            Case 0 : txt = txt & "TIM_OSSRState_Enable;"
            Case 1 : txt = txt & "TIM_OSSRState_Disable;"
            ' An index other than 0 or 1 replaces everything built so far with "bug". The later
            ' steps still append to that string.
            Case Else : txt = "bug"
        End Select
        txt = txt & "//" & ComboBox1.Text & vbCrLf & "TIM_BDTRStruct.TIM_OSSIState = "
        If ComboBox2.SelectedIndex = 0 Then
            txt = txt & "TIM_OSSIState_Enable;"
        Else
            txt = txt & "TIM_OSSIState_Disable;"
        End If
        txt = txt & "//" & ComboBox2.Text & vbCrLf & "TIM_BDTRStruct.TIM_LOCKLevel = "
        ' There is no Case Else, so an index outside 0-3 appends no value and the line reads
        ' "TIM_LOCKLevel = " followed directly by "//".
        Select Case ComboBox3.SelectedIndex
            Case 0 : txt = txt & "TIM_LOCKLevel_OFF;"
            Case 1 : txt = txt & "TIM_LOCKLevel_1;"
            Case 2 : txt = txt & "TIM_LOCKLevel_2;"
            Case 3 : txt = txt & "TIM_LOCKLevel_3;"
        End Select
        txt = txt & "//" & ComboBox3.Text & vbCrLf & "TIM_BDTRStruct.TIM_DeadTime = "
        ' Reads the module's TextBox1 from the layout, not MainForm.TextBox1. Whatever text it
        ' holds becomes the dead-time expression.
        txt = txt & TextBox1.Text & ";" & "//死区时间" & vbCrLf & "TIM_BDTRStruct.TIM_Break = "
        If ComboBox5.SelectedIndex = 0 Then
            txt = txt & "TIM_Break_Enable;"
        Else
            txt = txt & "TIM_Break_Disable;"
        End If
        txt = txt & "//" & ComboBox5.Text & vbCrLf & "TIM_BDTRStruct.TIM_BreakPolarity = "
        If ComboBox6.SelectedIndex = 0 Then
            txt = txt & "TIM_BreakPolarity_Low;"
        Else
            txt = txt & "TIM_BreakPolarity_High;"
        End If
        txt = txt & "//" & ComboBox6.Text & vbCrLf & "TIM_BDTRStruct.TIM_AutomaticOutput = "
        If ComboBox7.SelectedIndex = 0 Then
            txt = txt & "TIM_AutomaticOutput_Enable;"
        Else
            txt = txt & "TIM_AutomaticOutput_Disable;"
        End If
        ' The automatic-output assignment gets no // remark. The call that follows joins the timer
        ' and the struct address with "," and no space.
        txt = txt & vbCrLf & "TIM_BDTRConfig("
        txt = txt & ComboBox_Name.Text & ","
        txt = txt & "&TIM_BDTRStruct);" & "//配置刹车和死区(BDTR)" & vbCrLf
        ' Appends the whole multi-line block to MainForm.TextBox1 at once.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & txt & vbCrLf

    End Sub

#End Region

#Region " void  TIM_BDTRStructInit (TIM_BDTRInitTypeDef *TIM_BDTRInitStruct) "

    ''' <summary>
    ''' This function takes only the struct pointer, so the layout shows just the signature and
    ''' return labels and offers no input controls.
    ''' </summary>
    Public Sub Layout_TIM_BDTRStructInit()
        Name = New Label
        Name.Text = "void  TIM_BDTRStructInit (TIM_BDTRInitTypeDef *TIM_BDTRInitStruct) " & vbCrLf & vbCrLf _
            & "描述：把TIM_BDTRStruct中的每一个参数按缺省值填入"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name) '将控件符加入到GUI窗体中

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Produces fixed text and reads no controls. It declares the same variable name,
    ''' TIM_BDTRStruct, as Creat_TIM_BDTRConfig's output.
    ''' </summary>
    Public Sub Creat_TIM_BDTRStructInit()
        Dim txt As String = "TIM_BDTRInitTypeDef TIM_BDTRStruct;" & vbCrLf & "TIM_BDTRStructInit(&TIM_BDTRStruct);"
        txt = txt & "//把TIM_BDTRStruct中的每一个参数按缺省值填入" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & txt & vbCrLf
    End Sub

#End Region

#Region "void  TIM_CCPreloadControl (TIM_TypeDef *TIMx, FunctionalState NewState)"
    ''' <summary>
    ''' Same layout as the ARR preload form except for the timer list.
    ''' </summary>
    Public Sub Layout_TIM_CCPreloadControl()
        Name = New Label
        Name.Text = "void  TIM_CCPreloadControl (TIM_TypeDef *TIMx, FunctionalState NewState) " & vbCrLf & vbCrLf _
            & "描述：置位或清除TIM外设捕获比较预装载控制位"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name) '将控件符加入到GUI窗体中

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ' The loop adds TIM1 through TIM5. The two lines after it add TIM8 and TIM15, giving seven
        ' items with TIM1 at index 0.
        Dim i As Byte = 1
        Do
            ComboBox_Name.Items.Add("TIM" & i)
            i += 1
        Loop While i <= 5
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Items.Add("TIM15")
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
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Same construction as Creat_TIM_ARRPreloadConfig: timer text, then ENABLE for index 0 and
    ''' DISABLE for anything else.
    ''' </summary>
    Public Sub Creat_TIM_CCPreloadControl()
        Dim txt As String = "TIM_CCPreloadControl("
        txt = txt & ComboBox_Name.Text & ", "
        If ComboBox1.SelectedIndex = 0 Then
            txt = txt & "ENABLE);"
        Else
            txt = txt & "DISABLE);"
        End If
        txt = txt & "//置位或清除TIM外设捕获比较预装载控制位" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & txt & vbCrLf
    End Sub
#End Region

#Region "void  TIM_CCxCmd (TIM_TypeDef *TIMx, uint16_t TIM_Channel, uint16_t TIM_CCx)  "

    ''' <summary>
    ''' Lays out three parameters: the timer, channel 1-4 in ComboBox1, and the new state in
    ''' ComboBox2.
    ''' </summary>
    Public Sub Layout_TIM_CCxCmd()
        Name = New Label
        Name.Text = "void  TIM_CCxCmd (TIM_TypeDef *TIMx, uint16_t TIM_Channel, uint16_t TIM_CCx) " & vbCrLf & vbCrLf _
                    & "描述：使能或失能TIM捕获比较通道x"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name) '将控件符加入到GUI窗体中

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        Dim i As Byte = 1
        Do
            ' Skipping 6 and 7 leaves 15 items, TIM1 to TIM5 and TIM8 to TIM17, so the item index
            ' no longer equals the timer number minus one from TIM8 onward.
            If i <> 6 And i <> 7 Then
                ComboBox_Name.Items.Add("TIM" & i)
            End If

            i += 1
        Loop While i <= 17
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：通道选择"
        MainForm.Panel1.Controls.Add(Group2)
        ' The channel index maps directly to the TIM_Channel_1 to TIM_Channel_4 constants in
        ' Creat_TIM_CCxCmd.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("通道1")
        ComboBox1.Items.Add("通道2")
        ComboBox1.Items.Add("通道3")
        ComboBox1.Items.Add("通道4")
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
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使能(ENABLE)")
        ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group3.Controls.Add(ComboBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' For example, TIM2 with 通道3 and 失能 yields "TIM_CCxCmd(TIM2, TIM_Channel_3,TIM_CCx_Disable);"
    ''' plus the remark.
    ''' </summary>
    Public Sub Creat_TIM_CCxCmd()
        Dim txt As String = "TIM_CCxCmd("
        txt = txt & ComboBox_Name.Text & ", "
        ' There is no Case Else, so a channel index outside 0-3 leaves the channel argument out of
        ' the call text.
        Select Case ComboBox1.SelectedIndex
            Case 0 : txt = txt & "TIM_Channel_1,"
            Case 1 : txt = txt & "TIM_Channel_2,"
            Case 2 : txt = txt & "TIM_Channel_3,"
            Case 3 : txt = txt & "TIM_Channel_4,"
        End Select
        ' As elsewhere, index 0 selects the enable constant and any other index selects the
        ' disable constant.
        If ComboBox2.SelectedIndex = 0 Then
            txt = txt & "TIM_CCx_Enable);"
        Else
            txt = txt & "TIM_CCx_Disable);"
        End If
        txt = txt & "//使能或失能TIM捕获比较通道x" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & txt & vbCrLf

    End Sub

#End Region

#End Region

End Module

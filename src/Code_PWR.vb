' Builds a parameter form on MainForm.Panel1 for each of several PWR library functions, and turns
' the chosen options into a line of C source appended to MainForm.TextBox1. Each function has a
' Layout_ routine that creates a signature label, one group box holding a ComboBox per parameter,
' and a return-value label. A matching Creat_ routine reads those ComboBoxes by SelectedIndex and
' emits the matching constant names. The two halves share only the module-level control fields, so
' a Creat_ routine that reads a ComboBox must run after the Layout_ routine of the same function,
' or it reads whatever box the last layout left behind.
Imports System.Windows.Forms

Module Code_PWR

    ''' <summary>
    ''' Module-level controls shared by every Layout_ and Creat_ pair. Each Layout_ routine replaces
    ''' the fields it uses with fresh instances, and the Creat_ routines read the fields, so they
    ''' see the controls from the most recent layout.
    ''' </summary>
    Dim Name As New Label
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

    Dim TextBox1 As New TextBox
    Dim TextBox2 As New TextBox
    Dim TextBox3 As New TextBox

    Dim TextBox4 As New TextBox
    Dim TextBox5 As New TextBox
    Dim TextBox6 As New TextBox

    Public Sub Layout_PWR_BackupAccessCmd()

        ' A new Label is created on each call instead of reusing the field's instance, so every
        ' layout adds its own controls to Panel1. The text is the C signature, a blank line, then
        ' a description, and the 80-pixel height leaves room for those lines.
        Name = New Label
        Name.Text = "void  PWR_BackupAccessCmd (FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：使能或者失能RTC和后备寄存器访问"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：RTC和后备寄存器访问的新状态"
        MainForm.Panel1.Controls.Add(Group1)

        ' Item order matters: Creat_PWR_BackupAccessCmd maps index 0 to ENABLE and any other index
        ' to DISABLE. The box is 258 wide at x=6 inside a 270-wide group, which leaves 6 pixels on
        ' each side.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ' Preselecting index 0 means that generating code without touching the box yields the
        ' first option, here ENABLE.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        ' The return label sits at a fixed y of 300, below the lowest group box this module places
        ' (Group2 at y=150, 50 pixels high).
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    Public Sub Creat_PWR_BackupAccessCmd()
        Dim text As String = "PWR_BackupAccessCmd("
        ' Only index 0 gives ENABLE; every other index falls to the Else branch and gives DISABLE.
        If (ComboBox1.SelectedIndex = 0) Then
            text = text & "ENABLE);"
        Else
            text = text & "DISABLE);"
        End If
        text = text & "//使能或者失能RTC和后备寄存器访问" & vbCrLf

        ' Appends rather than replaces, so repeated generation builds up a sequence of calls. The
        ' text already ends in vbCrLf, and the extra vbCrLf leaves a blank line after each call.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & text & vbCrLf
    End Sub

    '---------------------------------------------------------------
    Public Sub Layout_PWR_ClearFlag()

        Name = New Label
        Name.Text = "void  PWR_ClearFlag (uint32_t PWR_FLAG) " & vbCrLf & vbCrLf & "描述：清除PWR的待处理标志位"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：待清除的PWR待处理标志位"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox1 = New ComboBox
        ' Creat_PWR_ClearFlag turns index 0 into PWR_FLAG_WU and any other index into PWR_FLAG_SB,
        ' so these two items must keep this order.
        ComboBox1.Items.Add("唤醒标志位")
        ComboBox1.Items.Add("待命（Standby）标志位")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    Public Sub Creat_PWR_ClearFlag()
        Dim text As String = "PWR_ClearFlag("
        If (ComboBox1.SelectedIndex = 0) Then
            text = text & "PWR_FLAG_WU);"
        Else
            text = text & "PWR_FLAG_SB);"
        End If
        text = text & "//清除PWR的待处理标志位" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & text & vbCrLf
    End Sub
    '---------------------------------------------------------------
    Public Sub Layout_PWR_DeInit()

        Name = New Label
        Name.Text = "void  PWR_DeInit (void) " & vbCrLf & vbCrLf & "描述：将外设I2Cx寄存器重设为缺省值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        ' With no parameters, the layout goes straight from the signature label to the return
        ' label, and Creat_PWR_DeInit reads no controls.
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    Public Sub Creat_PWR_DeInit()
        ' Emits a fixed call without reading any control, so the result does not depend on which
        ' layout was shown last.
        Dim text As String = "PWR_DeInit();"
        text = text & "//将外设I2Cx寄存器重设为缺省值" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & text & vbCrLf
    End Sub

    '----------------------------------------------------------------
    Public Sub Layout_PWR_EnterSTANDBYMode()

        Name = New Label
        Name.Text = "void  PWR_EnterSTANDBYMode (void) " & vbCrLf & vbCrLf & "描述：进入待命（STANDBY）模式"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    ''' <summary>
    ''' Like Creat_PWR_DeInit, this output is constant and independent of the shared control fields.
    ''' </summary>
    Public Sub Creat_PWR_EnterSTANDBYMode()
        Dim text As String = "PWR_EnterSTANDBYMode();"
        text = text & "//进入待命（STANDBY）模式" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & text & vbCrLf
    End Sub
    '---------------------------------------------------------------
    Public Sub Layout_PWR_EnterSTOPMode()

        Name = New Label
        Name.Text = "void  PWR_EnterSTOPMode (uint32_t PWR_Regulator, uint8_t PWR_STOPEntry) " & vbCrLf & vbCrLf & "描述：进入停止（STOP）模式"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：电压转换器在停止模式下的状态"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("电压转换器ON")
        ComboBox1.Items.Add("电压转换器进入低功耗模式")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        ' The second parameter gets its own group 60 pixels below the first (y=150 against y=90),
        ' leaving a 10-pixel gap under the 50-pixel Group1.
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：使用指令WFE/WFI进入停止模式"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使用指令WFI来进入停止模式")
        ComboBox2.Items.Add("使用指令WFE来进入停止模式")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(258, 20)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group2.Controls.Add(ComboBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    Public Sub Creat_PWR_EnterSTOPMode()
        ' The two arguments are chosen independently. For example, ComboBox1 at index 1 and
        ' ComboBox2 at index 0 produce
        ' PWR_EnterSTOPMode(PWR_Regulator_LowPower,PWR_STOPEntry_WFI); with no space after the
        ' comma.
        Dim text As String = "PWR_EnterSTOPMode("
        If ComboBox1.SelectedIndex = 0 Then
            text = text & "PWR_Regulator_ON,"
        Else
            text = text & "PWR_Regulator_LowPower,"
        End If

        If ComboBox2.SelectedIndex = 0 Then
            text = text & "PWR_STOPEntry_WFI);"
        Else
            text = text & "PWR_STOPEntry_WFE);"
        End If

        text = text & "//进入停止（STOP）模式" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & text & vbCrLf
    End Sub

    '-----------------------------------------------------
    Public Sub Layout_PWR_GetFlagStatus()

        Name = New Label
        Name.Text = "FlagStatus  PWR_GetFlagStatus (uint32_t PWR_FLAG) " & vbCrLf & vbCrLf & "描述：检查指定PWR标志位设置与否"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：待检查的PWR标志位"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("唤醒标志位")
        ComboBox1.Items.Add("待命（Standby）标志位")
        ' This list has three flags against two in the ClearFlag layout; PVD output is index 2 and
        ' maps to PWR_FLAG_PVDO.
        ComboBox1.Items.Add("PVD输出")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：PWR_FLAG的新状态（SET或者RESET）"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    Public Sub Creat_PWR_GetFlagStatus()
        ' Declares a local FlagStatus variable first, so the generated snippet stores the
        ' function's return value in Status.
        Dim text As String = "FlagStatus Status;" & vbCrLf & "Status = PWR_GetFlagStatus("

        ' The cases cover indices 0 to 2, matching the three items added in
        ' Layout_PWR_GetFlagStatus. There is no Case Else, so any item added there also needs a
        ' case here.
        Select Case ComboBox1.SelectedIndex
            Case 0
                text = text & "PWR_FLAG_WU);"
            Case 1
                text = text & "PWR_FLAG_SB);"
            Case 2
                text = text & "PWR_FLAG_PVDO);"
        End Select

        text = text & "//检查指定PWR标志位设置与否" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & text & vbCrLf
    End Sub
    '------------------------------------------------------
    Public Sub Layout_PWR_PVDCmd()

        Name = New Label
        Name.Text = "void  PWR_PVDCmd (FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：使能或者失能可编程电压探测器（PVD）"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：PVD的新状态"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Public Sub Creat_PWR_PVDCmd()
        Dim text As String = "PWR_PVDCmd("
        ' This is the same ENABLE/DISABLE mapping as the other Cmd generators, read from the
        ' ComboBox1 created by Layout_PWR_PVDCmd.
        If (ComboBox1.SelectedIndex = 0) Then
            text = text & "ENABLE);"
        Else
            text = text & "DISABLE);"
        End If

        text = text & "//使能或者失能可编程电压探测器（PVD）" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & text & vbCrLf
    End Sub

    '-------------------------------
    Public Sub Layout_PWR_PVDLevelConfig()

        Name = New Label
        Name.Text = "void  PWR_PVDLevelConfig (uint32_t PWR_PVDLevel) " & vbCrLf & vbCrLf & "描述：设置PVD的探测电压阈值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：设置PVD的探测电压阈值"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox1 = New ComboBox
        ' The eight items must stay in ascending order from 2.2V to 2.9V, because
        ' Creat_PWR_PVDLevelConfig derives the constant from the index rather than from the item
        ' text.
        ComboBox1.Items.Add("PVD探测电压阈值2.2V")
        ComboBox1.Items.Add("PVD探测电压阈值2.3V")
        ComboBox1.Items.Add("PVD探测电压阈值2.4V")
        ComboBox1.Items.Add("PVD探测电压阈值2.5V")
        ComboBox1.Items.Add("PVD探测电压阈值2.6V")
        ComboBox1.Items.Add("PVD探测电压阈值2.7V")
        ComboBox1.Items.Add("PVD探测电压阈值2.8V")
        ComboBox1.Items.Add("PVD探测电压阈值2.9V")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Public Sub Creat_PWR_PVDLevelConfig()
        Dim text As String = "PWR_PVDLevelConfig("

        ' In Visual Basic + binds tighter than &, so SelectedIndex + 2 is added before
        ' concatenation. Index 0 gives PWR_PVDLevel_2V2, index 3 gives PWR_PVDLevel_2V5, and index
        ' 7 gives PWR_PVDLevel_2V9.
        text = text & "PWR_PVDLevel_2V" & ComboBox1.SelectedIndex + 2 & ");"

        text = text & "//设置PVD的探测电压阈值" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & text & vbCrLf
    End Sub

    '---------------------------------------
    Public Sub Layout_PWR_WakeUpPinCmd()

        Name = New Label
        Name.Text = "void  PWR_WakeUpPinCmd (FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：使能或者失能唤醒管脚功能"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：唤醒管脚功能的新状态"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ' The default of index 0 makes ENABLE the generated argument unless the user picks
        ' otherwise.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    Public Sub Creat_PWR_WakeUpPinCmd()
        Dim text As String = "PWR_WakeUpPinCmd("
        ' This reads the ComboBox1 created by Layout_PWR_WakeUpPinCmd. Index 0 gives ENABLE and
        ' anything else gives DISABLE.
        If (ComboBox1.SelectedIndex = 0) Then
            text = text & "ENABLE);"
        Else
            text = text & "DISABLE);"
        End If
        text = text & "//使能或者失能唤醒管脚功能" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & text & vbCrLf
    End Sub

End Module

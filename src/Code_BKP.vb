' Builds an input panel for each function of the BKP (backup register) peripheral library and
' turns what the user picks there into one C call in the main form's output box. Each function has
' a pair of routines. The Layout_ routine puts a signature label, parameter group boxes and a
' return-value label on MainForm.Panel1. The matching Creat_ routine reads those same controls and
' appends the generated line to MainForm.TextBox1. Both routines share the module-level control
' fields, so Creat_ for a function must run after its own Layout_ and before any other Layout_
' replaces the controls it reads.
Option Strict Off
Option Explicit On

''' <summary>
''' The controls below are shared by every routine in the module. A Layout_ routine assigns new
''' instances to the ones it uses, so they always point to whichever panel was built last.
''' </summary>
Module Code_BKP
    ''' <summary>
    ''' Holds the label showing the function signature and description. It is recreated by every
    ''' Layout_ routine.
    ''' </summary>
    Dim Name As New Label
    ''' <summary>
    ''' Holds the label near the bottom of the panel that states the return value and any usage
    ''' note.
    ''' </summary>
    Dim Return_Text As New Label
    Dim Label1 As New Label
    Dim Label2 As New Label
    Dim Label3 As New Label
    Dim Label4 As New Label
    Dim Label5 As New Label
    Dim Label6 As New Label

    ''' <summary>
    ''' Group boxes frame one parameter each. The shown layouts use Group1 for the first parameter
    ''' and Group2 for the second.
    ''' </summary>
    Dim Group1 As New GroupBox
    Dim Group2 As New GroupBox
    Dim Group3 As New GroupBox
    Dim Group4 As New GroupBox

    Dim RadioBtn1 As New RadioButton
    Dim RadioBtn2 As New RadioButton

    ''' <summary>
    ''' ComboBox1 carries the first parameter's choice. Each Creat_ routine maps its SelectedIndex
    ''' back to a C constant or register number.
    ''' </summary>
    Dim ComboBox1 As New ComboBox
    Dim ComboBox2 As New ComboBox
    Dim ComboBox3 As New ComboBox
    Dim ComboBox4 As New ComboBox
    Dim ComboBox5 As New ComboBox

    ''' <summary>
    ''' TextBox1 is a free-text parameter field, separate from MainForm.TextBox1, which receives the
    ''' generated code.
    ''' </summary>
    Dim TextBox1 As New TextBox
    Dim TextBox2 As New TextBox

    ''' <summary>
    ''' Layout for a function with no parameters, so only the signature label and the return label
    ''' are added. Controls are only added to Panel1; nothing here removes what an earlier layout
    ''' put there.
    ''' </summary>
    Public Sub Layout_BKP_ClearFlag()
        Name = New Label
        Name.Text = "void  BKP_ClearFlag (void) " & vbCrLf & vbCrLf & _
                    "描述：清除侵入检测管脚事件的待处理标志位"
        ' The 530 by 80 size leaves room for the signature, the blank line from the doubled vbCrLf
        ' and the description line.
        Name.Location = New Point(10, 10) : Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)


        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        ' The return label sits at a fixed y of 300 in every layout, below the parameter group
        ' boxes, which start at y 90.
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Generates a fixed call because the function takes no arguments, so it does not depend on any
    ''' control state.
    ''' </summary>
    Public Sub Creat_BKP_ClearFlag()
        Dim Line As String
        '****************************************************************************
        Line = "BKP_ClearFlag();" '配合参数设定
        ' Each generated call is followed by a C line comment on the same line, then a line break.
        Line += "//清除侵入检测管脚事件的待处理标志位" & vbCrLf
        ' Appends with += rather than replacing the text, so repeated generations pile up in
        ' MainForm.TextBox1. The extra vbCrLf leaves a blank line after each snippet.
        MainForm.TextBox1.Text += Line & vbCrLf
    End Sub

    Public Sub Layout_BKP_ClearITPendingBit()
        Name = New Label
        Name.Text = "void  BKP_ClearITPendingBit (void) " & vbCrLf & vbCrLf & _
                    "描述：清除侵侵入检测中断的待处理位"
        Name.Location = New Point(10, 10) : Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Like the other parameterless generators, this emits a constant string with its trailing
    ''' comment.
    ''' </summary>
    Public Sub Creat_BKP_ClearITPendingBit()
        Dim Line As String
        '****************************************************************************
        Line = "BKP_ClearITPendingBit();" '配合参数设定
        Line += "//清除侵侵入检测中断的待处理位" & vbCrLf
        MainForm.TextBox1.Text += Line & vbCrLf
    End Sub

    Public Sub Layout_BKP_DeInit()
        Name = New Label
        Name.Text = "void  BKP_DeInit (void) " & vbCrLf & vbCrLf & _
                    "描述：将外设BKP的全部寄存器重设为缺省值"
        Name.Location = New Point(10, 10) : Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Produces a single argumentless call, for example "BKP_DeInit();" followed by its comment.
    ''' </summary>
    Public Sub Creat_BKP_DeInit()
        Dim Line As String
        '****************************************************************************
        Line = "BKP_DeInit();" '配合参数设定
        Line += "//将外设BKP的全部寄存器重设为缺省值" & vbCrLf
        MainForm.TextBox1.Text += Line & vbCrLf
    End Sub

    Public Sub Layout_BKP_GetFlagStatus()
        Name = New Label
        Name.Text = "FlagStatus  BKP_GetFlagStatus (void) " & vbCrLf & vbCrLf & _
                    "描述：检查侵入检测管脚事件的标志位被设置与否"
        Name.Location = New Point(10, 10) : Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        ' The two-line text has a second line noting that the generated code declares a variable
        ' named Status, which the user may rename.
        Return_Text.Text = "返回值：检查侵入检测管脚事件的标志位的新状态（SET或者RESET）" & vbCrLf & _
                           "PS：生成代码中存在定义变量Status,可重新设定"
        Return_Text.Location = New Point(10, 300)
        ' AutoSize lets the label grow to fit both lines of text. Labels holding a single line
        ' skip this setting.
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    Public Sub Creat_BKP_GetFlagStatus()
        Dim Line As String
        '****************************************************************************
        Line = "FlagStatus Status;" & vbCrLf & _
               "Status = BKP_GetFlagStatus();" '配合参数设定
        Line += "//检查侵入检测管脚事件的标志位被设置与否" & vbCrLf
        MainForm.TextBox1.Text += Line & vbCrLf
    End Sub

    Public Sub Layout_BKP_GetITStatus()
        Name = New Label
        Name.Text = "ITStatus  BKP_GetITStatus (void) " & vbCrLf & vbCrLf & _
                    "描述：检查侵入检测中断发生与否"
        Name.Location = New Point(10, 10) : Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：检查侵入检测中断标志位的新状态（SET或者RESET）" & vbCrLf & _
                           "PS：生成代码中存在定义变量Status,可重新设定"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Public Sub Creat_BKP_GetITStatus()
        Dim Line As String
        '****************************************************************************
        Line = "ITStatus Status;" & vbCrLf & _
               "Status = BKP_GetITStatus();" '配合参数设定
        Line += "//检查侵入检测中断发生与否" & vbCrLf
        MainForm.TextBox1.Text += Line & vbCrLf
    End Sub

    Public Sub Layout_BKP_ITConfig()
        Name = New Label
        Name.Text = "void  BKP_ITConfig (FunctionalState NewState) " & vbCrLf & vbCrLf & _
                    "描述：使能或者失能侵入检测中断"
        Name.Location = New Point(10, 10) : Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        '*****************************************************************************
        '参数1
        Group1 = New GroupBox
        ' The group box sits directly under the 80-pixel signature label, which starts at y 10 and
        ' therefore ends at y 90.
        Group1.Location = New Point(10, 90) : Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：侵入检测中断的新状态"
        MainForm.Panel1.Controls.Add(Group1)     'Group1加入Panel1

        ComboBox1 = New ComboBox
        ' Item order matters: index 0 is the enable choice and index 1 the disable choice, which
        ' is how Creat_BKP_ITConfig reads it.
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ' Preselecting index 0 means generating without touching the combo yields the enable form.
        ComboBox1.SelectedIndex = 0                     '默认选项
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1) '控件加入Group
        '****************************************************************************
        '返回值
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub
    
    Public Sub Creat_BKP_ITConfig()
        Dim Line As String
        '****************************************************************************
        Line = "BKP_ITConfig("                       '参数1
        ' Any index other than 0 falls to DISABLE. For example, picking the second item, index 1,
        ' gives "BKP_ITConfig(DISABLE);".
        If ComboBox1.SelectedIndex = 0 Then
            Line += "ENABLE);"
        Else
            Line += "DISABLE);"
        End If

        Line += "//使能或者失能侵入检测中断" & vbCrLf
        MainForm.TextBox1.Text += Line & vbCrLf

    End Sub

    Public Sub Layout_BKP_ReadBackupRegister()
        Name = New Label
        Name.Text = "uint16_t  BKP_ReadBackupRegister (uint16_t BKP_DR) " & vbCrLf & vbCrLf & _
                    "描述：从指定的后备寄存器中读出数据"
        Name.Location = New Point(10, 10) : Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        '*****************************************************************************
        '参数1
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90) : Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：数据后备寄存器"
        MainForm.Panel1.Controls.Add(Group1)     'Group1加入Panel1

        ComboBox1 = New ComboBox
        ' Adds ten items numbered 1 through 10, so item k sits at index k minus 1. The generators
        ' rely on this offset.
        For i As Byte = 1 To 10
            ComboBox1.Items.Add("数据寄存器" & i)
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 30)
        ' The default selection is the first data register, which becomes BKP_DR1 in the generated
        ' call.
        ComboBox1.SelectedIndex = 0                     '默认选项
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1) '控件加入Group
        '****************************************************************************
        '返回值
        Return_Text = New Label
        Return_Text.Text = "返回值：指定的后备寄存器中的数据"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Public Sub Creat_BKP_ReadBackupRegister()
        Dim Line As String
        '****************************************************************************
        Line = "u16 Data;" & vbCrLf & _
               "Data = BKP_ReadBackupRegister("
        ' In Visual Basic, + binds tighter than &, so the index is incremented before being joined
        ' to the text. Index 0 gives "BKP_DR1" and index 9 gives "BKP_DR10".
        Line += "BKP_DR" & ComboBox1.SelectedIndex + 1 & ");"
        Line += "//从指定的后备寄存器中读出数据" & vbCrLf
        MainForm.TextBox1.Text += Line & vbCrLf
    End Sub

    Public Sub Layout_BKP_RTCOutputConfig()
        Name = New Label
        Name.Text = "void  BKP_RTCOutputConfig (uint16_t BKP_RTCOutputSource) " & vbCrLf & vbCrLf & _
                    "描述：选择在侵入检测管脚上输出的RTC时钟源"
        Name.Location = New Point(10, 10) : Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        '*****************************************************************************
        '参数1
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90) : Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：指定的RTC输出源"
        MainForm.Panel1.Controls.Add(Group1)     'Group1加入Panel1

        ComboBox1 = New ComboBox
        ' The four items must stay in this order, because Creat_BKP_RTCOutputConfig maps indices 0
        ' to 3 to the output-source constants in the same sequence.
        ComboBox1.Items.Add("无RTC输出")
        ComboBox1.Items.Add("输出时钟频率为RTC时钟除以64")
        ComboBox1.Items.Add("输出RTC闹钟脉冲")
        ComboBox1.Items.Add("输出RTC秒脉冲")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                     '默认选项
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1) '控件加入Group
        '****************************************************************************
        '返回值
        Return_Text = New Label
        ' The second line carries a note that the pin's tamper detection must be disabled before
        ' this function is called. AutoSize below makes both lines visible.
        Return_Text.Text = "返回值：无" & vbCrLf & _
                           "注意：调用该函数前必须失能管脚的侵入检测功能"

        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Public Sub Creat_BKP_RTCOutputConfig()
        Dim Line As String
        '****************************************************************************
        Line = "BKP_RTCOutputConfig("                       '参数1
        ' Index 0 maps to None, 1 to CalibClock, 2 to Alarm and 3 to Second, matching the order of
        ' the combo items built in the layout.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Line += "BKP_RTCOutputSource_None);"
            Case 1
                Line += "BKP_RTCOutputSource_CalibClock);"
            Case 2
                Line += "BKP_RTCOutputSource_Alarm);"
            Case 3
                Line += "BKP_RTCOutputSource_Second);"
        End Select

        ' The trailing comment repeats the layout's note about disabling tamper detection rather
        ' than describing the call.
        Line += "//调用该函数前必须失能管脚的侵入检测功能" & vbCrLf
        MainForm.TextBox1.Text += Line & vbCrLf
    End Sub

    Public Sub Layout_BKP_SetRTCCalibrationValue()
        Name = New Label
        Name.Text = "void  BKP_SetRTCCalibrationValue (uint8_t CalibrationValue) " & vbCrLf & vbCrLf & _
                    "描述：设置RTC时钟校准值"
        Name.Location = New Point(10, 10) : Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        '*****************************************************************************
        '参数1
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90) : Group1.Size = New Size(270, 50)
        ' The 0 to 0x7F range appears only in the caption. The text box below does not enforce it.
        Group1.Text = "参数1：RTC时钟校准值(0-0x7F)"
        MainForm.Panel1.Controls.Add(Group1)     'Group1加入Panel1

        TextBox1 = New TextBox
        ' The default text is a C hex literal, so the untouched output is
        ' "BKP_SetRTCCalibrationValue(0x7F);".
        TextBox1.Text = "0x7F"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 30
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1) '控件加入Group
        '****************************************************************************
        '返回值
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Public Sub Creat_BKP_SetRTCCalibrationValue()
        Dim Line As String
        '****************************************************************************
        Line = "BKP_SetRTCCalibrationValue("                       '参数1
        ' The text box contents are inserted verbatim as the argument, so the user must type valid
        ' C syntax such as 0x10 or 16.
        Line += TextBox1.Text & ");"
        Line += "//设置RTC时钟校准值" & vbCrLf
        MainForm.TextBox1.Text += Line & vbCrLf
    End Sub

    Public Sub Layout_BKP_TamperPinCmd()
        Name = New Label
        Name.Text = "void  BKP_TamperPinCmd (FunctionalState NewState) " & vbCrLf & vbCrLf & _
                    "描述：使能或者失能管脚的侵入检测功能"
        Name.Location = New Point(10, 10) : Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        '*****************************************************************************
        '参数1
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90) : Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：侵入检测功能的新状态"
        MainForm.Panel1.Controls.Add(Group1)     'Group1加入Panel1

        ' Rebuilt with the same two items as the interrupt layout, replacing whatever ComboBox1
        ' held before.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 20)
        ComboBox1.SelectedIndex = 0                     '默认选项
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1) '控件加入Group
        '****************************************************************************
        '返回值
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    Public Sub Creat_BKP_TamperPinCmd()
        Dim Line As String
        '****************************************************************************
        Line = "BKP_TamperPinCmd("                       '参数1
        ' Index 0 yields ENABLE and every other index yields DISABLE, mirroring the interrupt
        ' generator.
        If ComboBox1.SelectedIndex = 0 Then
            Line += "ENABLE);"
        Else
            Line += "DISABLE);"
        End If

        Line += "//使能或者失能管脚的侵入检测功能" & vbCrLf
        MainForm.TextBox1.Text += Line & vbCrLf
    End Sub

    Public Sub Layout_BKP_TamperPinLevelConfig()
        Name = New Label
        Name.Text = "void  BKP_TamperPinLevelConfig (uint16_t BKP_TamperPinLevel) " & vbCrLf & vbCrLf & _
                    "描述：设置侵入检测管脚的有效电平"
        Name.Location = New Point(10, 10) : Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        '*****************************************************************************
        '参数1
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90) : Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：侵入检测管脚的有效电平"
        MainForm.Panel1.Controls.Add(Group1)     'Group1加入Panel1

        ComboBox1 = New ComboBox
        ' Index 0 is the high-level choice and index 1 the low-level choice, which
        ' Creat_BKP_TamperPinLevelConfig maps to BKP_TamperPinLevel_High and
        ' BKP_TamperPinLevel_Low.
        ComboBox1.Items.Add("侵入检测管脚高电平有效")
        ComboBox1.Items.Add("侵入检测管脚低电平有效")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                     '默认选项
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1) '控件加入Group
        '****************************************************************************
        '返回值
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Public Sub Creat_BKP_TamperPinLevelConfig()
        Dim Line As String
        '****************************************************************************
        Line = "BKP_TamperPinLevelConfig("                       '参数1
        ' Only indices 0 and 1 are mapped, matching the two items added by the layout.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Line += "BKP_TamperPinLevel_High);"
            Case 1
                Line += "BKP_TamperPinLevel_Low);"
        End Select
        Line += "//设置侵入检测管脚的有效电平" & vbCrLf
        MainForm.TextBox1.Text += Line & vbCrLf


    End Sub

    Public Sub Layout_BKP_WriteBackupRegister()
        Name = New Label
        Name.Text = "void  BKP_WriteBackupRegister (uint16_t BKP_DR, uint16_t Data) " & vbCrLf & vbCrLf & _
                    "描述：向指定的后备寄存器中写入用户程序数据"
        Name.Location = New Point(10, 10) : Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        '*****************************************************************************
        '参数1
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90) : Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：数据后备寄存器"
        MainForm.Panel1.Controls.Add(Group1)     'Group1加入Panel1

        ComboBox1 = New ComboBox
        ' The register list is built the same way as in the read layout, so the index-plus-one
        ' mapping holds here too.
        For i As Byte = 1 To 10
            ComboBox1.Items.Add("数据寄存器" & i)
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 30)
        ComboBox1.SelectedIndex = 0                     '默认选项
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1) '控件加入Group

        '*****************************************************************************
        '参数2
        Group2 = New GroupBox
        ' The second group sits at y 150, ten pixels below the first group, which spans y 90 to
        ' 140.
        Group2.Location = New Point(10, 150) : Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待写入的数据"
        MainForm.Panel1.Controls.Add(Group2)     'Group2加入Panel1

        ' TextBox1 is recreated and placed inside Group2, so Creat_BKP_WriteBackupRegister reads
        ' the data value from the second parameter box.
        TextBox1 = New TextBox
        ' The default data value is a 16-bit hex literal, inserted verbatim as the second
        ' argument.
        TextBox1.Text = "0xA587"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 50
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1) '控件加入Group
        '****************************************************************************
        '返回值
        Return_Text = New Label
        Return_Text.Text = "返回值：指定的后备寄存器中的数据"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Public Sub Creat_BKP_WriteBackupRegister()
        Dim Line As String
        '****************************************************************************
        Line = "BKP_WriteBackupRegister("
        ' With the third register selected (index 2) and the default text, this produces
        ' "BKP_WriteBackupRegister(BKP_DR3,0xA587);".
        Line += "BKP_DR" & ComboBox1.SelectedIndex + 1 & ","
        Line += TextBox1.Text & ");"
        Line += "//向指定的后备寄存器中写入用户程序数据" & vbCrLf
        ' Like every generator here, this adds to the existing output instead of clearing it,
        ' leaving a blank line after the call.
        MainForm.TextBox1.Text += Line & vbCrLf
    End Sub

End Module

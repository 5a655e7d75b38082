''' <summary>
''' Builds an input page of WinForms controls for each function of a C CAN peripheral library, then
''' turns the user's choices into a C code snippet for that function. Each function has a pair of
''' methods. A Layout_ method creates fresh controls, adds them to MainForm.Panel1 and stores them
''' in the module-level fields. The matching Creat_ method later reads those same fields and appends
''' the generated text to MainForm.TextBox1. Because every page reuses one set of fields, a Creat_
''' method must run after its own Layout_ and before another page's Layout_ replaces the controls.
''' Layout_ methods only add controls and never remove earlier ones from the panel.
''' </summary>
Module Code_CAN
    '布局控件
    Dim Name As New Label()
    ''' <summary>
    ''' Footer label describing the C return value, sometimes followed by a usage note. Most pages
    ''' place it at y=300, below the parameter groups.
    ''' </summary>
    Dim Return_Text As New Label()

    ''' <summary>
    ''' Row captions for the multi-field pages (filter init, init and transmit). The single-choice
    ''' pages label their inputs through group titles instead.
    ''' </summary>
    Dim Label1 As New Label()
    Dim Label2 As New Label()
    Dim Label3 As New Label()
    Dim Label4 As New Label()
    Dim Label5 As New Label()
    Dim Label6 As New Label()
    Dim Label7 As New Label()
    Dim Label8 As New Label()
    Dim Label9 As New Label()
    Dim Label10 As New Label()
    Dim Label11 As New Label()

    ''' <summary>
    ''' Group frames. Most pages use Group1 for the CAN1/CAN2 choice and Group2 for the second
    ''' argument. The filter init, init and transmit pages use Group1 as a large frame for structure
    ''' fields, and the transmit page moves the CAN choice into Group2.
    ''' </summary>
    Dim Group1 As New GroupBox()
    Dim Group2 As New GroupBox()
    Dim Group3 As New GroupBox()
    Dim Group4 As New GroupBox()

    ''' <summary>
    ''' CAN1/CAN2 selector. Every Creat_ emits CAN1 only when RadioBtn1 is checked and CAN2
    ''' otherwise. A newly constructed RadioButton is unchecked, so until a Layout_ checks RadioBtn1
    ''' the Creat_ methods emit CAN2.
    ''' </summary>
    Dim RadioBtn1 As New RadioButton()
    Dim RadioBtn2 As New RadioButton()
    ''' <summary>
    ''' Drop-down lists whose SelectedIndex the Creat_ methods map to C constants. The order of
    ''' items added in a Layout_ and the Case order in the matching Creat_ must stay aligned;
    ''' reordering either side changes which constant is emitted.
    ''' </summary>
    Dim ComboBox1 As New ComboBox()
    Dim ComboBox2 As New ComboBox()
    Dim ComboBox3 As New ComboBox()
    Dim ComboBox4 As New ComboBox()
    Dim ComboBox5 As New ComboBox()
    Dim ComboBox6 As New ComboBox()
    Dim ComboBox7 As New ComboBox()
    Dim ComboBox8 As New ComboBox()
    Dim ComboBox9 As New ComboBox()
    Dim ComboBox10 As New ComboBox()
    ''' <summary>
    ''' Free-text fields that the Creat_ methods copy verbatim into the C code. These differ from
    ''' MainForm.TextBox1, the form's output box; inside this module the bare name TextBox1 refers
    ''' to the field declared here.
    ''' </summary>
    Dim TextBox1 As New TextBox()
    Dim TextBox2 As New TextBox()
    Dim TextBox3 As New TextBox()
    Dim TextBox4 As New TextBox()
    Dim TextBox5 As New TextBox()
    Dim TextBox6 As New TextBox()
    ''' <summary>
    ''' Line break used inside generated text and label captions. It equals vbCrLf, which the Creat_
    ''' methods also append directly after each snippet.
    ''' </summary>
    Dim DO_N As String = vbCrLf
    '===================CAN_CancelTransmit() 取消一个传输请求=================
    Public Sub Layout_CAN_CancelTransmit()
        ' Builds the cancel-transmit page: header, CAN selector and a footer. The footer tells the
        ' user the mailbox number must come from an earlier transmit call, since this page offers
        ' no mailbox input.
        Name = New Label
        ' Two DO_N breaks put a blank line between the prototype and the description inside the
        ' fixed 530x80 label. A prototype longer than the label's width wraps within that box.
        Name.Text = "void  CAN_CancelTransmit (CAN_TypeDef *CANx, uint8_t Mailbox) " & DO_N & DO_N & "描述：取消一个传输请求"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        ' 150 - 60 evaluates to 90, just below the 80-pixel header that starts at y=10. A second
        ' group on other pages sits at 220 - 70 = 150, 60 pixels lower, so the 50-pixel frames do
        ' not overlap.
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        ' Checking RadioBtn1 gives each page a CAN1 default. Both buttons share Group1 as their
        ' container, so WinForms keeps them mutually exclusive.
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Return_Text = New Label
        ' Two-line footer; AutoSize lets the label grow to fit both lines as well as the long
        ' hint.
        Return_Text.Text = "返回值：无" & DO_N & "提示：变量MBNumber应该从MBNumber = CAN_Transmit(&TxMessage)获取"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_CancelTransmit()
        ' Emits a declaration of MBNumber followed by the cancel call that passes it. The footer's
        ' hint tells the user where the variable's value is expected to come from.
        Dim Code_Text As String = "u8 MBNumber;" & _
        DO_N & "CAN_CancelTransmit("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1,"
        Else
            Code_Text = Code_Text & "CAN2,"
        End If
        Code_Text = Code_Text & "MBNumber);"

        ' Each Creat_ ends the snippet with a C line comment repeating the page's description,
        ' plus DO_N. Appending vbCrLf afterwards leaves one blank line between successive snippets
        ' in the output box.
        Code_Text = Code_Text & "//取消一个传输请求" & DO_N
        ' Appends rather than replaces, so the output box accumulates snippets in the order the
        ' user generates them, and earlier snippets stay untouched.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_ClearFlag() 清除CAN的待处理标志位=================
    Public Sub Layout_CAN_ClearFlag()
        ' Builds the clear-flag page: the CAN selector in Group1 and a ten-entry flag list in
        ' Group2 at y=150.
        Name = New Label
        Name.Text = "void  CAN_ClearFlag (CAN_TypeDef *CANx, uint32_t CAN_FLAG) " & DO_N & DO_N & "描述：清除CAN的待处理标志位"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 220 - 70)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待检查的CAN标志位"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Ten entries whose positions 0 to 9 are the Case values in Creat_CAN_ClearFlag; for
        ' example, the fourth entry (index 3) emits CAN_FLAG_FF1.
        ComboBox1.Items.Add("邮箱0请求完成")
        ComboBox1.Items.Add("邮箱1请求完成")
        ComboBox1.Items.Add("邮箱2请求完成")
        ComboBox1.Items.Add("FIFO 1满")
        ComboBox1.Items.Add("FIFO 1溢出")
        ComboBox1.Items.Add("FIFO 0满")
        ComboBox1.Items.Add("FIFO 0溢出")
        ComboBox1.Items.Add("唤醒中断挂号")
        ComboBox1.Items.Add("睡眠模式确认")
        ComboBox1.Items.Add("上次错误代码")

        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ' Preselecting index 0 means a matching Case exists when the user changes nothing, so the
        ' default snippet gets its second argument and closing parenthesis.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_ClearFlag()
        ' Builds the call in three appends: the function name with an open parenthesis, the CAN
        ' argument with its trailing comma, then the flag constant with the closing ');'.
        Dim Code_Text As String = "CAN_ClearFlag("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1,"
        Else
            Code_Text = Code_Text & "CAN2,"
        End If
        ' With an index outside 0 to 9, such as -1, no constant and no ');' are appended, and the
        ' snippet continues straight into the trailing comment.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code_Text = Code_Text & "CAN_FLAG_RQCP0 );"
            Case 1
                Code_Text = Code_Text & "CAN_FLAG_RQCP1 );"
            Case 2
                Code_Text = Code_Text & "CAN_FLAG_RQCP2 );"
            Case 3
                Code_Text = Code_Text & "CAN_FLAG_FF1 );"
            Case 4
                Code_Text = Code_Text & "CAN_FLAG_FOV1 );"
            Case 5
                Code_Text = Code_Text & "CAN_FLAG_FF0 );"
            Case 6
                Code_Text = Code_Text & "CAN_FLAG_FOV0 );"
            Case 7
                Code_Text = Code_Text & "CAN_FLAG_WKU );"
            Case 8
                Code_Text = Code_Text & "CAN_FLAG_SLAK );"
            Case 9
                Code_Text = Code_Text & "CAN_FLAG_LEC );"
        End Select
        ' The trailing comment is added after the Select Case, so it appears whichever flag was
        ' chosen.
        Code_Text = Code_Text & "//清除CAN的待处理标志位" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_ClearITPendingBit() 清除CAN中断待处理标志位=================
    Public Sub Layout_CAN_ClearITPendingBit()
        ' Builds the clear-interrupt-pending page. Its list holds twelve entries, indices 0 to 11,
        ' each naming an interrupt mask.
        Name = New Label
        Name.Text = "void  CAN_ClearITPendingBit (CAN_TypeDef *CANx, uint32_t CAN_IT) " & DO_N & DO_N & "描述：清除CAN中断待处理标志位"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 220 - 70)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待清除中断待处理标志位"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Order matters: index 0 maps to CAN_IT_TME and index 11 to CAN_IT_ERR in
        ' Creat_CAN_ClearITPendingBit.
        ComboBox1.Items.Add("发送邮箱空中断屏蔽")
        ComboBox1.Items.Add("FIFO0满中断屏蔽")
        ComboBox1.Items.Add("FIFO0溢出中断屏蔽")
        ComboBox1.Items.Add("FIFO1满中断屏蔽")
        ComboBox1.Items.Add("FIFO1溢出中断屏蔽")
        ComboBox1.Items.Add("唤醒中断屏蔽")
        ComboBox1.Items.Add("睡眠标志位中断屏蔽")
        ComboBox1.Items.Add("错误警告中断屏蔽")
        ComboBox1.Items.Add("错误被动中断屏蔽")
        ComboBox1.Items.Add("离线中断屏蔽")
        ComboBox1.Items.Add("上次错误号中断屏蔽")
        ComboBox1.Items.Add("错误中断屏蔽")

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
    Public Sub Creat_CAN_ClearITPendingBit()
        ' Same three-part shape as Creat_CAN_ClearFlag, but the constants come from the CAN_IT_
        ' family.
        Dim Code_Text As String = "CAN_ClearITPendingBit("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1,"
        Else
            Code_Text = Code_Text & "CAN2,"
        End If
        ' Some cases put a space before ');' and others do not; C ignores the difference, so the
        ' emitted calls behave the same.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code_Text = Code_Text & "CAN_IT_TME );"
            Case 1
                Code_Text = Code_Text & "CAN_IT_FF0 );"
            Case 2
                Code_Text = Code_Text & "CAN_IT_FOV0 );"
            Case 3
                Code_Text = Code_Text & "CAN_IT_FF1 );"
            Case 4
                Code_Text = Code_Text & "CAN_IT_FOV1);"
            Case 5
                Code_Text = Code_Text & "CAN_IT_WKU);"
            Case 6
                Code_Text = Code_Text & "CAN_IT_SLK);"
            Case 7
                Code_Text = Code_Text & "CAN_IT_EWG);"
            Case 8
                Code_Text = Code_Text & "CAN_IT_EPV );"
            Case 9
                Code_Text = Code_Text & "CAN_IT_BOF);"
            Case 10
                Code_Text = Code_Text & "CAN_IT_LEC);"
            Case 11
                Code_Text = Code_Text & "CAN_IT_ERR);"
        End Select
        Code_Text = Code_Text & "//清除CAN中断待处理标志位" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_DBGFreeze() 使能或失能调试冻结=================
    Public Sub Layout_CAN_DBGFreeze()
        ' Builds the debug-freeze page with a two-entry state list: ENABLE at index 0 and DISABLE
        ' at index 1.
        Name = New Label
        Name.Text = "void  CAN_DBGFreeze (CAN_TypeDef *CANx, FunctionalState NewState) " & DO_N & DO_N & "描述：使能或失能调试冻结"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 220 - 70)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Entry text shows both a label and the C constant, but only the selected position is read
        ' when generating code.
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
    Public Sub Creat_CAN_DBGFreeze()
        ' Two-argument call: the CAN instance, then the state.
        Dim Code_Text As String = "CAN_DBGFreeze("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1,"
        Else
            Code_Text = Code_Text & "CAN2,"
        End If
        ' Only index 0 yields ENABLE. Any other index, including an unset -1, falls through to
        ' DISABLE.
        If ComboBox1.SelectedIndex = 0 Then
            Code_Text = Code_Text & "ENABLE);"
        Else
            Code_Text = Code_Text & "DISABLE);"
        End If
        Code_Text = Code_Text & "//使能或失能调试冻结" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_DeInit() 将外设CAN的全部寄存器重设为缺省值=================
    Public Sub Layout_CAN_DeInit()
        ' Builds a page with only the CAN selector, since the prototype shown takes just the
        ' instance pointer.
        Name = New Label
        Name.Text = "void  CAN_DeInit (CAN_TypeDef *CANx) " & DO_N & DO_N & "描述：将外设CAN的全部寄存器重设为缺省值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_DeInit()
        ' The CAN argument also closes the call here, so each branch string ends with ');' instead
        ' of a comma.
        Dim Code_Text As String = "CAN_DeInit("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1);"
        Else
            Code_Text = Code_Text & "CAN2);"
        End If
        Code_Text = Code_Text & "//将外设CAN的全部寄存器重设为缺省值" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_FIFORelease() 释放一个FIFO=================
    Public Sub Layout_CAN_FIFORelease()
        ' Builds the FIFO-release page. The list offers the two FIFO constants under their C
        ' names.
        Name = New Label
        Name.Text = "void  CAN_FIFORelease (CAN_TypeDef *CANx, uint8_t FIFONumber) " & DO_N & DO_N & "描述：释放一个FIFO"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 220 - 70)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Item text matches the emitted constant, but Creat_CAN_FIFORelease decides by index, not
        ' by reading this text.
        ComboBox1.Items.Add("CAN_FIFO0")
        ComboBox1.Items.Add("CAN_FIFO1")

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
    Public Sub Creat_CAN_FIFORelease()
        ' Emits the call with the instance and then the FIFO constant, closed in the FIFO branch.
        Dim Code_Text As String = "CAN_FIFORelease("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1,"
        Else
            Code_Text = Code_Text & "CAN2,"
        End If
        ' Index 0 emits CAN_FIFO0 and every other index emits CAN_FIFO1.
        If ComboBox1.SelectedIndex = 0 Then
            Code_Text = Code_Text & "CAN_FIFO0);"
        Else
            Code_Text = Code_Text & "CAN_FIFO1);"
        End If
        Code_Text = Code_Text & "//释放一个FIFO" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_FilterInit() 根据CAN_FilterInitStruct中指定的参数初始化外设CAN的寄存器=================
    Public Sub Layout_CAN_FilterInit()
        ' Builds the filter configuration page as one 520x200 frame with six rows, 30 pixels
        ' apart. Labels sit at y = 23, 53, 83, 113, 143 and 173, each 3 pixels below its input at
        ' y = 20, 50, 80 and so on.
        Name = New Label
        Name.Text = "void  CAN_FilterInit (CAN_FilterInitTypeDef *CAN_FilterInitStruct) " & DO_N & DO_N & "描述：根据CAN_FilterInitStruct中指定的参数初始化外设CAN的寄存器"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)


        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(520, 200)
        Group1.Text = "参数1:配置信息"
        MainForm.Panel1.Controls.Add(Group1)

        Label1 = New Label
        Label1.Text = "过滤器编号(1-13):"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group1.Controls.Add(Label1)

        TextBox1 = New TextBox
        ' The filter number is free text defaulting to 1. The 1-13 range in the caption is not
        ' checked here; whatever is typed becomes the CAN_FilterNumber value.
        TextBox1.Text = "1"
        TextBox1.Location = New Point(115, 20)
        TextBox1.Width = 30
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)

        Label2 = New Label
        Label2.Text = "过滤器模式:"
        Label2.Location = New Point(180, 23)
        Label2.AutoSize = True
        Group1.Controls.Add(Label2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("标识符屏蔽位模式")
        ComboBox1.Items.Add("标识符列表模式")
        ComboBox1.Location = New Point(255, 20)
        ComboBox1.Size = New Size(120, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Label3 = New Label
        Label3.Text = "过滤器位宽:"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group1.Controls.Add(Label3)

        ComboBox2 = New ComboBox
        ' Index 0 is the pair of 16-bit filters and index 1 the single 32-bit filter.
        ' Creat_CAN_FilterInit maps them to CAN_FilterScale_Two16bit and CAN_FilterScale_One32bit.
        ComboBox2.Items.Add("2个16位过滤器")
        ComboBox2.Items.Add("1个32位过滤器")
        ComboBox2.Location = New Point(80, 50)
        ComboBox2.Size = New Size(120, 20)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group1.Controls.Add(ComboBox2)

        Label5 = New Label
        Label5.Text = "过滤器标识符(高16位或第一个):"
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group1.Controls.Add(Label5)

        ' The four identifier and mask fields default to 0xFFFF and are emitted as typed, so they
        ' must already be valid C expressions such as hex literals.
        TextBox2 = New TextBox
        TextBox2.Text = "0xFFFF"
        TextBox2.Location = New Point(190, 80)
        TextBox2.Width = 50
        TextBox2.BackColor = My_Color
        Group1.Controls.Add(TextBox2)

        Label6 = New Label
        Label6.Text = "过滤器标识符(低16位或第二个):"
        Label6.Location = New Point(260, 83)
        Label6.AutoSize = True
        Group1.Controls.Add(Label6)

        TextBox3 = New TextBox
        TextBox3.Text = "0xFFFF"
        TextBox3.Location = New Point(440, 80)
        TextBox3.Width = 50
        TextBox3.BackColor = My_Color
        Group1.Controls.Add(TextBox3)

        Label7 = New Label
        Label7.Text = "过滤器屏蔽标识符(高16位或第一个):"
        Label7.Location = New Point(6, 113)
        Label7.AutoSize = True
        Group1.Controls.Add(Label7)

        TextBox4 = New TextBox
        TextBox4.Text = "0xFFFF"
        TextBox4.Location = New Point(210, 110)
        TextBox4.Width = 50
        TextBox4.BackColor = My_Color
        Group1.Controls.Add(TextBox4)

        Label8 = New Label
        Label8.Text = "过滤器屏蔽标识符(低16位或第二个):"
        Label8.Location = New Point(270, 113)
        Label8.AutoSize = True
        Group1.Controls.Add(Label8)

        TextBox5 = New TextBox
        TextBox5.Text = "0xFFFF"
        TextBox5.Location = New Point(473, 110)
        TextBox5.Width = 45
        TextBox5.BackColor = My_Color
        Group1.Controls.Add(TextBox5)

        Label9 = New Label
        Label9.Text = "指向过滤器FIFO:"
        Label9.Location = New Point(6, 143)
        Label9.AutoSize = True
        Group1.Controls.Add(Label9)

        ' Index 0 routes matches to CAN_FilterFIFO0 and index 1 to CAN_FilterFIFO1.
        ComboBox3 = New ComboBox
        ComboBox3.Items.Add("过滤器FIFO 0指向过滤器x")
        ComboBox3.Items.Add("过滤器FIFO 1指向过滤器x")
        ComboBox3.Location = New Point(110, 140)
        ComboBox3.Size = New Size(170, 20)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = My_Color
        Group1.Controls.Add(ComboBox3)


        ' The activation list sits on the last row at y=170, 30 pixels below the FIFO row, keeping
        ' the uniform row spacing inside the 200-pixel frame.
        Label10 = New Label
        Label10.Text = "使能或者失能过滤器:"
        Label10.Location = New Point(6, 173)
        Label10.AutoSize = True
        Group1.Controls.Add(Label10)

        ComboBox4 = New ComboBox
        ComboBox4.Items.Add("使能(ENABLE)")
        ComboBox4.Items.Add("失能(DISABLE)")
        ComboBox4.Location = New Point(130, 170)
        ComboBox4.Size = New Size(110, 20)
        ComboBox4.SelectedIndex = 0
        ComboBox4.BackColor = My_Color
        Group1.Controls.Add(ComboBox4)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_FilterInit()
        ' Emits a structure declaration, then one assignment per field in this order: number,
        ' mode, scale, the four ID/mask halves, FIFO and activation. The init call with the
        ' structure's address comes last. Each assignment starts with DO_N, so the lines stack one
        ' per row.
        Dim Code_Text As String = "CAN_FilterInitTypeDef CAN_FilterInitStructure;" & _
                   DO_N & "CAN_FilterInitStructure.CAN_FilterNumber = "
        ' TextBox1 here is this page's filter-number field, not the output box. Its text goes in
        ' unchanged, so an empty field produces '= ;'.
        Code_Text = Code_Text & TextBox1.Text & ";" & _
        DO_N & "CAN_FilterInitStructure.CAN_FilterMode = "
        If ComboBox1.SelectedIndex = 0 Then
            Code_Text = Code_Text & "CAN_FilterMode_IdMask;"
        Else
            Code_Text = Code_Text & "CAN_FilterMode_IdList;"
        End If

        Code_Text = Code_Text & DO_N & "CAN_FilterInitStructure.CAN_FilterScale = "
        If ComboBox2.SelectedIndex = 0 Then
            Code_Text = Code_Text & "CAN_FilterScale_Two16bit;"
        Else
            Code_Text = Code_Text & "CAN_FilterScale_One32bit;"
        End If

        ' These four lines copy the text fields as typed. The generated C is only as valid as the
        ' typed text, since no conversion or range check happens here.
        Code_Text = Code_Text & DO_N & "CAN_FilterInitStructure.CAN_FilterIdHigh = " & TextBox2.Text & ";"
        Code_Text = Code_Text & DO_N & "CAN_FilterInitStructure.CAN_FilterIdLow = " & TextBox3.Text & ";"
        Code_Text = Code_Text & DO_N & "CAN_FilterInitStructure.CAN_FilterMaskIdHigh = " & TextBox4.Text & ";"
        Code_Text = Code_Text & DO_N & "CAN_FilterInitStructure.CAN_FilterMaskIdLow = " & TextBox5.Text & ";"

        Code_Text = Code_Text & DO_N & "CAN_FilterInitStructure.CAN_FilterFIFO = "
        ' Index 0 emits CAN_FilterFIFO0 and any other index CAN_FilterFIFO1, following the two
        ' entries added on the page.
        If ComboBox3.SelectedIndex = 0 Then
            Code_Text = Code_Text & "CAN_FilterFIFO0;"
        Else
            Code_Text = Code_Text & "CAN_FilterFIFO1;"
        End If

        Code_Text = Code_Text & DO_N & "CAN_FilterInitStructure.CAN_FilterActivation = "
        If ComboBox4.SelectedIndex = 0 Then
            Code_Text = Code_Text & "ENABLE;"
        Else
            Code_Text = Code_Text & "DISABLE;"
        End If

        ' The init call is appended after every field assignment, so in the generated code the
        ' structure is fully set before it is passed.
        Code_Text = Code_Text & DO_N & "CAN_FilterInit(&CAN_FilterInitStructure);"
        Code_Text = Code_Text & "//初始化外设CAN的寄存器" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_GetFlagStatus() 检查指定的CAN标志位被设置与否=================
    Public Sub Layout_CAN_GetFlagStatus()
        ' Builds the flag-status page. Its list has fifteen flags, indices 0 to 14, including the
        ' two FIFO message-count entries that the clear-flag page does not offer.
        Name = New Label
        Name.Text = "FlagStatus  CAN_GetFlagStatus (CAN_TypeDef *CANx, uint32_t CAN_FLAG) " & DO_N & DO_N & "描述：检查指定的CAN标志位被设置与否"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 220 - 70)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待检查的CAN标志位"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Positions differ from the clear-flag list: here the three error flags come first, so
        ' index 3 maps to CAN_FLAG_RQCP0 rather than to an FIFO flag.
        ComboBox1.Items.Add("错误警告标志位")
        ComboBox1.Items.Add("错误被动标志位")
        ComboBox1.Items.Add("离线标志位")
        ComboBox1.Items.Add("邮箱0请求完成")
        ComboBox1.Items.Add("邮箱1请求完成")
        ComboBox1.Items.Add("邮箱2请求完成")
        ComboBox1.Items.Add("FIFO 1报文数目")
        ComboBox1.Items.Add("FIFO 1满")
        ComboBox1.Items.Add("FIFO 1溢出")
        ComboBox1.Items.Add("FIFO 0报文数目")
        ComboBox1.Items.Add("FIFO 0满")
        ComboBox1.Items.Add("FIFO 0溢出")
        ComboBox1.Items.Add("唤醒中断挂号")
        ComboBox1.Items.Add("睡眠模式确认")
        ComboBox1.Items.Add("上次错误代码")

        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：CAN_FLAG的新状态（SET或者RESET）"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_GetFlagStatus()
        ' Declares a FlagStatus variable and assigns the call's result to it, so the snippet keeps
        ' the SET/RESET value described in the footer.
        Dim Code_Text As String = "FlagStatus Status;" & _
        DO_N & "Status = CAN_GetFlagStatus("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1,"
        Else
            Code_Text = Code_Text & "CAN2,"
        End If
        ' Example: choosing the seventh entry (index 6) appends 'CAN_FLAG_FMP1 );' after 'CAN1,'
        ' or 'CAN2,'.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code_Text = Code_Text & "CAN_FLAG_EWG );"
            Case 1
                Code_Text = Code_Text & "CAN_FLAG_EPV );"
            Case 2
                Code_Text = Code_Text & "CAN_FLAG_BOF );"
            Case 3
                Code_Text = Code_Text & "CAN_FLAG_RQCP0 );"
            Case 4
                Code_Text = Code_Text & "CAN_FLAG_RQCP1 );"
            Case 5
                Code_Text = Code_Text & "CAN_FLAG_RQCP2 );"
            Case 6
                Code_Text = Code_Text & "CAN_FLAG_FMP1 );"
            Case 7
                Code_Text = Code_Text & "CAN_FLAG_FF1 );"
            Case 8
                Code_Text = Code_Text & "CAN_FLAG_FOV1 );"
            Case 9
                Code_Text = Code_Text & "CAN_FLAG_FMP0 );"
            Case 10
                Code_Text = Code_Text & "CAN_FLAG_FF0 );"
            Case 11
                Code_Text = Code_Text & "CAN_FLAG_FOV0 );"
            Case 12
                Code_Text = Code_Text & "CAN_FLAG_WKU );"
            Case 13
                Code_Text = Code_Text & "CAN_FLAG_SLAK );"
            Case 14
                Code_Text = Code_Text & "CAN_FLAG_LEC );"
        End Select
        Code_Text = Code_Text & "//检查指定的CAN标志位被设置与否" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_GetITStatus() 检查指定的CAN中断发生与否=================
    Public Sub Layout_CAN_GetITStatus()
        ' Builds the interrupt-status page with fourteen sources, indices 0 to 13, mapped in
        ' Creat_CAN_GetITStatus.
        Name = New Label
        Name.Text = "ITStatus  CAN_GetITStatus (CAN_TypeDef *CANx, uint32_t CAN_IT) " & DO_N & DO_N & "描述：检查指定的CAN中断发生与否"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 220 - 70)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待检查的CAN中断源"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Index 1 (FIFO 0 message pending) and index 4 (FIFO 1 message pending) map to the FMP
        ' constants, which the clear-pending list does not contain.
        ComboBox1.Items.Add("发送邮箱空")
        ComboBox1.Items.Add("FIFO 0消息挂号")
        ComboBox1.Items.Add("FIFO 0满")
        ComboBox1.Items.Add("FIFO 0溢出")
        ComboBox1.Items.Add("FIFO 1消息挂号")
        ComboBox1.Items.Add("FIFO 1满")
        ComboBox1.Items.Add("FIFO 1溢出")
        ComboBox1.Items.Add("睡眠模式下SOF侦测")
        ComboBox1.Items.Add("睡眠标志位")
        ComboBox1.Items.Add("上限到达警告")
        ComboBox1.Items.Add("错误被动上限到达")
        ComboBox1.Items.Add("进入离线状态")
        ComboBox1.Items.Add("上次错误代码")
        ComboBox1.Items.Add("错误挂号")

        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：CAN_IT的新状态（SET或者RESET）"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_GetITStatus()
        ' Same pattern as the flag-status snippet, but with an ITStatus variable receiving the
        ' call's result.
        Dim Code_Text As String = "ITStatus Status;" & _
        DO_N & "Status = CAN_GetITStatus("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1,"
        Else
            Code_Text = Code_Text & "CAN2,"
        End If
        ' Index 1 emits CAN_IT_FMP0 and index 4 emits CAN_IT_FMP1. List positions must stay paired
        ' with these Case values.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code_Text = Code_Text & "CAN_IT_TME );"
            Case 1
                Code_Text = Code_Text & "CAN_IT_FMP0 );"
            Case 2
                Code_Text = Code_Text & "CAN_IT_FF0 );"
            Case 3
                Code_Text = Code_Text & "CAN_IT_FOV0 );"
            Case 4
                Code_Text = Code_Text & "CAN_IT_FMP1 );"
            Case 5
                Code_Text = Code_Text & "CAN_IT_FF1 );"
            Case 6
                Code_Text = Code_Text & "CAN_IT_FOV1 );"
            Case 7
                Code_Text = Code_Text & "CAN_IT_WKU );"
            Case 8
                Code_Text = Code_Text & "CAN_IT_SLK );"
            Case 9
                Code_Text = Code_Text & "CAN_IT_EWG );"
            Case 10
                Code_Text = Code_Text & "CAN_IT_EPV );"
            Case 11
                Code_Text = Code_Text & "CAN_IT_BOF );"
            Case 12
                Code_Text = Code_Text & "CAN_IT_LEC );"
            Case 13
                Code_Text = Code_Text & "CAN_IT_ERR );"
        End Select

        Code_Text = Code_Text & "//检查指定的CAN中断发生与否" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_GetLastErrorCode() 获取最后的错误码=================
    Public Sub Layout_CAN_GetLastErrorCode()
        ' Single-argument page; the footer names the LEC error code as the result.
        Name = New Label
        Name.Text = "uint8_t  CAN_GetLastErrorCode (CAN_TypeDef *CANx) " & DO_N & DO_N & "描述：获取最后的错误码"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Return_Text = New Label
        Return_Text.Text = "返回值：错误码LEC"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_GetLastErrorCode()
        ' Stores the result in a uint8_t variable named LastErr. The call is closed inside the CAN
        ' branch.
        Dim Code_Text As String = "uint8_t LastErr;" & _
       DO_N & "LastErr = CAN_GetLastErrorCode("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1);"
        Else
            Code_Text = Code_Text & "CAN2);"
        End If
        Code_Text = Code_Text & "//获取最后的错误码" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_GetLSBTransmitErrorCounter() 获取发送错误计数值=================
    Public Sub Layout_CAN_GetLSBTransmitErrorCounter()
        ' Same single-selector layout as the last-error page; only the header and footer text
        ' differ.
        Name = New Label
        Name.Text = "uint8_t  CAN_GetLSBTransmitErrorCounter (CAN_TypeDef *CANx) " & DO_N & DO_N & "描述：获取发送错误计数值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Return_Text = New Label
        Return_Text.Text = "返回值：错误计数"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_GetLSBTransmitErrorCounter()
        ' Declares ErrCnt and assigns the transmit error counter to it. The receive-counter
        ' snippet uses the same variable name.
        Dim Code_Text As String = "uint8_t ErrCnt;" & _
        DO_N & "ErrCnt = CAN_GetLSBTransmitErrorCounter("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1);"
        Else
            Code_Text = Code_Text & "CAN2);"
        End If
        Code_Text = Code_Text & "//获取发送错误计数值" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_GetReceiveErrorCounter() 获取接收错误计数值=================
    Public Sub Layout_CAN_GetReceiveErrorCounter()
        ' Layout identical to the transmit-counter page apart from the header text.
        Name = New Label
        Name.Text = "uint8_t  CAN_GetReceiveErrorCounter (CAN_TypeDef *CANx) " & DO_N & DO_N & "描述：获取接收错误计数值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Return_Text = New Label
        Return_Text.Text = "返回值：错误计数"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_GetReceiveErrorCounter()
        ' Same structure as Creat_CAN_GetLSBTransmitErrorCounter, calling the receive counter
        ' function instead.
        Dim Code_Text As String = "uint8_t ErrCnt;" & _
       DO_N & "ErrCnt = CAN_GetReceiveErrorCounter("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1);"
        Else
            Code_Text = Code_Text & "CAN2);"
        End If
        Code_Text = Code_Text & "//获取接收错误计数值" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_Init() 根据CAN_InitStruct中指定的参数初始化外设CAN的寄存器=================
    Public Sub Layout_CAN_Init()
        ' Builds the init page: ten drop-downs and one text field in a grid inside Group1. For the
        ' first four rows, left-column inputs sit at x=115 and right-column inputs at x=360.
        Name = New Label
        Name.Text = "uint8_t  CAN_Init (CAN_TypeDef *CANx, CAN_InitTypeDef *CAN_InitStruct) " & DO_N & DO_N & "描述：根据CAN_InitStruct中指定的参数初始化外设CAN的寄存器"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)


        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(520, 200)
        Group1.Text = "参数1:配置信息"
        MainForm.Panel1.Controls.Add(Group1)

        Label1 = New Label
        Label1.Text = "时间触发通讯模式:"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group1.Controls.Add(Label1)

        ' ComboBox1 to ComboBox6 are the six ENABLE/DISABLE switches. Creat_CAN_Init reads them in
        ' that order for TTCM, ABOM, AWUM, NART, RFLM and TXFP.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(115, 20)
        ComboBox1.Size = New Size(100, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Label2 = New Label
        Label2.Text = "自动离线管理:"
        Label2.Location = New Point(250, 23)
        Label2.AutoSize = True
        Group1.Controls.Add(Label2)

        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使能(ENABLE)")
        ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New Point(360, 20)
        ComboBox2.Size = New Size(100, 20)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group1.Controls.Add(ComboBox2)

        Label3 = New Label
        Label3.Text = "自动唤醒模式:"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group1.Controls.Add(Label3)

        ComboBox3 = New ComboBox
        ComboBox3.Items.Add("使能(ENABLE)")
        ComboBox3.Items.Add("失能(DISABLE)")
        ComboBox3.Location = New Point(115, 50)
        ComboBox3.Size = New Size(100, 20)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = My_Color
        Group1.Controls.Add(ComboBox3)

        Label4 = New Label
        Label4.Text = "非自动重传输模式:"
        Label4.Location = New Point(250, 53)
        Label4.AutoSize = True
        Group1.Controls.Add(Label4)

        ComboBox4 = New ComboBox
        ComboBox4.Items.Add("使能(ENABLE)")
        ComboBox4.Items.Add("失能(DISABLE)")
        ComboBox4.Location = New Point(360, 50)
        ComboBox4.Size = New Size(100, 20)
        ComboBox4.SelectedIndex = 0
        ComboBox4.BackColor = My_Color
        Group1.Controls.Add(ComboBox4)


        Label5 = New Label
        Label5.Text = "接收FIFO锁定模式:"
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group1.Controls.Add(Label5)

        ComboBox5 = New ComboBox
        ComboBox5.Items.Add("使能(ENABLE)")
        ComboBox5.Items.Add("失能(DISABLE)")
        ComboBox5.Location = New Point(115, 80)
        ComboBox5.Size = New Size(100, 20)
        ComboBox5.SelectedIndex = 0
        ComboBox5.BackColor = My_Color
        Group1.Controls.Add(ComboBox5)

        Label6 = New Label
        Label6.Text = "发送FIFO优先级:"
        Label6.Location = New Point(250, 83)
        Label6.AutoSize = True
        Group1.Controls.Add(Label6)

        ComboBox6 = New ComboBox
        ComboBox6.Items.Add("使能(ENABLE)")
        ComboBox6.Items.Add("失能(DISABLE)")
        ComboBox6.Location = New Point(360, 80)
        ComboBox6.Size = New Size(100, 20)
        ComboBox6.SelectedIndex = 0
        ComboBox6.BackColor = My_Color
        Group1.Controls.Add(ComboBox6)

        Label7 = New Label
        Label7.Text = "工作模式:"
        Label7.Location = New Point(6, 113)
        Label7.AutoSize = True
        Group1.Controls.Add(Label7)

        ' Four modes, in the same order as the Cases in Creat_CAN_Init: normal, silent, loopback
        ' and silent loopback.
        ComboBox7 = New ComboBox
        ComboBox7.Items.Add("正常模式")
        ComboBox7.Items.Add("静默模式")
        ComboBox7.Items.Add("环回模式")
        ComboBox7.Items.Add("静默环回模式")
        ComboBox7.Location = New Point(115, 110)
        ComboBox7.Size = New Size(100, 20)
        ComboBox7.SelectedIndex = 0
        ComboBox7.BackColor = My_Color
        Group1.Controls.Add(ComboBox7)

        Label8 = New Label
        Label8.Text = "重新同步跳跃宽度:"
        Label8.Location = New Point(250, 113)
        Label8.AutoSize = True
        Group1.Controls.Add(Label8)

        ' Four resynchronisation widths; index 0 to 3 map to CAN_SJW_1tq through CAN_SJW_4tq.
        ComboBox8 = New ComboBox
        ComboBox8.Items.Add("1个时间单位")
        ComboBox8.Items.Add("2个时间单位")
        ComboBox8.Items.Add("3个时间单位")
        ComboBox8.Items.Add("4个时间单位")
        ComboBox8.Location = New Point(360, 110)
        ComboBox8.Size = New Size(100, 20)
        ComboBox8.SelectedIndex = 0
        ComboBox8.BackColor = My_Color
        Group1.Controls.Add(ComboBox8)


        Label9 = New Label
        Label9.Text = "时间段1的时间单位数目:"
        Label9.Location = New Point(6, 143)
        Label9.AutoSize = True
        Group1.Controls.Add(Label9)

        ComboBox9 = New ComboBox
        ' Entries read 1 to 16 time units, so the position plus one equals the count.
        ' Creat_CAN_Init relies on this to build the constant name.
        For I As Byte = 1 To 16
            ComboBox9.Items.Add(I & "个时间单位")
        Next
        ComboBox9.Location = New Point(145, 140)
        ComboBox9.Size = New Size(100, 20)
        ComboBox9.SelectedIndex = 0
        ComboBox9.BackColor = My_Color
        Group1.Controls.Add(ComboBox9)

        Label10 = New Label
        Label10.Text = "时间段2的时间单位数目:"
        Label10.Location = New Point(250, 143)
        Label10.AutoSize = True
        Group1.Controls.Add(Label10)

        ComboBox10 = New ComboBox
        ' Eight entries for segment 2, so indices 0 to 7 map to CAN_BS2_1tq through CAN_BS2_8tq.
        For I As Byte = 1 To 8
            ComboBox10.Items.Add(I & "个时间单位")
        Next
        ComboBox10.Location = New Point(390, 140)
        ComboBox10.Size = New Size(100, 20)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Label11 = New Label
        Label11.Text = "一个时间单位的长度(1-1024):"
        Label11.Location = New Point(6, 173)
        Label11.AutoSize = True
        Group1.Controls.Add(Label11)

        ' Prescaler text with a default of 1. It is emitted unchanged as CAN_Prescaler; the 1-1024
        ' range appears only in the caption.
        TextBox1 = New TextBox
        TextBox1.Text = "1"
        TextBox1.Location = New Point(180, 170)
        TextBox1.Width = 50
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)

        Return_Text = New Label
        ' Footer at y=300 sits just below Group1, which spans y=90 to 290.
        Return_Text.Text = "返回值：指示CAN初始化成功的常数"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_Init()
        ' Emits the structure declaration and one line per field in this order: TTCM, ABOM, AWUM,
        ' NART, RFLM, TXFP, Mode, SJW, BS1, BS2 and Prescaler. The init call follows last.
        Dim Code_Text As String = "CAN_InitTypeDef CAN_InitStructure;" & _
        DO_N & "CAN_InitStructure.CAN_TTCM = "
        ' Each enable switch maps index 0 to ENABLE and every other index to DISABLE.
        If ComboBox1.SelectedIndex = 0 Then
            Code_Text = Code_Text & "ENABLE;"
        Else
            Code_Text = Code_Text & "DISABLE;"
        End If

        Code_Text = Code_Text & DO_N & "CAN_InitStructure.CAN_ABOM = "
        If ComboBox2.SelectedIndex = 0 Then
            Code_Text = Code_Text & "ENABLE;"
        Else
            Code_Text = Code_Text & "DISABLE;"
        End If

        Code_Text = Code_Text & DO_N & "CAN_InitStructure.CAN_AWUM = "
        If ComboBox3.SelectedIndex = 0 Then
            Code_Text = Code_Text & "ENABLE;"
        Else
            Code_Text = Code_Text & "DISABLE;"
        End If

        Code_Text = Code_Text & DO_N & "CAN_InitStructure.CAN_NART = "
        If ComboBox4.SelectedIndex = 0 Then
            Code_Text = Code_Text & "ENABLE;"
        Else
            Code_Text = Code_Text & "DISABLE;"
        End If

        Code_Text = Code_Text & DO_N & "CAN_InitStructure.CAN_RFLM = "
        If ComboBox5.SelectedIndex = 0 Then
            Code_Text = Code_Text & "ENABLE;"
        Else
            Code_Text = Code_Text & "DISABLE;"
        End If

        Code_Text = Code_Text & DO_N & "CAN_InitStructure.CAN_TXFP = "
        If ComboBox6.SelectedIndex = 0 Then
            Code_Text = Code_Text & "ENABLE;"
        Else
            Code_Text = Code_Text & "DISABLE;"
        End If

        Code_Text = Code_Text & DO_N & "CAN_InitStructure.CAN_Mode = "
        ' Indices outside 0 to 3 append nothing, leaving 'CAN_InitStructure.CAN_Mode = ' without a
        ' value.
        Select Case ComboBox7.SelectedIndex
            Case 0
                Code_Text = Code_Text & "CAN_Mode_Normal;"
            Case 1
                Code_Text = Code_Text & "CAN_Mode_Silent;"
            Case 2
                Code_Text = Code_Text & "CAN_Mode_LoopBack;"
            Case 3
                Code_Text = Code_Text & "CAN_Mode_Silent_LoopBack;"
        End Select

        Code_Text = Code_Text & DO_N & "CAN_InitStructure.CAN_SJW = "
        ' Same index-to-constant mapping style as the mode list, for the four SJW widths.
        Select Case ComboBox8.SelectedIndex
            Case 0
                Code_Text = Code_Text & "CAN_SJW_1tq;"
            Case 1
                Code_Text = Code_Text & "CAN_SJW_2tq;"
            Case 2
                Code_Text = Code_Text & "CAN_SJW_3tq;"
            Case 3
                Code_Text = Code_Text & "CAN_SJW_4tq;"
        End Select

        Code_Text = Code_Text & DO_N & "CAN_InitStructure.CAN_BS1 = "
        ' Builds the constant name arithmetically rather than with a Select Case. VB evaluates +
        ' before &, so index 4 gives 4 + 1 = 5 and the line reads CAN_BS1_5tq; an index of -1
        ' would give CAN_BS1_0tq.
        Code_Text = Code_Text & "CAN_BS1_" & ComboBox9.SelectedIndex + 1 & "tq;"

        Code_Text = Code_Text & DO_N & "CAN_InitStructure.CAN_BS2 = "
        ' Same derivation for segment 2: the last entry, index 7, produces CAN_BS2_8tq.
        Code_Text = Code_Text & "CAN_BS2_" & ComboBox10.SelectedIndex + 1 & "tq;"

        ' TextBox1 here is the prescaler field laid out on this page, copied verbatim into the
        ' assignment.
        Code_Text = Code_Text & DO_N & "CAN_InitStructure.CAN_Prescaler = " & TextBox1.Text & ";"

        ' The init call follows every field assignment, so the structure is complete when passed.
        Code_Text = Code_Text & DO_N & "CAN_Init(&CAN_InitStructure);"
        Code_Text = Code_Text & "//初始化外设CAN的寄存器" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_ITConfig() 使能或者失能指定的CAN中断=================
    Public Sub Layout_CAN_ITConfig()
        ' Builds a three-argument page: the CAN selector, a thirteen-entry interrupt list and a
        ' state list in Group3.
        Name = New Label
        Name.Text = "void  CAN_ITConfig (CAN_TypeDef *CANx, uint32_t CAN_IT, FunctionalState NewState) " & DO_N & DO_N & "描述：使能或者失能指定的CAN中断"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 220 - 70)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待检查的CAN中断源"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' This list is ordered differently from the clear-pending and status lists, with the error
        ' entries before wake-up and sleep. Its indices therefore map through the separate Case
        ' table in Creat_CAN_ITConfig.
        ComboBox1.Items.Add("发送邮箱空中断屏蔽")
        ComboBox1.Items.Add("FIFO0消息挂号中断屏蔽")
        ComboBox1.Items.Add("FIFO0满中断屏蔽")
        ComboBox1.Items.Add("FIFO0溢出中断屏蔽")
        ComboBox1.Items.Add("FIFO1消息挂号中断屏蔽")
        ComboBox1.Items.Add("FIFO1满中断屏蔽")
        ComboBox1.Items.Add("FIFO1溢出中断屏蔽")
        ComboBox1.Items.Add("错误警告中断屏蔽")
        ComboBox1.Items.Add("错误被动中断屏蔽")
        ComboBox1.Items.Add("上次错误号中断屏蔽")
        ComboBox1.Items.Add("错误中断屏蔽")
        ComboBox1.Items.Add("唤醒中断屏蔽")
        ComboBox1.Items.Add("睡眠标志位中断屏蔽")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Group3 = New GroupBox
        ' 290 - 80 evaluates to 210, 60 pixels below Group2 at 150, matching the spacing between
        ' the first two groups.
        Group3.Location = New Point(10, 290 - 80)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3:CAN中断的新状态"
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
    Public Sub Creat_CAN_ITConfig()
        ' Builds the call as instance, interrupt and state, each appended in turn with its
        ' separator.
        Dim Code_Text As String = "CAN_ITConfig("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1,"
        Else
            Code_Text = Code_Text & "CAN2,"
        End If
        ' Cases end with ' ,' rather than ');' because the state argument follows. For example,
        ' index 11 appends 'CAN_IT_WKU ,'.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code_Text = Code_Text & "CAN_IT_TME ,"
            Case 1
                Code_Text = Code_Text & "CAN_IT_FMP0 ,"
            Case 2
                Code_Text = Code_Text & "CAN_IT_FF0 ,"
            Case 3
                Code_Text = Code_Text & "CAN_IT_FOV0 ,"
            Case 4
                Code_Text = Code_Text & "CAN_IT_FMP1 ,"
            Case 5
                Code_Text = Code_Text & "CAN_IT_FF1 ,"
            Case 6
                Code_Text = Code_Text & "CAN_IT_FOV1 ,"
            Case 7
                Code_Text = Code_Text & "CAN_IT_EWG ,"
            Case 8
                Code_Text = Code_Text & "CAN_IT_EPV ,"
            Case 9
                Code_Text = Code_Text & "CAN_IT_LEC ,"
            Case 10
                Code_Text = Code_Text & "CAN_IT_ERR ,"
            Case 11
                Code_Text = Code_Text & "CAN_IT_WKU ,"
            Case 12
                Code_Text = Code_Text & "CAN_IT_SLK ,"
        End Select

        ' Index 0 closes the call with ENABLE and any other index with DISABLE.
        If ComboBox2.SelectedIndex = 0 Then
            Code_Text = Code_Text & "ENABLE);"
        Else
            Code_Text = Code_Text & "DISABLE);"
        End If
        Code_Text = Code_Text & "//使能或者失能指定的CAN中断" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_MessagePending() 返回挂号的信息数量=================
    Public Sub Layout_CAN_MessagePending()
        ' Builds the pending-count page with the CAN selector and a two-entry FIFO list.
        Name = New Label
        Name.Text = "uint8_t  CAN_MessagePending (CAN_TypeDef *CANx, uint8_t FIFONumber) " & DO_N & DO_N & "描述：返回挂号的信息数量"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)


        Group1 = New GroupBox
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 220 - 70)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：接收FIFO"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' The display text contains a space ('CAN_FIFO 0') that is never emitted;
        ' Creat_CAN_MessagePending writes the constant from the index.
        ComboBox1.Items.Add("CAN_FIFO 0")
        ComboBox1.Items.Add("CAN_FIFO 1")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：挂号的信息数量"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_MessagePending()
        ' Initialises the count variable to 0, then assigns the call's return value to it.
        Dim Code_Text As String = "u8 MessagePending = 0;" & _
       DO_N & "MessagePending = CAN_MessagePending("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1,"
        Else
            Code_Text = Code_Text & "CAN2,"
        End If
        ' Index 0 emits CAN_FIFO0 and any other index CAN_FIFO1, closing the call.
        If ComboBox1.SelectedIndex = 0 Then
            Code_Text = Code_Text & "CAN_FIFO0);"
        Else
            Code_Text = Code_Text & "CAN_FIFO1);"
        End If
        Code_Text = Code_Text & "//返回挂号的信息数量" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_OperatingModeRequest() 选择CAN操作模式=================
    Public Sub Layout_CAN_OperatingModeRequest()
        ' Builds the operating-mode page with three modes: indices 0 to 2 map to Initialization,
        ' Normal and Sleep.
        Name = New Label
        Name.Text = "uint8_t  CAN_OperatingModeRequest (CAN_TypeDef *CANx, uint8_t CAN_OperatingMode) " & DO_N & DO_N & "描述：选择CAN操作模式"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)


        Group1 = New GroupBox
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 220 - 70)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：模式"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Order must match the Cases in Creat_CAN_OperatingModeRequest.
        ComboBox1.Items.Add("初始化模式")
        ComboBox1.Items.Add("正常模式")
        ComboBox1.Items.Add("睡眠模式")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：成功与否"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_OperatingModeRequest()
        ' Stores the success indicator in a u8 Status variable initialised to 0.
        Dim Code_Text As String = "u8 Status = 0;" & _
        DO_N & "Status = CAN_OperatingModeRequest("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1,"
        Else
            Code_Text = Code_Text & "CAN2,"
        End If
        ' An index outside 0 to 2 appends nothing, leaving the call unclosed before the trailing
        ' comment.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Code_Text = Code_Text & "CAN_OperatingMode_Initialization);"
            Case 1
                Code_Text = Code_Text & "CAN_OperatingMode_Normal);"
            Case 2
                Code_Text = Code_Text & "CAN_OperatingMode_Sleep);"
        End Select
        Code_Text = Code_Text & "//选择CAN操作模式" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_Receive() 接收一个消息=================
    Public Sub Layout_CAN_Receive()
        ' Builds the receive page with the CAN selector and FIFO list. The footer explains that
        ' the result is written into the passed structure.
        Name = New Label
        Name.Text = "void  CAN_Receive (CAN_TypeDef *CANx, uint8_t FIFONumber, CanRxMsg *RxMessage) " & DO_N & DO_N & "描述：接收一个消息"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)


        Group1 = New GroupBox
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 220 - 70)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：接收FIFO"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("CAN_FIFO 0")
        ComboBox1.Items.Add("CAN_FIFO 1")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        ' Two-line footer describing the output structure; AutoSize lets it grow to both lines.
        Return_Text.Text = "返回值：无(接收到的数据保存在RxMessage结构体)" & DO_N & "RxMessage：指向某结构的指针,该结构包含CAN id,CAN DLC和CAN data等"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_Receive()
        ' Declares a CanRxMsg and passes its address as the third argument, so the received frame
        ' lands in that local variable.
        Dim Code_Text As String = "CanRxMsg RxMessage;" & _
            DO_N & "CAN_Receive("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1,"
        Else
            Code_Text = Code_Text & "CAN2,"
        End If
        ' The FIFO argument ends with a comma because '&RxMessage);' is appended afterwards.
        If ComboBox1.SelectedIndex = 0 Then
            Code_Text = Code_Text & "CAN_FIFO0,"
        Else
            Code_Text = Code_Text & "CAN_FIFO1,"
        End If
        Code_Text = Code_Text & "&RxMessage);"
        Code_Text = Code_Text & "//接收一个消息" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_SlaveStartBank() 选择开始从组过滤器=================
    Public Sub Layout_CAN_SlaveStartBank()
        ' Uses Group2 alone, at y=90, because the function takes no CAN instance. The list holds
        ' bank numbers.
        Name = New Label
        Name.Text = "void  CAN_SlaveStartBank (uint8_t CAN_BankNumber) " & DO_N & DO_N & "描述：选择开始从组过滤器"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)


        Group2 = New GroupBox
        Group2.Location = New Point(10, 90)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数1：选择编号"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Adds the Byte values 1 to 27 directly as items, so their text is plain digits.
        For I As Byte = 1 To 27
            ComboBox1.Items.Add(I)
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无" & DO_N & "注意：此函数仅适用于 STM32 连接线路设备"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_SlaveStartBank()
        ' Reads Text rather than SelectedIndex. The default selection emits 'CAN_SlaveStartBank
        ' (1);', and because a default ComboBox is editable, any typed text is emitted as is.
        Dim Code_Text As String = "CAN_SlaveStartBank (" & ComboBox1.Text & ");"
        Code_Text = Code_Text & "//选择开始从组过滤器" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_Sleep() 使CAN进入低功耗模式=================
    Public Sub Layout_CAN_Sleep()
        ' Builds a page with only the CAN selector; the footer names the two possible status
        ' results.
        Name = New Label
        Name.Text = "uint8_t  CAN_Sleep (CAN_TypeDef *CANx) " & DO_N & DO_N & "描述：使CAN进入低功耗模式"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Return_Text = New Label
        Return_Text.Text = "返回值：CAN_Sleep_Ok:成功进入, CAN_Sleep_Failed:错误"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_Sleep()
        ' Assigns the call's result to a u8 Status variable so the outcome can be checked.
        Dim Code_Text As String = "u8 Status;" & _
            DO_N & "Status = CAN_Sleep("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1);"
        Else
            Code_Text = Code_Text & "CAN2);"
        End If
        Code_Text = Code_Text & "//使CAN进入低功耗模式" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_StructInit() 把CAN_InitStruct中的每一个参数按缺省值填入=================
    Public Sub Layout_CAN_StructInit()
        ' Creates no parameter controls: the page shows only the header and footer, since the
        ' generated snippet needs no user choices.
        Name = New Label
        Name.Text = "void  CAN_StructInit (CAN_InitTypeDef *CAN_InitStruct) " & DO_N & DO_N & "描述：把CAN_InitStruct中的每一个参数按缺省值填入"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_StructInit()
        ' Fixed snippet that declares the init structure and fills it with defaults. It reads no
        ' fields, so its output does not depend on which page was laid out last.
        Dim Code_Text As String = "CAN_InitTypeDef CAN_InitStructure;" & _
            DO_N & "CAN_StructInit(&CAN_InitStructure);"
        Code_Text = Code_Text & "//把CAN_InitStruct中的每一个参数按缺省值填入" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_Transmit() 开始一个消息的传输=================
    Public Sub Layout_CAN_Transmit()
        ' Places the CAN selector in Group2 at y=90 and the 520x160 message frame in Group1 at
        ' y=150, which ends at y=310. The footer is therefore placed at y=310 instead of the usual
        ' 300.
        Name = New Label
        Name.Text = "uint8_t  CAN_Transmit (CAN_TypeDef *CANx, CanTxMsg *TxMessage) " & DO_N & DO_N & "描述：开始一个消息的传输"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)


        Group2 = New GroupBox
        Group2.Location = New Point(10, 90)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group2)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group2.Controls.Add(RadioBtn1)
        Group2.Controls.Add(RadioBtn2)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 150)
        Group1.Size = New Size(520, 160)
        Group1.Text = "参数2:消息结构体"
        MainForm.Panel1.Controls.Add(Group1)

        Label1 = New Label
        Label1.Text = "标准标识符(0-0x7FF):"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group1.Controls.Add(Label1)

        TextBox1 = New TextBox
        ' Standard and extended IDs are free text emitted verbatim. The ranges in the captions are
        ' not checked by this code.
        TextBox1.Text = "0x7FF"
        TextBox1.Location = New Point(135, 20)
        TextBox1.Width = 50
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)

        Label2 = New Label
        Label2.Text = "扩展标识符(0-0x1FFFFFFF):"
        Label2.Location = New Point(250, 23)
        Label2.AutoSize = True
        Group1.Controls.Add(Label2)

        TextBox2 = New TextBox
        ' The extended ID field defaults to 0xFF, and both ID lines are always emitted whichever
        ' identifier type is selected.
        TextBox2.Text = "0xFF"
        TextBox2.Location = New Point(420, 20)
        TextBox2.Width = 70
        TextBox2.BackColor = My_Color
        Group1.Controls.Add(TextBox2)

        Label3 = New Label
        Label3.Text = "消息标识符类型:"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group1.Controls.Add(Label3)

        ' Index 0 emits CAN_ID_STD; any other index emits CAN_ID_EXT.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使用标准标识符")
        ComboBox1.Items.Add("标准标识符+扩展标识符")
        ComboBox1.Location = New Point(115, 50)
        ComboBox1.Size = New Size(130, 20)
        ComboBox1.DropDownWidth = 150
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Label4 = New Label
        Label4.Text = "传输消息帧类型:"
        Label4.Location = New Point(250, 53)
        Label4.AutoSize = True
        Group1.Controls.Add(Label4)

        ' Index 0 emits CAN_RTR_DATA; any other index emits CAN_RTR_REMOTE.
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("数据帧")
        ComboBox2.Items.Add("远程帧")
        ComboBox2.Location = New Point(360, 50)
        ComboBox2.Size = New Size(100, 20)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group1.Controls.Add(ComboBox2)

        Label5 = New Label
        Label5.Text = "传输消息帧长度(0-8):"
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group1.Controls.Add(Label5)

        ' The DLC text feeds both the emitted DLC line and the number of live Data[] rows in
        ' Creat_CAN_Transmit.
        TextBox3 = New TextBox
        TextBox3.Text = "8"
        TextBox3.Location = New Point(140, 80)
        TextBox3.Width = 70
        TextBox3.BackColor = My_Color
        Group1.Controls.Add(TextBox3)

        Label7 = New Label
        ' No data inputs are offered. The caption tells the user to edit Data[] in the generated
        ' code, where every byte starts as 0x00.
        Label7.Text = "待传输数据(Data[8]):数组,依据帧长度决定传输多少个" & DO_N & "      如：帧长度为2,则只传输Data[0]和Data[1]" & DO_N & "      请直接在代码中修改Data[]值!"
        Label7.Location = New Point(6, 113)
        Label7.AutoSize = True
        Group1.Controls.Add(Label7)


        Return_Text = New Label
        Return_Text.Text = "返回值：所使用邮箱的号码,如果没有空邮箱返回CAN_NO_MB"
        Return_Text.Location = New Point(10, 310)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_Transmit()
        ' Emits the message structure declaration, then StdId, ExtId, IDE, RTR, DLC, eight Data
        ' rows and the transmit call. Each field line carries its own trailing C comment.
        Dim Code_Text As String = "CanTxMsg TxMessage;" & _
        DO_N & "TxMessage.StdId = " & TextBox1.Text & ";" & "//标准标识符"
        Code_Text = Code_Text & DO_N & "TxMessage.ExtId = " & TextBox2.Text & ";" & "//扩展标识符"
        Code_Text = Code_Text & DO_N & "TxMessage.IDE = "
        If ComboBox1.SelectedIndex = 0 Then
            Code_Text = Code_Text & "CAN_ID_STD;" & "//使用标准标识符"
        Else
            Code_Text = Code_Text & "CAN_ID_EXT;" & "//使用标准标识符+ 扩展标识符"
        End If
        Code_Text = Code_Text & DO_N & "TxMessage.RTR = "
        If ComboBox2.SelectedIndex = 0 Then
            Code_Text = Code_Text & "CAN_RTR_DATA;" & "//数据帧"
        Else
            Code_Text = Code_Text & "CAN_RTR_REMOTE;" & "//远程帧"
        End If

        ' The DLC line copies the typed text. The value parsed below only decides how many Data
        ' rows are live.
        Code_Text = Code_Text & DO_N & "TxMessage.DLC = " & TextBox3.Text & ";" & "//数据传输长度"
        ' Dlc starts at 0, so a parse that fails or is skipped leaves zero live rows.
        Dim Dlc As Double = 0
        Dim DlcText As String = TextBox3.Text.Trim()
        ' A '0x' or '&H' prefix, in either letter case, selects hex parsing of the remainder. '0x'
        ' alone leaves an empty remainder, so the parse fails and Dlc stays 0.
        If DlcText.StartsWith("0x", StringComparison.OrdinalIgnoreCase) OrElse DlcText.StartsWith("&H", StringComparison.OrdinalIgnoreCase) Then
            Dim HexDlc As Integer
            ' HexNumber accepts only hex digits and surrounding whitespace with invariant culture.
            ' For example, '0x-2' fails and keeps Dlc at 0, while '0xA' gives 10, so all eight
            ' rows are live.
            If Integer.TryParse(DlcText.Substring(2), Globalization.NumberStyles.HexNumber, Globalization.CultureInfo.InvariantCulture, HexDlc) Then Dlc = HexDlc
        Else
            ' Decimal text goes through Double.TryParse with the current culture, so fractions are
            ' accepted. With 1.5, where '.' is the decimal separator, rows 0 and 1 are live
            ' because both indices are below 1.5; a failed parse sets Dlc to 0.
            Double.TryParse(DlcText, Dlc)
        End If
        ' Always emits exactly eight Data rows, indices 0 to 7, whatever the DLC value; only
        ' whether each row is commented changes.
        For I As Byte = 0 To 7
            ' The DLC text is converted to a number for this comparison. Rows below it become live
            ' assignments and the rest stay as commented lines: with "2", Data[0] and Data[1] are
            ' live and Data[2] to Data[7] are commented. "0" comments all eight, 8 or more keeps
            ' all eight live, hex such as "0x2" is read as hex, and text that is not numeric
            ' counts as 0.
            If I < Dlc Then
                ' Live rows get a trailing comment numbering the byte; for example, Data[3] ends
                ' with '//待传输的数据3'.
                Code_Text = Code_Text & DO_N & "TxMessage.Data[" & I & "] = 0x00;" & "//待传输的数据" & I
            Else
                ' Rows at or beyond the DLC count are emitted as C line comments ending in
                ' '//未使用', so the full eight-byte template stays visible in the output.
                Code_Text = Code_Text & DO_N & "//TxMessage.Data[" & I & "] = 0x00;" & "//未使用"
            End If
        Next

        ' The transmit call comes after all Data rows and passes the chosen instance and the
        ' structure's address.
        Code_Text = Code_Text & DO_N & "CAN_Transmit("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1,&TxMessage);"
        Else
            Code_Text = Code_Text & "CAN2,&TxMessage);"
        End If
        Code_Text = Code_Text & "//初始化外设CAN的寄存器" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_TransmitStatus() 检查消息传输的状态=================
    Public Sub Layout_CAN_TransmitStatus()
        ' Builds the transmit-status page. The second argument is a free-text mailbox number in
        ' Group2, defaulting to 1.
        Name = New Label
        Name.Text = "uint8_t  CAN_TransmitStatus (CAN_TypeDef *CANx, uint8_t TransmitMailbox) " & DO_N & DO_N & "描述：检查消息传输的状态"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 220 - 70)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：用来传输的邮箱号码"
        MainForm.Panel1.Controls.Add(Group2)

        TextBox1 = New TextBox
        ' TextBox1 here is the mailbox field, distinct from the output box MainForm.TextBox1.
        TextBox1.Text = "1"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 70
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)


        Return_Text = New Label
        Return_Text.Text = "返回值：CANTXOK CAN:驱动是否在传输数据;CANTXPENDING:消息是否挂号;CANTXFAILED:其他"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_TransmitStatus()
        ' Assigns the status code to a uint8_t variable, as the footer describes.
        Dim Code_Text As String = "uint8_t Status;" & _
        DO_N & "Status = CAN_TransmitStatus("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1,"
        Else
            Code_Text = Code_Text & "CAN2,"
        End If
        ' The mailbox text closes the call directly. It is inserted unchanged, so an empty field
        ' produces 'CAN1,);'.
        Code_Text = Code_Text & TextBox1.Text & ");"
        Code_Text = Code_Text & "//检查消息传输的状态" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_TTComModeCmd() 使能或失能时间触发操作通讯方式=================
    Public Sub Layout_CAN_TTComModeCmd()
        ' Builds the time-triggered mode page with the CAN selector and an ENABLE/DISABLE list.
        Name = New Label
        Name.Text = "void  CAN_TTComModeCmd (CAN_TypeDef *CANx, FunctionalState NewState) " & DO_N & DO_N & "描述：使能或失能时间触发操作通讯方式"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 220 - 70)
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
    Public Sub Creat_CAN_TTComModeCmd()
        ' Same two-argument shape as Creat_CAN_DBGFreeze, with the state ending the call.
        Dim Code_Text As String = "CAN_TTComModeCmd("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1,"
        Else
            Code_Text = Code_Text & "CAN2,"
        End If
        ' Index 0 emits ENABLE and any other index DISABLE.
        If ComboBox1.SelectedIndex = 0 Then
            Code_Text = Code_Text & "ENABLE);"
        Else
            Code_Text = Code_Text & "DISABLE);"
        End If
        Code_Text = Code_Text & "//使能或失能时间触发操作通讯方式" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
    '===================CAN_WakeUp() 将CAN唤醒=================
    Public Sub Layout_CAN_WakeUp()
        ' Builds the wake-up page with only the CAN selector; the footer lists the two result
        ' codes.
        Name = New Label
        Name.Text = "uint8_t  CAN_WakeUp (CAN_TypeDef *CANx) " & DO_N & DO_N & "描述：将CAN唤醒"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 150 - 60)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择CAN"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "CAN1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "CAN2"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Return_Text = New Label
        Return_Text.Text = "返回值：CANWAKEUPOK退出睡眠模式,CANWAKEUPFAILDED其他"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_CAN_WakeUp()
        ' Stores the result of the wake-up call in a u8 Status variable, closed in the CAN branch.
        Dim Code_Text As String = "u8 Status;" & _
        DO_N & "Status = CAN_WakeUp("
        If RadioBtn1.Checked = True Then
            Code_Text = Code_Text & "CAN1);"
        Else
            Code_Text = Code_Text & "CAN2);"
        End If
        Code_Text = Code_Text & "//将CAN唤醒" & DO_N
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code_Text & vbCrLf
    End Sub
End Module

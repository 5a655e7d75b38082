''' <summary>
''' Builds, for each USART function of a C peripheral library, a parameter form on MainForm.Panel1
''' and turns the user's choices into C source appended to MainForm.TextBox1. Methods come in pairs:
''' a Layout_ routine creates fresh controls, stores them in the module-level fields and adds them
''' to the panel, and the matching Creat_ routine later reads those same fields to build the call
''' text. Because every pair shares these fields, a Creat_ routine must run after its own Layout_
''' routine; run after a different one, it reads whatever controls that layout left behind.
''' Generators map a list's SelectedIndex to a library constant, so item order in each Layout_
''' routine and Case order in its Creat_ routine must stay aligned.
''' </summary>
Module Code_USART
    ''' <summary>
    ''' Top label of each form, holding the C signature, a blank line and a one-line description;
    ''' every Layout_ routine replaces it with a new Label rather than reusing the old one.
    ''' </summary>
    Dim Name As New Label
    ''' <summary>
    ''' Its text is fixed per form: most forms say the call returns nothing, while the status and
    ''' receive forms describe what the call yields.
    ''' </summary>
    Dim Return_Text As New Label                    '显示返回值

    ''' <summary>
    ''' Label1 to Label6 caption the fields inside the wide configuration group of the two
    ''' struct-based forms (clock init and full init); they are re-created on each of those layouts.
    ''' </summary>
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

    ''' <summary>
    ''' Group1 frames the peripheral selector at y 90, Group2 the second parameter at y 150 and
    ''' Group3 a third parameter at y 210, so each form stacks downward above the return label at y
    ''' 300.
    ''' </summary>
    Dim Group1 As New GroupBox                      '控件组
    Dim Group2 As New GroupBox
    Dim Group3 As New GroupBox
    Dim Group4 As New GroupBox

    Dim RadioBtn1 As New RadioButton                '单选按钮
    Dim RadioBtn2 As New RadioButton

    ''' <summary>
    ''' Its Text, not its index, is pasted as the first argument of the generated call, so every
    ''' item string must be an exact C identifier of a peripheral instance.
    ''' </summary>
    Dim ComboBox_Name As New ComboBox                    '下拉列表
    ''' <summary>
    ''' ComboBox1 to ComboBox6 mean something different on each form; generators read them by
    ''' SelectedIndex, and the struct forms also copy their Text after // as a readable note.
    ''' </summary>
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
    ''' TextBox1 here is the module's own input box, distinct from MainForm.TextBox1 that receives
    ''' the generated code; its text reaches the output unchanged, with no parsing or range check.
    ''' </summary>
    Dim TextBox1 As New TextBox                 '文本框     用于输入相应数据
    Dim TextBox2 As New TextBox
    Dim TextBox3 As New TextBox
    Dim TextBox4 As New TextBox
    Dim TextBox5 As New TextBox
    Dim TextBox6 As New TextBox

    ''' <summary>
    ''' Builds the ClearFlag form: signature label, a selector offering five instances, a four-entry
    ''' flag list and the return note. Setting SelectedIndex to 0 on each list also sets its Text,
    ''' so Creat_USART_ClearFlag can run straight away and produce a call for USART1 and the CTS
    ''' flag.
    ''' </summary>
    Sub Layout_USART_ClearFlag()
        Name = New Label
        Name.Text = "void  USART_ClearFlag (USART_TypeDef *USARTx, uint16_t USART_FLAG) " & vbCrLf & vbCrLf & _
                    "描述：清除USARTx的待处理标志位"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        ' Controls are only added to the panel here; nothing in this routine removes the controls
        ' left by a previously shown form.
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ' A new ComboBox replaces the field each time, so the generator reads the instance created
        ' by the most recent Layout_ call, not one from an earlier form.
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待清除的USART标志位"
        MainForm.Panel1.Controls.Add(Group2)

        ' The four items must stay in the same order as the Case branches in
        ' Creat_USART_ClearFlag: for example index 2, the transfer-complete entry, maps to
        ' USART_FLAG_TC.
        ComboBox1 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox1.Items.Add("CTS标志位")                  '添加并设置下拉列表框的内容
        ComboBox1.Items.Add("LIN中断检测标志位")
        ComboBox1.Items.Add("发送完成标志位")
        ComboBox1.Items.Add("接收数据寄存器非空标志位")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                                      '设置默认值
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        ' Return_Text sits at y 300, below the lowest group of any form, and AutoSize lets a
        ' longer return description widen the label.
        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Builds the call from the current selections and appends it to the output box. With defaults
    ''' it concatenates 'USART_ClearFlag(' + 'USART1' + ', ' + 'USART_FLAG_CTS);', then the //
    ''' description and a CRLF; the append adds a second CRLF, leaving a blank line before the next
    ''' snippet.
    ''' </summary>
    Sub Creat_USART_ClearFlag()
        Dim VALUE As String = "USART_ClearFlag("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "USART_FLAG_CTS);"
            Case 1
                VALUE &= "USART_FLAG_LBD);"
            Case 2
                VALUE &= "USART_FLAG_TC);"
            Case 3
                VALUE &= "USART_FLAG_RXNE);"
            ' Case Else runs only when SelectedIndex is outside 0 to 3, such as -1 with nothing
            ' selected; it assigns instead of appending, so the prefix built above is replaced by
            ' the marker text.
            Case Else
                VALUE = "bug!!!"
        End Select
        VALUE &= "//清除USARTx的待处理标志位" & vbCrLf
        ' Existing output is kept and the new snippet goes at the end, so repeated clicks
        ' accumulate calls in the order they were generated.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Same layout as the ClearFlag form, but the second list names interrupt sources; its four
    ''' items line up by index with USART_IT_CTS, USART_IT_LBD, USART_IT_TC and USART_IT_RXNE in the
    ''' generator.
    ''' </summary>
    Sub Layout_USART_ClearITPendingBit()
        Name = New Label
        Name.Text = "void  USART_ClearITPendingBit (USART_TypeDef *USARTx, uint16_t USART_IT) " & vbCrLf & vbCrLf & _
                    "描述：清除USARTx的中断待处理位"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待检查的USART中断源"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox1.Items.Add("CTS中断")                  '添加并设置下拉列表框的内容
        ComboBox1.Items.Add("LIN中断检测中断")
        ComboBox1.Items.Add("传输完成中断")
        ComboBox1.Items.Add("接收数据寄存器非空中断")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                                      '设置默认值
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Example: USART3 selected and index 3 chosen gives 'USART_ClearITPendingBit(USART3,
    ''' USART_IT_RXNE);' followed by the description comment and a blank line.
    ''' </summary>
    Sub Creat_USART_ClearITPendingBit()
        Dim VALUE As String = "USART_ClearITPendingBit("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "USART_IT_CTS);"
            Case 1
                VALUE &= "USART_IT_LBD);"
            Case 2
                VALUE &= "USART_IT_TC);"
            Case 3
                VALUE &= "USART_IT_RXNE);"
            Case Else
                VALUE = "bug!!!"
        End Select
        VALUE &= "//清除USARTx的中断待处理位" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Builds the clock-configuration form: a three-entry selector (USART1 to USART3) and a wide
    ''' group holding four labelled lists for clock state, CPOL, CPHA and last-bit pulse. Fields sit
    ''' on a two-column grid, labels at x 6 or 250 and rows at y 20, 50 and 80; ComboBox4 and Label4
    ''' are not created here, and Creat_USART_ClockInit does not read them.
    ''' </summary>
    Sub Layout_USART_ClockInit()
        Name = New Label
        Name.Text = "void  USART_ClockInit (USART_TypeDef *USARTx, USART_ClockInitTypeDef *USART_ClockInitStruct) " & vbCrLf & vbCrLf & _
                    "描述：初始化USART时钟"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        ' This group is 140 tall instead of 50, so it runs from y 150 to 290 and ends just above
        ' Return_Text at y 300.
        Group2.Size = New Size(530, 140)
        Group2.Text = "参数2：配置信息"
        MainForm.Panel1.Controls.Add(Group2)

        Label1 = New Label
        Label1.Text = "USART时钟状态:"      '标签
        ' Labels sit at y 23 against lists at y 20; the same 3-pixel offset repeats on the rows at
        ' 53/50 and 83/80.
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)
        ComboBox1 = New ComboBox                 'USART时钟状态:下拉列表
        ComboBox1.Items.Add("使能")
        ComboBox1.Items.Add("失能")
        ComboBox1.Location = New Point(130, 20)
        ComboBox1.Size = New Size(50, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Label2 = New Label
        Label2.Text = "时钟极性(CPOL):"      '标签
        Label2.Location = New Point(250, 23)
        Label2.AutoSize = True
        Group2.Controls.Add(Label2)
        ComboBox2 = New ComboBox             '时钟极性(CPOL):下拉列表
        ' Item order matters: index 0 (low when idle) becomes USART_CPOL_Low and any other index
        ' becomes USART_CPOL_High in the generator.
        ComboBox2.Items.Add("总线空闲时CK引脚上保持低电平")
        ComboBox2.Items.Add("总线空闲时CK引脚上保持高电平")
        ComboBox2.Location = New Point(350, 20)
        ComboBox2.Size = New Size(180, 40)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group2.Controls.Add(ComboBox2)
        Label3 = New Label
        Label3.Text = "时钟相位(CPHA):"      '标签
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)
        ComboBox3 = New ComboBox            '时钟相位(CPHA):下拉列表
        ComboBox3.Items.Add("在时钟的第一个边沿进行数据捕获")
        ComboBox3.Items.Add("在时钟的第二个边沿进行数据捕获")
        ComboBox3.Location = New Point(130, 50)
        ComboBox3.Size = New Size(200, 20)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = My_Color
        Group2.Controls.Add(ComboBox3)

        Label5 = New Label
        Label5.Text = "最后一位时钟脉冲:"      '标签
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group2.Controls.Add(Label5)
        ' Index 0, the entry where the last clock pulse is not output, maps to
        ' USART_LastBit_Disable; index 1 maps to USART_LastBit_Enable.
        ComboBox5 = New ComboBox              '最后一位时钟脉冲:下拉列表
        ComboBox5.Items.Add("最后一位数据的时钟脉冲不从CK输出")
        ComboBox5.Items.Add("最后一位数据的时钟脉冲会从CK输出")
        ComboBox5.Location = New Point(130, 80)
        ComboBox5.Size = New Size(200, 20)
        ComboBox5.SelectedIndex = 0
        ComboBox5.BackColor = My_Color
        Group2.Controls.Add(ComboBox5)

        ' Here Return_Text gets a fixed 530 by 30 size instead of AutoSize, matching the width of
        ' the configuration group above it.
        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits a struct declaration, one assignment per field each followed by // and the chosen
    ''' item's text, then the USART_ClockInit call passing the struct's address. With defaults the
    ''' fields become USART_Clock_Enable, USART_CPOL_Low, USART_CPHA_1Edge and
    ''' USART_LastBit_Disable, and the last line is
    ''' 'USART_ClockInit(USART1,&amp;USART_ClockInitStruct);'.
    ''' </summary>
    Sub Creat_USART_ClockInit()
        Dim VALUE As String = "USART_ClockInitTypeDef USART_ClockInitStruct;" & vbCrLf & _
                                "USART_ClockInitStruct.USART_Clock = "                        '生成部分
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "USART_Clock_Enable;"
            Case 1
                VALUE &= "USART_Clock_Disable;"
            ' Case Else assigns rather than appends, so it replaces everything built so far,
            ' including the struct declaration, and the steps below keep appending after the
            ' marker.
            Case Else
                VALUE = "bug"
        End Select
        ' Each field's note is ComboBox.Text, so the Chinese item text shown in the form is copied
        ' into the C comment; the vbCrLf then starts the next field's assignment.
        VALUE &= "//" & ComboBox1.Text & vbCrLf & "USART_ClockInitStruct.USART_CPOL = "
        ' Two-item lists use If/Else: index 0 gives the low constant and any other index,
        ' including -1, gives the high one.
        If ComboBox2.SelectedIndex = 0 Then
            VALUE &= "USART_CPOL_Low;"
        Else
            VALUE &= "USART_CPOL_High;"
        End If
        VALUE &= "//" & ComboBox2.Text & vbCrLf & "USART_ClockInitStruct.USART_CPHA = "
        ' This Select lists only indices 0 and 1; another index appends no constant before the
        ' note that follows.
        Select Case (ComboBox3.SelectedIndex)
            Case 0
                VALUE &= "USART_CPHA_1Edge;"
            Case 1
                VALUE &= "USART_CPHA_2Edge;"
        End Select
        VALUE &= "//" & ComboBox3.Text & vbCrLf & "USART_ClockInitStruct.USART_LastBit = "
        If ComboBox5.SelectedIndex = 0 Then
            VALUE &= "USART_LastBit_Disable;"
        Else
            VALUE &= "USART_LastBit_Enable;"
        End If
        ' The last field's note ends without a line break; the vbCrLf at the start of the next
        ' step closes it before the call line.
        VALUE &= "//" & ComboBox5.Text

        VALUE &= vbCrLf & "USART_ClockInit("
        VALUE &= ComboBox_Name.Text & ","
        VALUE &= "&USART_ClockInitStruct);" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf

    End Sub
    ''' <summary>
    ''' Shows only the signature and return note; the function takes no choice from the user, so no
    ''' groups or lists are created and the generator reads no fields.
    ''' </summary>
    Sub Layout_USART_ClockStructInit()

        Name = New Label
        Name.Text = "void  USART_ClockStructInit (USART_ClockInitTypeDef *USART_ClockInitStruct) " & vbCrLf & vbCrLf & _
                    "描述：把USART_ClockInitStruct中的每一个参数按缺省值填入"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub
    ''' <summary>
    ''' Emits a fixed two-line snippet: a declaration and the call that fills it with defaults. The
    ''' variable is named USART_ClockInitStruct, the same name Creat_USART_ClockInit declares.
    ''' </summary>
    Sub Creat_USART_ClockStructInit()
        Dim VALUE As String = "USART_ClockInitTypeDef USART_ClockInitStruct;" & vbCrLf & _
                                              "USART_ClockStructInit(&USART_ClockInitStruct);"
        VALUE &= "//把USART_ClockInitStruct中的每一个参数按缺省值填入" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf

    End Sub
    ''' <summary>
    ''' Two-parameter form: the instance selector and an ENABLE/DISABLE list. The user sees the
    ''' Chinese item text, but only the selected index reaches the output, mapped by
    ''' Creat_USART_Cmd.
    ''' </summary>
    Sub Layout_USART_Cmd()
        Name = New Label
        Name.Text = "void  USART_Cmd (USART_TypeDef *USARTx, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                    "描述：使能或者失能USART外设"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：外设USARTx的新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox1.Items.Add("使能(ENABLE)")                  '添加并设置下拉列表框的内容
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                                      '设置默认值
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Index 0 maps to ENABLE and 1 to DISABLE; for example USART2 with index 1 gives
    ''' 'USART_Cmd(USART2, DISABLE);' plus the description comment.
    ''' </summary>
    Sub Creat_USART_Cmd()
        Dim VALUE As String = "USART_Cmd("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "ENABLE);"
            Case 1
                VALUE &= "DISABLE);"
            Case Else
                VALUE = "bug!!!"
        End Select
        VALUE &= "//使能或者失能USART外设" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Single-parameter form with only the instance selector; Group2 and ComboBox1 keep whatever a
    ''' previous form put in them, and Creat_USART_DeInit does not read them.
    ''' </summary>
    Sub Layout_USART_DeInit()
        Name = New Label
        Name.Text = "void  USART_DeInit (USART_TypeDef *USARTx) " & vbCrLf & vbCrLf & _
                    "描述：将外设USARTx寄存器重设为缺省值"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Reads only ComboBox_Name.Text, so there is no index mapping and no marker path; USART1 gives
    ''' 'USART_DeInit(USART1);' followed by the comment.
    ''' </summary>
    Sub Creat_USART_DeInit()
        Dim VALUE As String = "USART_DeInit("                        '生成部分
        VALUE &= ComboBox_Name.Text & ");"
        VALUE &= "//将外设USARTx寄存器重设为缺省值" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Three-parameter form: selector in Group1, request direction (transmit or receive) in Group2,
    ''' and new state in Group3 at y 210. On this form ComboBox2 sits in Group3, whereas on the
    ''' struct forms it is a field of the configuration group.
    ''' </summary>
    Sub Layout_USART_DMACmd()
        Name = New Label
        Name.Text = "void  USART_DMACmd (USART_TypeDef *USARTx, uint16_t USART_DMAReq, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                    "描述：使能或者失能指定USART的DMA请求"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：指定DMA请求"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox1.Items.Add("发送DMA请求")                  '添加并设置下拉列表框的内容
        ComboBox1.Items.Add("接收DMA请求")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                                      '设置默认值
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Group3 = New GroupBox
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：DMA请求源的新状态"
        MainForm.Panel1.Controls.Add(Group3)

        ComboBox2 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox2.Items.Add("使能(ENABLE)")                  '添加并设置下拉列表框的内容
        ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(258, 50)
        ComboBox2.SelectedIndex = 0                                      '设置默认值
        ComboBox2.BackColor = My_Color
        Group3.Controls.Add(ComboBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Two independent Selects fill the second and third arguments. The first ends its text with ',
    ''' ' so the second only appends the state and the closing parenthesis; for example index 1 then
    ''' index 0 gives 'USART_DMACmd(USART1, USART_DMAReq_Rx, ENABLE);'.
    ''' </summary>
    Sub Creat_USART_DMACmd()
        Dim VALUE As String = "USART_DMACmd("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "USART_DMAReq_Tx, "
            Case 1
                VALUE &= "USART_DMAReq_Rx, "
            Case Else
                VALUE = "bug!!!"
        End Select
        ' ComboBox2 here is the state list created in Group3 by Layout_USART_DMACmd; after another
        ' layout it would be a different control.
        Select Case (ComboBox2.SelectedIndex)
            Case 0
                VALUE &= "ENABLE);"
            Case 1
                VALUE &= "DISABLE);"
            Case Else
                VALUE = "bug!!!"
        End Select
        VALUE &= "//使能或者失能指定USART的DMA请求" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Builds the flag-status form with ten flag entries; the return label says the call yields SET
    ''' or RESET instead of nothing.
    ''' </summary>
    Sub Layout_USART_GetFlagStatus()
        Name = New Label
        Name.Text = "FlagStatus  USART_GetFlagStatus (USART_TypeDef *USARTx, uint16_t USART_FLAG) " & vbCrLf & vbCrLf & _
                    "描述：检查指定的USART标志位设置与否"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待检查的标志位"
        MainForm.Panel1.Controls.Add(Group2)

        ' This list is longer than the ClearFlag list and ordered differently: index 2 here is the
        ' transmit-data-register-empty flag, while in ClearFlag index 2 is transfer complete. Each
        ' Creat_ routine follows its own form's order.
        ComboBox1 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox1.Items.Add("CTS标志位")                  '添加并设置下拉列表框的内容
        ComboBox1.Items.Add("LIN中断检测标志位")
        ComboBox1.Items.Add("发送数据寄存器空标志位")
        ComboBox1.Items.Add("发送完成标志位")
        ComboBox1.Items.Add("接收数据寄存器非空标志位")
        ComboBox1.Items.Add("空闲总线标志位")
        ComboBox1.Items.Add("溢出错误标志位")
        ComboBox1.Items.Add("噪声错误标志位")
        ComboBox1.Items.Add("帧错误标志位")
        ComboBox1.Items.Add("奇偶错误标志位")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                                      '设置默认值
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：USART_FLAG的新状态（SET或者RESET）"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits a FlagStatus declaration, then assigns the call result to it. Example: index 6 selects
    ''' USART_FLAG_ORE and the second line reads 'Status = USART_GetFlagStatus(USART1,
    ''' USART_FLAG_ORE);'.
    ''' </summary>
    Sub Creat_USART_GetFlagStatus()
        Dim VALUE As String = "FlagStatus Status;" & vbCrLf & _
                                "Status = USART_GetFlagStatus("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "USART_FLAG_CTS);"
            Case 1
                VALUE &= "USART_FLAG_LBD);"
            Case 2
                VALUE &= "USART_FLAG_TXE);"
            Case 3
                VALUE &= "USART_FLAG_TC);"
            Case 4
                VALUE &= "USART_FLAG_RXNE);"
            Case 5
                VALUE &= "USART_FLAG_IDLE);"
            Case 6
                VALUE &= "USART_FLAG_ORE);"
            Case 7
                VALUE &= "USART_FLAG_NE);"
            Case 8
                VALUE &= "USART_FLAG_FE);"
            Case 9
                VALUE &= "USART_FLAG_PE);"
            Case Else
                VALUE = "bug!!!"
        End Select
        VALUE &= "//检查指定的USART标志位设置与否" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Mirrors the flag-status form with ten interrupt sources; their order matches Case 0 to 9 in
    ''' Creat_USART_GetITStatus, which map them to the USART_IT_ constants.
    ''' </summary>
    Sub Layout_USART_GetITStatus()
        Name = New Label
        Name.Text = "ITStatus  USART_GetITStatus (USART_TypeDef *USARTx, uint16_t USART_IT) " & vbCrLf & vbCrLf & _
                    "描述：检查指定的USART中断发生与否"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待检查的USART中断源"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox1.Items.Add("CTS中断")                  '添加并设置下拉列表框的内容
        ComboBox1.Items.Add("LIN中断探测中断")
        ComboBox1.Items.Add("发送数据寄存器空中断")
        ComboBox1.Items.Add("发送完成中断")
        ComboBox1.Items.Add("接收数据寄存器非空中断")
        ComboBox1.Items.Add("空闲总线中断")
        ComboBox1.Items.Add("溢出错误中断")
        ComboBox1.Items.Add("噪声错误中断")
        ComboBox1.Items.Add("帧错误中断")
        ComboBox1.Items.Add("奇偶错误中断")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                                      '设置默认值
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：USART_IT的新状态"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits an ITStatus declaration and assigns the call result to it. Example: index 4, the
    ''' receive-not-empty entry, gives 'ErrorITStatus = USART_GetITStatus(USART1, USART_IT_RXNE);'.
    ''' </summary>
    Sub Creat_USART_GetITStatus()
        Dim VALUE As String = "ITStatus ErrorITStatus;" & vbCrLf & _
                                "ErrorITStatus = USART_GetITStatus("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "USART_IT_CTS);"
            Case 1
                VALUE &= "USART_IT_LBD);"
            Case 2
                VALUE &= "USART_IT_TXE);"
            Case 3
                VALUE &= "USART_IT_TC);"
            Case 4
                VALUE &= "USART_IT_RXNE);"
            Case 5
                VALUE &= "USART_IT_IDLE);"
            Case 6
                VALUE &= "USART_IT_ORE);"
            Case 7
                VALUE &= "USART_IT_NE);"
            Case 8
                VALUE &= "USART_IT_FE);"
            Case 9
                VALUE &= "USART_IT_PE);"
            Case Else
                VALUE = "bug!!!"
        End Select
        VALUE &= "//检查指定的USART中断发生与否" & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Same two-list shape as the Cmd form; apart from the signature and description, only Group2's
    ''' title differs.
    ''' </summary>
    Sub Layout_USART_HalfDuplexCmd()
        Name = New Label
        Name.Text = "void  USART_HalfDuplexCmd (USART_TypeDef *USARTx, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                    "描述：使能或者失能USART半双工模式"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：半双工模式传输的新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox1.Items.Add("使能(ENABLE)")                  '添加并设置下拉列表框的内容
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                                      '设置默认值
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Index 0 maps to ENABLE and 1 to DISABLE; for example UART4 with the default state gives
    ''' 'USART_HalfDuplexCmd(UART4, ENABLE);'.
    ''' </summary>
    Sub Creat_USART_HalfDuplexCmd()
        Dim VALUE As String = "USART_HalfDuplexCmd("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "ENABLE);"
            Case 1
                VALUE &= "DISABLE);"
            Case Else
                VALUE = "bug!!!"
        End Select
        VALUE &= "//使能或者失能USART半双工模式" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Builds the full initialisation form: the instance selector plus a 530 by 140 group with six
    ''' fields on a two-column, three-row grid. Baud rate is a free text box preset to 9600; the
    ''' other five fields are lists. Mode defaults to index 2, so the generated code enables
    ''' transmit and receive unless the user changes it.
    ''' </summary>
    Sub Layout_USART_Init()

        Name = New Label
        Name.Text = "void  USART_Init (USART_TypeDef *USARTx, USART_InitTypeDef *USART_InitStruct) " & vbCrLf & vbCrLf & _
                    "描述：根据USART_InitStruct中指定的参数初始化外设USARTx寄存器"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(530, 140)
        Group2.Text = "参数2：配置信息"
        MainForm.Panel1.Controls.Add(Group2)

        Label1 = New Label
        Label1.Text = "波特率:"      '标签
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)
        ' TextBox1 is re-created here as the baud-rate box; any generator that reads TextBox1 sees
        ' this box until another Layout_ routine replaces it.
        TextBox1 = New TextBox                 '波特率输入框
        TextBox1.Text = "9600"
        TextBox1.Location = New Point(80, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Label2 = New Label
        Label2.Text = "传输数据位数:"      '标签
        Label2.Location = New Point(250, 23)
        Label2.AutoSize = True
        Group2.Controls.Add(Label2)
        ComboBox2 = New ComboBox             '传输数据位数:下拉列表
        ComboBox2.Items.Add("8位数据")
        ComboBox2.Items.Add("9位数据")
        ComboBox2.Location = New Point(350, 20)
        ComboBox2.Size = New Size(80, 40)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group2.Controls.Add(ComboBox2)

        Label3 = New Label
        Label3.Text = "停止位数目:"      '标签
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)
        ' Stop-bit items are ordered 1, 0.5, 2, 1.5 to match Case 0 to 3 in Creat_USART_Init, not
        ' sorted by value.
        ComboBox3 = New ComboBox             '停止位数目:下拉列表
        ComboBox3.Items.Add("在帧结尾传输1个停止位")
        ComboBox3.Items.Add("在帧结尾传输0.5个停止位")
        ComboBox3.Items.Add("在帧结尾传输2个停止位")
        ComboBox3.Items.Add("在帧结尾传输1.5个停止位")
        ComboBox3.Location = New Point(80, 50)
        ComboBox3.Size = New Size(160, 20)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = My_Color
        Group2.Controls.Add(ComboBox3)

        Label4 = New Label
        Label4.Text = "奇偶校验模式:"      '标签
        Label4.Location = New Point(250, 53)
        Label4.AutoSize = True
        Group2.Controls.Add(Label4)
        ' Parity items are none, even, odd, matching USART_Parity_No, USART_Parity_Even and
        ' USART_Parity_Odd for indices 0, 1 and 2.
        ComboBox4 = New ComboBox             '奇偶校验模式:下拉列表
        ComboBox4.Items.Add("无校验")
        ComboBox4.Items.Add("偶校验")
        ComboBox4.Items.Add("奇校验")
        ComboBox4.Location = New Point(350, 50)
        ComboBox4.Size = New Size(80, 40)
        ComboBox4.SelectedIndex = 0
        ComboBox4.BackColor = My_Color
        Group2.Controls.Add(ComboBox4)

        Label5 = New Label
        Label5.Text = "发送和接收使能:"      '标签
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group2.Controls.Add(Label5)
        ComboBox5 = New ComboBox              '发送和接收使能:下拉列表
        ComboBox5.Items.Add("发送使能")
        ComboBox5.Items.Add("接收使能")
        ComboBox5.Items.Add("发送和接收都使能")
        ComboBox5.Location = New Point(100, 80)
        ComboBox5.Size = New Size(110, 20)
        ' Default index 2 is the combined transmit-and-receive entry, unlike every other list in
        ' this module, which defaults to index 0.
        ComboBox5.SelectedIndex = 2
        ComboBox5.BackColor = My_Color
        Group2.Controls.Add(ComboBox5)

        Label6 = New Label
        Label6.Text = "硬件流控制模式:"      '标签
        Label6.Location = New Point(250, 83)
        Label6.AutoSize = True
        Group2.Controls.Add(Label6)
        ' Flow-control items in order map to None, RTS, CTS and RTS_CTS for indices 0 to 3.
        ComboBox6 = New ComboBox             '硬件流控制模式:下拉列表
        ComboBox6.Items.Add("硬件流控制失能")
        ComboBox6.Items.Add("发送请求RTS使能")
        ComboBox6.Items.Add("清除发送CTS使能")
        ComboBox6.Items.Add("RTS和CTS使能")
        ComboBox6.Location = New Point(350, 80)
        ComboBox6.Size = New Size(100, 40)
        ComboBox6.SelectedIndex = 0
        ComboBox6.BackColor = My_Color
        Group2.Controls.Add(ComboBox6)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Writes a struct declaration, six field assignments each followed by // and the chosen item's
    ''' text, then the USART_Init call with the struct's address. Defaults yield BaudRate 9600,
    ''' USART_WordLength_8b, USART_StopBits_1, USART_Parity_No, 'USART_Mode_Tx | USART_Mode_Rx' and
    ''' USART_HardwareFlowControl_None, ending with 'USART_Init(USART1,&amp;USART_InitStructure);'.
    ''' </summary>
    Sub Creat_USART_Init()
        Dim VALUE As String = "USART_InitTypeDef USART_InitStructure;" & vbCrLf & _
                                "USART_InitStructure.USART_BaudRate = "                        '生成部分
        ' The baud-rate text is inserted as typed; for example 115200 gives 'USART_BaudRate =
        ' 115200;', and the note after it is a fixed word rather than the box's text.
        VALUE &= TextBox1.Text & ";"
        VALUE &= "//波特率" & vbCrLf & "USART_InitStructure.USART_WordLength = "
        ' Word length uses If/Else, so index 0 gives USART_WordLength_8b and any other index gives
        ' USART_WordLength_9b.
        If ComboBox2.SelectedIndex = 0 Then
            VALUE &= "USART_WordLength_8b;"
        Else
            VALUE &= "USART_WordLength_9b;"
        End If
        VALUE &= "//" & ComboBox2.Text & vbCrLf & "USART_InitStructure.USART_StopBits = "
        ' The remaining Selects have no Case Else, so an index outside the listed cases appends no
        ' constant but still writes the note and the next field.
        Select Case (ComboBox3.SelectedIndex)
            Case 0
                VALUE &= "USART_StopBits_1;"
            Case 1
                VALUE &= "USART_StopBits_0_5;"
            Case 2
                VALUE &= "USART_StopBits_2;"
            Case 3
                VALUE &= "USART_StopBits_1_5;"
        End Select
        VALUE &= "//" & ComboBox3.Text & vbCrLf & "USART_InitStructure.USART_Parity = "
        Select Case (ComboBox4.SelectedIndex)
            Case 0
                VALUE &= "USART_Parity_No;"
            Case 1
                VALUE &= "USART_Parity_Even;"
            Case 2
                VALUE &= "USART_Parity_Odd;"
        End Select
        VALUE &= "//" & ComboBox4.Text & vbCrLf & "USART_InitStructure.USART_Mode = "
        Select Case (ComboBox5.SelectedIndex)
            Case 0
                VALUE &= "USART_Mode_Tx;"
            Case 1
                VALUE &= "USART_Mode_Rx;"
            Case 2
                ' Index 2 emits both mode constants joined by the C bitwise OR operator, so the
                ' generated struct enables transmit and receive together.
                VALUE &= "USART_Mode_Tx | USART_Mode_Rx;"
        End Select
        VALUE &= "//" & ComboBox5.Text & vbCrLf & "USART_InitStructure.USART_HardwareFlowControl = "
        Select Case (ComboBox6.SelectedIndex)
            Case 0
                VALUE &= "USART_HardwareFlowControl_None;"
            Case 1
                VALUE &= "USART_HardwareFlowControl_RTS;"
            Case 2
                VALUE &= "USART_HardwareFlowControl_CTS;"
            Case 3
                VALUE &= "USART_HardwareFlowControl_RTS_CTS;"
        End Select
        VALUE &= "//" & ComboBox6.Text
        ' The call line starts with vbCrLf to end the last field's note, and the instance comes
        ' from ComboBox_Name.Text, e.g. 'USART_Init(USART2,&USART_InitStructure);'.
        VALUE &= vbCrLf & "USART_Init("
        VALUE &= ComboBox_Name.Text & ","
        VALUE &= "&USART_InitStructure);" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Enable/disable form for IrDA mode, built like the other single-state forms: five instances
    ''' in Group1 and a two-entry state list in Group2.
    ''' </summary>
    Sub Layout_USART_IrDACmd()
        Name = New Label
        Name.Text = "void  USART_IrDACmd (USART_TypeDef *USARTx, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                    "描述：使能或者失能USART IrDA模式"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：IrDA模式的新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox1.Items.Add("使能(ENABLE)")                  '添加并设置下拉列表框的内容
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                                      '设置默认值
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Index 0 maps to ENABLE and 1 to DISABLE; for example UART5 with index 1 gives
    ''' 'USART_IrDACmd(UART5, DISABLE);'.
    ''' </summary>
    Sub Creat_USART_IrDACmd()
        Dim VALUE As String = "USART_IrDACmd("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "ENABLE);"
            Case 1
                VALUE &= "DISABLE);"
            Case Else
                VALUE = "bug!!!"
        End Select
        VALUE &= "//使能或者失能USART IrDA模式" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' The mode list puts low-power first, so with no change from the user the generated call uses
    ''' USART_IrDAMode_LowPower.
    ''' </summary>
    Sub Layout_USART_IrDAConfig()
        Name = New Label
        Name.Text = "void  USART_IrDAConfig (USART_TypeDef *USARTx, uint16_t USART_IrDAMode) " & vbCrLf & vbCrLf & _
                    "描述：设置USART IrDA模式"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：IrDA的模式"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox1.Items.Add("IrDA低功耗模式")                  '添加并设置下拉列表框的内容
        ComboBox1.Items.Add("IrDA正常模式")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                                      '设置默认值
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Index 0 maps to USART_IrDAMode_LowPower and 1 to USART_IrDAMode_Normal; for example USART2
    ''' with index 1 gives 'USART_IrDAConfig(USART2, USART_IrDAMode_Normal);'.
    ''' </summary>
    Sub Creat_USART_IrDAConfig()
        Dim VALUE As String = "USART_IrDAConfig("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "USART_IrDAMode_LowPower);"
            Case 1
                VALUE &= "USART_IrDAMode_Normal);"
            Case Else
                VALUE = "bug!!!"
        End Select
        VALUE &= "//设置USART IrDA模式" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Three-parameter form like the DMA one: eight interrupt sources in Group2 and ENABLE/DISABLE
    ''' in Group3 at y 210. The source list differs from the GetITStatus list: parity is entry 6 and
    ''' the last entry groups frame, noise and overrun errors.
    ''' </summary>
    Sub Layout_USART_ITConfig()
        Name = New Label
        Name.Text = "void  USART_ITConfig (USART_TypeDef *USARTx, uint16_t USART_IT, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                    "描述：使能或者失能指定的USART中断"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：USART中断源"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox1.Items.Add("CTS中断")                  '添加并设置下拉列表框的内容
        ComboBox1.Items.Add("LIN中断探测中断")
        ComboBox1.Items.Add("发送数据寄存器空中断")
        ComboBox1.Items.Add("发送完成中断")
        ComboBox1.Items.Add("接收数据寄存器非空中断")
        ComboBox1.Items.Add("空闲总线中断")
        ComboBox1.Items.Add("奇偶错误中断")
        ' This combined entry maps to USART_IT_ERR in Creat_USART_ITConfig, a single constant
        ' standing for the three error kinds named in the item text.
        ComboBox1.Items.Add("错误中断(帧,噪声,溢出)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                                      '设置默认值
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Group3 = New GroupBox
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：新状态"
        MainForm.Panel1.Controls.Add(Group3)

        ComboBox2 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox2.Items.Add("使能(ENABLE)")                  '添加并设置下拉列表框的内容
        ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(258, 50)
        ComboBox2.SelectedIndex = 0                                      '设置默认值
        ComboBox2.BackColor = My_Color
        Group3.Controls.Add(ComboBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Builds the source and state arguments in two Selects. Example: source index 7 and state
    ''' index 1 give 'USART_ITConfig(USART1, USART_IT_ERR, DISABLE);' followed by the description
    ''' comment.
    ''' </summary>
    Sub Creat_USART_ITConfig()
        Dim VALUE As String = "USART_ITConfig("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        ' Each source case appends its constant plus ', ' so the state Select below only adds the
        ' value and the closing parenthesis.
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "USART_IT_CTS, "
            Case 1
                VALUE &= "USART_IT_LBD, "
            Case 2
                VALUE &= "USART_IT_TXE, "
            Case 3
                VALUE &= "USART_IT_TC, "
            Case 4
                VALUE &= "USART_IT_RXNE, "
            Case 5
                VALUE &= "USART_IT_IDLE, "
            Case 6
                VALUE &= "USART_IT_PE, "
            Case 7
                VALUE &= "USART_IT_ERR, "
            Case Else
                VALUE = "bug!!!"
        End Select
        Select Case (ComboBox2.SelectedIndex)
            Case 0
                VALUE &= "ENABLE);"
            Case 1
                VALUE &= "DISABLE);"
            Case Else
                VALUE = "bug!!!"
        End Select
        VALUE &= "//使能或者失能指定的USART中断" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Form for the LIN break-detection length; the second list offers 10-bit and 11-bit detection,
    ''' with 10-bit as the default.
    ''' </summary>
    Sub Layout_USART_LINBreakDetectLengthConfig()
        Name = New Label
        Name.Text = "void  USART_LINBreakDetectLengthConfig (USART_TypeDef *USARTx, uint16_t USART_LINBreakDetectLength) " & vbCrLf & vbCrLf & _
                    "描述：设置USART LIN中断检测长度"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：USART的唤醒方式"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox1.Items.Add("10位中断检测")                  '添加并设置下拉列表框的内容
        ComboBox1.Items.Add("11位中断检测")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                                      '设置默认值
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Index 0 maps to USART_LINBreakDetectLength_10b and 1 to USART_LINBreakDetectLength_11b;
    ''' USART1 with defaults gives 'USART_LINBreakDetectLength_10b' as the second argument.
    ''' </summary>
    Sub Creat_USART_LINBreakDetectLengthConfig()
        Dim VALUE As String = "USART_LINBreakDetectLengthConfig("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "USART_LINBreakDetectLength_10b);"
            Case 1
                VALUE &= "USART_LINBreakDetectLength_11b);"
            Case Else
                VALUE = "bug!!!"
        End Select
        VALUE &= "//设置USART LIN中断检测长度" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Enable/disable form for LIN mode, same shape as the Cmd form with a different Group2 title
    ''' and description.
    ''' </summary>
    Sub Layout_USART_LINCmd()
        Name = New Label
        Name.Text = "void  USART_LINCmd (USART_TypeDef *USARTx, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                    "描述：使能或者失能USARTx的LIN模式"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：LIN模式的新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox1.Items.Add("使能(ENABLE)")                  '添加并设置下拉列表框的内容
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                                      '设置默认值
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Index 0 maps to ENABLE and 1 to DISABLE; for example USART3 with defaults gives
    ''' 'USART_LINCmd(USART3, ENABLE);'.
    ''' </summary>
    Sub Creat_USART_LINCmd()
        Dim VALUE As String = "USART_LINCmd("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "ENABLE);"
            Case 1
                VALUE &= "DISABLE);"
            Case Else
                VALUE = "bug!!!"
        End Select
        VALUE &= "//使能或者失能USARTx的LIN模式" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Enable/disable form for the one-bit sampling method, built like the other single-state forms
    ''' with five instances offered.
    ''' </summary>
    Sub Layout_USART_OneBitMethodCmd()
        Name = New Label
        Name.Text = "void  USART_OneBitMethodCmd (USART_TypeDef *USARTx, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                    "描述：使能或者失能USARTx的单采样方法"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox1.Items.Add("使能(ENABLE)")                  '添加并设置下拉列表框的内容
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                                      '设置默认值
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Index 0 maps to ENABLE and 1 to DISABLE; USART1 with index 1 gives
    ''' 'USART_OneBitMethodCmd(USART1, DISABLE);' plus the description comment.
    ''' </summary>
    Sub Creat_USART_OneBitMethodCmd()
        Dim VALUE As String = "USART_OneBitMethodCmd("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "ENABLE);"
            Case 1
                VALUE &= "DISABLE);"
            Case Else
                VALUE = "bug!!!"
        End Select
        VALUE &= "//使能或者失能USARTx的单采样方法" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Enable/disable form for 8x oversampling, built like the other single-state forms with five
    ''' instances offered.
    ''' </summary>
    Sub Layout_USART_OverSampling8Cmd()
        Name = New Label
        Name.Text = "void  USART_OverSampling8Cmd (USART_TypeDef *USARTx, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                    "描述：使能或者失能USARTx的8x过采样模式"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox1.Items.Add("使能(ENABLE)")                  '添加并设置下拉列表框的内容
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                                      '设置默认值
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Index 0 maps to ENABLE and 1 to DISABLE; UART4 with defaults gives
    ''' 'USART_OverSampling8Cmd(UART4, ENABLE);'.
    ''' </summary>
    Sub Creat_USART_OverSampling8Cmd()
        Dim VALUE As String = "USART_OverSampling8Cmd("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "ENABLE);"
            Case 1
                VALUE &= "DISABLE);"
            Case Else
                VALUE = "bug!!!"
        End Select
        VALUE &= "//使能或者失能USARTx的8x过采样模式" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Selector-only form whose return label describes the received data; Creat_USART_ReceiveData
    ''' reads ComboBox_Name and nothing else.
    ''' </summary>
    Sub Layout_USART_ReceiveData()
        Name = New Label
        Name.Text = "uint16_t  USART_ReceiveData (USART_TypeDef *USARTx) " & vbCrLf & vbCrLf & _
                    "描述：返回USARTx最近接收到的数据"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：接收到的数据"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Declares a u16 variable and assigns the call result to it: with defaults, 'u16 RxData;' on
    ''' one line and 'RxData = USART_ReceiveData(USART1);' with the comment on the next.
    ''' </summary>
    Sub Creat_USART_ReceiveData()
        Dim VALUE As String = "u16 RxData;" & vbCrLf & _
                                "RxData = USART_ReceiveData("                        '生成部分
        VALUE &= ComboBox_Name.Text & ");"
        VALUE &= "//返回USARTx最近接收到的数据" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Enable/disable form for receiver wake-up, same two-list shape as the Cmd form with five
    ''' instances offered.
    ''' </summary>
    Sub Layout_USART_ReceiverWakeUpCmd()
        Name = New Label
        Name.Text = "void  USART_ReceiverWakeUpCmd (USART_TypeDef *USARTx, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                    "描述：检查USART是否处于静默模式"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox1.Items.Add("使能(ENABLE)")                  '添加并设置下拉列表框的内容
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                                      '设置默认值
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Index 0 maps to ENABLE and 1 to DISABLE; USART2 with defaults gives
    ''' 'USART_ReceiverWakeUpCmd(USART2, ENABLE);'.
    ''' </summary>
    Sub Creat_USART_ReceiverWakeUpCmd()
        Dim VALUE As String = "USART_ReceiverWakeUpCmd("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "ENABLE);"
            Case 1
                VALUE &= "DISABLE);"
            Case Else
                VALUE = "bug!!!"
        End Select
        VALUE &= "//检查USART是否处于静默模式" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Selector-only form for sending a break; the function has no other parameter, so no second
    ''' group is created.
    ''' </summary>
    Sub Layout_USART_SendBreak()
        Name = New Label
        Name.Text = "void  USART_SendBreak (USART_TypeDef *USARTx) " & vbCrLf & vbCrLf & _
                    "描述：发送中断字"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Reads only ComboBox_Name.Text; USART1 gives 'USART_SendBreak(USART1);' followed by the
    ''' comment.
    ''' </summary>
    Sub Creat_USART_SendBreak()
        Dim VALUE As String = "USART_SendBreak("                        '生成部分
        VALUE &= ComboBox_Name.Text & ");"
        VALUE &= "//发送中断字" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Second parameter is a free text box preset to 0x55 instead of a list; its text becomes the
    ''' data argument unchanged, so hex, decimal or any C expression typed there passes straight
    ''' through.
    ''' </summary>
    Sub Layout_USART_SendData()
        Name = New Label
        Name.Text = "void  USART_SendData (USART_TypeDef *USARTx, uint16_t Data) " & vbCrLf & vbCrLf & _
                    "描述：通过外设USARTx发送单个数据"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ' TextBox1 is re-created inside Group2, replacing the box any earlier form assigned to the
        ' field.
        TextBox1 = New TextBox
        TextBox1.Text = "0x55"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' With defaults this gives 'USART_SendData(USART1, 0x55);'. The typed text is not checked here
    ''' against the uint16_t type in the signature; it is copied as is.
    ''' </summary>
    Sub Creat_USART_SendData()
        Dim VALUE As String = "USART_SendData("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        VALUE &= TextBox1.Text & ");"
        VALUE &= "//通过外设USARTx发送单个数据" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Address form: instance selector and a text box preset to 0x05 whose text becomes the address
    ''' argument unchanged.
    ''' </summary>
    Sub Layout_USART_SetAddress()
        Name = New Label
        Name.Text = "void  USART_SetAddress (USART_TypeDef *USARTx, uint8_t USART_Address) " & vbCrLf & vbCrLf & _
                    "描述：设置USART节点的地址"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：USART节点的地址"
        MainForm.Panel1.Controls.Add(Group2)

        TextBox1 = New TextBox
        TextBox1.Text = "0x05"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' With defaults this gives 'USART_SetAddress(USART1, 0x05);'; the text is copied without
    ''' comparing it to the uint8_t type in the signature.
    ''' </summary>
    Sub Creat_USART_SetAddress()
        Dim VALUE As String = "USART_SetAddress("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        VALUE &= TextBox1.Text & ");"
        VALUE &= "//设置USART节点的地址" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Guard-time form: the selector lists three instances, USART1 to USART3, and the text box is
    ''' preset to 0x78.
    ''' </summary>
    Sub Layout_USART_SetGuardTime()
        Name = New Label
        Name.Text = "void  USART_SetGuardTime (USART_TypeDef *USARTx, uint8_t USART_GuardTime) " & vbCrLf & vbCrLf & _
                    "描述：设置指定的USART保护时间"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：指定的保护时间"
        MainForm.Panel1.Controls.Add(Group2)

        TextBox1 = New TextBox
        TextBox1.Text = "0x78"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' With defaults this gives 'USART_SetGuardTime(USART1, 0x78);'; the text box value is copied
    ''' as typed.
    ''' </summary>
    Sub Creat_USART_SetGuardTime()
        Dim VALUE As String = "USART_SetGuardTime("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        VALUE &= TextBox1.Text & ");"
        VALUE &= "//设置指定的USART保护时间" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Prescaler form: five instances in the selector and a text box preset to 0x56 for the
    ''' prescaler argument.
    ''' </summary>
    Sub Layout_USART_SetPrescaler()
        Name = New Label
        Name.Text = "void  USART_SetPrescaler (USART_TypeDef *USARTx, uint8_t USART_Prescaler) " & vbCrLf & vbCrLf & _
                    "描述：设置USART时钟预分频"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：时钟预分频"
        MainForm.Panel1.Controls.Add(Group2)

        TextBox1 = New TextBox
        TextBox1.Text = "0x56"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' With defaults this gives 'USART_SetPrescaler(USART1, 0x56);'; the text box value is copied
    ''' as typed.
    ''' </summary>
    Sub Creat_USART_SetPrescaler()
        Dim VALUE As String = "USART_SetPrescaler("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        VALUE &= TextBox1.Text & ");"
        VALUE &= "//设置USART时钟预分频" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Enable/disable form for smart-card mode; its selector lists three instances, USART1 to
    ''' USART3.
    ''' </summary>
    Sub Layout_USART_SmartCardCmd()
        Name = New Label
        Name.Text = "void  USART_SmartCardCmd (USART_TypeDef *USARTx, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                    "描述：使能或者失能指定USART的智能卡模式"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：智能卡模式的新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox1.Items.Add("使能(ENABLE)")                  '添加并设置下拉列表框的内容
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                                      '设置默认值
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Index 0 maps to ENABLE and 1 to DISABLE; USART3 with defaults gives
    ''' 'USART_SmartCardCmd(USART3, ENABLE);'.
    ''' </summary>
    Sub Creat_USART_SmartCardCmd()
        Dim VALUE As String = "USART_SmartCardCmd("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "ENABLE);"
            Case 1
                VALUE &= "DISABLE);"
            Case Else
                VALUE = "bug!!!"
        End Select
        VALUE &= "//使能或者失能指定USART的智能卡模式" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Enable/disable form for smart-card NACK transmission; like the smart-card form, its selector
    ''' lists USART1 to USART3.
    ''' </summary>
    Sub Layout_USART_SmartCardNACKCmd()
        Name = New Label
        Name.Text = "void  USART_SmartCardNACKCmd (USART_TypeDef *USARTx, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                    "描述：使能或者失能NACK传输"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：NACK传输的新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox1.Items.Add("使能(ENABLE)")                  '添加并设置下拉列表框的内容
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                                      '设置默认值
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Index 0 maps to ENABLE and 1 to DISABLE; USART1 with index 1 gives
    ''' 'USART_SmartCardNACKCmd(USART1, DISABLE);'.
    ''' </summary>
    Sub Creat_USART_SmartCardNACKCmd()
        Dim VALUE As String = "USART_SmartCardNACKCmd("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "ENABLE);"
            Case 1
                VALUE &= "DISABLE);"
            Case Else
                VALUE = "bug!!!"
        End Select
        VALUE &= "//使能或者失能NACK传输" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Shows only the signature and return note; there is nothing to choose, so the generator reads
    ''' no fields.
    ''' </summary>
    Sub Layout_USART_StructInit()
        Name = New Label
        Name.Text = "void  USART_StructInit (USART_InitTypeDef *USART_InitStruct) " & vbCrLf & vbCrLf & _
                    "描述：把USART_InitStruct中的每一个参数按缺省值填入"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits a fixed declaration and defaults call using the variable name USART_InitStructure, the
    ''' same name Creat_USART_Init declares.
    ''' </summary>
    Sub Creat_USART_StructInit()
        Dim VALUE As String = "USART_InitTypeDef USART_InitStructure;" & vbCrLf & _
                                "USART_StructInit(&USART_InitStructure);"                       '生成部分
        VALUE &= "//把USART_InitStruct中的每一个参数按缺省值填入" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
    ''' <summary>
    ''' Wake-up method form: five instances and a two-entry list, idle-line first and address-mark
    ''' second.
    ''' </summary>
    Sub Layout_USART_WakeUpConfig()
        Name = New Label
        Name.Text = "void  USART_WakeUpConfig (USART_TypeDef *USARTx, uint16_t USART_WakeUp) " & vbCrLf & vbCrLf & _
                    "描述：选择USART的唤醒方式"       '标题部分
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择USART"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("USART1")                  '添加并设置下拉列表框的内容
        ComboBox_Name.Items.Add("USART2")
        ComboBox_Name.Items.Add("USART3")
        ComboBox_Name.Items.Add("UART4")
        ComboBox_Name.Items.Add("UART5")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0                      '设置默认值
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：USART的唤醒方式"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox                                       '注意这些按钮只能是单一的
        ComboBox1.Items.Add("空闲总线唤醒")                  '添加并设置下拉列表框的内容
        ComboBox1.Items.Add("地址标记唤醒")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0                                      '设置默认值
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"                   '返回值
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Index 0 maps to USART_WakeUp_IdleLine and 1 to USART_WakeUp_AddressMark; USART1 with index 1
    ''' gives 'USART_WakeUpConfig(USART1, USART_WakeUp_AddressMark);'.
    ''' </summary>
    Sub Creat_USART_WakeUpConfig()
        Dim VALUE As String = "USART_WakeUpConfig("                        '生成部分
        VALUE &= ComboBox_Name.Text & ", "
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                VALUE &= "USART_WakeUp_IdleLine);"
            Case 1
                VALUE &= "USART_WakeUp_AddressMark);"
            Case Else
                VALUE = "bug!!!"
        End Select
        VALUE &= "//选择USART的唤醒方式" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & VALUE & vbCrLf
    End Sub
End Module

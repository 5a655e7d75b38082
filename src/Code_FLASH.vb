''' <summary>
''' Builds, for each of 28 FLASH library routines, an input panel and a matching C code generator.
''' Each Layout_ sub creates fresh labels, group boxes, combo boxes or text boxes, adds them to
''' MainForm.Panel1 and stores them in the module-level fields. The matching Creat_ sub then reads
''' those same fields and appends a C call, with an inline comment, to MainForm.TextBox1. Every pair
''' shares the same fields, so a Creat_ sub reads whatever controls the most recent Layout_ call
''' stored, and its own Layout_ must therefore be the last one run. Each appended snippet ends in
''' two line breaks, which leaves a blank line between snippets.
''' </summary>
Module Code_FLASH
    ''' <summary>
    ''' Holds the C signature, a blank line and a one-line description. Every Layout_ sub replaces
    ''' it with a new 530x80 label at (10,10), so the first instance created here is never the one
    ''' shown.
    ''' </summary>
    Dim Name As New Label
    ''' <summary>
    ''' Shows the routine's return value. Every Layout_ sub places a new one at (10,300) with
    ''' AutoSize on, so the long status lists widen the label instead of being clipped.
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
    ''' <summary>
    ''' Frames one parameter each. Layout_ subs stack Group1, Group2 and Group3 at y = 90, 150 and
    ''' 210, each 270x50, so the three parameters sit 60 pixels apart and clear of the return label
    ''' at y = 300.
    ''' </summary>
    Dim Group1 As New GroupBox
    Dim Group2 As New GroupBox
    Dim Group3 As New GroupBox
    Dim Group4 As New GroupBox
    Dim RadioBtn1 As New RadioButton
    Dim RadioBtn2 As New RadioButton
    ''' <summary>
    ''' These hold enumerated parameter choices. Creat_ subs turn each SelectedIndex into a C
    ''' constant, so the order in which a Layout_ sub adds items must match the order of the Case
    ''' branches in its Creat_ sub.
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
    ''' These hold free-form addresses, data values or timeouts, which Creat_ subs paste unchanged
    ''' into the generated call. They are separate from MainForm.TextBox1, which is the output box
    ''' every Creat_ sub appends to.
    ''' </summary>
    Dim TextBox1 As New TextBox
    Dim TextBox2 As New TextBox
    Dim TextBox3 As New TextBox
    Dim TextBox4 As New TextBox
    Dim TextBox5 As New TextBox
    Dim TextBox6 As New TextBox

    '----------------------------------------------1.清 除 标 志 位   FLASH_ClearFlag
    Public Sub Layout_FLASH_ClearFlag()
        ' Sets up the one-parameter panel for clearing a pending flag. The list order here (end of
        ' operation, programming error, write-protect error) is the index order
        ' Creat_FLASH_ClearFlag switches on.
        Name = New Label
        Name.Text = "void  FLASH_ClearFlag (uint32_t FLASH_FLAG) " & vbCrLf & vbCrLf & "描述：清除FLASH待处理标志位"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：待清除的标志位"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("FLASH操作结束标志位")
        ComboBox1.Items.Add("FLASH编写错误标志位")
        ComboBox1.Items.Add("FLASH页面写保护错误标志位")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ' Preselecting the first item means the Creat_ sub finds a matching Case even if the user
        ' never opens the list.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Picks the flag constant by index. For example, index 1 produces
    ''' "FLASH_ClearFlag(FLASH_FLAG_PGERR);//FLASH编写错误标志位//清除FLASH待处理标志位" followed by a blank line.
    ''' </summary>
    Public Sub Creat_FLASH_ClearFlag()
        Dim Codestr As String = "FLASH_ClearFlag("
        Select Case ComboBox1.SelectedIndex
            Case 0
                Codestr &= "FLASH_FLAG_EOP);//FLASH操作结束标志位"
            Case 1
                Codestr &= "FLASH_FLAG_PGERR);//FLASH编写错误标志位"
            Case 2
                Codestr &= "FLASH_FLAG_WRPRTERR);//FLASH页面写保护错误标志位"
        End Select
        ' The general description is appended after the flag's own comment text, so both end up
        ' behind the single comment marker that opens the trailing text.
        Codestr &= "//清除FLASH待处理标志位" & vbCrLf
        ' Appending with &= keeps every earlier snippet in the output box. The vbCrLf added here,
        ' on top of the one already ending Codestr, produces the blank separator line.
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '------------------------------------------2.FLASH写指定flash页面保护   FLASH_EnableWriteProtection
    Public Sub Layout_FLASH_EnableWriteProtection()
        ' Sets up the panel for write-protecting pages. The page list is generated in groups of
        ' four rather than typed out.
        Name = New Label
        Name.Text = "FLASH_Status  FLASH_EnableWriteProtection (uint32_t FLASH_Pages) " & vbCrLf & vbCrLf & "描述：对期望的页面写保护"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：待写保护页面的地址"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox1 = New ComboBox
        ' The loop runs with a = 0, 4, 8, …, 124; the next value, 128, fails a < 127. That gives
        ' 32 items, indices 0 to 31, labelled pages 0–3 through 124–127.
        Dim a As Int16 = 0
        While a < 124 + 3
            ComboBox1.Items.Add("写保护页面" & a & "到" & a + 3)
            a += 4
        End While
        ' After the 32 page-group items, this entry lands at index 32. The Creat_ sub relies on
        ' that exact index.
        ComboBox1.Items.Add("写保护全部页面")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：写保护操作状态"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Turns the index back into a constant name by concatenation. Indices below 32 map to pages
    ''' index*4 through index*4+3; for example, index 5 gives "FLASH_WRProt_Pages20to23". Index 32
    ''' gives the all-pages constant. The step of 4 in the layout loop and the *4 here must stay in
    ''' step.
    ''' </summary>
    Public Sub Creat_FLASH_EnableWriteProtection()
        ' Status-returning snippets first declare a status variable initialised to FLASH_COMPLETE,
        ' then assign the call's result to it on the next line.
        Dim Codestr As String = "FLASH_Status status = FLASH_COMPLETE;" & vbCrLf
        Codestr &= "status = FLASH_EnableWriteProtection("
        If ComboBox1.SelectedIndex < 32 Then
            Codestr &= "FLASH_WRProt_Pages" & ComboBox1.SelectedIndex * 4 & "to" & ComboBox1.SelectedIndex * 4 + 3 & ");"
        Else
            Codestr &= "FLASH_WRProt_AllPages);"
        End If
        Codestr &= "//对期望的页面写保护" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '------------------------------------------3.擦除Bank1所有页面    FLASH_EraseAllBank1Pages
    Public Sub Layout_FLASH_EraseAllBank1Pages()
        ' A parameterless routine needs only the signature and return labels. Its Creat_ sub reads
        ' no input controls, so it does not depend on which Layout_ ran last.
        Name = New Label
        Name.Text = "FLASH_Status  FLASH_EraseAllBank1Pages (void) " & vbCrLf & vbCrLf & "描述：擦除全部Bank1页面"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：擦除状态(FLASH_ERROR_PG、FLASH_ERROR_WRP、FLASH_COMPLETE或FLASH_TIMEOUT)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Always emits the same two lines, a status declaration and the erase call with its comment,
    ''' whatever is on the panel.
    ''' </summary>
    Public Sub Creat_FLASH_EraseAllBank1Pages()
        Dim Codestr As String = "FLASH_Status status = FLASH_COMPLETE;" & vbCrLf
        Codestr &= "status = FLASH_EraseAllBank1Pages();"
        Codestr &= "//擦除全部Bank1页面" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '-----------------------------------------4.擦除全部flash页面    FLASH_EraseAllPages
    Public Sub Layout_FLASH_EraseAllPages()
        ' Follows the same parameterless pattern as the Bank1 erase panel; only the signature and
        ' description differ.
        Name = New Label
        Name.Text = "FLASH_Status  FLASH_EraseAllPages (void) " & vbCrLf & vbCrLf & "描述：擦除全部FLASH页面"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：擦除状态(FLASH_ERROR_PG、FLASH_ERROR_WRP、FLASH_COMPLETE或FLASH_TIMEOUT)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits a fixed status declaration and full-erase call.
    ''' </summary>
    Public Sub Creat_FLASH_EraseAllPages()
        Dim Codestr As String = "FLASH_Status status = FLASH_COMPLETE;" & vbCrLf
        Codestr &= "status = FLASH_EraseAllPages();"
        Codestr &= "//擦除全部FLASH页面" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '------------------------------------------5.擦除FLASH选项字节    FLASH_EraseOptionBytes
    Public Sub Layout_FLASH_EraseOptionBytes()
        ' Parameterless panel for erasing the option bytes; the return label lists the same four
        ' status values as the other erase panels.
        Name = New Label
        Name.Text = "FLASH_Status  FLASH_EraseOptionBytes (void) " & vbCrLf & vbCrLf & "描述：擦除FLASH选项字节"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：擦除状态(FLASH_ERROR_PG、FLASH_ERROR_WRP、FLASH_COMPLETE或FLASH_TIMEOUT)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits a fixed status declaration and option-byte erase call.
    ''' </summary>
    Public Sub Creat_FLASH_EraseOptionBytes()
        Dim Codestr As String = "FLASH_Status status = FLASH_COMPLETE;" & vbCrLf
        Codestr &= "status = FLASH_EraseOptionBytes();"
        Codestr &= "//擦除FLASH选项字节" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '--------------------------------------------6.页面擦除   FLASH_ErasePage
    Public Sub Layout_FLASH_ErasePage()
        ' One text box takes the page address, prefilled with 0x08000000. The Creat_ sub pastes
        ' its text as typed.
        Name = New Label
        Name.Text = "FLASH_Status  FLASH_ErasePage (uint32_t Page_Address) " & vbCrLf & vbCrLf & "描述：擦除一个FLASH页面"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：指定地址"
        MainForm.Panel1.Controls.Add(Group1)
        TextBox1 = New TextBox
        TextBox1.Text = "0x08000000"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 100
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：擦除状态(FLASH_BUSY、FLASH_ERROR_PG、FLASH_ERROR_WRP、FLASH_COMPLETE或FLASH_TIMEOUT)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' The address text goes between the parentheses unchanged. Typing 0x08000400 yields "status =
    ''' FLASH_ErasePage(0x08000400);". Nothing here parses or checks it, so the text must already be
    ''' a valid C expression.
    ''' </summary>
    Public Sub Creat_FLASH_ErasePage()
        Dim Codestr As String = "FLASH_Status status = FLASH_COMPLETE;" & vbCrLf
        Codestr &= "status = FLASH_ErasePage("
        Codestr &= TextBox1.Text & ");"
        Codestr &= "//擦除一个FLASH页面" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '--------------------------------------------7.检查BANK1的状态    FLASH_GetBank1Status
    Public Sub Layout_FLASH_GetBank1Status()
        ' Parameterless panel for reading the Bank1 status.
        Name = New Label
        Name.Text = "FLASH_Status  FLASH_GetBank1Status (void) " & vbCrLf & vbCrLf & "描述：检查Bank1的状态"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：擦除状态(FLASH_BUSY, FLASH_ERROR_PG, FLASH_ERROR_WRP or FLASH_COMPLETE )"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits a fixed status declaration and Bank1 status query.
    ''' </summary>
    Public Sub Creat_FLASH_GetBank1Status()
        Dim Codestr As String = "FLASH_Status status = FLASH_COMPLETE;" & vbCrLf
        Codestr &= "status = FLASH_GetBank1Status();"
        Codestr &= "//检查Bank1的状态" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '-------------------------------------------8.检查指定的FLASH标志位设置与否 FLASH_GetFlagStatus
    Public Sub Layout_FLASH_GetFlagStatus()
        ' Five flags are listed in the order busy, end of operation, programming error,
        ' write-protect error, option-byte error. This is the index order
        ' Creat_FLASH_GetFlagStatus switches on.
        Name = New Label
        Name.Text = "FlagStatus  FLASH_GetFlagStatus (uint32_t FLASH_FLAG) " & vbCrLf & vbCrLf & "描述：检查指定的FLASH标志位设置与否"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：待检查的标志位"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("FLASH忙标志位")
        ComboBox1.Items.Add("FLASH操作结束标志位")
        ComboBox1.Items.Add("FLASH编写错误标志位")
        ComboBox1.Items.Add("FLASH页面写保护错误标志位")
        ComboBox1.Items.Add("FLASH选择字节错误标志位")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：状态(SET或RESET)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' A flag query returns FlagStatus, so the generated variable uses that type and starts at
    ''' RESET instead of FLASH_COMPLETE.
    ''' </summary>
    Public Sub Creat_FLASH_GetFlagStatus()
        Dim Codestr As String = "FlagStatus status = RESET;" & vbCrLf
        Codestr &= "status = FLASH_GetFlagStatus("
        Select Case ComboBox1.SelectedIndex
            Case 0
                Codestr &= "FLASH_FLAG_BSY);"
            Case 1
                Codestr &= "FLASH_FLAG_EOP);"
            Case 2
                Codestr &= "FLASH_FLAG_PGERR);"
            Case 3
                Codestr &= "FLASH_FLAG_WRPRTERR);"
            Case 4
                Codestr &= "FLASH_FLAG_OPTERR);"
        End Select
        ' ComboBox1.Text is the displayed item text. With index 0, for example, the trailing
        ' comment ends in "--FLASH忙标志位", echoing the chosen flag in readable form.
        Codestr &= "//检查指定的FLASH标志位设置与否--" & ComboBox1.Text & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '-------------------------------------------9.检查FLASH预取指缓存设置与否  FLASH_GetPrefetchBufferStatus
    Public Sub Layout_FLASH_GetPrefetchBufferStatus()
        ' Parameterless panel for the prefetch-buffer status query, returning SET or RESET.
        Name = New Label
        Name.Text = "FlagStatus  FLASH_GetPrefetchBufferStatus (void) " & vbCrLf & vbCrLf & "描述：检查FLASH预取指缓存设置与否"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：状态(SET或RESET)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits a FlagStatus declaration and the prefetch status query.
    ''' </summary>
    Public Sub Creat_FLASH_GetPrefetchBufferStatus()
        Dim Codestr As String = "FlagStatus status = RESET;" & vbCrLf
        Codestr &= "status = FLASH_GetPrefetchBufferStatus();"
        Codestr &= "//检查FLASH预取指缓存设置与否" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub
    '--------------------------------------------10.检查FLASH读出保护设置与否 FLASH_GetReadOutProtectionStatus
    Public Sub Layout_FLASH_GetReadOutProtectionStatus()
        ' Parameterless panel for the read-out protection status query, returning SET or RESET.
        Name = New Label
        Name.Text = "FlagStatus  FLASH_GetReadOutProtectionStatus (void) " & vbCrLf & vbCrLf & "描述：检查FLASH读出保护设置与否"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：状态(SET或RESET)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits a FlagStatus declaration and the read-out protection query.
    ''' </summary>
    Public Sub Creat_FLASH_GetReadOutProtectionStatus()
        Dim Codestr As String = "FlagStatus status = RESET;" & vbCrLf
        Codestr &= "status = FLASH_GetReadOutProtectionStatus();"
        Codestr &= "//检查FLASH读出保护设置与否" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '-------------------------------------------11.返回FLASH状态  FLASH_GetStatus
    Public Sub Layout_FLASH_GetStatus()
        ' Parameterless panel for the general FLASH status query.
        Name = New Label
        Name.Text = "FLASH_Status  FLASH_GetStatus (void) " & vbCrLf & vbCrLf & "描述：返回FLASH状态"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：擦除状态(FLASH_BUSY, FLASH_ERROR_PG, FLASH_ERROR_WRP or FLASH_COMPLETE )"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits a fixed status declaration and status query.
    ''' </summary>
    Public Sub Creat_FLASH_GetStatus()
        Dim Codestr As String = "FLASH_Status status = FLASH_COMPLETE;" & vbCrLf
        Codestr &= "status = FLASH_GetStatus();"
        Codestr &= "//返回FLASH状态" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub
    '------------------------------------------12.返回FLASH用户选项字节的值      FLASH_GetUserOptionByte
    Public Sub Layout_FLASH_GetUserOptionByte()
        ' Parameterless panel. The return label names which bits of the result carry which user
        ' option.
        Name = New Label
        Name.Text = "uint32_t  FLASH_GetUserOptionByte (void) " & vbCrLf & vbCrLf & "描述：返回FLASH用户选项字节的值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：用户选项字节的值(IWDG_SW(Bit0), RST_STOP(Bit1) and RST_STDBY(Bit2))"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' The result is a plain 32-bit value, not a status code, so the generated variable is a u32
    ''' starting at 0x0.
    ''' </summary>
    Public Sub Creat_FLASH_GetUserOptionByte()
        Dim Codestr As String = "u32 UserByteValue = 0x0;" & vbCrLf
        Codestr &= "UserByteValue = FLASH_GetUserOptionByte();"
        Codestr &= "//返回FLASH用户选项字节的值" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '------------------------------------------13.返回FLASH写保护选项字节的值    FLASH_GetWriteProtectionOptionByte
    Public Sub Layout_FLASH_GetWriteProtectionOptionByte()
        ' Parameterless panel for reading the write-protection option byte.
        Name = New Label
        Name.Text = "uint32_t  FLASH_GetWriteProtectionOptionByte (void) " & vbCrLf & vbCrLf & "描述：返回FLASH写保护选项字节的值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：FLASH写保护选项字节的值"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits a u32 declaration and the write-protection read, in the same pattern as the user
    ''' option byte generator.
    ''' </summary>
    Public Sub Creat_FLASH_GetWriteProtectionOptionByte()
        Dim Codestr As String = "u32 WriteProtectionValue = 0x0;" & vbCrLf
        Codestr &= "WriteProtectionValue = FLASH_GetWriteProtectionOptionByte();"
        Codestr &= "//返回FLASH写保护选项字节的值" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '------------------------------------------14.使能或者失能FLASH半周期访问  FLASH_HalfCycleAccessCmd
    Public Sub Layout_FLASH_HalfCycleAccessCmd()
        ' Two choices, enable then disable, whose index order the Creat_ sub maps to the Enable
        ' and Disable constants.
        Name = New Label
        Name.Text = "void  FLASH_HalfCycleAccessCmd (uint32_t FLASH_HalfCycleAccess) " & vbCrLf & vbCrLf & "描述：使能或者失能FLASH半周期访问"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：访问模式"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("半周期访问使能")
        ComboBox1.Items.Add("半周期访问失能")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Index 0 emits the Enable constant and index 1 the Disable constant. The selected item's text
    ''' is echoed after the comment's "--".
    ''' </summary>
    Public Sub Creat_FLASH_HalfCycleAccessCmd()
        Dim Codestr As String = "FLASH_HalfCycleAccessCmd("
        Select Case ComboBox1.SelectedIndex
            Case 0
                Codestr &= "FLASH_HalfCycleAccess_Enable);"
            Case 1
                Codestr &= "FLASH_HalfCycleAccess_Disable);"
        End Select
        Codestr &= "//使能或者失能FLASH半周期访问--" & ComboBox1.Text & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '------------------------------------------15.使能或者失能指定FLASH中断  FLASH_ITConfig
    Public Sub Layout_FLASH_ITConfig()
        ' Two stacked lists: the interrupt source in Group1 and the new state in Group2. Each is
        ' preselected to its first item.
        Name = New Label
        Name.Text = "void  FLASH_ITConfig (uint32_t FLASH_IT, FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：使能或者失能指定FLASH中断"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：中断源"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("FPEC错误中断源")
        ComboBox1.Items.Add("FLASH操作结束中断源")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使能(ENABLE)")
        ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group2.Controls.Add(ComboBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' The two Select blocks run independently. The first adds the source constant plus a comma,
    ''' and the second adds the state and closes the call. Indices (1,1), for example, give
    ''' "FLASH_ITConfig(FLASH_IT_EOP,DISABLE);".
    ''' </summary>
    Public Sub Creat_FLASH_ITConfig()
        Dim Codestr As String = "FLASH_ITConfig("
        Select Case ComboBox1.SelectedIndex
            Case 0
                Codestr &= "FLASH_IT_ERROR,"
            Case 1
                Codestr &= "FLASH_IT_EOP,"
        End Select
        Select Case ComboBox2.SelectedIndex
            Case 0
                Codestr &= "ENABLE);"
            Case 1
                Codestr &= "DISABLE);"
        End Select
        ' Only the interrupt source's display text is echoed into the trailing comment; the chosen
        ' state is not repeated there.
        Codestr &= "//使能或者失能指定FLASH中断--" & ComboBox1.Text & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '------------------------------------------16.锁定FLASH的编程擦除控制器    FLASH_Lock
    Public Sub Layout_FLASH_Lock()
        ' Parameterless panel for locking the program/erase controller; there is nothing to
        ' return.
        Name = New Label
        Name.Text = "void  FLASH_Lock (void) " & vbCrLf & vbCrLf & "描述：锁定FLASH编写擦除控制器"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits a single fixed lock call with no status variable, since the routine returns nothing.
    ''' </summary>
    Public Sub Creat_FLASH_Lock()
        Dim Codestr As String = "FLASH_Lock();"
        Codestr &= "//锁定FLASH编写擦除控制器" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '------------------------------------------17.锁定BANK1的编程擦除控制器    FLASH_LockBank1
    Public Sub Layout_FLASH_LockBank1()
        ' Parameterless panel for locking the Bank1 controller.
        Name = New Label
        Name.Text = "void  FLASH_LockBank1 (void) " & vbCrLf & vbCrLf & "描述：锁定Bank1编写擦除控制器"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits a single fixed Bank1 lock call.
    ''' </summary>
    Public Sub Creat_FLASH_LockBank1()
        Dim Codestr As String = "FLASH_LockBank1();"
        Codestr &= "//锁定Bank1编写擦除控制器" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '------------------------------------------18.使能或者失能预取指缓存  FLASH_PrefetchBufferCmd
    Public Sub Layout_FLASH_PrefetchBufferCmd()
        ' Two choices, enable then disable, mapped by index in Creat_FLASH_PrefetchBufferCmd.
        Name = New Label
        Name.Text = "void  FLASH_PrefetchBufferCmd (uint32_t FLASH_PrefetchBuffer) " & vbCrLf & vbCrLf & "描述：使能或者失能预取指缓存"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：预取指缓存状态"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("预取指缓存使能")
        ComboBox1.Items.Add("预取指缓存失能")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Index 0 emits the Enable constant and index 1 the Disable constant. The selected item's text
    ''' is appended after "--" in the comment.
    ''' </summary>
    Public Sub Creat_FLASH_PrefetchBufferCmd()
        Dim Codestr As String = "FLASH_PrefetchBufferCmd("
        Select Case ComboBox1.SelectedIndex
            Case 0
                Codestr &= "FLASH_PrefetchBuffer_Enable);"
            Case 1
                Codestr &= "FLASH_PrefetchBuffer_Disable);"
        End Select
        Codestr &= "//使能或者失能预取指缓存--" & ComboBox1.Text & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '-----------------------------------------19.在指定地址编写半字   FLASH_ProgramHalfWord
    Public Sub Layout_FLASH_ProgramHalfWord()
        ' Two text boxes take the address (default 0x08000004) and the 16-bit data (default
        ' 0x1234).
        Name = New Label
        Name.Text = "FLASH_Status  FLASH_ProgramHalfWord (uint32_t Address, uint16_t Data) " & vbCrLf & vbCrLf & "描述：在指定地址编写半字"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：待编写的地址"
        MainForm.Panel1.Controls.Add(Group1)
        TextBox1 = New TextBox
        TextBox1.Text = "0x08000004"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 100
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待写入的数据"
        MainForm.Panel1.Controls.Add(Group2)
        TextBox2 = New TextBox
        TextBox2.Text = "0x1234"
        TextBox2.Location = New Point(6, 20)
        TextBox2.Width = 100
        TextBox2.BackColor = My_Color
        Group2.Controls.Add(TextBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：编写操作状态(FLASH_ERROR_PG, FLASH_ERROR_WRP, FLASH_COMPLETE or FLASH_TIMEOUT)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Both texts are pasted unchanged, separated by ", ". With the defaults the call reads "status
    ''' = FLASH_ProgramHalfWord(0x08000004, 0x1234);".
    ''' </summary>
    Public Sub Creat_FLASH_ProgramHalfWord()
        Dim Codestr As String = "FLASH_Status status = FLASH_COMPLETE;" & vbCrLf
        Codestr &= "status = FLASH_ProgramHalfWord(" & TextBox1.Text & ", " & TextBox2.Text & ");"
        Codestr &= "//在指定地址编写半字" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '-----------------------------------------20.在指定FLASH选项字节地址编写半字   FLASH_ProgramOptionByteData
    Public Sub Layout_FLASH_ProgramOptionByteData()
        ' Address defaults to 0x1FFFF804 and data to 0x12. The "8位" group label is the only hint
        ' of the data width, because nothing limits what the user types.
        Name = New Label
        Name.Text = "FLASH_Status  FLASH_ProgramOptionByteData (uint32_t Address, uint8_t Data) " & vbCrLf & vbCrLf & "描述：在指定FLASH选项字节地址编写半字"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：待编写的地址"
        MainForm.Panel1.Controls.Add(Group1)
        TextBox1 = New TextBox
        TextBox1.Text = "0x1FFFF804"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 100
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待写入的数据(8位)"
        MainForm.Panel1.Controls.Add(Group2)
        TextBox2 = New TextBox
        TextBox2.Text = "0x12"
        TextBox2.Location = New Point(6, 20)
        TextBox2.Width = 100
        TextBox2.BackColor = My_Color
        Group2.Controls.Add(TextBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：编写操作状态(FLASH_ERROR_PG, FLASH_ERROR_WRP, FLASH_COMPLETE or FLASH_TIMEOUT)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Pastes both text boxes into the call, in the same way as the half-word generator.
    ''' </summary>
    Public Sub Creat_FLASH_ProgramOptionByteData()
        Dim Codestr As String = "FLASH_Status status = FLASH_COMPLETE;" & vbCrLf
        Codestr &= "status = FLASH_ProgramOptionByteData(" & TextBox1.Text & ", " & TextBox2.Text & ");"
        Codestr &= "//在指定FLASH选项字节地址编写半字" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '-----------------------------------------21.在指定地址编写一个字    FLASH_ProgramWord
    Public Sub Layout_FLASH_ProgramWord()
        ' Address defaults to 0x8000000 and data to the 32-bit value 0x12345678. Both are free
        ' text.
        Name = New Label
        Name.Text = "FLASH_Status  FLASH_ProgramWord (uint32_t Address, uint32_t Data) " & vbCrLf & vbCrLf & "描述：在指定地址编写一个字"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：待编写的地址"
        MainForm.Panel1.Controls.Add(Group1)
        TextBox1 = New TextBox
        TextBox1.Text = "0x8000000"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 100
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：待写入的数据(32位)"
        MainForm.Panel1.Controls.Add(Group2)
        TextBox2 = New TextBox
        TextBox2.Text = "0x12345678"
        TextBox2.Location = New Point(6, 20)
        TextBox2.Width = 100
        TextBox2.BackColor = My_Color
        Group2.Controls.Add(TextBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：编写操作状态(FLASH_ERROR_PG, FLASH_ERROR_WRP, FLASH_COMPLETE or FLASH_TIMEOUT)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Both texts are inserted verbatim. The defaults give "status = FLASH_ProgramWord(0x8000000,
    ''' 0x12345678);".
    ''' </summary>
    Public Sub Creat_FLASH_ProgramWord()
        Dim Codestr As String = "FLASH_Status status = FLASH_COMPLETE;" & vbCrLf
        Codestr &= "status = FLASH_ProgramWord(" & TextBox1.Text & ", " & TextBox2.Text & ");"
        Codestr &= "//在指定地址编写一个字" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '-----------------------------------------22.使能或者失能读出保护   FLASH_ReadOutProtection
    Public Sub Layout_FLASH_ReadOutProtection()
        ' One list chooses ENABLE or DISABLE for read-out protection.
        Name = New Label
        Name.Text = "FLASH_Status  FLASH_ReadOutProtection (FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：使能或者失能读出保护"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：读出保护的新状态"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：保护操作状态(FLASH_ERROR_PG, FLASH_ERROR_WRP, FLASH_COMPLETE or FLASH_TIMEOUT)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Index 0 maps to ENABLE and index 1 to DISABLE, closing the call. Unlike the other
    ''' enable/disable generators, the trailing comment does not echo the selection.
    ''' </summary>
    Public Sub Creat_FLASH_ReadOutProtection()
        Dim Codestr As String = "FLASH_Status status = FLASH_COMPLETE;" & vbCrLf
        Codestr &= "status = FLASH_ReadOutProtection("
        Select Case ComboBox1.SelectedIndex
            Case 0
                Codestr &= "ENABLE);"
            Case 1
                Codestr &= "DISABLE);"
        End Select
        Codestr &= "//使能或者失能读出保护" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '-----------------------------------------23.设置代码延时值  FLASH_SetLatency
    Public Sub Layout_FLASH_SetLatency()
        ' Three latency choices are listed as 0, 1 and 2 wait cycles, in index order.
        Name = New Label
        Name.Text = "void  FLASH_SetLatency (uint32_t FLASH_Latency) " & vbCrLf & vbCrLf & "描述：设置代码延时值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：指定FLASH_Latency的值"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("0延时周期")
        ComboBox1.Items.Add("1延时周期")
        ComboBox1.Items.Add("2延时周期")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' The index equals the latency number: index n emits FLASH_Latency_n for n = 0, 1, 2.
    ''' </summary>
    Public Sub Creat_FLASH_SetLatency()
        Dim Codestr As String = "FLASH_SetLatency("
        Select Case ComboBox1.SelectedIndex
            Case 0
                Codestr &= "FLASH_Latency_0);"
            Case 1
                Codestr &= "FLASH_Latency_1);"
            Case 2
                Codestr &= "FLASH_Latency_2);"
        End Select
        Codestr &= "//设置代码延时值" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '-----------------------------------------24.解锁FLASH的编程擦除控制器   FLASH_Unlock
    Public Sub Layout_FLASH_Unlock()
        ' Parameterless panel for unlocking the program/erase controller.
        Name = New Label
        Name.Text = "void  FLASH_Unlock (void) " & vbCrLf & vbCrLf & "描述：解锁FLASH编写擦除控制器"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits a single fixed unlock call.
    ''' </summary>
    Public Sub Creat_FLASH_Unlock()
        Dim Codestr As String = "FLASH_Unlock();"
        Codestr &= "//解锁FLASH编写擦除控制器" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub


    '-----------------------------------------25.解锁BANK1的编程擦除控制器   FLASH_UnlockBank1
    Public Sub Layout_FLASH_UnlockBank1()
        ' Parameterless panel for unlocking the Bank1 controller.
        Name = New Label
        Name.Text = "void  FLASH_UnlockBank1 (void) " & vbCrLf & vbCrLf & "描述：解锁Bank1编写擦除控制器"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits a single fixed Bank1 unlock call.
    ''' </summary>
    Public Sub Creat_FLASH_UnlockBank1()
        Dim Codestr As String = "FLASH_UnlockBank1();"
        Codestr &= "//解锁Bank1编写擦除控制器" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '-----------------------------------------26.编写FLASH用户选项字节   FLASH_UserOptionByteConfig
    Public Sub Layout_FLASH_UserOptionByteConfig()
        ' Three stacked lists, one per option: IWDG mode, reset on STOP and reset on Standby. Each
        ' lists its "off" or software choice first, at index 0.
        Name = New Label
        Name.Text = "FLASH_Status  FLASH_UserOptionByteConfig (uint16_t OB_IWDG, uint16_t OB_STOP, uint16_t OB_STDBY) " & vbCrLf & vbCrLf & "描述：编写FLASH用户选项字节"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择IWDG模式"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("软件独立看门狗")
        ComboBox1.Items.Add("硬件独立看门狗")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：进入STOP模式是否产生复位"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("进入STOP模式不产生复位")
        ComboBox2.Items.Add("进入STOP模式产生复位")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group2.Controls.Add(ComboBox2)

        Group3 = New GroupBox
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：进入Standby模式是否产生复位"
        MainForm.Panel1.Controls.Add(Group3)
        ComboBox3 = New ComboBox
        ComboBox3.Items.Add("进入Standby模式不产生复位")
        ComboBox3.Items.Add("进入Standby模式产生复位")
        ComboBox3.Location = New Point(6, 20)
        ComboBox3.Size = New Size(258, 50)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = My_Color
        Group3.Controls.Add(ComboBox3)

        Return_Text = New Label
        Return_Text.Text = "返回值：选项字节编写状态"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Each of the three Select blocks adds one argument; only the last closes the parenthesis.
    ''' Indices (1,0,1) give "FLASH_UserOptionByteConfig(OB_IWDG_HW, OB_STOP_NoRST, OB_STDBY_RST);".
    ''' </summary>
    Public Sub Creat_FLASH_UserOptionByteConfig()
        Dim Codestr As String = "FLASH_Status status = FLASH_COMPLETE;" & vbCrLf
        Codestr &= "status = FLASH_UserOptionByteConfig("
        Select Case ComboBox1.SelectedIndex
            Case 0
                Codestr &= "OB_IWDG_SW, "
            Case 1
                Codestr &= "OB_IWDG_HW, "
        End Select
        Select Case ComboBox2.SelectedIndex
            Case 0
                Codestr &= "OB_STOP_NoRST, "
            Case 1
                Codestr &= "OB_STOP_RST, "
        End Select
        Select Case ComboBox3.SelectedIndex
            Case 0
                Codestr &= "OB_STDBY_NoRST);"
            Case 1
                Codestr &= "OB_STDBY_RST);"
        End Select
        Codestr &= "//编写FLASH用户选项字节" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub
    '-----------------------------------------27.等待在BANK1中的操作完成或者超时   FLASH_WaitForLastBank1Operation
    Public Sub Layout_FLASH_WaitForLastBank1Operation()
        ' The timeout is free text, defaulting to 1000.
        Name = New Label
        Name.Text = "FLASH_Status  FLASH_WaitForLastBank1Operation (uint32_t Timeout) " & vbCrLf & vbCrLf & "描述：等待在bank1中的操作完成或者超时"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：超时时间(TimeOut)"
        MainForm.Panel1.Controls.Add(Group1)
        TextBox1 = New TextBox
        TextBox1.Text = "1000"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 100
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：等待操作状态(FLASH_ERROR_PG, FLASH_ERROR_WRP, FLASH_COMPLETE or FLASH_TIMEOUT)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' The timeout text is inserted as typed. The default yields "status =
    ''' FLASH_WaitForLastBank1Operation(1000);".
    ''' </summary>
    Public Sub Creat_FLASH_WaitForLastBank1Operation()
        Dim Codestr As String = "FLASH_Status status = FLASH_COMPLETE;" & vbCrLf
        Codestr &= "status = FLASH_WaitForLastBank1Operation(" & TextBox1.Text & ");"
        Codestr &= "//等待在bank1中的操作完成或者超时" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

    '------------------------------------------28.等待某一个Flash操作完成，或者发生TIMEOUT   FLASH_WaitForLastOperation
    Public Sub Layout_FLASH_WaitForLastOperation()
        ' Same layout as the Bank1 wait panel: one timeout text box defaulting to 1000.
        Name = New Label
        Name.Text = "FLASH_Status  FLASH_WaitForLastOperation (uint32_t Timeout) " & vbCrLf & vbCrLf & "描述：等待某一个Flash操作完成,或者发生TIMEOUT"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：超时时间(TimeOut)"
        MainForm.Panel1.Controls.Add(Group1)
        TextBox1 = New TextBox
        TextBox1.Text = "1000"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 100
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：等待操作状态(FLASH_ERROR_PG, FLASH_ERROR_WRP, FLASH_COMPLETE or FLASH_TIMEOUT)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' The timeout text is inserted as typed into the general wait call, followed by the usual
    ''' trailing comment and blank line.
    ''' </summary>
    Public Sub Creat_FLASH_WaitForLastOperation()
        Dim Codestr As String = "FLASH_Status status = FLASH_COMPLETE;" & vbCrLf
        Codestr &= "status = FLASH_WaitForLastOperation(" & TextBox1.Text & ");"
        Codestr &= "//等待某一个Flash操作完成,或者发生TIMEOUT" & vbCrLf
        MainForm.TextBox1.Text &= Codestr & vbCrLf
    End Sub

End Module

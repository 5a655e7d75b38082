''' <summary>
''' Generates C calls to a DMA driver library from choices made in a small form, one call type at a
''' time. Each Layout_ method creates new controls, stores them in the module-level fields and adds
''' them to MainForm.Panel1: a prototype label, parameter inputs and a return-value label. The
''' matching Creat_ method reads those same fields through SelectedIndex or Text, builds one or more
''' C lines with a trailing explanatory comment, and appends them to MainForm.TextBox1. Fields such
''' as ComboBox1 and TextBox1 mean different things in different layouts, so a Creat_ method must
''' run after its own Layout_ method and before another layout replaces the fields. Every channel
''' picker lists DMA1 channels 1 to 7, then DMA2 channels 1 to 5, and every flag or interrupt list
''' holds four entries per channel in the same order.
''' </summary>
Module Code_DMA
    ''' <summary>
    ''' Label at the top of the panel that shows the C prototype and a one-line description of it.
    ''' Every Layout_ method assigns a new instance here before adding it to MainForm.Panel1.
    ''' </summary>
    Dim Name As Label = New Label
    ''' <summary>
    ''' Label placed at y=300 in every layout that states what the chosen call returns. Each layout
    ''' sets its own text and position.
    ''' </summary>
    Dim Return_Text As Label = New Label
    Dim Label1 As Label = New Label
    Dim Label2 As Label = New Label
    Dim Label3 As Label = New Label
    Dim Label4 As Label = New Label
    Dim Label5 As Label = New Label
    Dim Label6 As Label = New Label
    Dim Label7 As Label = New Label
    Dim Label8 As Label = New Label
    Dim Label9 As Label = New Label
    Dim Label10 As Label = New Label
    Dim Label11 As Label = New Label

    ''' <summary>
    ''' Group boxes that frame the parameter inputs. Group2 holds parameter 1 in the flag layouts
    ''' but the channel selector in Layout_DMA_Init, so a group's role depends on which layout ran
    ''' last.
    ''' </summary>
    Dim Group1 As GroupBox = New GroupBox
    Dim Group2 As GroupBox = New GroupBox
    Dim Group3 As GroupBox = New GroupBox
    Dim Group4 As GroupBox = New GroupBox

    Dim RadioBtn1 As RadioButton = New RadioButton
    Dim RadioBtn2 As RadioButton = New RadioButton

    ''' <summary>
    ''' Selectors shared by all layouts. ComboBox1 holds a flag list, an on/off state, a transfer
    ''' direction or an interrupt source, depending on the last Layout_ call, so a Creat_ method
    ''' gives correct output only after its own Layout_ method.
    ''' </summary>
    Dim ComboBox1 As ComboBox = New ComboBox
    Dim ComboBox2 As ComboBox = New ComboBox
    Dim ComboBox3 As ComboBox = New ComboBox
    Dim ComboBox4 As ComboBox = New ComboBox
    Dim ComboBox5 As ComboBox = New ComboBox
    Dim ComboBox6 As ComboBox = New ComboBox
    Dim ComboBox7 As ComboBox = New ComboBox
    Dim ComboBox8 As ComboBox = New ComboBox
    Dim ComboBox9 As ComboBox = New ComboBox
    ''' <summary>
    ''' ComboBox10 is the channel picker wherever one is shown. It has 12 items: indices 0 to 6 are
    ''' DMA1 channels 1 to 7, and indices 7 to 11 are DMA2 channels 1 to 5.
    ''' </summary>
    Dim ComboBox10 As ComboBox = New ComboBox
    Dim ComboBox11 As ComboBox = New ComboBox

    ''' <summary>
    ''' Text inputs whose contents are copied unchanged into the generated C. These module fields
    ''' are separate from MainForm.TextBox1, which receives the output.
    ''' </summary>
    Dim TextBox1 As TextBox = New TextBox()
    Dim TextBox2 As TextBox = New TextBox()
    Dim TextBox3 As TextBox = New TextBox()
    Dim TextBox4 As TextBox = New TextBox()
    Dim TextBox5 As TextBox = New TextBox()
    Dim TextBox6 As TextBox = New TextBox()

    '****************************************************************************************************
    '函数名：Layout_DMA_ClearFlag
    '描述：布局函数，布局函数中，程序员根据库函数中提供的信息，对函数的配置项目进行合理布局.
    '****************************************************************************************************
    Public Sub Layout_DMA_ClearFlag()

        ' Each call creates a new Label instead of reusing the old one, so the field always refers
        ' to the control now on the panel.
        Name = New Label
        Name.Text = "void  DMA_ClearFlag (uint32_t DMAy_FLAG) " & vbNewLine & vbNewLine & _
            "描述：清除DMA通道x待处理标志位"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        ' Group2 holds the only parameter here and sits at y=90, just below the 80-pixel-tall
        ' prototype label.
        Group2 = New GroupBox                           '创建分组2
        Group2.Location = New Point(10, 90)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数1：待清除的DMA标志位"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Items are added four per channel in a fixed order: global, transfer complete, half
        ' transfer, transfer error. Creat_DMA_ClearFlag depends on this order when it takes
        ' SelectedIndex Mod 4 as the flag kind.
        For i As Byte = 1 To 7
            ComboBox1.Items.Add("DMA1通道" & i & "全局标志位")
            ComboBox1.Items.Add("DMA1通道" & i & "传输完成标志位")
            ComboBox1.Items.Add("DMA1通道" & i & "传输过半标志位")
            ComboBox1.Items.Add("DMA1通道" & i & "传输错误标志位")
        Next
        ' DMA2 has five channels, so its 20 entries follow DMA1's 28. The list holds 48 items, and
        ' indices 28 to 47 belong to DMA2.
        For i As Byte = 1 To 5
            ComboBox1.Items.Add("DMA2通道" & i & "全局标志位")
            ComboBox1.Items.Add("DMA2通道" & i & "传输完成标志位")
            ComboBox1.Items.Add("DMA2通道" & i & "传输过半标志位")
            ComboBox1.Items.Add("DMA2通道" & i & "传输错误标志位")
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ' Index 0 is selected up front, so the generator finds a real entry even if the user never
        ' opens the list.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '****************************************************************************************************
    '函数名：Creat_DMA_ClearFlag
    '描述：代码生成函数，生成函数的初始化代码
    '****************************************************************************************************
    Public Sub Creat_DMA_ClearFlag()

        ' Builds one C statement from the ComboBox1 selection made in Layout_DMA_ClearFlag and
        ' appends it, with a readable trailing comment, to the output box.
        Dim Final_Str As String = "DMA_ClearFlag("

        ' The remainder selects the flag kind from the four-per-channel item order: 0 is GL, 1 is
        ' TC, 2 is HT and 3 is TE.
        Select Case ComboBox1.SelectedIndex Mod 4
            Case 0
                ' Indices 0 to 27 belong to DMA1. Index \ 4 counts channels from 0, so adding 1
                ' gives channels 1 to 7. For index 9, 9 Mod 4 = 1 and 9 \ 4 + 1 = 3, which
                ' produces DMA1_FLAG_TC3.
                If ComboBox1.SelectedIndex < 28 Then    'DMA1
                    ' The & operator binds more loosely than \ and +, so the channel number is
                    ' fully computed before it is joined into the string.
                    Final_Str &= "DMA1_FLAG_GL" & ComboBox1.SelectedIndex \ 4 + 1 & " );"
                Else                                    'DMA2
                    ' For DMA2, index \ 4 gives 7 to 11, and subtracting 6 maps that to channels 1
                    ' to 5. Index 29 gives 29 Mod 4 = 1 and 29 \ 4 - 6 = 1, so DMA2_FLAG_TC1.
                    ' Index 47 gives DMA2_FLAG_TE5.
                    Final_Str &= "DMA2_FLAG_GL" & ComboBox1.SelectedIndex \ 4 - 6 & " );"
                End If
            Case 1
                If ComboBox1.SelectedIndex < 28 Then    'DMA1
                    Final_Str &= "DMA1_FLAG_TC" & ComboBox1.SelectedIndex \ 4 + 1 & " );"
                Else                                    'DMA2
                    Final_Str &= "DMA2_FLAG_TC" & ComboBox1.SelectedIndex \ 4 - 6 & " );"
                End If
            Case 2
                If ComboBox1.SelectedIndex < 28 Then    'DMA1
                    Final_Str &= "DMA1_FLAG_HT" & ComboBox1.SelectedIndex \ 4 + 1 & " );"
                Else                                    'DMA2
                    Final_Str &= "DMA2_FLAG_HT" & ComboBox1.SelectedIndex \ 4 - 6 & " );"
                End If
            Case 3
                If ComboBox1.SelectedIndex < 28 Then    'DMA1
                    Final_Str &= "DMA1_FLAG_TE" & ComboBox1.SelectedIndex \ 4 + 1 & " );"
                Else                                    'DMA2
                    Final_Str &= "DMA2_FLAG_TE" & ComboBox1.SelectedIndex \ 4 - 6 & " );"
                End If
        End Select

        ' ComboBox1.Text is the displayed item, so the generated C comment names the chosen flag
        ' in readable words.
        Final_Str &= "//清除DMA通道x待处理标志位(" & ComboBox1.Text & ")" & vbNewLine
        ' Final_Str already ends with a newline and another is added here, so successive snippets
        ' are separated by a blank line in MainForm.TextBox1.
        MainForm.TextBox1.Text &= Final_Str & vbNewLine
    End Sub

    '****************************************************************************************************
    '函数名：Layout_DMA_ClearITPendingBit
    '描述：布局函数，布局函数中，程序员根据库函数中提供的信息，对函数的配置项目进行合理布局.
    '****************************************************************************************************
    Public Sub Layout_DMA_ClearITPendingBit()

        ' Same layout as Layout_DMA_ClearFlag, but the 48 entries name interrupts instead of
        ' flags. Their order must match Creat_DMA_ClearITPendingBit.
        Name = New Label
        Name.Text = "void  DMA_ClearITPendingBit (uint32_t DMAy_IT) " & vbNewLine & vbNewLine & _
            "描述：清除DMA通道x中断待处理标志位"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group2 = New GroupBox                           '创建分组2
        Group2.Location = New Point(10, 90)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数1：待清除的DMA标志位"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Four entries per DMA1 channel in the order global, complete, half, error. The generator
        ' maps position Mod 4 to GL, TC, HT and TE.
        For i As Byte = 1 To 7
            ComboBox1.Items.Add("DMA1通道" & i & "全局中断")
            ComboBox1.Items.Add("DMA1通道" & i & "传输完成中断")
            ComboBox1.Items.Add("DMA1通道" & i & "传输过半中断")
            ComboBox1.Items.Add("DMA1通道" & i & "传输错误中断")
        Next
        ' The five DMA2 channels follow, filling indices 28 to 47.
        For i As Byte = 1 To 5
            ComboBox1.Items.Add("DMA2通道" & i & "全局中断")
            ComboBox1.Items.Add("DMA2通道" & i & "传输完成中断")
            ComboBox1.Items.Add("DMA2通道" & i & "传输过半中断")
            ComboBox1.Items.Add("DMA2通道" & i & "传输错误中断")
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
    '****************************************************************************************************
    '函数名：Creat_DMA_ClearITPendingBit
    '描述：代码生成函数，生成函数的初始化代码
    '****************************************************************************************************
    Public Sub Creat_DMA_ClearITPendingBit()

        ' Decodes ComboBox1 the same way as Creat_DMA_ClearFlag, but emits DMA1_IT_ or DMA2_IT_
        ' constants instead of flag constants.
        Dim Final_Str As String = "DMA_ClearITPendingBit("

        ' For index 14, 14 Mod 4 = 2 selects HT and 14 \ 4 + 1 = 4, which produces DMA1_IT_HT4.
        Select Case ComboBox1.SelectedIndex Mod 4
            Case 0
                If ComboBox1.SelectedIndex < 28 Then    'DMA1
                    Final_Str &= "DMA1_IT_GL" & ComboBox1.SelectedIndex \ 4 + 1 & " );"
                Else                                    'DMA2
                    ' For index 40, 40 Mod 4 = 0 and 40 \ 4 - 6 = 4, which produces DMA2_IT_GL4.
                    Final_Str &= "DMA2_IT_GL" & ComboBox1.SelectedIndex \ 4 - 6 & " );"
                End If
            Case 1
                If ComboBox1.SelectedIndex < 28 Then    'DMA1
                    Final_Str &= "DMA1_IT_TC" & ComboBox1.SelectedIndex \ 4 + 1 & " );"
                Else                                    'DMA2
                    Final_Str &= "DMA2_IT_TC" & ComboBox1.SelectedIndex \ 4 - 6 & " );"
                End If
            Case 2
                If ComboBox1.SelectedIndex < 28 Then    'DMA1
                    Final_Str &= "DMA1_IT_HT" & ComboBox1.SelectedIndex \ 4 + 1 & " );"
                Else                                    'DMA2
                    Final_Str &= "DMA2_IT_HT" & ComboBox1.SelectedIndex \ 4 - 6 & " );"
                End If
            Case 3
                If ComboBox1.SelectedIndex < 28 Then    'DMA1
                    Final_Str &= "DMA1_IT_TE" & ComboBox1.SelectedIndex \ 4 + 1 & " );"
                Else                                    'DMA2
                    Final_Str &= "DMA2_IT_TE" & ComboBox1.SelectedIndex \ 4 - 6 & " );"
                End If
        End Select

        ' The trailing comment repeats the chosen item text so the generated line explains itself.
        Final_Str &= "//清除DMA通道x中断待处理标志位(" & ComboBox1.Text & ")" & vbNewLine
        MainForm.TextBox1.Text &= Final_Str & vbNewLine
    End Sub

    '****************************************************************************************************
    '函数名：Layout_DMA_Cmd
    '描述：布局函数，布局函数中，程序员根据库函数中提供的信息，对函数的配置项目进行合理布局.
    '****************************************************************************************************
    Public Sub Layout_DMA_Cmd()

        ' Takes two parameters: the channel in Group1 via ComboBox10 and the new state in Group2
        ' via ComboBox1, placed 60 pixels apart vertically.
        Name = New Label
        Name.Text = "void  DMA_Cmd (DMA_Channel_TypeDef *DMAy_Channelx, FunctionalState NewState) " & vbNewLine & vbNewLine & _
            "描述：使能或者失能指定的通道x"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择DMA及其通道"
        MainForm.Panel1.Controls.Add(Group1)

        ' The 12 channel entries list DMA1 first, then DMA2, which matches the index split in
        ' Creat_DMA_Cmd.
        ComboBox10 = New ComboBox
        For i As Byte = 1 To 7
            ComboBox10.Items.Add("DMA1 通道" & i)
        Next
        For i As Byte = 1 To 5
            ComboBox10.Items.Add("DMA2 通道" & i)
        Next
        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(250, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Group2 = New GroupBox                           '创建分组2
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：新状态"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Item 0 is ENABLE and item 1 is DISABLE. The generator tests only whether the index is 0.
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
    '****************************************************************************************************
    '函数名：Creat_DMA_Cmd
    '描述：代码生成函数，生成函数的初始化代码
    '****************************************************************************************************
    Public Sub Creat_DMA_Cmd()

        ' Emits DMA_Cmd(channel, state), taking the channel from ComboBox10 and the state from
        ' ComboBox1.
        Dim Final_Str As String = "DMA_Cmd("
        ' Indices 0 to 6 are DMA1 and take index + 1 as the channel; index 3 gives DMA1_Channel4.
        If ComboBox10.SelectedIndex < 7 Then
            Final_Str &= "DMA1_Channel" & ComboBox10.SelectedIndex + 1 & ","
        Else
            ' Indices 7 to 11 become DMA2 channels 1 to 5 by subtracting 6; index 9 gives
            ' DMA2_Channel3.
            Final_Str &= "DMA2_Channel" & ComboBox10.SelectedIndex - 6 & ","
        End If
        ' Index 0 emits ENABLE, and any other index emits DISABLE.
        If ComboBox1.SelectedIndex = 0 Then
            Final_Str &= "ENABLE);"
        Else
            Final_Str &= "DISABLE);"
        End If

        ' The trailing comment names only the channel, not the chosen state.
        Final_Str &= "//使能或者失能指定的通道x(" & ComboBox10.Text & ")" & vbNewLine
        MainForm.TextBox1.Text &= Final_Str & vbNewLine
    End Sub

    '****************************************************************************************************
    '函数名：Layout_DMA_DeInit
    '描述：布局函数，布局函数中，程序员根据库函数中提供的信息，对函数的配置项目进行合理布局.
    '****************************************************************************************************
    Public Sub Layout_DMA_DeInit()

        ' The call takes only a channel, so this layout creates Group1 and ComboBox10 and no
        ' second group.
        Name = New Label
        Name.Text = "void  DMA_DeInit (DMA_Channel_TypeDef *DMAy_Channelx) " & vbNewLine & vbNewLine & _
            "描述：将DMA的通道x寄存器重设为缺省值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择DMA及其通道"
        MainForm.Panel1.Controls.Add(Group1)

        ' Same channel list as the other channel-based layouts: DMA1 channels 1 to 7, then DMA2
        ' channels 1 to 5.
        ComboBox10 = New ComboBox
        For i As Byte = 1 To 7
            ComboBox10.Items.Add("DMA1 通道" & i)
        Next
        For i As Byte = 1 To 5
            ComboBox10.Items.Add("DMA2 通道" & i)
        Next
        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(250, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub
    '****************************************************************************************************
    '函数名：Creat_DMA_DeInit
    '描述：代码生成函数，生成函数的初始化代码
    '****************************************************************************************************
    Public Sub Creat_DMA_DeInit()

        ' Emits DMA_DeInit with the channel from ComboBox10, using the same 0–6 and 7–11 split as
        ' the other channel-based generators.
        Dim Final_Str As String = "DMA_DeInit("
        If ComboBox10.SelectedIndex < 7 Then
            Final_Str &= "DMA1_Channel" & ComboBox10.SelectedIndex + 1 & ");"
        Else
            Final_Str &= "DMA2_Channel" & ComboBox10.SelectedIndex - 6 & ");"
        End If

        Final_Str &= "//将DMA的通道x寄存器重设为缺省值(" & ComboBox10.Text & ")" & vbNewLine
        MainForm.TextBox1.Text &= Final_Str & vbNewLine
    End Sub

    '****************************************************************************************************
    '函数名：Layout_DMA_GetCurrDataCounter
    '描述：布局函数，布局函数中，程序员根据库函数中提供的信息，对函数的配置项目进行合理布局.
    '****************************************************************************************************
    Public Sub Layout_DMA_GetCurrDataCounter()

        ' Uses the same single channel selector as Layout_DMA_DeInit; only the prototype and
        ' return-value text differ.
        Name = New Label
        Name.Text = "uint16_t  DMA_GetCurrDataCounter (DMA_Channel_TypeDef *DMAy_Channelx) " & vbNewLine & vbNewLine & _
            "描述：返回当前DMA通道x剩余的待传输数据数目"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择DMA及其通道"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox10 = New ComboBox
        For i As Byte = 1 To 7
            ComboBox10.Items.Add("DMA1 通道" & i)
        Next
        For i As Byte = 1 To 5
            ComboBox10.Items.Add("DMA2 通道" & i)
        Next
        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(250, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Return_Text = New Label
        ' The return label describes the count this call hands back, which the generator stores in
        ' a variable.
        Return_Text.Text = "返回值：当前DMA通道x剩余的待传输数据数目"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '****************************************************************************************************
    '函数名：Creat_DMA_GetCurrDataCounter
    '描述：代码生成函数，生成函数的初始化代码
    '****************************************************************************************************
    Public Sub Creat_DMA_GetCurrDataCounter()

        ' The generated code declares a u16 variable first so the returned count has a place to
        ' go, then assigns the call result to it.
        Dim Final_Str As String = "u16 CurrDataCount;" & vbNewLine & "CurrDataCount = DMA_GetCurrDataCounter("
        ' Channel mapping as elsewhere: index 0 gives DMA1_Channel1, and index 11 gives 11 - 6 =
        ' 5, so DMA2_Channel5.
        If ComboBox10.SelectedIndex < 7 Then
            Final_Str &= "DMA1_Channel" & ComboBox10.SelectedIndex + 1 & ");"
        Else
            Final_Str &= "DMA2_Channel" & ComboBox10.SelectedIndex - 6 & ");"
        End If

        Final_Str &= "//返回当前DMA通道x剩余的待传输数据数目(" & ComboBox10.Text & ")" & vbNewLine
        MainForm.TextBox1.Text &= Final_Str & vbNewLine
    End Sub

    '****************************************************************************************************
    '函数名：Layout_DMA_GetFlagStatus
    '描述：布局函数，布局函数中，程序员根据库函数中提供的信息，对函数的配置项目进行合理布局.
    '****************************************************************************************************
    Public Sub Layout_DMA_GetFlagStatus()

        ' Uses the same 48-entry flag list as Layout_DMA_ClearFlag, but the return label reports
        ' SET or RESET.
        Name = New Label
        Name.Text = "FlagStatus  DMA_GetFlagStatus (uint32_t DMAy_FLAG) " & vbNewLine & vbNewLine & _
            "描述：检查指定的DMA通道x标志位设置与否"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group2 = New GroupBox                           '创建分组2
        Group2.Location = New Point(10, 90)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数1：待检查的DMA标志位"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' The item order is global, complete, half, error for each channel, and
        ' Creat_DMA_GetFlagStatus depends on it.
        For i As Byte = 1 To 7
            ComboBox1.Items.Add("DMA1通道" & i & "全局标志位")
            ComboBox1.Items.Add("DMA1通道" & i & "传输完成标志位")
            ComboBox1.Items.Add("DMA1通道" & i & "传输过半标志位")
            ComboBox1.Items.Add("DMA1通道" & i & "传输错误标志位")
        Next
        For i As Byte = 1 To 5
            ComboBox1.Items.Add("DMA2通道" & i & "全局标志位")
            ComboBox1.Items.Add("DMA2通道" & i & "传输完成标志位")
            ComboBox1.Items.Add("DMA2通道" & i & "传输过半标志位")
            ComboBox1.Items.Add("DMA2通道" & i & "传输错误标志位")
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：DMA_FLAG的新状态（SET或者RESET）"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub
    '****************************************************************************************************
    '函数名：Creat_DMA_GetFlagStatus
    '描述：代码生成函数，生成函数的初始化代码
    '****************************************************************************************************
    Public Sub Creat_DMA_GetFlagStatus()

        ' Declares a FlagStatus variable named Status and assigns the call result to it. The flag
        ' decoding matches Creat_DMA_ClearFlag.
        Dim Final_Str As String = "FlagStatus Status;" & vbNewLine & "Status = DMA_GetFlagStatus("
        Select Case ComboBox1.SelectedIndex Mod 4
            Case 0
                ' Index 0 gives 0 Mod 4 = 0 and 0 \ 4 + 1 = 1, so DMA1_FLAG_GL1.
                If ComboBox1.SelectedIndex < 28 Then    'DMA1
                    Final_Str &= "DMA1_FLAG_GL" & ComboBox1.SelectedIndex \ 4 + 1 & " );"
                Else                                    'DMA2
                    ' Index 28, the first DMA2 entry, gives 28 Mod 4 = 0 and 28 \ 4 - 6 = 1, so
                    ' DMA2_FLAG_GL1.
                    Final_Str &= "DMA2_FLAG_GL" & ComboBox1.SelectedIndex \ 4 - 6 & " );"
                End If
            Case 1
                If ComboBox1.SelectedIndex < 28 Then    'DMA1
                    Final_Str &= "DMA1_FLAG_TC" & ComboBox1.SelectedIndex \ 4 + 1 & " );"
                Else                                    'DMA2
                    Final_Str &= "DMA2_FLAG_TC" & ComboBox1.SelectedIndex \ 4 - 6 & " );"
                End If
            Case 2
                If ComboBox1.SelectedIndex < 28 Then    'DMA1
                    Final_Str &= "DMA1_FLAG_HT" & ComboBox1.SelectedIndex \ 4 + 1 & " );"
                Else                                    'DMA2
                    Final_Str &= "DMA2_FLAG_HT" & ComboBox1.SelectedIndex \ 4 - 6 & " );"
                End If
            Case 3
                If ComboBox1.SelectedIndex < 28 Then    'DMA1
                    Final_Str &= "DMA1_FLAG_TE" & ComboBox1.SelectedIndex \ 4 + 1 & " );"
                Else                                    'DMA2
                    Final_Str &= "DMA2_FLAG_TE" & ComboBox1.SelectedIndex \ 4 - 6 & " );"
                End If
        End Select

        Final_Str &= "//检查指定的DMA通道x标志位设置与否(" & ComboBox1.Text & ")" & vbNewLine
        MainForm.TextBox1.Text &= Final_Str & vbNewLine
    End Sub

    '****************************************************************************************************
    '函数名：Layout_DMA_GetITStatus
    '描述：布局函数，布局函数中，程序员根据库函数中提供的信息，对函数的配置项目进行合理布局.
    '****************************************************************************************************
    Public Sub Layout_DMA_GetITStatus()

        ' Lists interrupt sources rather than flags, with the same order and count as
        ' Layout_DMA_ClearITPendingBit.
        Name = New Label
        Name.Text = "ITStatus  DMA_GetITStatus (uint32_t DMAy_IT) " & vbNewLine & vbNewLine & _
            "描述：检查指定的DMA通道x中断发生与否"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group2 = New GroupBox                           '创建分组2
        Group2.Location = New Point(10, 90)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数1：待检查的DMA中断源"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ' Four interrupt entries per channel; the generator reads the kind from index Mod 4 and
        ' the channel from index \ 4.
        For i As Byte = 1 To 7
            ComboBox1.Items.Add("DMA1通道" & i & "全局中断")
            ComboBox1.Items.Add("DMA1通道" & i & "传输完成中断")
            ComboBox1.Items.Add("DMA1通道" & i & "传输过半中断")
            ComboBox1.Items.Add("DMA1通道" & i & "传输错误中断")
        Next
        For i As Byte = 1 To 5
            ComboBox1.Items.Add("DMA2通道" & i & "全局中断")
            ComboBox1.Items.Add("DMA2通道" & i & "传输完成中断")
            ComboBox1.Items.Add("DMA2通道" & i & "传输过半中断")
            ComboBox1.Items.Add("DMA2通道" & i & "传输错误中断")
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：DMA_IT的新状态（SET或者RESET）"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub
    '****************************************************************************************************
    '函数名：Creat_DMA_GetITStatus
    '描述：代码生成函数，生成函数的初始化代码
    '****************************************************************************************************
    Public Sub Creat_DMA_GetITStatus()

        ' Declares an ITStatus variable named Status and decodes ComboBox1 the same way as the
        ' interrupt-clearing generator.
        Dim Final_Str As String = "ITStatus Status;" & vbNewLine & "Status = DMA_GetITStatus("
        Select Case ComboBox1.SelectedIndex Mod 4
            Case 0
                If ComboBox1.SelectedIndex < 28 Then    'DMA1
                    Final_Str &= "DMA1_IT_GL" & ComboBox1.SelectedIndex \ 4 + 1 & " );"
                Else                                    'DMA2
                    Final_Str &= "DMA2_IT_GL" & ComboBox1.SelectedIndex \ 4 - 6 & " );"
                End If
            Case 1
                If ComboBox1.SelectedIndex < 28 Then    'DMA1
                    Final_Str &= "DMA1_IT_TC" & ComboBox1.SelectedIndex \ 4 + 1 & " );"
                Else                                    'DMA2
                    Final_Str &= "DMA2_IT_TC" & ComboBox1.SelectedIndex \ 4 - 6 & " );"
                End If
            Case 2
                If ComboBox1.SelectedIndex < 28 Then    'DMA1
                    Final_Str &= "DMA1_IT_HT" & ComboBox1.SelectedIndex \ 4 + 1 & " );"
                Else                                    'DMA2
                    Final_Str &= "DMA2_IT_HT" & ComboBox1.SelectedIndex \ 4 - 6 & " );"
                End If
            Case 3
                If ComboBox1.SelectedIndex < 28 Then    'DMA1
                    ' Index 23 gives 23 Mod 4 = 3 and 23 \ 4 + 1 = 6, so DMA1_IT_TE6.
                    Final_Str &= "DMA1_IT_TE" & ComboBox1.SelectedIndex \ 4 + 1 & " );"
                Else                                    'DMA2
                    ' Index 31 gives 31 Mod 4 = 3 and 31 \ 4 - 6 = 1, so DMA2_IT_TE1.
                    Final_Str &= "DMA2_IT_TE" & ComboBox1.SelectedIndex \ 4 - 6 & " );"
                End If
        End Select

        Final_Str &= "//检查指定的DMA通道x中断发生与否(" & ComboBox1.Text & ")" & vbNewLine
        MainForm.TextBox1.Text &= Final_Str & vbNewLine
    End Sub

    '****************************************************************************************************
    '函数名：Layout_DMA_Init
    '描述：布局函数，布局函数中，程序员根据库函数中提供的信息，对函数的配置项目进行合理布局.
    '****************************************************************************************************
    Public Sub Layout_DMA_Init()

        ' Sizes the prototype label with AutoSize instead of the fixed 530 by 80 box. The channel
        ' selector sits in Group2 at y=50, leaving room for the large configuration group to start
        ' at y=100.
        Name = New Label
        Name.Text = "void  DMA_Init (DMA_Channel_TypeDef *DMAy_Channelx, DMA_InitTypeDef *DMA_InitStruct) " & vbNewLine & vbNewLine & _
            "描述：根据DMA_InitStruct中指定的参数初始化DMA的通道x寄存器"
        Name.Location = New Point(10, 10)
        Name.AutoSize = True
        MainForm.Panel1.Controls.Add(Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 50)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数1：选择DMA及其通道"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox10 = New ComboBox
        For i As Byte = 1 To 7
            ComboBox10.Items.Add("DMA1 通道" & i)
        Next
        For i As Byte = 1 To 5
            ComboBox10.Items.Add("DMA2 通道" & i)
        Next
        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(250, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group2.Controls.Add(ComboBox10)

        ' Group1 is 520 by 190 and holds eleven label and input pairs in two columns at x=6 and
        ' x=250. The item order of each input is what Creat_DMA_Init decodes.
        Group1 = New GroupBox
        Group1.Location = New Point(10, 100)
        Group1.Size = New Size(520, 190)
        Group1.Text = "参数2:配置信息"
        MainForm.Panel1.Controls.Add(Group1)

        Label1 = New Label
        Label1.Text = "外设基地址:"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group1.Controls.Add(Label1)

        ' Here the module's TextBox1 holds the peripheral base address. Creat_DMA_Init copies its
        ' text unchanged, so whatever is typed appears in the C source as written.
        TextBox1 = New TextBox()
        TextBox1.Text = "0x40005400"
        TextBox1.Location = New Point(105, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)

        Label2 = New Label
        Label2.Text = "内存基地址:"
        Label2.Location = New Point(250, 23)
        Label2.AutoSize = True
        Group1.Controls.Add(Label2)

        ' TextBox2 holds the memory base address and is also copied unchanged into the generated
        ' assignment.
        TextBox2 = New TextBox()
        TextBox2.Text = "0x20000100"
        TextBox2.Location = New Point(350, 20)
        TextBox2.Width = 80
        TextBox2.BackColor = My_Color
        Group1.Controls.Add(TextBox2)

        Label3 = New Label
        Label3.Text = "数据传输方向:"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group1.Controls.Add(Label3)

        ' Index 0 maps to DMA_DIR_PeripheralDST and index 1 to DMA_DIR_PeripheralSRC in the
        ' generator. DropDownWidth is wider than the box so the long entries fit when the list is
        ' open.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("外设作为数据传输的目的地")
        ComboBox1.Items.Add("外设作为数据传输的来源")
        ComboBox1.Location = New Point(90, 50)
        ComboBox1.Size = New Size(160, 20)
        ComboBox1.DropDownWidth = 170
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Label4 = New Label
        Label4.Text = "缓存的大小:"
        Label4.Location = New Point(250, 53)
        Label4.AutoSize = True
        Group1.Controls.Add(Label4)

        ' Buffer size as typed, inserted unchanged after DMA_BufferSize.
        TextBox3 = New TextBox()
        TextBox3.Text = "100"
        TextBox3.Location = New Point(350, 50)
        TextBox3.Width = 80
        TextBox3.BackColor = My_Color
        Group1.Controls.Add(TextBox3)

        Label5 = New Label
        Label5.Text = "外设地址寄存器递增与否:"
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group1.Controls.Add(Label5)

        ' Index 0 means increment and index 1 means fixed. The default of 1 makes the generated
        ' code keep the peripheral address fixed.
        ComboBox4 = New ComboBox
        ComboBox4.Items.Add("递增")
        ComboBox4.Items.Add("不变")
        ComboBox4.Location = New Point(150, 80)
        ComboBox4.Size = New Size(50, 20)
        ComboBox4.SelectedIndex = 1
        ComboBox4.BackColor = My_Color
        Group1.Controls.Add(ComboBox4)

        Label6 = New Label
        Label6.Text = "内存地址寄存器递增与否:"
        Label6.Location = New Point(250, 83)
        Label6.AutoSize = True
        Group1.Controls.Add(Label6)

        ' Defaults to index 0, so the generated code increments the memory address unless the user
        ' changes it.
        ComboBox5 = New ComboBox
        ComboBox5.Items.Add("递增")
        ComboBox5.Items.Add("不变")
        ComboBox5.Location = New Point(400, 80)
        ComboBox5.Size = New Size(50, 20)
        ComboBox5.SelectedIndex = 0
        ComboBox5.BackColor = My_Color
        Group1.Controls.Add(ComboBox5)

        Label7 = New Label
        Label7.Text = "外设数据宽度:"
        Label7.Location = New Point(6, 113)
        Label7.AutoSize = True
        Group1.Controls.Add(Label7)

        ' Three widths in order, 8, 16 and 32 bits, which the generator maps to Byte, HalfWord and
        ' Word.
        ComboBox6 = New ComboBox
        ComboBox6.Items.Add("数据宽度为8位")
        ComboBox6.Items.Add("数据宽度为16位")
        ComboBox6.Items.Add("数据宽度为32位")
        ComboBox6.Location = New Point(115, 110)
        ComboBox6.Size = New Size(110, 20)
        ComboBox6.SelectedIndex = 0
        ComboBox6.BackColor = My_Color
        Group1.Controls.Add(ComboBox6)

        Label8 = New Label
        Label8.Text = "内存数据宽度:"
        Label8.Location = New Point(250, 113)
        Label8.AutoSize = True
        Group1.Controls.Add(Label8)

        ' Same three widths as ComboBox6, decoded by a Select Case in the generator.
        ComboBox7 = New ComboBox
        ComboBox7.Items.Add("数据宽度为8位")
        ComboBox7.Items.Add("数据宽度为16位")
        ComboBox7.Items.Add("数据宽度为32位")
        ComboBox7.Location = New Point(360, 110)
        ComboBox7.Size = New Size(110, 20)
        ComboBox7.SelectedIndex = 0
        ComboBox7.BackColor = My_Color
        Group1.Controls.Add(ComboBox7)

        Label9 = New Label
        Label9.Text = "工作模式:"
        Label9.Location = New Point(6, 143)
        Label9.AutoSize = True
        Group1.Controls.Add(Label9)

        ' Index 0 is circular mode and index 1 is normal mode.
        ComboBox8 = New ComboBox
        ComboBox8.Items.Add("循环缓存模式")
        ComboBox8.Items.Add("正常缓存模式")
        ComboBox8.Location = New Point(80, 140)
        ComboBox8.Size = New Size(100, 20)
        ComboBox8.SelectedIndex = 0
        ComboBox8.BackColor = My_Color
        Group1.Controls.Add(ComboBox8)

        Label10 = New Label
        Label10.Text = "通道的软件优先级:"
        Label10.Location = New Point(250, 143)
        Label10.AutoSize = True
        Group1.Controls.Add(Label10)

        ' Four priorities from very high at index 0 down to low at index 3.
        ComboBox9 = New ComboBox
        ComboBox9.Items.Add("非常高优先级")
        ComboBox9.Items.Add("高优先级")
        ComboBox9.Items.Add("中优先级")
        ComboBox9.Items.Add("低优先级")
        ComboBox9.Location = New Point(390, 140)
        ComboBox9.Size = New Size(100, 20)
        ComboBox9.SelectedIndex = 0
        ComboBox9.BackColor = My_Color
        Group1.Controls.Add(ComboBox9)

        Label11 = New Label
        Label11.Text = "内存到内存传输:"
        Label11.Location = New Point(6, 173)
        Label11.AutoSize = True
        Group1.Controls.Add(Label11)

        ' The default, index 1, emits DMA_M2M_Disable.
        ComboBox11 = New ComboBox
        ComboBox11.Items.Add("设置为内存到内存传输")
        ComboBox11.Items.Add("非内存到内存传输")
        ComboBox11.Location = New Point(110, 170)
        ComboBox11.Size = New Size(150, 20)
        ComboBox11.SelectedIndex = 1
        ComboBox11.BackColor = My_Color
        Group1.Controls.Add(ComboBox11)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '****************************************************************************************************
    '函数名：Creat_DMA_Init
    '描述：代码生成函数，生成函数的初始化代码
    '****************************************************************************************************
    Public Sub Creat_DMA_Init()

        ' Builds a structure declaration, then one field assignment per input, then the DMA_Init
        ' call. The lines are joined with vbNewLine and each carries its own C comment.
        Dim Final_Str As String = "DMA_InitTypeDef DMA_InitStructure;" & vbNewLine & "DMA_InitStructure.DMA_PeripheralBaseAddr = "
        ' Unqualified TextBox1 is this module's field, not MainForm.TextBox1, which only receives
        ' the finished text at the end.
        Final_Str &= TextBox1.Text & ";" & "//外设基地址"
        Final_Str &= vbNewLine & "DMA_InitStructure.DMA_MemoryBaseAddr = "
        Final_Str &= TextBox2.Text & ";" & "//内存基地址"
        Final_Str &= vbNewLine & "DMA_InitStructure.DMA_DIR = "
        ' Index 0 emits DMA_DIR_PeripheralDST, and any other index emits DMA_DIR_PeripheralSRC.
        If ComboBox1.SelectedIndex = 0 Then
            Final_Str &= "DMA_DIR_PeripheralDST;//外设作为数据传输的目的地"
        Else
            Final_Str &= "DMA_DIR_PeripheralSRC;//外设作为数据传输的来源"
        End If
        Final_Str &= vbNewLine & "DMA_InitStructure.DMA_BufferSize = "
        Final_Str &= TextBox3.Text & ";" & "//指定DMA通道的DMA缓存的大小,单位为数据单位"
        Final_Str &= vbNewLine & "DMA_InitStructure.DMA_PeripheralInc = "
        If ComboBox4.SelectedIndex = 0 Then
            Final_Str &= "DMA_PeripheralInc_Enable;" & "//外设地址寄存器递增"
        Else
            Final_Str &= "DMA_PeripheralInc_Disable;" & "//外设地址寄存器不变"
        End If
        Final_Str &= vbNewLine & "DMA_InitStructure.DMA_MemoryInc = "
        If ComboBox5.SelectedIndex = 0 Then
            Final_Str &= "DMA_MemoryInc_Enable;" & "//内存地址寄存器递增"
        Else
            Final_Str &= "DMA_MemoryInc_Disable;" & "//内存地址寄存器不变"
        End If
        Final_Str &= vbNewLine & "DMA_InitStructure.DMA_PeripheralDataSize = "
        ' Index 0 is Byte and index 1 is HalfWord; any other index falls through to Word.
        If ComboBox6.SelectedIndex = 0 Then
            Final_Str &= "DMA_PeripheralDataSize_Byte;" & "//数据宽度为8位"
        ElseIf ComboBox6.SelectedIndex = 1 Then
            Final_Str &= "DMA_PeripheralDataSize_HalfWord;" & "//数据宽度为16位"
        Else
            Final_Str &= "DMA_PeripheralDataSize_Word;" & "//数据宽度为32位"
        End If
        Final_Str &= vbNewLine & "DMA_InitStructure.DMA_MemoryDataSize = "
        ' A Select Case is used here, so only indices 0 to 2 add a value after the equals sign.
        Select Case ComboBox7.SelectedIndex
            Case 0
                Final_Str &= "DMA_MemoryDataSize_Byte;" & "//数据宽度为8位"
            Case 1
                Final_Str &= "DMA_MemoryDataSize_HalfWord;" & "//数据宽度为16位"
            Case 2
                Final_Str &= "DMA_MemoryDataSize_Word;" & "//数据宽度为32位"
        End Select
        Final_Str &= vbNewLine & "DMA_InitStructure.DMA_Mode = "
        ' Index 0 emits circular mode and index 1 emits normal mode, following the item order in
        ' Layout_DMA_Init.
        Select Case ComboBox8.SelectedIndex
            Case 0
                Final_Str &= "DMA_Mode_Circular;" & "//工作在循环缓存模式"
            Case 1
                Final_Str &= "DMA_Mode_Normal;" & "//工作在正常缓存模式"
        End Select
        Final_Str &= vbNewLine & "DMA_InitStructure.DMA_Priority = "
        Select Case ComboBox9.SelectedIndex
            Case 0
                Final_Str &= "DMA_Priority_VeryHigh;" & "//非常高优先级"
            Case 1
                Final_Str &= "DMA_Priority_High;" & "//高优先级"
            Case 2
                Final_Str &= "DMA_Priority_Medium;" & "//中优先级"
            Case 3
                Final_Str &= "DMA_Priority_Low;" & "//低优先级"
        End Select
        Final_Str &= vbNewLine & "DMA_InitStructure.DMA_M2M = "
        ' Index 0 emits DMA_M2M_Enable and index 1 emits DMA_M2M_Disable.
        Select Case ComboBox11.SelectedIndex
            Case 0
                Final_Str &= "DMA_M2M_Enable;" & "//设置为内存到内存传输"
            Case 1
                Final_Str &= "DMA_M2M_Disable;" & "//非内存到内存传输"
        End Select
        ' Uses the same channel mapping as the other generators, and passes the structure to
        ' DMA_Init by address.
        Final_Str &= vbNewLine & "DMA_Init("
        If ComboBox10.SelectedIndex < 7 Then
            Final_Str &= "DMA1_Channel" & ComboBox10.SelectedIndex + 1 & ", &DMA_InitStructure);"
        Else
            Final_Str &= "DMA2_Channel" & ComboBox10.SelectedIndex - 6 & ", &DMA_InitStructure);"
        End If
        Final_Str &= "//初始化外设DMA的寄存器" & vbNewLine

        MainForm.TextBox1.Text &= Final_Str & vbNewLine
    End Sub


    ''' <summary>
    ''' Builds three parameter groups stacked at y=90, 150 and 210: the channel in ComboBox10, the
    ''' interrupt source in ComboBox1 and the state in ComboBox2.
    ''' </summary>
    Public Sub Layout_DMA_ITConfig()

        Name = New Label
        Name.Text = "void  DMA_ITConfig (DMA_Channel_TypeDef *DMAy_Channelx, uint32_t DMA_IT, FunctionalState NewState) " & vbNewLine & vbNewLine & _
            "描述：使能或者失能指定的通道x中断"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择DMA及其通道"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox10 = New ComboBox
        For i As Byte = 1 To 7
            ComboBox10.Items.Add("DMA1 通道" & i)
        Next
        For i As Byte = 1 To 5
            ComboBox10.Items.Add("DMA2 通道" & i)
        Next
        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(250, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Group2 = New GroupBox                           '创建分组2
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：DMA中断源"
        MainForm.Panel1.Controls.Add(Group2)

        ' Only three sources are listed, with no global entry. The index maps directly to TC, HT
        ' and TE in Creat_DMA_ITConfig.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("传输完成中断")
        ComboBox1.Items.Add("传输过半中断")
        ComboBox1.Items.Add("传输错误中断")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        Group3 = New GroupBox                           '创建分组3
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：新状态"
        MainForm.Panel1.Controls.Add(Group3)

        ' Index 0 is ENABLE and index 1 is DISABLE, which the generator reads from ComboBox2.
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
    ''' Emits DMA_ITConfig(channel, source, state). The interrupt constant carries no channel number
    ''' because the channel is passed as its own argument.
    ''' </summary>
    Public Sub Creat_DMA_ITConfig()

        Dim Final_Str As String = "DMA_ITConfig("
        If ComboBox10.SelectedIndex < 7 Then
            Final_Str &= "DMA1_Channel" & ComboBox10.SelectedIndex + 1 & ","
        Else
            Final_Str &= "DMA2_Channel" & ComboBox10.SelectedIndex - 6 & ","
        End If
        ' Index 0 is DMA_IT_TC, 1 is DMA_IT_HT and 2 is DMA_IT_TE, matching the item order in
        ' Layout_DMA_ITConfig.
        Select Case ComboBox1.SelectedIndex
            Case 0
                Final_Str &= "DMA_IT_TC, "
            Case 1
                Final_Str &= "DMA_IT_HT, "
            Case 2
                Final_Str &= "DMA_IT_TE, "
        End Select
        ' Index 0 emits ENABLE, and any other index emits DISABLE.
        If ComboBox2.SelectedIndex = 0 Then
            Final_Str &= "ENABLE);"
        Else
            Final_Str &= "DISABLE);"
        End If

        ' The trailing comment names only the channel, not the source or state.
        Final_Str &= "//使能或者失能指定的通道x中断(" & ComboBox10.Text & ")" & vbNewLine
        MainForm.TextBox1.Text &= Final_Str & vbNewLine
    End Sub


    '****************************************************************************************************
    '函数名：Layout_DMA_SetCurrDataCounter
    '描述：布局函数，布局函数中，程序员根据库函数中提供的信息，对函数的配置项目进行合理布局.
    '****************************************************************************************************
    Public Sub Layout_DMA_SetCurrDataCounter()

        ' Takes the channel in Group1 and the count in a text box inside Group2, which defaults to
        ' 100.
        Name = New Label
        Name.Text = "void  DMA_SetCurrDataCounter (DMA_Channel_TypeDef *DMAy_Channelx, uint16_t DataNumber) " & vbNewLine & vbNewLine & _
            "描述：设置当前DMA通道x剩余的待传输数据数目"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择DMA及其通道"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox10 = New ComboBox
        For i As Byte = 1 To 7
            ComboBox10.Items.Add("DMA1 通道" & i)
        Next
        For i As Byte = 1 To 5
            ComboBox10.Items.Add("DMA2 通道" & i)
        Next
        ComboBox10.Location = New Point(6, 20)
        ComboBox10.Size = New Size(250, 50)
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = My_Color
        Group1.Controls.Add(ComboBox10)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：设置的数目"
        MainForm.Panel1.Controls.Add(Group2)

        ' The module's TextBox1 is recreated here and now holds the data count, not the peripheral
        ' address it holds after Layout_DMA_Init.
        TextBox1 = New TextBox
        TextBox1.Text = "100"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '****************************************************************************************************
    '函数名：Creat_DMA_SetCurrDataCounter
    '描述：代码生成函数，生成函数的初始化代码
    '****************************************************************************************************
    Public Sub Creat_DMA_SetCurrDataCounter()

        ' Joins the channel and the count into DMA_SetCurrDataCounter(channel, count). The channel
        ' index is mapped as in the other generators.
        Dim Final_Str As String = "DMA_SetCurrDataCounter("
        If ComboBox10.SelectedIndex < 7 Then
            Final_Str &= "DMA1_Channel" & ComboBox10.SelectedIndex + 1 & ", "
        Else
            Final_Str &= "DMA2_Channel" & ComboBox10.SelectedIndex - 6 & ", "
        End If
        ' The count text is inserted exactly as typed, followed by the closing parenthesis and
        ' semicolon.
        Final_Str &= TextBox1.Text & ");"
        Final_Str &= "//设置当前DMA通道x剩余的待传输数据数目(" & ComboBox10.Text & ")" & vbNewLine

        MainForm.TextBox1.Text &= Final_Str & vbNewLine
    End Sub

    '****************************************************************************************************
    '函数名：Layout_DMA_StructInit
    '描述：布局函数，布局函数中，程序员根据库函数中提供的信息，对函数的配置项目进行合理布局.
    '****************************************************************************************************
    Public Sub Layout_DMA_StructInit()
        ' The call takes no choices, so this layout shows only the prototype and the return label
        ' and creates no input controls.
        Name = New Label
        Name.Text = "void  DMA_StructInit (DMA_InitTypeDef *DMA_InitStruct) " & vbNewLine & vbNewLine & _
            "描述：把DMA_InitStruct中的每一个参数按缺省值填入"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '****************************************************************************************************
    '函数名：Creat_DMA_StructInit
    '描述：代码生成函数，生成函数的初始化代码
    '****************************************************************************************************
    Public Sub Creat_DMA_StructInit()

        ' Reads no controls, so it produces the same text whichever layout ran before. It always
        ' emits a new structure declaration followed by the default-filling call.
        Dim Final_Str As String = "DMA_InitTypeDef DMA_InitStructure;" & vbNewLine & "DMA_StructInit(&DMA_InitStructure);"
        Final_Str &= "//把DMA_InitStruct中的每一个参数按缺省值填入" & vbNewLine
        MainForm.TextBox1.Text &= Final_Str & vbNewLine
    End Sub

End Module

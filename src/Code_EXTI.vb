''' <summary>
''' Generates C calls for the EXTI lines into the main form's code box, one pair of subs per library
''' function. Each Layout_ sub adds controls to MainForm.Panel1: a label with the signature and
''' description, any parameter pickers inside a group box, and a label for the return value. The
''' matching Creat_ sub reads those pickers and appends a snippet to MainForm.TextBox1. The controls
''' are module-level fields that every Layout_ sub reassigns, so a Creat_ sub must run after its own
''' Layout_ sub; otherwise it reads whichever pickers were created last.
''' </summary>
Module Code_EXTI

    'EXTI_ClearFlag
    Dim Name As New Label()
    ''' <summary>
    ''' Each Layout_ sub replaces the return label with a new one and places it at y = 300, below
    ''' the parameter groups.
    ''' </summary>
    Dim Return_Text As New Label()
    ''' <summary>
    ''' Creat_EXTI_ClearFlag reads the line picker that this sub stores in ComboBox1.
    ''' </summary>
    Public Sub Layout_EXTI_ClearFlag()
        Name = New Label()
        ' The 530x80 label holds three lines: the C signature, a blank line, and the description.
        Name.Text = "void  EXTI_ClearFlag (uint32_t EXTI_Line) " & vbCrLf & vbCrLf & "描述：清除EXTI线路挂起标志位"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        ' Group1 and ComboBox1 are module fields declared further down and shared by every layout,
        ' so each layout assigns fresh instances.
        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：待清除标志位的EXTI线路"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox1 = New ComboBox()
        ' The Byte loop adds 20 items, EXTI_Line0 to EXTI_Line19, because & turns i into decimal
        ' text (i = 7 gives "EXTI_Line7"). The item text is copied into the generated call as is,
        ' so it must match the C constant names.
        For i As Byte = 0 To 19
            ComboBox1.Items.Add("EXTI_Line" & i)
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ' Selecting index 0 makes ComboBox1.Text "EXTI_Line0" rather than empty, so the snippet
        ' has an argument even if the user never picks one. The default DropDown style also lets
        ' the user type text, which is copied without change.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Reads ComboBox1.Text. With the default pick, it appends
    ''' "EXTI_ClearFlag(EXTI_Line0);//清除EXTI线路挂起标志位" followed by two line breaks.
    ''' </summary>
    Public Sub Creat_EXTI_ClearFlag()
        Dim CodeText As String = "EXTI_ClearFlag(" & ComboBox1.Text & ");"


        ' The C comment sits on the same line as the statement, after the semicolon.
        CodeText &= "//清除EXTI线路挂起标志位" & vbCrLf
        ' The vbCrLf here adds to the one already in CodeText, which leaves a blank line between
        ' snippets. &= keeps the text already in the box.
        MainForm.TextBox1.Text &= CodeText & vbCrLf
    End Sub

    'EXTI_ClearITPendingBit
    Public Sub Layout_EXTI_ClearITPendingBit()
        ' Same layout as ClearFlag; only the description and group caption differ.
        Name = New Label()
        Name.Text = "void  EXTI_ClearITPendingBit (uint32_t EXTI_Line) " & vbCrLf & vbCrLf & "描述：清除EXTI线路挂起位"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：待清除EXTI线路的挂起位"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox1 = New ComboBox()
        For i As Byte = 0 To 19
            ComboBox1.Items.Add("EXTI_Line" & i)
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Reads the ComboBox1 built by Layout_EXTI_ClearITPendingBit.
    ''' </summary>
    Public Sub Creat_EXTI_ClearITPendingBit()
        Dim CodeText As String = "EXTI_ClearITPendingBit(" & ComboBox1.Text & ");"


        CodeText &= "//清除EXTI线路挂起位" & vbCrLf
        MainForm.TextBox1.Text &= CodeText & vbCrLf
    End Sub

    'EXTI_DeInit
    Public Sub Layout_EXTI_DeInit()
        ' EXTI_DeInit takes no argument, so this layout has no group or picker.
        Name = New Label()
        Name.Text = "void  EXTI_DeInit (void) " & vbCrLf & vbCrLf & "描述：将外设EXTI寄存器重设为缺省值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Produces fixed text and reads no control, so it does not depend on any layout having run.
    ''' </summary>
    Public Sub Creat_EXTI_DeInit()
        Dim CodeText As String = "EXTI_DeInit();"


        CodeText &= "//将外设EXTI寄存器重设为缺省值" & vbCrLf
        MainForm.TextBox1.Text &= CodeText & vbCrLf
    End Sub

    'EXTI_GenerateSWInterrupt
    Public Sub Layout_EXTI_GenerateSWInterrupt()
        ' Same single-picker layout as ClearFlag, here for the software interrupt line.
        Name = New Label()
        Name.Text = "void  EXTI_GenerateSWInterrupt (uint32_t EXTI_Line) " & vbCrLf & vbCrLf & "描述：产生一个软件中断"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：EXTI线路"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox1 = New ComboBox()
        For i As Byte = 0 To 19
            ComboBox1.Items.Add("EXTI_Line" & i)
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' With EXTI_Line5 selected, it appends "EXTI_GenerateSWInterrupt(EXTI_Line5);" followed by the
    ''' comment.
    ''' </summary>
    Public Sub Creat_EXTI_GenerateSWInterrupt()
        Dim CodeText As String = "EXTI_GenerateSWInterrupt(" & ComboBox1.Text & ");"


        CodeText &= "//产生一个软件中断" & vbCrLf
        MainForm.TextBox1.Text &= CodeText & vbCrLf
    End Sub

    'EXTI_GetFlagStatus
    Public Sub Layout_EXTI_GetFlagStatus()
        ' Same picker as the others; the return label instead reports a SET or RESET status.
        Name = New Label()
        Name.Text = "FlagStatus  EXTI_GetFlagStatus (uint32_t EXTI_Line) " & vbCrLf & vbCrLf & "描述：检查指定的EXTI线路标志位设置与否"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：待检查的EXTI线路"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox1 = New ComboBox()
        For i As Byte = 0 To 19
            ComboBox1.Items.Add("EXTI_Line" & i)
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：EXTI_Line的新状态（SET或者RESET）"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Public Sub Creat_EXTI_GetFlagStatus()
        ' Emits a FlagStatus variable declaration on one line, then the call that assigns its
        ' result on the next.
        Dim CodeText As String = "FlagStatus EXTIStatus;" & vbCrLf & "EXTIStatus = EXTI_GetFlagStatus(" & ComboBox1.Text & ");"


        CodeText &= "//检查指定的EXTI线路标志位设置与否" & vbCrLf
        MainForm.TextBox1.Text &= CodeText & vbCrLf
    End Sub

    'EXTI_GetITStatus
    Public Sub Layout_EXTI_GetITStatus()
        ' Same pattern as GetFlagStatus, for the interrupt pending bit.
        Name = New Label()
        Name.Text = "ITStatus  EXTI_GetITStatus (uint32_t EXTI_Line) " & vbCrLf & vbCrLf & "描述：检查指定的EXTI线路触发请求发生与否"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：待检查EXTI线路的挂起位"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox1 = New ComboBox()
        For i As Byte = 0 To 19
            ComboBox1.Items.Add("EXTI_Line" & i)
        Next
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：EXTI_Line的新状态（SET或者RESET）"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Public Sub Creat_EXTI_GetITStatus()
        ' Same shape as Creat_EXTI_GetFlagStatus, but the variable is declared as ITStatus.
        Dim CodeText As String = "ITStatus EXTIStatus;" & vbCrLf & "EXTIStatus = EXTI_GetITStatus(" & ComboBox1.Text & ");"


        CodeText &= "//检查指定的EXTI线路触发请求发生与否" & vbCrLf
        MainForm.TextBox1.Text &= CodeText & vbCrLf
    End Sub

    'EXTI_Init
    Dim Label1 As New Label()
    ''' <summary>
    ''' The fields below, including Group1 and ComboBox1, are shared by all layouts in this module,
    ''' not just EXTI_Init. Their New initializers are replaced whenever a layout assigns them.
    ''' </summary>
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
    Dim Group1 As New GroupBox()
    Dim Group2 As New GroupBox()
    Dim Group3 As New GroupBox()
    Dim Group4 As New GroupBox()
    Dim RadioBtn1 As New RadioButton()
    Dim RadioBtn2 As New RadioButton()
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
    Dim TextBox1 As New TextBox()
    Dim TextBox2 As New TextBox()
    Dim TextBox3 As New TextBox()
    Dim TextBox4 As New TextBox()
    Dim TextBox5 As New TextBox()
    Dim TextBox6 As New TextBox()

    ''' <summary>
    ''' Builds one group holding four labelled pickers in a two-by-two grid. Creat_EXTI_Init reads
    ''' the line picker by Text and the other three by SelectedIndex.
    ''' </summary>
    Public Sub Layout_EXTI_Init()
        Name = New Label()
        Name.Text = "void  EXTI_Init (EXTI_InitTypeDef *EXTI_InitStruct) " & vbCrLf & vbCrLf & "描述：根据EXTI_InitStruct中指定的参数初始化外设EXTI寄存器"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(520, 100)
        Group1.Text = "参数1：外设EXTI的配置信息"
        MainForm.Panel1.Controls.Add(Group1)
        Label1 = New Label()
        Label1.Text = "外部线路:"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group1.Controls.Add(Label1)

        ' Same 20 line names as the single-parameter layouts, in a narrower box at x = 80.
        ComboBox1 = New ComboBox()
        For i As Byte = 0 To 19
            ComboBox1.Items.Add("EXTI_Line" & i)
        Next
        ComboBox1.Location = New Point(80, 20)
        ComboBox1.Size = New Size(90, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Label2 = New Label()
        Label2.Text = "线路模式:"
        Label2.Location = New Point(250, 23)
        Label2.AutoSize = True
        Group1.Controls.Add(Label2)

        ' Creat_EXTI_Init maps index 0 to EXTI_Mode_Event and index 1 to EXTI_Mode_Interrupt, so
        ' the item order must stay as it is. Index 1 makes interrupt mode the default.
        ComboBox2 = New ComboBox()
        ComboBox2.Items.Add("事件请求")
        ComboBox2.Items.Add("中断请求")
        ComboBox2.Location = New Point(340, 20)
        ComboBox2.Size = New Size(100, 20)
        ComboBox2.SelectedIndex = 1
        ComboBox2.BackColor = My_Color
        Group1.Controls.Add(ComboBox2)

        Label3 = New Label()
        Label3.Text = "触发边沿:"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group1.Controls.Add(Label3)

        ' Indexes 0, 1 and 2 map to Falling, Rising and Rising_Falling in Creat_EXTI_Init, so
        ' reordering these items changes the generated constant.
        ComboBox3 = New ComboBox()
        ComboBox3.Items.Add("下降沿为中断请求")
        ComboBox3.Items.Add("上升沿为中断请求")
        ComboBox3.Items.Add("上升沿和下降沿")
        ComboBox3.Location = New Point(80, 50)
        ComboBox3.Size = New Size(150, 20)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = My_Color
        Group1.Controls.Add(ComboBox3)

        Label4 = New Label()
        Label4.Text = "线路的新状态:"
        Label4.Location = New Point(250, 53)
        Label4.AutoSize = True
        Group1.Controls.Add(Label4)

        ' Index 0 becomes ENABLE and index 1 becomes DISABLE.
        ComboBox4 = New ComboBox()
        ComboBox4.Items.Add("使能(ENABLE)")
        ComboBox4.Items.Add("失能(DISABLE)")
        ComboBox4.Location = New Point(340, 50)
        ComboBox4.Size = New Size(100, 20)
        ComboBox4.SelectedIndex = 0
        ComboBox4.BackColor = My_Color
        Group1.Controls.Add(ComboBox4)

        Return_Text = New Label()
        Return_Text.Text = "返回值：EXTI_Line的新状态（SET或者RESET）"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Builds a block that declares the struct, sets EXTI_Line, EXTI_Mode, EXTI_Trigger and
    ''' EXTI_LineCmd, then passes the struct's address to EXTI_Init. With the defaults, the fields
    ''' are EXTI_Line0, EXTI_Mode_Interrupt, EXTI_Trigger_Falling and ENABLE.
    ''' </summary>
    Public Sub Creat_EXTI_Init()
        Dim CodeText As String = "EXTI_InitTypeDef EXTI_InitStructure;" & vbCrLf & "EXTI_InitStructure.EXTI_Line = " & ComboBox1.Text & ";//中断线"
        CodeText &= vbCrLf & "EXTI_InitStructure.EXTI_Mode = " '线路模式
        ' A SelectedIndex of -1 can occur if the user typed text instead of picking an item. It
        ' matches no case, so the assignment line is left without a value.
        Select Case ComboBox2.SelectedIndex
            Case 0
                CodeText &= "EXTI_Mode_Event;//事件请求"
            Case 1
                CodeText &= "EXTI_Mode_Interrupt;//中断请求"
        End Select

        CodeText &= vbCrLf & "EXTI_InitStructure.EXTI_Trigger = " '触发边沿
        Select Case ComboBox3.SelectedIndex
            Case 0
                CodeText &= "EXTI_Trigger_Falling;//下降沿为中断请求"
            Case 1
                CodeText &= "EXTI_Trigger_Rising;//上升沿为中断请求"
            Case 2
                CodeText &= "EXTI_Trigger_Rising_Falling;//上升沿和下降沿为中断请求"
        End Select

        CodeText &= vbCrLf & "EXTI_InitStructure.EXTI_LineCmd = " '线路的新状态
        Select Case ComboBox4.SelectedIndex
            Case 0
                CodeText &= "ENABLE;//使能"
            Case 1
                CodeText &= "DISABLE;//失能"
        End Select

        ' The call is emitted last, so the struct's fields are assigned before its address is
        ' passed.
        CodeText &= vbCrLf & "EXTI_Init(&EXTI_InitStructure);"


        CodeText &= "//检查指定的EXTI线路触发请求发生与否" & vbCrLf
        MainForm.TextBox1.Text &= CodeText & vbCrLf

    End Sub

    'EXTI_StructInit
    Public Sub Layout_EXTI_StructInit()
        Name = New Label()
        Name.Text = "void  EXTI_StructInit (EXTI_InitTypeDef *EXTI_InitStruct) " & vbCrLf & vbCrLf & "描述：把EXTI_InitStruct中的每一个参数按缺省值填入"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' Emits a struct declaration and an EXTI_StructInit call on its address. It reads no controls.
    ''' </summary>
    Public Sub Creat_EXTI_StructInit()
        Dim CodeText As String = "EXTI_InitTypeDef EXTI_InitStructure;" & vbCrLf & "EXTI_StructInit(&EXTI_InitStructure);"


        CodeText &= "//把EXTI_InitStruct中的每一个参数按缺省值填入" & vbCrLf
        MainForm.TextBox1.Text &= CodeText & vbCrLf
    End Sub

End Module

''' <summary>
''' Builds, one WWDG library routine at a time, a description panel and the matching line of C call
''' text for a code-generator form. Each Layout_ routine fills MainForm.Panel1 with a signature
''' label, any parameter inputs and a return-value label. The paired Creat_ routine reads those
''' inputs and appends a call statement with a trailing comment to MainForm.TextBox1. The
''' module-level controls carry state between the two, so a routine's Layout_ must run before its
''' Creat_ for the generated arguments to come from what the user entered.
''' </summary>
Module Code_WWDG

    ''' <summary>
    ''' Name and Return_Text are shared by every Layout_ routine, and each call replaces them with
    ''' fresh labels, so they refer only to the most recent layout.
    ''' </summary>
    Dim Name As New Label
    Dim Return_Text As New Label

    Private Label1 As New Label()
    Private Label2 As New Label()
    Private Label3 As New Label()
    Private Label4 As New Label()
    Private Label5 As New Label()
    Private Label6 As New Label()
    Private Label7 As New Label()
    Private Label8 As New Label()
    Private Label9 As New Label()
    Private Label10 As New Label()
    Private Label11 As New Label()

    Private Group1 As New GroupBox()
    Private Group2 As New GroupBox()
    Private Group3 As New GroupBox()
    Private Group4 As New GroupBox()

    Private RadioBtn1 As New RadioButton
    Private RadioBtn2 As New RadioButton

    Private ComboBox_Name As New ComboBox
    Private ComboBox1 As New ComboBox
    Private ComboBox2 As New ComboBox
    Private ComboBox3 As New ComboBox
    Private ComboBox4 As New ComboBox
    Private ComboBox5 As New ComboBox
    Private ComboBox6 As New ComboBox
    Private ComboBox7 As New ComboBox
    Private ComboBox8 As New ComboBox
    Private ComboBox9 As New ComboBox
    Private ComboBox10 As New ComboBox

    ''' <summary>
    ''' This TextBox1 is the module's parameter input, distinct from MainForm.TextBox1, which
    ''' collects the generated code. If a Creat_ routine that reads it runs before its Layout_, it
    ''' reads this initial empty box and emits an empty argument list.
    ''' </summary>
    Private TextBox1 As New TextBox
    Private TextBox2 As New TextBox
    Private TextBox3 As New TextBox
    Private TextBox4 As New TextBox
    Private TextBox5 As New TextBox
    Private TextBox6 As New TextBox

    '***************************************************************************************************************************************************************************************************************
    Public Sub Layout_WWDG_ClearFlag()

        ' The signature, two line breaks and the description share one label, sized 530 by 80 so
        ' the three lines fit above parameter groups that start at y = 90.
        Name = New Label()
        Name.Text = "void  WWDG_ClearFlag (void) " & vbCrLf & vbCrLf & "描述：清除早期唤醒中断标志位"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        ' The return-value note sits at a fixed y = 300 in every layout, below the parameter area,
        ' and AutoSize lets long notes such as the Enable warning grow to the right.
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    ''' <summary>
    ''' Parameterless routines emit a fixed statement, so this output does not depend on what the
    ''' layout shows.
    ''' </summary>
    Public Sub Creat_WWDG_ClearFlag()
        Dim a As String
        a = "WWDG_ClearFlag ();"
        a = a + "//清除早期唤醒中断标志位" + vbCrLf
        ' The string "a" already ends in vbCrLf and another is added here, so each generated
        ' statement is followed by a blank line. The + binds before &, but for strings the result
        ' is the same plain concatenation.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + a & vbCrLf
    End Sub

    '***************************************************************************************************************************************************************************************************************
    Public Sub Layout_WWDG_DeInit()

        Name = New Label()
        Name.Text = "void  WWDG_DeInit (void) " & vbCrLf & vbCrLf & "描述：将外设WWDG寄存器重设为缺省值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    Public Sub Creat_WWDG_DeInit()
        Dim a As String
        a = "WWDG_DeInit();"
        a = a + "//将外设WWDG寄存器重设为缺省值" + vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + a & vbCrLf
    End Sub

    '***************************************************************************************************************************************************************************************************************
    Public Sub Layout_WWDG_Enable()

        Name = New Label()
        Name.Text = "void  WWDG_Enable (uint8_t Counter) " & vbCrLf & vbCrLf & "描述：使能WWDG并装入计数器值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        ' Parameter groups are placed at y = 90, just under the 80-pixel signature label that
        ' starts at y = 10.
        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：看门狗计数器值(0x40-0x7F)"
        MainForm.Panel1.Controls.Add(Group1)

        ' Replacing the module-level TextBox1 here is what lets Creat_WWDG_Enable read this box
        ' later. The default 0x7F is the top of the range shown in the group caption.
        TextBox1 = New TextBox()
        TextBox1.Text = "0x7F"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无(注意：WWDG一旦被使能就不能被失能)"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    ''' <summary>
    ''' Worked example: with the default text "0x7F", this appends
    ''' "WWDG_Enable(0x7F);//使能WWDG并装入计数器值" followed by two line breaks.
    ''' </summary>
    Public Sub Creat_WWDG_Enable()
        Dim a As String
        a = "WWDG_Enable("
        ' The typed text is copied verbatim, with no parsing or check against the 0x40–0x7F range
        ' in the caption, so decimal input or an out-of-range value appears as entered.
        a = a + TextBox1.Text & ");"
        a = a + "//使能WWDG并装入计数器值" + vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + a & vbCrLf
    End Sub
    '***************************************************************************************************************************************************************************************************************
    Public Sub Layout_WWDG_EnableIT()

        Name = New Label()
        Name.Text = "void  WWDG_EnableIT (void) " & vbCrLf & vbCrLf & "描述：使能WWDG早期唤醒中断（EWI）"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    Public Sub Creat_WWDG_EnableIT()
        Dim a As String
        a = "WWDG_EnableIT();"
        a = a + "//使能WWDG早期唤醒中断（EWI）" + vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + a & vbCrLf
    End Sub
    '***************************************************************************************************************************************************************************************************************
    Public Sub Layout_WWDG_GetFlagStatus()

        Name = New Label()
        ' The signature shown here returns FlagStatus, unlike the void routines, so the matching
        ' Creat_ routine must also declare a variable to receive it.
        Name.Text = "FlagStatus  WWDG_GetFlagStatus (void) " & vbCrLf & vbCrLf & "描述：检查WWDG早期唤醒中断标志位被设置与否"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label()
        Return_Text.Text = "返回值：早期唤醒中断标志位的新状态（SET或者RESET）"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    Public Sub Creat_WWDG_GetFlagStatus()
        Dim a As String
        ' Two statements are emitted, a FlagStatus declaration and the assignment, separated by
        ' vbCrLf. The trailing comment attaches to the assignment line.
        a = "FlagStatus Status;" & vbCrLf & "Status = WWDG_GetFlagStatus();"
        a = a + "//检查WWDG早期唤醒中断标志位被设置与否" + vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + a & vbCrLf
    End Sub
    '***************************************************************************************************************************************************************************************************************
    Public Sub Layout_WWDG_SetCounter()
        Name = New Label()
        Name.Text = "void  WWDG_SetCounter (uint8_t Counter) " & vbCrLf & vbCrLf & "描述：设置WWDG计数器值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：设置看门狗计数器值(0x40-0x7F)"
        MainForm.Panel1.Controls.Add(Group1)


        TextBox1 = New TextBox()
        ' The default 0x70 lies inside the 0x40–0x7F range given in the caption.
        ' Creat_WWDG_SetCounter reads whatever this box holds at generation time.
        TextBox1.Text = "0x70"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)
        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    Public Sub Creat_WWDG_SetCounter()
        Dim a As String
        a = "WWDG_SetCounter("
        a = a + TextBox1.Text & ");"
        a = a + "//设置WWDG计数器值" + vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + a & vbCrLf
    End Sub
    '***************************************************************************************************************************************************************************************************************
    Public Sub Layout_WWDG_SetPrescaler()

        Name = New Label()
        Name.Text = "void  WWDG_SetPrescaler (uint32_t WWDG_Prescaler)  " & vbCrLf & vbCrLf & "描述：设置WWDG预分频值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：WWDG预分频"
        MainForm.Panel1.Controls.Add(Group1)

        ' The item order matters: Creat_WWDG_SetPrescaler maps list positions 0–3 to divisors 1,
        ' 2, 4 and 8, so inserting or reordering items changes the generated constant.
        ComboBox1 = New ComboBox()
        ComboBox1.Items.Add("WWDG计数器时钟为（PCLK/4096）/1")
        ComboBox1.Items.Add("WWDG计数器时钟为（PCLK/4096）/2")
        ComboBox1.Items.Add("WWDG计数器时钟为（PCLK/4096）/4")
        ComboBox1.Items.Add("WWDG计数器时钟为（PCLK/4096）/8")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ' Selecting index 0 ensures the generator has a valid choice even if the user never opens
        ' the list.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group1.Controls.Add(ComboBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    Public Sub Creat_WWDG_SetPrescaler()
        Dim a As String
        a = "WWDG_SetPrescaler("
        ' The mapping is by position. For example, the third item, "(PCLK/4096)/4", has index 2
        ' and yields "WWDG_Prescaler_4);". Any other index, such as -1 when nothing is selected,
        ' matches no case and appends nothing after the opening parenthesis.
        Select Case (ComboBox1.SelectedIndex)
            Case 0
                a = a + "WWDG_Prescaler_1);"
            Case 1
                a = a + "WWDG_Prescaler_2);"
            Case 2
                a = a + "WWDG_Prescaler_4);"
            Case 3
                a = a + "WWDG_Prescaler_8);"
        End Select
        ' The comment text is appended after the Select block, so it is added whichever case ran.
        a = a + "//设置WWDG预分频值" + vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + a & vbCrLf
    End Sub
    '***************************************************************************************************************************************************************************************************************
    Public Sub Layout_WWDG_SetWindowValue()

        Name = New Label()
        Name.Text = "void  WWDG_SetWindowValue (uint8_t WindowValue) " & vbCrLf & vbCrLf & "描述：设置WWDG窗口值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox()
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：窗口值(0x40-0x7F)"
        MainForm.Panel1.Controls.Add(Group1)


        TextBox1 = New TextBox()
        ' The default 0x50 sits inside the caption's 0x40–0x7F range. The box reuses TextBox1, so
        ' this layout replaces the input that Enable or SetCounter may have created.
        TextBox1.Text = "0x50"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)

        Return_Text = New Label()
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub

    Public Sub Creat_WWDG_SetWindowValue()
        Dim a As String
        a = "WWDG_SetWindowValue("
        ' As with the counter routines, the window value is inserted as raw text. With the
        ' default, the result is "WWDG_SetWindowValue(0x50);" plus the comment and two line
        ' breaks.
        a = a + TextBox1.Text & ");"
        a = a + "//设置WWDG窗口值" + vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + a & vbCrLf
    End Sub

End Module

' Each library call gets a pair of subs: a Layout_ sub puts a description label, parameter group
' boxes and input controls on MainForm.Panel1, and a Creat_ sub reads those controls and appends
' the matching C statements to MainForm.TextBox1. The pair share state only through module-level
' control fields such as Name, Group1, ComboBox_Name and ComboBox1, which the Layout_ subs replace
' with new instances. A Creat_ sub reads whatever controls were last assigned to those fields, so
' its own Layout_ sub must run before it. Selected list indexes are mapped to C constant names,
' while typed text and combo box text go into the output unchanged.
Option Strict Off
Option Explicit On
Partial Module Code_TIM

    '************************************************************************************
    '功能:设置TIMx输入捕获1预分频
    '************************************************************************************
    Public Sub Layout_TIM_SetIC1Prescaler()
        
        ' Byte is enough for the loop counter, which reaches at most 17.
        Dim i As Byte
        

        ' The label shows the C prototype, then a blank line and the Chinese description, at the
        ' top of the panel.
        Name = New Label
        Name.Text = "void  TIM_SetIC1Prescaler (TIM_TypeDef *TIMx, uint16_t TIM_ICPSC) " + _
        vbCrLf + vbCrLf + "描述：设置TIMx输入捕获1预分频"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ' The timer list's Text is later copied as-is into the generated call, so each item must
        ' read as a C timer identifier.
        ComboBox_Name = New ComboBox
        ' Adds TIM1 to TIM17 but skips TIM6 and TIM7, giving 15 items; index 0 is TIM1 and index 5
        ' is TIM8.
        For i = 1 To 17
            If Not (i = 6) And Not (i = 7) Then
                ComboBox_Name.Items.Add("TIM" & i)
            End If

        Next
        
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ' Preselecting index 0 gives the generator a timer name even if the user never opens the
        ' list.
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：输入捕获1预分频"
        MainForm.Panel1.Controls.Add(Group2)

        ' The item order here must match the Case order in Creat_TIM_SetIC1Prescaler: index 0 is
        ' no division, 1 is divide by 2, 2 is divide by 4 and 3 is divide by 8.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("无分频")
        ComboBox1.Items.Add("2分频")
        ComboBox1.Items.Add("4分频")
        ComboBox1.Items.Add("8分频")

        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = My_Color
        Group2.Controls.Add(ComboBox1)

        ' Return_Text sits at y=300, below the two group boxes at y=90 and y=150.
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub
    '***********************************************************************************
    '功能:生成代码-设置TIMx输入捕获1预分频
    '***********************************************************************************
    Public Sub Creat_TIM_SetIC1Prescaler()

        ' Builds one C statement from the two combo boxes, adds a trailing C comment, and appends
        ' the result to the output box.
        Dim my_Text As String
        my_Text = "TIM_SetIC1Prescaler("
        ' Uses the timer combo's Text rather than its index, so the name is copied exactly as
        ' shown, for example TIM3.
        my_Text = my_Text + ComboBox_Name.Text + ", "
        ' Maps the prescaler index to a constant; with TIM3 and index 2 the text becomes
        ' TIM_SetIC1Prescaler(TIM3, TIM_ICPSC_DIV4);.
        Select Case ComboBox1.SelectedIndex
            Case 0
                my_Text = my_Text + "TIM_ICPSC_DIV1);"
            Case 1
                my_Text = my_Text + "TIM_ICPSC_DIV2);"
            Case 2
                my_Text = my_Text + "TIM_ICPSC_DIV4);"
            Case 3
                my_Text = my_Text + "TIM_ICPSC_DIV8);"
        End Select

        ' The C comment ends with vbCrLf and one more vbCrLf is added when appending, so each
        ' generated statement is followed by a blank line.
        my_Text = my_Text + "//设置TIMx输入捕获1预分频" + vbCrLf

        ' Appends to the existing output instead of replacing it, so each call adds another
        ' statement below the earlier ones.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + my_Text + vbCrLf

    End Sub
    '************************************************************************************
    '功能:设置TIMx输入捕获2预分频
    '************************************************************************************
    Public Sub Layout_TIM_SetIC2Prescaler()
        Dim i As Byte

        Name = New Label
        Name.Text = "void  TIM_SetIC2Prescaler (TIM_TypeDef *TIMx, uint16_t TIM_ICPSC) " + _
        vbCrLf + vbCrLf + "描述：设置TIMx输入捕获2预分频"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' TIM1 to TIM5 come from the loop and the later timers are added by name, giving 9 items
        ' with TIM1 at index 0.
        For i = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")
        ComboBox_Name.Items.Add("TIM9")
        ComboBox_Name.Items.Add("TIM12")
        ComboBox_Name.Items.Add("TIM15")

        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：输入捕获2预分频"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("无分频")
        ComboBox1.Items.Add("2分频")
        ComboBox1.Items.Add("4分频")
        ComboBox1.Items.Add("8分频")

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
    '***********************************************************************************
    '功能:生成代码-设置TIMx输入捕获2预分频
    '***********************************************************************************
    Public Sub Creat_TIM_SetIC2Prescaler()
        Dim my_Text As String
        my_Text = "TIM_SetIC2Prescaler("
        my_Text = my_Text + ComboBox_Name.Text + ", "
        ' Same index-to-constant mapping as for channel 1; the order must match the four items
        ' added to ComboBox1 in Layout_TIM_SetIC2Prescaler.
        Select Case ComboBox1.SelectedIndex
            Case 0
                my_Text = my_Text + "TIM_ICPSC_DIV1);"
            Case 1
                my_Text = my_Text + "TIM_ICPSC_DIV2);"
            Case 2
                my_Text = my_Text + "TIM_ICPSC_DIV4);"
            Case 3
                my_Text = my_Text + "TIM_ICPSC_DIV8);"
        End Select

        my_Text = my_Text + "//设置TIMx输入捕获2预分频" + vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text + my_Text + vbCrLf

    End Sub
    '************************************************************************************
    '功能:设置TIMx输入捕获3预分频
    '************************************************************************************
    Public Sub Layout_TIM_SetIC3Prescaler()
        Dim i As Byte

        Name = New Label
        Name.Text = "void  TIM_SetIC3Prescaler (TIM_TypeDef *TIMx, uint16_t TIM_ICPSC) " + _
        vbCrLf + vbCrLf + "描述：设置TIMx输入捕获3预分频"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' Channel 3 offers only TIM1 to TIM5 and TIM8, six items in all.
        For i = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")

        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：输入捕获3预分频"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("无分频")
        ComboBox1.Items.Add("2分频")
        ComboBox1.Items.Add("4分频")
        ComboBox1.Items.Add("8分频")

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
    '***********************************************************************************
    '功能:生成代码-设置TIMx输入捕获3预分频
    '***********************************************************************************
    Public Sub Creat_TIM_SetIC3Prescaler()
        Dim my_Text As String
        my_Text = "TIM_SetIC3Prescaler("
        my_Text = my_Text + ComboBox_Name.Text + ", "
        ' Reads the ComboBox1 field, so the result comes from whichever Layout_ sub assigned it
        ' last; run after a different Layout_ sub, it reads that sub's controls instead.
        Select Case ComboBox1.SelectedIndex
            Case 0
                my_Text = my_Text + "TIM_ICPSC_DIV1);"
            Case 1
                my_Text = my_Text + "TIM_ICPSC_DIV2);"
            Case 2
                my_Text = my_Text + "TIM_ICPSC_DIV4);"
            Case 3
                my_Text = my_Text + "TIM_ICPSC_DIV8);"
        End Select

        my_Text = my_Text + "//设置TIMx输入捕获3预分频" + vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text + my_Text + vbCrLf

    End Sub
    '************************************************************************************
    '功能:设置TIMx输入捕获4预分频
    '************************************************************************************
    Public Sub Layout_TIM_SetIC4Prescaler()
        Dim i As Byte

        Name = New Label
        Name.Text = "void  TIM_SetIC4Prescaler (TIM_TypeDef *TIMx, uint16_t TIM_ICPSC) " + _
        vbCrLf + vbCrLf + "描述：设置TIMx输入捕获4预分频"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' The timer list for channel 4 matches channel 3: TIM1 to TIM5 plus TIM8.
        For i = 1 To 5
            ComboBox_Name.Items.Add("TIM" & i)
        Next
        ComboBox_Name.Items.Add("TIM8")

        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：输入捕获4预分频"
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("无分频")
        ComboBox1.Items.Add("2分频")
        ComboBox1.Items.Add("4分频")
        ComboBox1.Items.Add("8分频")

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
    '***********************************************************************************
    '功能:生成代码-设置TIMx输入捕获4预分频
    '***********************************************************************************
    Public Sub Creat_TIM_SetIC4Prescaler()
        Dim my_Text As String
        my_Text = "TIM_SetIC4Prescaler("
        my_Text = my_Text + ComboBox_Name.Text + ", "
        ' With TIM8 selected and index 3, this produces TIM_SetIC4Prescaler(TIM8, TIM_ICPSC_DIV8);
        ' followed by the comment.
        Select Case ComboBox1.SelectedIndex
            Case 0
                my_Text = my_Text + "TIM_ICPSC_DIV1);"
            Case 1
                my_Text = my_Text + "TIM_ICPSC_DIV2);"
            Case 2
                my_Text = my_Text + "TIM_ICPSC_DIV4);"
            Case 3
                my_Text = my_Text + "TIM_ICPSC_DIV8);"
        End Select

        my_Text = my_Text + "//设置TIMx输入捕获4预分频" + vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text + my_Text + vbCrLf

    End Sub
    '************************************************************************************
    '功能:根据TIM_TimeBaseInitStruct中指定的参数初始化TIMx的时间基数单位
    '************************************************************************************
    Public Sub Layout_TIM_TimeBaseInit()
        
        Dim i As Byte

        Name = New Label
        Name.Text = "void  TIM_TimeBaseInit (TIM_TypeDef *TIMx, TIM_TimeBaseInitTypeDef *TIM_TimeBaseInitStruct) " + _
        vbCrLf + vbCrLf + "描述：根据TIM_TimeBaseInitStruct中指定的参数初始化TIMx的时间基数单位"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：选择定时器"
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ' Unlike the channel 1 list, all of TIM1 to TIM17 are offered here, 17 items.
        For i = 1 To 17
            ComboBox_Name.Items.Add("TIM" & i)
        Next

        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        ' The taller group box holds three rows of label and input pairs, with inputs at y=20, 50
        ' and 80.
        Group2.Size = New Size(530, 140)
        Group2.Text = "参数2：配置信息"
        MainForm.Panel1.Controls.Add(Group2)

        Label1 = New Label
        ' The 0-0xFFFF range in the label is only a hint; Creat_TIM_TimeBaseInit copies
        ' TextBox1.Text without checking it.
        Label1.Text = "预分频值(0-0xFFFF):"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)

        TextBox1 = New TextBox
        ' The default is written in C hex notation because the text is pasted straight into the
        ' generated assignment.
        TextBox1.Text = "0x0001"
        TextBox1.Location = New Point(150, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = My_Color
        Group2.Controls.Add(TextBox1)

        Label2 = New Label
        Label2.Text = "计数器模式:"
        Label2.Location = New Point(250, 23)
        Label2.AutoSize = True
        Group2.Controls.Add(Label2)

        ComboBox2 = New ComboBox
        ' Item order must match the Case order in Creat_TIM_TimeBaseInit: 0 is up, 1 is down, and
        ' 2 to 4 are center-aligned modes 1 to 3.
        ComboBox2.Items.Add("向上计数模式")
        ComboBox2.Items.Add("向下计数模式")
        ComboBox2.Items.Add("中央对齐模式1计数模式")
        ComboBox2.Items.Add("中央对齐模式2计数模式")
        ComboBox2.Items.Add("中央对齐模式3计数模式")

        ComboBox2.Location = New Point(330, 20)
        ComboBox2.Size = New Size(120, 40)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = My_Color
        Group2.Controls.Add(ComboBox2)

        Label3 = New Label
        Label3.Text = "自动重装载值(0-0xFFFF):"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)

        TextBox2 = New TextBox
        TextBox2.Text = "0xFFFF"
        TextBox2.Location = New Point(150, 50)
        TextBox2.Width = 80
        TextBox2.BackColor = My_Color
        Group2.Controls.Add(TextBox2)

        Label4 = New Label
        Label4.Text = "时钟分割:"
        Label4.Location = New Point(250, 53)
        Label4.AutoSize = True
        Group2.Controls.Add(Label4)

        ComboBox4 = New ComboBox
        ' Indexes 0, 1 and 2 become TIM_CKD_DIV1, TIM_CKD_DIV2 and TIM_CKD_DIV4, and the item text
        ' itself is reused as the C comment.
        ComboBox4.Items.Add("TDTS = Tck_tim")
        ComboBox4.Items.Add("TDTS = 2Tck_tim")
        ComboBox4.Items.Add("TDTS = 4Tck_tim")

        ComboBox4.Location = New Point(330, 50)
        ComboBox4.Size = New Size(125, 20)
        ComboBox4.SelectedIndex = 0
        ComboBox4.BackColor = My_Color
        Group2.Controls.Add(ComboBox4)

        Label5 = New Label
        Label5.Text = "重复计数值(0-0xFF):"
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group2.Controls.Add(Label5)

        TextBox3 = New TextBox
        ' Like the other text boxes, this value is emitted verbatim as TIM_RepetitionCounter, so
        ' the 0-0xFF range in the label is not enforced.
        TextBox3.Text = "0x01"
        TextBox3.Location = New Point(140, 80)
        TextBox3.Width = 80
        TextBox3.BackColor = My_Color
        Group2.Controls.Add(TextBox3)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        ' Uses a fixed size here where the other layouts use AutoSize for Return_Text.
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)

        End Sub
    '***********************************************************************************
    '功能:生成代码-根据TIM_TimeBaseInitStruct中指定的参数初始化TIMx的时间基数单位
    '***********************************************************************************
    Public Sub Creat_TIM_TimeBaseInit()
        Dim my_Text As String
        ' Emits a declaration, five field assignments each with a trailing C comment, and then the
        ' init call, so the struct is filled before TIM_TimeBaseInit receives its address.
        my_Text = "TIM_TimeBaseInitTypeDef TIM_TimeBaseStructure;" + vbCrLf
        my_Text = my_Text + "TIM_TimeBaseStructure.TIM_Prescaler = "
        ' TextBox1 here is the module-level field set in Layout_TIM_TimeBaseInit, not
        ' MainForm.TextBox1 that receives the output; with the default this line reads
        ' TIM_TimeBaseStructure.TIM_Prescaler = 0x0001;.
        my_Text = my_Text + TextBox1.Text + ";"
        my_Text = my_Text + "//预分频值" + vbCrLf + "TIM_TimeBaseStructure.TIM_CounterMode = "
        ' Each Select finishes the current assignment, and the next line starts its C comment and
        ' the following field name, so the constant always lands between them.
        Select Case ComboBox2.SelectedIndex
            Case 0
                my_Text = my_Text + "TIM_CounterMode_Up;"
            Case 1
                my_Text = my_Text + "TIM_CounterMode_Down;"
            Case 2
                my_Text = my_Text + "TIM_CounterMode_CenterAligned1;"
            Case 3
                my_Text = my_Text + "TIM_CounterMode_CenterAligned2;"
            Case 4
                my_Text = my_Text + "TIM_CounterMode_CenterAligned3;"
        End Select
        ' ComboBox2.Text becomes the C comment, so the chosen mode appears in the output in the
        ' same wording as the list item.
        my_Text = my_Text + "//" + ComboBox2.Text + vbCrLf + "TIM_TimeBaseStructure.TIM_Period = "
        my_Text = my_Text + TextBox2.Text + ";"
        ' With the default 0xFFFF this gives TIM_Period = 0xFFFF; followed by its comment, and the
        ' ClockDivision assignment starts on the next line.
        my_Text = my_Text + "//在下一个更新事件装入活动的自动重装载寄存器周期的值" + vbCrLf + "TIM_TimeBaseStructure.TIM_ClockDivision = "
        Select Case ComboBox4.SelectedIndex
            Case 0
                my_Text = my_Text + "TIM_CKD_DIV1;"
            Case 1
                my_Text = my_Text + "TIM_CKD_DIV2;"
            Case 2
                my_Text = my_Text + "TIM_CKD_DIV4;"
        End Select
        ' As with the counter mode, the selected item text such as TDTS = Tck_tim is written after
        ' // as the comment.
        my_Text = my_Text + "//" + ComboBox4.Text + vbCrLf + "TIM_TimeBaseStructure.TIM_RepetitionCounter = "
        ' The repetition counter line ends with its comment but no vbCrLf; the next statement
        ' supplies the line break before the init call.
        my_Text = my_Text + TextBox3.Text + ";"
        my_Text = my_Text + "//重复计数值"

        ' The timer name and the struct's address are passed last, after all fields are set; with
        ' TIM2 this gives TIM_TimeBaseInit(TIM2,&TIM_TimeBaseStructure);.
        my_Text = my_Text + vbCrLf + "TIM_TimeBaseInit(" + ComboBox_Name.Text + ","
        my_Text = my_Text + "&TIM_TimeBaseStructure);//初始化" + vbCrLf

        ' Same append pattern as the prescaler generators: the block ends with vbCrLf plus one
        ' more, leaving a blank line after it.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + my_Text + vbCrLf
    End Sub
    '************************************************************************************
    '功能:把TIM_TimeBaseInitStruct中的每一个参数按缺省值填入
    '************************************************************************************
    Public Sub Layout_TIM_TimeBaseStructInit()
        ' Only the description and return labels are placed; the function has no parameter for the
        ' user to choose, so no group boxes or inputs are created.
        Name = New Label
        Name.Text = "void  TIM_TimeBaseStructInit (TIM_TimeBaseInitTypeDef *TIM_TimeBaseInitStruct) " + _
        vbCrLf + vbCrLf + "描述：把TIM_TimeBaseInitStruct中的每一个参数按缺省值填入"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '***********************************************************************************
    '功能:生成代码-把TIM_TimeBaseInitStruct中的每一个参数按缺省值填入
    '***********************************************************************************
    Public Sub Creat_TIM_TimeBaseStructInit()
        Dim my_Text As String
        ' The variable here is named TIM_TimeBaseInitStructure, not the TIM_TimeBaseStructure
        ' emitted by Creat_TIM_TimeBaseInit, so the two snippets declare separate variables.
        my_Text = "TIM_TimeBaseInitTypeDef TIM_TimeBaseInitStructure;" + vbCrLf
        my_Text = my_Text + "TIM_TimeBaseStructInit(& TIM_TimeBaseInitStructure);"
        my_Text = my_Text + "//把TIM_TimeBaseInitStruct中的每一个参数按缺省值填入" + vbCrLf

        ' Reads no input controls, so unlike the other Creat_ subs this one doesn't depend on its
        ' Layout_ sub having run first.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + my_Text + vbCrLf
    End Sub
End Module

' Builds a parameter form in MainForm.Panel1 for each SPI and I2S library routine it covers, and
' writes the C code that calls that routine with the chosen arguments. Each routine has a pair of
' methods. A Layout_ method creates fresh controls, stores them in the shared module fields and
' adds them to the panel. The matching Creat_ method later reads those same fields, maps
' radio-button and list positions to C constant names, and appends the text to MainForm.TextBox1.
' Because all pairs share the fields, a Creat_ method must run after its own Layout_ and before
' any other Layout_ reassigns them.
Option Explicit
Imports System.Windows.Forms

Module Code_SPI_I2S
    ''' <summary>
    ''' Holds the label showing the C prototype and its description. Each Layout_ method replaces it
    ''' with a new Label, so it always refers to the prototype label of the form built most
    ''' recently.
    ''' </summary>
    Dim Name As New Label
    ''' <summary>
    ''' Label placed near the bottom of the form that states what the routine returns. Every Layout_
    ''' method creates a new one. None of the Creat_ methods read it.
    ''' </summary>
    Dim Return_Text As New Label
    ''' <summary>
    ''' Row captions for the multi-field configuration groups built by Layout_I2S_Init and
    ''' Layout_SPI_Init. They are only displayed and never read back when code is generated.
    ''' </summary>
    Dim Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label9, Label10, Label11 As New Label
    Dim Group1 As New GroupBox
    Dim Group2 As New GroupBox
    Dim Group3 As New GroupBox
    Dim Group4 As New GroupBox
    ''' <summary>
    ''' Peripheral selectors that the Creat_ methods read through their Checked flags. Because they
    ''' sit in one GroupBox, WinForms lets only one of them be checked at a time. That is why each
    ''' generator tests the first one or two buttons and treats the Else branch as the last one.
    ''' </summary>
    Dim RadioBtn1 As New RadioButton
    Dim RadioBtn2 As New RadioButton
    Dim RadioBtn3 As New RadioButton
    ''' <summary>
    ''' List controls whose item positions differ per routine. The same field may mean a new state
    ''' in one form and a data direction in another. A Creat_ method is correct only against the
    ''' items its own Layout_ method added.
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
    ''' Module-level text boxes. Inside this module an unqualified TextBox1 refers to this field
    ''' (the data or CRC polynomial entry), not to MainForm.TextBox1, which receives the generated
    ''' code.
    ''' </summary>
    Dim TextBox1 As New TextBox
    Dim TextBox2 As New TextBox
    Dim TextBox3 As New TextBox
    Dim TextBox4 As New TextBox
    Dim TextBox5 As New TextBox
    Dim TextBox6 As New TextBox


    '-------------------------- I2S_Cmd ---------------------------------
    '布局
    Public Sub Layout_I2S_Cmd()
        ' Builds the I2S_Cmd form: the prototype label, a two-button peripheral group, a two-item
        ' new-state list and the return label. Creat_I2S_Cmd reads RadioBtn1 and ComboBox1 from
        ' here.
        Name = New Label
        ' The text is the prototype, a blank line made by two CR LF pairs, then the description.
        ' Both & and + concatenate here because every operand is a String.
        Name.Text = "void  I2S_Cmd (SPI_TypeDef *SPIx, FunctionalState NewState) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：使能或者失能指定I2S"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        ' Controls are added to the panel in creation order. This method does not remove earlier
        ' controls from the panel.
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择I2S"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 参数1 选择I2S
        RadioBtn1 = New RadioButton
        ' The I2S form offers only SPI2 and SPI3. Checking RadioBtn1 here makes SPI2 the default,
        ' and the generator emits SPI3 whenever RadioBtn1 is not checked.
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI2"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI3"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        ' Group2 starts at y=150, 60 pixels below Group1 at y=90. That leaves room for Group1's
        ' 50-pixel height plus a 10-pixel gap, the same spacing the other forms use.
        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ' 2_1 参数2 新状态
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ' Selecting index 0 makes the default output ENABLE. Without an initial selection
        ' SelectedIndex would be -1, and the generator would fall into its DISABLE branch.
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        ' The return label sits at a fixed y=300 below the parameter groups. Forms whose groups
        ' reach past that point have to move it.
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_I2S_Cmd()
        ' Builds one C statement from the current selections. For example, with SPI3 chosen and
        ' index 1 in the list, String1 becomes "I2S_Cmd(SPI3,DISABLE);" followed by the
        ' descriptive C comment and a CR LF.
        Dim String1 As String
        String1 = "I2S_Cmd("
        ' There are two buttons, so anything other than RadioBtn1 being checked yields SPI3. This
        ' includes the case where no I2S form was built and the field still holds its initial
        ' unchecked button.
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI2,"
        Else
            String1 = String1 + "SPI3,"
        End If
        ' Only index 0 produces ENABLE. Index 1, or -1 when no item is selected, produces DISABLE.
        If ComboBox1.SelectedIndex = 0 Then
            String1 = String1 + "ENABLE);"
        Else
            String1 = String1 + "DISABLE);"
        End If
        String1 = String1 + "//使能或者失能指定I2S" + Chr(13) + Chr(10)
        ' The statement already ends in CR LF, and a second CR LF is added here. Successive
        ' generated snippets are therefore separated by a blank line in MainForm.TextBox1.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- I2S_Init ---------------------------------
    '布局
    Public Sub Layout_I2S_Init()
        ' Builds the I2S_Init form. It reuses the SPI2/SPI3 selector and adds a 530×120
        ' configuration group with six labelled lists, which Creat_I2S_Init turns into structure
        ' assignments.
        Name = New Label
        Name.Text = "void  I2S_Init (SPI_TypeDef *SPIx, I2S_InitTypeDef *I2S_InitStruct) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：初始化I2S"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择I2S"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 参数1 选择I2S
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI2"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI3"
        RadioBtn2.Location = New Point(150, 20)
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        ' The group spans y=150 to y=270 (150+120), which stays clear of the return label placed
        ' at y=300.
        Group2.Size = New System.Drawing.Size(530, 120)
        Group2.Text = "参数2：配置信息"
        MainForm.Panel1.Controls.Add(Group2)
        ' 1 
        Label1 = New Label
        Label1.Text = "工作模式:"
        Label1.Location = New System.Drawing.Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)
        ' Item order fixes the mode mapping in Creat_I2S_Init: 0 SlaveTx, 1 SlaveRx, 2 MasterTx, 3
        ' MasterRx. Reordering these items without changing the Select Case would swap the
        ' generated modes.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("发送(从)")
        ComboBox1.Items.Add("接收(从)")
        ComboBox1.Items.Add("发送(主)")
        ComboBox1.Items.Add("接收(主)")
        ComboBox1.Location = New Point(80, 20)
        ComboBox1.Size = New System.Drawing.Size(80, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        ' 1 
        Label2 = New Label
        Label2.Text = "使用标准:"
        Label2.Location = New System.Drawing.Point(250, 23)
        Label2.AutoSize = True
        Group2.Controls.Add(Label2)
        ' These items are C constant names because the generator writes ComboBox2.Text directly
        ' into the assignment. Index 1 makes I2S_Standard_MSB the default.
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("I2S_Standard_Phillips")
        ComboBox2.Items.Add("I2S_Standard_MSB")
        ComboBox2.Items.Add("I2S_Standard_LSB")
        ComboBox2.Items.Add("I2S_Standard_PCMShort")
        ComboBox2.Items.Add("I2S_Standard_PCMLong")
        ComboBox2.Location = New Point(320, 20)
        ComboBox2.Size = New System.Drawing.Size(180, 40)
        ComboBox2.SelectedIndex = 1
        ComboBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox2)
        ' 1 
        Label3 = New Label
        Label3.Text = "数据格式:"
        Label3.Location = New System.Drawing.Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)
        ' As with the standard list, the selected text becomes the C value verbatim. The default
        ' at index 1 is I2S_Standard_16bextended's counterpart, I2S_DataFormat_16bextended.
        ComboBox3 = New ComboBox
        ComboBox3.Items.Add("I2S_DataFormat_16b")
        ComboBox3.Items.Add("I2S_DataFormat_16bextended")
        ComboBox3.Items.Add("I2S_DataFormat_24b")
        ComboBox3.Items.Add("I2S_DataFormat_32b")
        ComboBox3.Location = New Point(80, 50)
        ComboBox3.Size = New System.Drawing.Size(190, 40)
        ComboBox3.SelectedIndex = 1
        ComboBox3.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox3)
        ' 1 
        Label4 = New Label
        Label4.Text = "MCLK输出:"
        Label4.Location = New System.Drawing.Point(290, 53)
        Label4.AutoSize = True
        Group2.Controls.Add(Label4)
        ' Index 0 maps to I2S_MCLKOutput_Enable and index 1 to Disable. The Chinese item text
        ' itself is also copied into the trailing C comment.
        ComboBox4 = New ComboBox
        ComboBox4.Items.Add("使能")
        ComboBox4.Items.Add("失能")
        ComboBox4.Location = New Point(360, 50)
        ComboBox4.Size = New System.Drawing.Size(60, 20)
        ComboBox4.SelectedIndex = 0
        ComboBox4.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox4)
        '2
        Label5 = New Label
        Label5.Text = "频率选择:"
        Label5.Location = New System.Drawing.Point(6, 83)
        Label5.AutoSize = True
        Group2.Controls.Add(Label5)
        ' Ten frequency constants are written out verbatim as the AudioFreq value. Index 0 makes
        ' I2S_AudioFreq_192k the default.
        ComboBox5 = New ComboBox
        ComboBox5.Items.Add("I2S_AudioFreq_192k")
        ComboBox5.Items.Add("I2S_AudioFreq_96k")
        ComboBox5.Items.Add("I2S_AudioFreq_48k")
        ComboBox5.Items.Add("I2S_AudioFreq_44k")
        ComboBox5.Items.Add("I2S_AudioFreq_32k")
        ComboBox5.Items.Add("I2S_AudioFreq_22k")
        ComboBox5.Items.Add("I2S_AudioFreq_16k")
        ComboBox5.Items.Add("I2S_AudioFreq_11k")
        ComboBox5.Items.Add("I2S_AudioFreq_8k")
        ComboBox5.Items.Add("I2S_AudioFreq_Default")
        ComboBox5.Location = New Point(80, 80)
        ComboBox5.Size = New System.Drawing.Size(120, 20)
        ComboBox5.SelectedIndex = 0
        ComboBox5.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox5)
        ' 2
        Label6 = New Label
        Label6.Text = "空闲时时钟线电平:"
        Label6.Location = New System.Drawing.Point(210, 83)
        Label6.AutoSize = True
        Group2.Controls.Add(Label6)
        ' Index 0 selects I2S_CPOL_Low and index 1 selects I2S_CPOL_High. The default at index 1
        ' is the high idle level.
        ComboBox6 = New ComboBox
        ComboBox6.Items.Add("低电平")
        ComboBox6.Items.Add("高电平")
        ComboBox6.Location = New Point(330, 80)
        ComboBox6.Size = New System.Drawing.Size(100, 40)
        ComboBox6.SelectedIndex = 1
        ComboBox6.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox6)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        ' This return label gets an explicit 530×30 size instead of AutoSize. Its position stays
        ' at y=300 because the taller group ends at 270.
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_I2S_Init()
        ' Emits a structure declaration, one assignment line per field, then the I2S_Init call
        ' that passes the structure's address. With the defaults, the mode line reads
        ' "I2S_InitStructure.I2S_Mode = I2S_Mode_SlaveTx;" followed by a C comment holding the
        ' Chinese item text.
        Dim String1 As String
        String1 = "I2S_InitTypeDef I2S_InitStructure;" + Chr(13) + Chr(10) +
                    "I2S_InitStructure.I2S_Mode = "
        ' Indexes 0–3 follow the item order of ComboBox1. Any other value, such as -1, replaces
        ' everything built so far with the text "bug", and the later lines are then appended after
        ' it.
        Select Case ComboBox1.SelectedIndex
            Case 0
                String1 = String1 + "I2S_Mode_SlaveTx;"
            Case 1
                String1 = String1 + "I2S_Mode_SlaveRx;"
            Case 2
                String1 = String1 + "I2S_Mode_MasterTx;"
            Case 3
                String1 = String1 + "I2S_Mode_MasterRx;"
            Case Else
                String1 = "bug"
        End Select
        ' The display text of the chosen item becomes a C line comment. This documents the
        ' generated assignment in the language of the form.
        String1 = String1 + "//" + ComboBox1.Text + Chr(13) + Chr(10)
        String1 = String1 + "I2S_InitStructure.I2S_Standard = "
        ' ComboBox.Text is copied without checking. Because the default DropDown style allows
        ' typing, whatever the user typed there ends up as the C value.
        String1 = String1 + ComboBox2.Text + ";"
        String1 = String1 + Chr(13) + Chr(10) + "I2S_InitStructure.I2S_DataFormat = "
        String1 = String1 + ComboBox3.Text + ";"
        String1 = String1 + "//数据格式" + Chr(13) + Chr(10)
        String1 = String1 + "I2S_InitStructure.I2S_MCLKOutput = "
        ' Maps the enable/disable list to MCLK output constants. An out-of-range index again
        ' resets String1 to "bug".
        Select Case ComboBox4.SelectedIndex
            Case 0
                String1 = String1 + "I2S_MCLKOutput_Enable;"
            Case 1
                String1 = String1 + "I2S_MCLKOutput_Disable;"
            Case Else
                String1 = "bug"
        End Select
        ' The Chinese text of the MCLK choice is appended as the line's comment, in the same way
        ' as the mode line.
        String1 = String1 + "//" + ComboBox4.Text + Chr(13) + Chr(10)
        String1 = String1 + "I2S_InitStructure.I2S_AudioFreq = "
        String1 = String1 + ComboBox5.Text + ";"
        String1 = String1 + "//频率" + Chr(13) + Chr(10)
        String1 = String1 + "I2S_InitStructure.I2S_CPOL = "
        ' In this Select Case, the C comment text is part of each case's string, so no separate
        ' ComboBox6.Text comment is appended afterwards.
        Select Case ComboBox6.SelectedIndex
            Case 0
                String1 = String1 + "I2S_CPOL_Low;//空闲时钟为低电平"
            Case 1
                String1 = String1 + "I2S_CPOL_High;//空闲时钟为高电平"
            Case Else
                String1 = "bug"
        End Select
        ' The call is written after all field assignments, so the generated C fills the structure
        ' before passing it.
        String1 = String1 + Chr(13) + Chr(10) + "I2S_Init("
        ' Only SPI2 or SPI3 can be produced, matching the two buttons built by Layout_I2S_Init.
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI2,"
        Else
            String1 = String1 + "SPI3,"
        End If
        String1 = String1 + "&I2S_InitStructure);//初始化配置" + Chr(13) + Chr(10)
        ' As in the other generators, the extra CR LF leaves a blank line after the snippet.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- I2S_StructInit ---------------------------------
    '布局
    Public Sub Layout_I2S_StructInit()
        ' The form has no parameter controls because the routine takes only the structure pointer.
        ' It shows the prototype and the return label only.
        Name = New Label
        Name.Text = "void  I2S_StructInit (I2S_InitTypeDef *I2S_InitStruct) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：将I2S_InitStruct结构体成员填入默认值"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_I2S_StructInit()
        Dim String1 As String
        ' Reads no controls, so the output is the same whichever form was built last: a
        ' declaration line followed by the I2S_StructInit call on that structure.
        String1 = "I2S_InitTypeDef I2S_InitStructure;" + Chr(13) + Chr(10) +
                    "I2S_StructInit(&I2S_InitStructure);"
        String1 = String1 + "//将I2S_InitStruct结构体成员填入默认值" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_BiDirectionalLineConfig ---------------------------------
    '布局
    Public Sub Layout_SPI_BiDirectionalLineConfig()
        ' Builds the bidirectional-direction form. It uses a three-button peripheral group (SPI1,
        ' SPI2, SPI3) and a two-item Tx/Rx list. The SPI-only forms below repeat this selector
        ' layout.
        Name = New Label
        Name.Text = "void  SPI_BiDirectionalLineConfig (SPI_TypeDef *SPIx, uint16_t SPI_Direction) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：选择指定SPI在双向模式下的数据传输方向"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        ' The buttons are placed at x=6, 100 and 200 with AutoSize, so all three fit across the
        ' 270-pixel group. SPI1 is checked by default.
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：选择方向"
        MainForm.Panel1.Controls.Add(Group2)
        ' 1_1 方向
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("选择Tx发送方向")
        ComboBox1.Items.Add("选择Rx接受方向")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_BiDirectionalLineConfig()
        Dim String1 As String
        ' Produces a single call line. For example, with SPI2 and the Rx item chosen, the result
        ' is "SPI_BiDirectionalLineConfig(SPI2,SPI_Direction_Rx);" followed by its C comment.
        String1 = "SPI_BiDirectionalLineConfig("
        ' The peripheral is found by testing RadioBtn1, then RadioBtn2, and falling through to
        ' SPI3. A state where neither of the first two is checked therefore yields SPI3.
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1,"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2,"
        Else
            String1 = String1 + "SPI3,"
        End If
        ' Any index other than 0 gives SPI_Direction_Rx.
        If ComboBox1.SelectedIndex = 0 Then
            String1 = String1 + "SPI_Direction_Tx);"
        Else
            String1 = String1 + "SPI_Direction_Rx);"
        End If
        String1 = String1 + "//选择指定SPI在双向模式下的数据传输方向" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_CalculateCRC ---------------------------------
    '布局
    Public Sub Layout_SPI_CalculateCRC()
        ' Builds the CRC-calculation form: the three-button selector plus a two-item
        ' enable/disable list whose index 0 means ENABLE.
        Name = New Label
        Name.Text = "void  SPI_CalculateCRC (SPI_TypeDef *SPIx, FunctionalState NewState) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：使能或者失能指定SPI的传输字CRC值计算"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：传输字CRC值计算的新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ' 1_1 新状态
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_CalculateCRC()
        Dim String1 As String
        ' Writes SPI_CalculateCRC with the peripheral and ENABLE for index 0, or DISABLE
        ' otherwise. The defaults give "SPI_CalculateCRC(SPI1,ENABLE);".
        String1 = "SPI_CalculateCRC("
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1,"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2,"
        Else
            String1 = String1 + "SPI3,"
        End If
        ' Only index 0 enables. All other indexes, including -1, generate DISABLE.
        If ComboBox1.SelectedIndex = 0 Then
            String1 = String1 + "ENABLE);"
        Else
            String1 = String1 + "DISABLE);"
        End If
        String1 = String1 + "//使能或者失能指定SPI的传输字CRC值计算" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_Cmd ---------------------------------
    '布局
    Public Sub Layout_SPI_Cmd()
        ' Builds the peripheral enable form, with the same control layout as the CRC-calculation
        ' form but its own prototype and captions.
        Name = New Label
        Name.Text = "void  SPI_Cmd (SPI_TypeDef *SPIx, FunctionalState NewState) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：使能或者失能SPI外设"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：外设SPIx的新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ' 1_1 新状态
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_Cmd()
        Dim String1 As String
        ' Same construction as the other enable/disable generators. For example, SPI3 with index 1
        ' yields "SPI_Cmd(SPI3,DISABLE);" followed by the description comment.
        String1 = "SPI_Cmd("
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1,"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2,"
        Else
            String1 = String1 + "SPI3,"
        End If
        If ComboBox1.SelectedIndex = 0 Then
            String1 = String1 + "ENABLE);"
        Else
            String1 = String1 + "DISABLE);"
        End If
        String1 = String1 + "//使能或者失能SPI外设" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_DataSizeConfig ---------------------------------
    '布局
    Public Sub Layout_SPI_DataSizeConfig()
        ' Builds the data-size form. Here index 0 is 8-bit and index 1 is 16-bit, the reverse of
        ' the data-size list in Layout_SPI_Init.
        Name = New Label
        Name.Text = "void  SPI_DataSizeConfig (SPI_TypeDef *SPIx, uint16_t SPI_DataSize) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：设置选定的SPI数据大小"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：SPI数据大小"
        MainForm.Panel1.Controls.Add(Group2)
        ' 1_1 参数2 SPI数据大小
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("设置数据为8位")
        ComboBox1.Items.Add("设置数据为16位")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_DataSizeConfig()
        Dim String1 As String
        ' Emits SPI_DataSize_8b for index 0 and SPI_DataSize_16b otherwise.
        String1 = "SPI_DataSizeConfig("
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1,"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2,"
        Else
            String1 = String1 + "SPI3,"
        End If
        ' The mapping depends on the item order added in Layout_SPI_DataSizeConfig, not on
        ' SPI_Init's list, which is ordered the other way.
        If ComboBox1.SelectedIndex = 0 Then
            String1 = String1 + "SPI_DataSize_8b);"
        Else
            String1 = String1 + "SPI_DataSize_16b);"
        End If
        String1 = String1 + "//设置选定的SPI数据大小" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_GetCRC ---------------------------------
    '布局
    Public Sub Layout_SPI_GetCRC()
        ' Builds the CRC-read form. The return label states that a CRC value is returned, and the
        ' two-item list chooses the Tx or Rx register.
        Name = New Label
        Name.Text = "uint16_t  SPI_GetCRC (SPI_TypeDef *SPIx, uint8_t SPI_CRC) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：返回指定SPI的CRC值"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：待读取的CRC寄存器"
        MainForm.Panel1.Controls.Add(Group2)
        ' 1_1 CRC寄存器
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("选择Tx CRC寄存器")
        ComboBox1.Items.Add("选择Rx CRC寄存器")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：CRC值"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_GetCRC()
        Dim String1 As String
        ' The generated text declares a u16 variable and assigns the call result to it. Each press
        ' emits its own declaration line together with the call.
        String1 = "u16 CRCValue;" + Chr(13) + Chr(10) + "CRCValue = SPI_GetCRC("
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1,"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2,"
        Else
            String1 = String1 + "SPI3,"
        End If
        ' Index 0 selects SPI_CRC_Tx and any other index selects SPI_CRC_Rx.
        If ComboBox1.SelectedIndex = 0 Then
            String1 = String1 + "SPI_CRC_Tx);"
        Else
            String1 = String1 + "SPI_CRC_Rx);"
        End If
        String1 = String1 + "//返回指定SPI的CRC值" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_GetCRCPolynomial ---------------------------------
    '布局
    Public Sub Layout_SPI_GetCRCPolynomial()
        ' Builds the polynomial-read form. It has only the peripheral selector, since the routine
        ' takes no argument other than the peripheral.
        Name = New Label
        Name.Text = "uint16_t  SPI_GetCRCPolynomial (SPI_TypeDef *SPIx) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：返回指定SPI的CRC多项式寄存器值"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Return_Text = New Label
        Return_Text.Text = "返回值：CRC多项式寄存器值"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_GetCRCPolynomial()
        Dim String1 As String
        ' Declares a u16 result and closes the call right after the peripheral name. The defaults
        ' give "CRCPolyValue = SPI_GetCRCPolynomial(SPI1);".
        String1 = "u16 CRCPolyValue;" + Chr(13) + Chr(10) + "CRCPolyValue = SPI_GetCRCPolynomial("
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1);"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2);"
        Else
            String1 = String1 + "SPI3);"
        End If
        String1 = String1 + "//返回指定SPI的CRC多项式寄存器值" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_I2S_ClearFlag ---------------------------------
    '布局
    Public Sub Layout_SPI_I2S_ClearFlag()
        ' Builds the flag-clear form. The list holds the single entry SPI_FLAG_CRCERR, and the
        ' return caption notes that other flags are cleared through other functions.
        Name = New Label
        Name.Text = "void  SPI_I2S_ClearFlag (SPI_TypeDef *SPIx, uint16_t SPI_I2S_FLAG) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：清除CRC错误标记"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：CRC错误标记"
        MainForm.Panel1.Controls.Add(Group2)
        ' 1_1 CRC错误标记
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("SPI_FLAG_CRCERR")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：无(注：其它标记位需通过其它读取函数进行清除)"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_I2S_ClearFlag()
        Dim String1 As String
        ' The list is not read. The flag argument is the fixed text SPI_FLAG_CRCERR, so only the
        ' peripheral choice changes the output.
        String1 = "SPI_I2S_ClearFlag("
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1,"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2,"
        Else
            String1 = String1 + "SPI3,"
        End If
        String1 = String1 + "SPI_FLAG_CRCERR);"
        String1 = String1 + "//清除CRC错误标记" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_I2S_ClearITPendingBit ---------------------------------
    '布局
    Public Sub Layout_SPI_I2S_ClearITPendingBit()
        ' Builds the pending-bit clear form. Like the flag form, its list has one entry,
        ' SPI_IT_CRCERR.
        Name = New Label
        Name.Text = "void  SPI_I2S_ClearITPendingBit (SPI_TypeDef *SPIx, uint8_t SPI_I2S_IT) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：清除CRC错误中断挂起位"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：待检查的SPI中断源"
        MainForm.Panel1.Controls.Add(Group2)
        ' 1_1 CRC错误中断挂起位
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("SPI_IT_CRCERR")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：无(注：其它挂起位需通过其它函数进行清除)"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_I2S_ClearITPendingBit()
        Dim String1 As String
        ' The interrupt argument is hard-coded, so for example SPI2 gives
        ' "SPI_I2S_ClearITPendingBit(SPI2,SPI_IT_CRCERR);".
        String1 = "SPI_I2S_ClearITPendingBit("
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1,"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2,"
        Else
            String1 = String1 + "SPI3,"
        End If
        String1 = String1 + "SPI_IT_CRCERR);"
        String1 = String1 + "//清除CRC错误中断挂起位" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_I2S_DeInit ---------------------------------
    '布局
    Public Sub Layout_SPI_I2S_DeInit()
        ' Builds the reset form with only the peripheral selector, because the routine's single
        ' argument is the peripheral.
        Name = New Label
        Name.Text = "void  SPI_I2S_DeInit (SPI_TypeDef *SPIx) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：将外设SPI/I2S寄存器重设为缺省值"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_I2S_DeInit()
        Dim String1 As String
        ' The peripheral name is followed directly by ");", since the call has no further
        ' arguments.
        String1 = "SPI_I2S_DeInit("
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1);"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2);"
        Else
            String1 = String1 + "SPI3);"
        End If
        String1 = String1 + "//将外设SPI/I2S寄存器重设为缺省值" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_I2S_DMACmd ---------------------------------
    '布局
    Public Sub Layout_SPI_I2S_DMACmd()
        ' Builds the DMA request form. ComboBox1 chooses Tx or Rx requests in Group2 at y=150, and
        ' ComboBox2 holds the new state in a third group at y=210, 60 pixels lower.
        Name = New Label
        Name.Text = "void  SPI_I2S_DMACmd (SPI_TypeDef *SPIx, uint16_t SPI_I2S_DMAReq, FunctionalState NewState) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：使能或者失能指定SPI/I2S的DMA请求"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：DMA传输请求"
        MainForm.Panel1.Controls.Add(Group2)
        ' 1_1 DMA传输请求
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("选择Tx缓存DMA传输请求")
        ComboBox1.Items.Add("选择Rx缓存DMA传输请求")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Group3 = New GroupBox
        Group3.Location = New System.Drawing.Point(10, 210)
        Group3.Size = New System.Drawing.Size(270, 50)
        Group3.Text = "参数3：新状态"
        MainForm.Panel1.Controls.Add(Group3)
        ' 1_1 新状态
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使能(ENABLE)")
        ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New System.Drawing.Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = Select_Layout.My_Color
        Group3.Controls.Add(ComboBox2)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_I2S_DMACmd()
        Dim String1 As String
        ' Joins three arguments. For example, SPI2, index 1 in the request list and index 1 in the
        ' state list give "SPI_I2S_DMACmd(SPI2,SPI_DMAReq_Rx,DISABLE);".
        String1 = "SPI_I2S_DMACmd("
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1,"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2,"
        Else
            String1 = String1 + "SPI3,"
        End If
        ' Index 0 requests Tx DMA and any other index requests Rx.
        If ComboBox1.SelectedIndex = 0 Then
            String1 = String1 + "SPI_DMAReq_Tx,"
        Else
            String1 = String1 + "SPI_DMAReq_Rx,"
        End If
        ' The state comes from ComboBox2, not ComboBox1, because ComboBox1 already holds the
        ' request type in this form.
        If ComboBox2.SelectedIndex = 0 Then
            String1 = String1 + "ENABLE);"
        Else
            String1 = String1 + "DISABLE);"
        End If
        String1 = String1 + "//使能或者失能指定SPI/I2S的DMA请求" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_I2S_GetFlagStatus ---------------------------------
    '布局
    Public Sub Layout_SPI_I2S_GetFlagStatus()
        ' Builds the flag-status form. Its eight items are listed in the order that
        ' Creat_SPI_I2S_GetFlagStatus maps to flag constants.
        Name = New Label
        Name.Text = "FlagStatus  SPI_I2S_GetFlagStatus (SPI_TypeDef *SPIx, uint16_t SPI_I2S_FLAG) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：检查指定的SPI/I2S标志位设置与否"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：待检查的标志位"
        MainForm.Panel1.Controls.Add(Group2)
        ' 1_1 标志位
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("发送缓冲空标志位")
        ComboBox1.Items.Add("接收缓冲非空标志位")
        ComboBox1.Items.Add("忙标志位")
        ComboBox1.Items.Add("溢出标志位")
        ComboBox1.Items.Add("模式错误标志位")
        ComboBox1.Items.Add("CRC错误标志位")
        ComboBox1.Items.Add("I2S下溢错误标志位")
        ComboBox1.Items.Add("I2S声道标志位")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：SPI_FLAG的新状态（SET或者RESET）"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_I2S_GetFlagStatus()
        Dim String1 As String
        ' Emits a FlagStatus variable and assigns the call result to it. The peripheral and flag
        ' are appended as arguments.
        String1 = "FlagStatus Status;" + Chr(13) + Chr(10) + "Status = SPI_I2S_GetFlagStatus("
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1,"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2,"
        Else
            String1 = String1 + "SPI3,"
        End If
        ' Index-to-flag mapping: 0 TXE, 1 RXNE, 2 BSY, 3 OVR, 4 MODF, 5 CRCERR, 6 UDR, 7 CHSIDE.
        ' There is no Case Else, so other indexes add no flag text before the trailing comment.
        Select Case ComboBox1.SelectedIndex
            Case 0
                String1 = String1 + "SPI_I2S_FLAG_TXE);"
            Case 1
                String1 = String1 + "SPI_I2S_FLAG_RXNE);"
            Case 2
                String1 = String1 + "SPI_I2S_FLAG_BSY);"
            Case 3
                String1 = String1 + "SPI_I2S_FLAG_OVR);"
            Case 4
                String1 = String1 + "SPI_FLAG_MODF);"
            Case 5
                String1 = String1 + "SPI_FLAG_CRCERR);"
            Case 6
                String1 = String1 + "I2S_FLAG_UDR);"
            Case 7
                String1 = String1 + "I2S_FLAG_CHSIDE);"
        End Select
        String1 = String1 + "//检查指定的SPI/I2S标志位设置与否" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_I2S_GetITStatus ---------------------------------
    '布局
    Public Sub Layout_SPI_I2S_GetITStatus()
        ' Builds the interrupt-status form. It has six items and no busy entry, so its indexes do
        ' not line up with the flag list; overflow is index 2 here but index 3 in the flag form.
        Name = New Label
        Name.Text = "ITStatus  SPI_I2S_GetITStatus (SPI_TypeDef *SPIx, uint8_t SPI_I2S_IT) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：检查指定的SPI/I2S中断发生与否"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：中断源"
        MainForm.Panel1.Controls.Add(Group2)
        ' 1_1 中断源
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("发送缓冲空中断")
        ComboBox1.Items.Add("接收缓冲非空中断")
        ComboBox1.Items.Add("溢出中断")
        ComboBox1.Items.Add("模式错误中断")
        ComboBox1.Items.Add("CRC错误中断")
        ComboBox1.Items.Add("I2S下溢错误中断")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：SPI_IT的新状态"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_I2S_GetITStatus()
        Dim String1 As String
        ' Emits an ITStatus variable assigned from the call, in the same shape as the flag-status
        ' generator.
        String1 = "ITStatus Status;" + Chr(13) + Chr(10) + "Status = SPI_I2S_GetITStatus("
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1,"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2,"
        Else
            String1 = String1 + "SPI3,"
        End If
        ' Index-to-interrupt mapping: 0 TXE, 1 RXNE, 2 OVR, 3 MODF, 4 CRCERR, 5 UDR. Any index
        ' without a case adds nothing.
        Select Case ComboBox1.SelectedIndex
            Case 0
                String1 = String1 + "SPI_I2S_IT_TXE);"
            Case 1
                String1 = String1 + "SPI_I2S_IT_RXNE);"
            Case 2
                String1 = String1 + "SPI_I2S_IT_OVR);"
            Case 3
                String1 = String1 + "SPI_IT_MODF);"
            Case 4
                String1 = String1 + "SPI_IT_CRCERR);"
            Case 5
                String1 = String1 + "I2S_IT_UDR);"
        End Select
        String1 = String1 + "//检查指定的SPI/I2S中断发生与否" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_I2S_ITConfig ---------------------------------
    '布局
    Public Sub Layout_SPI_I2S_ITConfig()
        ' Builds the interrupt enable form. ComboBox1 offers three interrupt sources and
        ' ComboBox2, in a third group, holds the new state.
        Name = New Label
        Name.Text = "void  SPI_I2S_ITConfig (SPI_TypeDef *SPIx, uint8_t SPI_I2S_IT, FunctionalState NewState) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：使能或者失能指定的SPI/I2S中断"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：SPI中断源"
        MainForm.Panel1.Controls.Add(Group2)
        ' 1_1SPI中断源
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("发送缓存空中断")
        ComboBox1.Items.Add("接收缓存非空中断")
        ComboBox1.Items.Add("错误中断")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Group3 = New GroupBox
        Group3.Location = New System.Drawing.Point(10, 210)
        Group3.Size = New System.Drawing.Size(270, 50)
        Group3.Text = "参数3：新状态"
        MainForm.Panel1.Controls.Add(Group3)
        ' 1_1 新状态
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("使能(ENABLE)")
        ComboBox2.Items.Add("失能(DISABLE)")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New System.Drawing.Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = Select_Layout.My_Color
        Group3.Controls.Add(ComboBox2)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_I2S_ITConfig()
        Dim String1 As String
        ' For example, index 2 and ENABLE with SPI1 give
        ' "SPI_I2S_ITConfig(SPI1,SPI_IT_ERR,ENABLE);".
        String1 = "SPI_I2S_ITConfig("
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1,"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2,"
        Else
            String1 = String1 + "SPI3,"
        End If
        ' Index 0 maps to SPI_IT_TXE, 1 to SPI_IT_RXNE and 2 to SPI_IT_ERR. Other indexes add no
        ' source argument.
        Select Case ComboBox1.SelectedIndex
            Case 0
                String1 = String1 + "SPI_IT_TXE,"
            Case 1
                String1 = String1 + "SPI_IT_RXNE,"
            Case 2
                String1 = String1 + "SPI_IT_ERR,"
        End Select
        ' The state is read from ComboBox2, where 0 means ENABLE.
        If ComboBox2.SelectedIndex = 0 Then
            String1 = String1 + "ENABLE);"
        Else
            String1 = String1 + "DISABLE);"
        End If
        String1 = String1 + "//使能或者失能指定的SPI/I2S中断" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_I2S_ReceiveData ---------------------------------
    '布局
    Public Sub Layout_SPI_I2S_ReceiveData()
        ' Builds the receive form with only the peripheral selector. The return label describes
        ' the received word.
        Name = New Label
        Name.Text = "uint16_t  SPI_I2S_ReceiveData (SPI_TypeDef *SPIx) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：返回通过SPI/I2S最近接收的数据"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Return_Text = New Label
        Return_Text.Text = "返回值：接收到的字"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_I2S_ReceiveData()
        Dim String1 As String
        ' Declares a u16 and assigns the received value, closing the call after the peripheral.
        String1 = "u16 ReceivedData;" + Chr(13) + Chr(10) + "ReceivedData = SPI_I2S_ReceiveData("
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1);"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2);"
        Else
            String1 = String1 + "SPI3);"
        End If
        String1 = String1 + "//返回通过SPI/I2S最近接收的数据" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_I2S_SendData ---------------------------------
    '布局
    Public Sub Layout_SPI_I2S_SendData()
        ' Builds the send form. Instead of a list, a text box in Group2 holds the data value,
        ' prefilled with "0xA5".
        Name = New Label
        Name.Text = "void  SPI_I2S_SendData (SPI_TypeDef *SPIx, uint16_t Data) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：通过外设SPI/I2S发送一个数据"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：待发送的数据"
        MainForm.Panel1.Controls.Add(Group2)
        ' 1_1 数据
        TextBox1 = New TextBox
        ' The default text is written into the C call as-is, so it must already be a valid C
        ' expression.
        TextBox1.Text = "0xA5"
        TextBox1.Location = New Point(6, 20)
        TextBox1.Width = 80
        TextBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(TextBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_I2S_SendData()
        Dim String1 As String
        ' The peripheral comes from the radio buttons and the data from the module's TextBox1.
        String1 = "SPI_I2S_SendData("
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1,"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2,"
        Else
            String1 = String1 + "SPI3,"
        End If
        ' TextBox1.Text is inserted without validation. With the default text, the output is
        ' "SPI_I2S_SendData(SPI1,0xA5);".
        String1 = String1 + TextBox1.Text + ");"
        String1 = String1 + "//通过外设SPI/I2S发送一个数据" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_Init ---------------------------------
    '布局
    Public Sub Layout_SPI_Init()
        ' Builds the SPI_Init form: the three-button selector plus eight labelled lists and one
        ' text box, laid out in four rows inside a 530×155 group.
        Name = New Label
        Name.Text = "void  SPI_Init (SPI_TypeDef *SPIx, SPI_InitTypeDef *SPI_InitStruct) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：初始化SPI"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        ' The group spans y=150 to y=305 (150+155). This is why this form's return label moves
        ' down to y=310 instead of the usual 300.
        Group2.Size = New System.Drawing.Size(530, 155)
        Group2.Text = "参数2：配置信息"
        MainForm.Panel1.Controls.Add(Group2)
        ' 1 
        Label1 = New Label
        Label1.Text = "数据方向:"
        Label1.Location = New System.Drawing.Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)
        ' Direction order: 0 full duplex, 1 two-line receive-only, 2 one-line receive, 3 one-line
        ' transmit. Creat_SPI_Init depends on this order.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("双线双向全双工")
        ComboBox1.Items.Add("双线单向接收")
        ComboBox1.Items.Add("单线双向接收")
        ComboBox1.Items.Add("单线双向发送")
        ComboBox1.Location = New Point(80, 20)
        ComboBox1.Size = New System.Drawing.Size(110, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        ' 1 
        Label2 = New Label
        Label2.Text = "工作模式 :"
        Label2.Location = New System.Drawing.Point(250, 23)
        Label2.AutoSize = True
        Group2.Controls.Add(Label2)
        ' Index 0 is master and index 1 is slave. The default at index 1 produces SPI_Mode_Slave.
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("设置为主SPI")
        ComboBox2.Items.Add("设置为从SPI")
        ComboBox2.Location = New Point(320, 20)
        ComboBox2.Size = New System.Drawing.Size(100, 40)
        ComboBox2.SelectedIndex = 1
        ComboBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox2)
        ' 1 
        Label3 = New Label
        Label3.Text = "数据位数:"
        Label3.Location = New System.Drawing.Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)
        ' Unlike the data-size form, index 0 here is 16-bit and index 1 is 8-bit. The default at
        ' index 1 yields SPI_DataSize_8b.
        ComboBox3 = New ComboBox
        ComboBox3.Items.Add("16位帧结构")
        ComboBox3.Items.Add("8位帧结构")
        ComboBox3.Location = New Point(80, 50)
        ComboBox3.Size = New System.Drawing.Size(100, 40)
        ComboBox3.SelectedIndex = 1
        ComboBox3.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox3)
        ' 1 
        Label4 = New Label
        Label4.Text = "串行时钟的稳态:"
        Label4.Location = New System.Drawing.Point(200, 53)
        Label4.AutoSize = True
        Group2.Controls.Add(Label4)
        ' Index 0 maps to SPI_CPOL_High and index 1 to SPI_CPOL_Low, the reverse of the I2S form's
        ' clock-level list.
        ComboBox4 = New ComboBox
        ComboBox4.Items.Add("时钟悬空高")
        ComboBox4.Items.Add("时钟悬空低")
        ComboBox4.Location = New Point(300, 50)
        ComboBox4.Size = New System.Drawing.Size(100, 20)
        ComboBox4.SelectedIndex = 0
        ComboBox4.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox4)
        '2
        Label5 = New Label
        Label5.Text = "位捕获的时钟活动沿:"
        Label5.Location = New System.Drawing.Point(6, 83)
        Label5.AutoSize = True
        Group2.Controls.Add(Label5)
        ' Index 0 is the second edge (SPI_CPHA_2Edge) and index 1 the first edge. The default is
        ' the second edge.
        ComboBox5 = New ComboBox
        ComboBox5.Items.Add("第二个时钟沿")
        ComboBox5.Items.Add("第一个时钟沿")
        ComboBox5.Location = New Point(125, 80)
        ComboBox5.Size = New System.Drawing.Size(110, 20)
        ComboBox5.SelectedIndex = 0
        ComboBox5.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox5)
        ' 2
        Label6 = New Label
        Label6.Text = "NSS信号:"
        Label6.Location = New System.Drawing.Point(250, 83)
        Label6.AutoSize = True
        Group2.Controls.Add(Label6)
        ' Index 0 maps to SPI_NSS_Hard and index 1 to SPI_NSS_Soft. The default at index 1 is
        ' software NSS.
        ComboBox6 = New ComboBox
        ComboBox6.Items.Add("NSS由外部管脚管理")
        ComboBox6.Items.Add("内部NSS信号由SSI位控制")
        ComboBox6.Location = New Point(310, 80)
        ComboBox6.Size = New System.Drawing.Size(160, 40)
        ComboBox6.SelectedIndex = 1
        ComboBox6.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox6)
        '3
        Label7 = New Label
        Label7.Text = "波特率预分频:"
        Label7.Location = New System.Drawing.Point(6, 113)
        Label7.AutoSize = True
        Group2.Controls.Add(Label7)
        ' Index n corresponds to a prescaler of 2^(n+1). For example, index 3 gives 2^4 = 16 and
        ' SPI_BaudRatePrescaler_16, and index 7 gives 256.
        ComboBox7 = New ComboBox
        ComboBox7.Items.Add("预分频值为2")
        ComboBox7.Items.Add("预分频值为4")
        ComboBox7.Items.Add("预分频值为8")
        ComboBox7.Items.Add("预分频值为16")
        ComboBox7.Items.Add("预分频值为32")
        ComboBox7.Items.Add("预分频值为64")
        ComboBox7.Items.Add("预分频值为128")
        ComboBox7.Items.Add("预分频值为256")
        ComboBox7.Location = New Point(100, 110)
        ComboBox7.Size = New System.Drawing.Size(120, 20)
        ComboBox7.SelectedIndex = 0
        ComboBox7.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox7)
        ' 3
        Label8 = New Label
        Label8.Text = "数据传输起始:"
        Label8.Location = New System.Drawing.Point(230, 113)
        Label8.AutoSize = True
        Group2.Controls.Add(Label8)
        ' Index 0 maps to SPI_FirstBit_MSB and index 1 to LSB. The default at index 1 is
        ' LSB-first.
        ComboBox8 = New ComboBox
        ComboBox8.Items.Add("数据传输从MSB位开始")
        ComboBox8.Items.Add("数据传输从LSB位开始")
        ComboBox8.Location = New Point(320, 110)
        ComboBox8.Size = New System.Drawing.Size(150, 40)
        ComboBox8.SelectedIndex = 1
        ComboBox8.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox8)
        ' 4
        Label9 = New Label
        Label9.Text = "用于CRC值计算的多项式:"
        Label9.Location = New System.Drawing.Point(6, 133)
        Label9.AutoSize = True
        Group2.Controls.Add(Label9)
        ' The polynomial box is prefilled with "7". Its text is copied straight into the
        ' CRCPolynomial assignment.
        TextBox1 = New TextBox
        TextBox1.Text = "7"
        TextBox1.Location = New Point(150, 130)
        TextBox1.Width = 80
        TextBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(TextBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        ' The return label is placed at y=310 with a fixed 530×30 size to clear the taller
        ' configuration group.
        Return_Text.Location = New System.Drawing.Point(10, 310)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_Init()
        ' Emits the SPI_InitTypeDef declaration, nine field assignments and the SPI_Init call.
        ' With the defaults, the direction line reads "SPI_InitStructure.SPI_Direction =
        ' SPI_Direction_2Lines_FullDuplex;" followed by the item text as a comment.
        Dim String1 As String
        String1 = "SPI_InitTypeDef SPI_InitStructure;" + Chr(13) + Chr(10) +
                    "SPI_InitStructure.SPI_Direction = "
        ' Each Select Case below follows the item order of its list. An out-of-range index
        ' replaces everything built so far with "bug", and later fields are appended to that text.
        Select Case ComboBox1.SelectedIndex
            Case 0
                String1 = String1 + "SPI_Direction_2Lines_FullDuplex;"
            Case 1
                String1 = String1 + "SPI_Direction_2Lines_RxOnly;"
            Case 2
                String1 = String1 + "SPI_Direction_1Line_Rx;"
            Case 3
                String1 = String1 + "SPI_Direction_1Line_Tx;"
            Case Else
                String1 = "bug"
        End Select
        String1 = String1 + "//" + ComboBox1.Text + Chr(13) + Chr(10)
        String1 = String1 + "SPI_InitStructure.SPI_Mode = "
        Select Case ComboBox2.SelectedIndex
            Case 0
                String1 = String1 + "SPI_Mode_Master;"
            Case 1
                String1 = String1 + "SPI_Mode_Slave;"
            Case Else
                String1 = "bug"
        End Select
        String1 = String1 + "//" + ComboBox2.Text + Chr(13) + Chr(10)
        String1 = String1 + "SPI_InitStructure.SPI_DataSize = "
        ' Index 0 maps to 16-bit, matching this form's list order rather than the data-size form's
        ' order.
        Select Case ComboBox3.SelectedIndex
            Case 0
                String1 = String1 + "SPI_DataSize_16b;"
            Case 1
                String1 = String1 + "SPI_DataSize_8b;"
            Case Else
                String1 = "bug"
        End Select
        String1 = String1 + "//" + ComboBox3.Text + Chr(13) + Chr(10)
        String1 = String1 + "SPI_InitStructure.SPI_CPOL = "
        Select Case ComboBox4.SelectedIndex
            Case 0
                String1 = String1 + "SPI_CPOL_High;"
            Case 1
                String1 = String1 + "SPI_CPOL_Low;"
            Case Else
                String1 = "bug"
        End Select
        String1 = String1 + "//" + ComboBox4.Text + Chr(13) + Chr(10)
        String1 = String1 + "SPI_InitStructure.SPI_CPHA = "
        Select Case ComboBox5.SelectedIndex
            Case 0
                String1 = String1 + "SPI_CPHA_2Edge;"
            Case 1
                String1 = String1 + "SPI_CPHA_1Edge;"
            Case Else
                String1 = "bug"
        End Select
        String1 = String1 + "//" + ComboBox5.Text + Chr(13) + Chr(10)
        String1 = String1 + "SPI_InitStructure.SPI_NSS = "
        Select Case ComboBox6.SelectedIndex
            Case 0
                String1 = String1 + "SPI_NSS_Hard;"
            Case 1
                String1 = String1 + "SPI_NSS_Soft;"
            Case Else
                String1 = "bug"
        End Select
        String1 = String1 + "//" + ComboBox6.Text + Chr(13) + Chr(10)
        String1 = String1 + "SPI_InitStructure.SPI_BaudRatePrescaler = "
        ' Eight cases cover indexes 0–7, one per prescaler item in Layout_SPI_Init.
        Select Case ComboBox7.SelectedIndex
            Case 0
                String1 = String1 + "SPI_BaudRatePrescaler_2;"
            Case 1
                String1 = String1 + "SPI_BaudRatePrescaler_4;"
            Case 2
                String1 = String1 + "SPI_BaudRatePrescaler_8;"
            Case 3
                String1 = String1 + "SPI_BaudRatePrescaler_16;"
            Case 4
                String1 = String1 + "SPI_BaudRatePrescaler_32;"
            Case 5
                String1 = String1 + "SPI_BaudRatePrescaler_64;"
            Case 6
                String1 = String1 + "SPI_BaudRatePrescaler_128;"
            Case 7
                String1 = String1 + "SPI_BaudRatePrescaler_256;"
            Case Else
                String1 = "bug"
        End Select
        String1 = String1 + "//" + ComboBox7.Text + Chr(13) + Chr(10)
        String1 = String1 + "SPI_InitStructure.SPI_FirstBit = "
        Select Case ComboBox8.SelectedIndex
            Case 0
                String1 = String1 + "SPI_FirstBit_MSB;"
            Case 1
                String1 = String1 + "SPI_FirstBit_LSB;"
            Case Else
                String1 = "bug"
        End Select
        String1 = String1 + "//" + ComboBox8.Text + Chr(13) + Chr(10)
        String1 = String1 + "SPI_InitStructure.SPI_CRCPolynomial = "
        ' The polynomial text is inserted unchanged. With the default text, the line becomes
        ' "SPI_InitStructure.SPI_CRCPolynomial = 7;".
        String1 = String1 + TextBox1.Text + ";"
        String1 = String1 + "//用于CRC值计算的多项式"
        ' Only a C comment ends the polynomial line, so a CR LF is added here before the SPI_Init
        ' call starts.
        String1 = String1 + Chr(13) + Chr(10) + "SPI_Init("
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1,"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2,"
        Else
            String1 = String1 + "SPI3,"
        End If
        ' The structure's address is passed, matching the structure name declared at the top of
        ' the generated text.
        String1 = String1 + "&SPI_InitStructure);//初始化配置" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_NSSInternalSoftwareConfig ---------------------------------
    '布局
    Public Sub Layout_SPI_NSSInternalSoftwareConfig()
        ' Builds the internal NSS form. Its list offers set (index 0) and reset (index 1).
        Name = New Label
        Name.Text = "void  SPI_NSSInternalSoftwareConfig (SPI_TypeDef *SPIx, uint16_t SPI_NSSInternalSoft) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：为选定的SPI软件配置内部NSS管脚"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：NSS内部状态"
        MainForm.Panel1.Controls.Add(Group2)
        ' 1_1 NSS内部状态
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("内部设置NSS管脚")
        ComboBox1.Items.Add("内部重置NSS管脚")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_NSSInternalSoftwareConfig()
        Dim String1 As String
        ' For example, SPI1 with index 1 gives
        ' "SPI_NSSInternalSoftwareConfig(SPI1,SPI_NSSInternalSoft_Reset);".
        String1 = "SPI_NSSInternalSoftwareConfig("
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1,"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2,"
        Else
            String1 = String1 + "SPI3,"
        End If
        ' Only indexes 0 and 1 add an argument. Others leave the call as it was before the
        ' trailing comment is added.
        Select Case ComboBox1.SelectedIndex
            Case 0
                String1 = String1 + "SPI_NSSInternalSoft_Set);"
            Case 1
                String1 = String1 + "SPI_NSSInternalSoft_Reset);"
        End Select
        String1 = String1 + "//为选定的SPI软件配置内部NSS管脚" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_SSOutputCmd ---------------------------------
    '布局
    Public Sub Layout_SPI_SSOutputCmd()
        ' Builds the SS output form: the peripheral selector plus an enable/disable list whose
        ' index 0 means ENABLE.
        Name = New Label
        Name.Text = "void  SPI_SSOutputCmd (SPI_TypeDef *SPIx, FunctionalState NewState) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：使能或者失能指定的SPI SS输出"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Group2 = New GroupBox
        Group2.Location = New System.Drawing.Point(10, 150)
        Group2.Size = New System.Drawing.Size(270, 50)
        Group2.Text = "参数2：SS输出的新状态"
        MainForm.Panel1.Controls.Add(Group2)
        ' 1_1 SS输出新状态
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("使能(ENABLE)")
        ComboBox1.Items.Add("失能(DISABLE)")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New System.Drawing.Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_SSOutputCmd()
        Dim String1 As String
        ' Index 0 writes ENABLE and any other index writes DISABLE. The defaults yield
        ' "SPI_SSOutputCmd(SPI1,ENABLE);".
        String1 = "SPI_SSOutputCmd("
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1,"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2,"
        Else
            String1 = String1 + "SPI3,"
        End If
        If ComboBox1.SelectedIndex = 0 Then
            String1 = String1 + "ENABLE);"
        Else
            String1 = String1 + "DISABLE);"
        End If
        String1 = String1 + "//使能或者失能指定的SPI SS输出" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_StructInit ---------------------------------
    '布局
    Public Sub Layout_SPI_StructInit()
        ' The form shows only the prototype and return label, since the routine's only argument is
        ' the structure pointer.
        Name = New Label
        Name.Text = "void  SPI_StructInit (SPI_InitTypeDef *SPI_InitStruct) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：把SPI_InitStruct中的每一个参数按缺省值填入"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_StructInit()
        Dim String1 As String
        ' Reads no controls. This text has no trailing C comment and no CR LF of its own, so the
        ' single CR LF appended below ends the line without the blank separator line the other
        ' generators leave.
        String1 = "SPI_InitTypeDef SPI_InitStructure;" + Chr(13) + Chr(10) +
                    "SPI_StructInit(&SPI_InitStructure);"
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


    '-------------------------- SPI_TransmitCRC ---------------------------------
    '布局
    Public Sub Layout_SPI_TransmitCRC()
        ' Builds the CRC transmit form with only the peripheral selector.
        Name = New Label
        Name.Text = "void  SPI_TransmitCRC (SPI_TypeDef *SPIx) " & Chr(13) & Chr(10) + Chr(13) + Chr(10) & "描述：发送SPI CRC值"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择SPI"
        MainForm.Panel1.Controls.Add(Group1)
        ' 1_1 选择SPI
        RadioBtn1 = New RadioButton
        RadioBtn1.Checked = True
        RadioBtn1.Text = "SPI1"
        RadioBtn1.Location = New Point(6, 20)
        RadioBtn1.AutoSize = True
        RadioBtn2 = New RadioButton
        RadioBtn2.Text = "SPI2"
        RadioBtn2.Location = New Point(100, 20)
        RadioBtn2.AutoSize = True
        RadioBtn3 = New RadioButton
        RadioBtn3.Text = "SPI3"
        RadioBtn3.Location = New Point(200, 20)
        RadioBtn3.AutoSize = True
        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)
        Group1.Controls.Add(RadioBtn3)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    '生成
    Public Sub Creat_SPI_TransmitCRC()
        Dim String1 As String
        ' The call has a single argument, so the peripheral name is followed directly by ");", for
        ' example "SPI_TransmitCRC(SPI2);".
        String1 = "SPI_TransmitCRC("
        If RadioBtn1.Checked = True Then
            String1 = String1 + "SPI1);"
        ElseIf RadioBtn2.Checked = True Then
            String1 = String1 + "SPI2);"
        Else
            String1 = String1 + "SPI3);"
        End If
        String1 = String1 + "//发送SPI CRC值" + Chr(13) + Chr(10)
        MainForm.TextBox1.Text = MainForm.TextBox1.Text + String1 + Chr(13) + Chr(10)
    End Sub


End Module

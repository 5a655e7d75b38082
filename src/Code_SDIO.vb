''' <summary>
''' Builds, for each call of the SDIO peripheral library, a small parameter form on MainForm.Panel1
''' and a generator that turns the chosen values into a C source snippet appended to
''' MainForm.TextBox1. Every call has a Layout_ method and a Creat_ method. The Layout_ method
''' creates fresh controls, stores them in the shared module-level fields and adds them to the
''' panel. The Creat_ method reads those same fields back and builds the text. Because all calls
''' share one set of fields, a Creat_ method reflects its own form only if its own Layout_ method
''' ran last; otherwise it reads whatever controls another layout left in the fields.
''' </summary>
Module Code_SDIO

#Region "SDIO 1"

#Region "SDIO_CEATAITCmd"
    '********************************************************************************************************** 
    '函数规格说明: SDIO_CEATAITCmd
    '函数声明：    void  SDIO_CEATAITCmd (FunctionalState NewState)
    '功能描述:     Enables or disables the CE-ATA interrupt. 
    '输入参数1：   NewState 
    '返回值: 无
    '********************************************************************************************************** 
    Private Name As New Label
    ''' <summary>
    ''' Holds the label that shows the C return value; every Layout_ method places a new one at (10,
    ''' 300), below the lowest group box used here, which ends at y = 230.
    ''' </summary>
    Private Return_Text As New Label
    ''' <summary>
    ''' Label fields are numbered by position in a form, not by meaning: Label1 captions
    ''' SDIO_DataTimeOut in the data-path form, SDIO_ClockEdge in the init form and SDIO_Argument in
    ''' the command form, and each layout replaces the instance.
    ''' </summary>
    Private Label1 As New Label
    Private Label2 As New Label
    Private Label3 As New Label
    Private Label4 As New Label
    Private Label5 As New Label
    Private Label6 As New Label
    Private Label7 As New Label
    Private Label8 As New Label
    Private Label9 As New Label
    Private Label10 As New Label
    Private Label11 As New Label
    Private Label12 As New Label
    Private Label13 As New Label
    ''' <summary>
    ''' Group1 is the single-argument box at (10, 90), sized 270 x 50. Group2 is either the
    ''' full-width 530 x 140 box for a struct's members or, in the interrupt-config form, the box
    ''' for the second argument.
    ''' </summary>
    Private Group1 As New GroupBox
    Private Group2 As New GroupBox
    Private Group3 As New GroupBox
    Private Group4 As New GroupBox
    Private RadioBtn1 As New RadioButton
    Private RadioBtn2 As New RadioButton
    ''' <summary>
    ''' Holds the first or only enumerated argument of a single-parameter call; every one-argument
    ''' Creat_ method except Creat_SDIO_WriteData builds its call from this control's Text.
    ''' </summary>
    Private ComboBox_Name As New ComboBox
    ''' <summary>
    ''' ComboBox1 to ComboBox6 carry struct members in the struct forms, and ComboBox1 also carries
    ''' the second argument in the interrupt-config form, so the same field means different things
    ''' depending on which layout ran last.
    ''' </summary>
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
    Private ComboBox11 As New ComboBox
    Private ComboBox12 As New ComboBox
    Private ComboBox13 As New ComboBox
    ''' <summary>
    ''' The module's own TextBox1 and TextBox2 are input boxes inside a form and are distinct from
    ''' MainForm.TextBox1, which is the output area every Creat_ method appends to.
    ''' </summary>
    Private TextBox1 As New TextBox
    Private TextBox2 As New TextBox
    Private TextBox3 As New TextBox
    Private TextBox4 As New TextBox
    Private TextBox5 As New TextBox
    Private TextBox6 As New TextBox


    ''' <summary>
    ''' Shows the signature and description, then one box with an ENABLE/DISABLE list. Assigning a
    ''' new Label to Name only replaces the field reference, so controls added by an earlier layout
    ''' stay in Panel1.Controls unless they were removed before this call.
    ''' </summary>
    Public Sub Layout_SDIO_CEATAITCmd()
        Name = New Label()
        ' The signature and the description are separated by two line breaks, and the fixed 530 x
        ' 80 size gives room for wrapped text; every header in the module uses the same layout.
        Name.Text = "void  SDIO_CEATAITCmd (FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：Enables or disables the CE-ATA interrupt. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：new state of CE-ATA interrupt" '参数1
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("ENABLE")
        ComboBox_Name.Items.Add("DISABLE")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ' Preselecting index 0 sets Text to "ENABLE", so Creat_SDIO_CEATAITCmd produces a complete
        ' call even if the user never touches the list.
        ComboBox_Name.SelectedIndex = 0
        ' Uses the shared colour from Select_Layout.My_Color, which every editable input in the
        ' module also uses, so editable fields look alike across forms.
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        ' Replaces the field with a new label; the Creat_ method never reads Return_Text, so the
        ' return description is shown only and never reaches the generated code.
        Return_Text = New Label
        Return_Text.Text = "返回值：None"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Builds the call text from ComboBox_Name.Text. For example, with DISABLE chosen, r becomes
    ''' "SDIO_CEATAITCmd(DISABLE);//Enables or disables the CE-ATA interrupt. " followed by a line
    ''' break.
    ''' </summary>
    Public Sub Creat_SDIO_CEATAITCmd()
        Dim r As String
        r = "SDIO_CEATAITCmd("
        ' The combo's Text is copied as-is; with the default DropDown style the user can also
        ' type, so typed text not in the list goes into the output unchanged.
        r = r + ComboBox_Name.Text + ");"
        r = r + "//Enables or disables the CE-ATA interrupt. " & vbCrLf
        ' Reassigns the whole output text with r appended; r already ends in vbCrLf, so the extra
        ' vbCrLf leaves a blank line between successive snippets.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
        Return
    End Sub
#End Region

#Region "SDIO_ClearFlag"
    ''' <summary>
    ''' Offers 13 flags, leaving out the CMDACT, TXACT, RXACT, FIFO and DAVL entries that the
    ''' flag-status form lists, so only those 13 names can be picked here.
    ''' </summary>
    Public Sub Layout_SDIO_ClearFlag()
        Name = New Label()
        Name.Text = "void  SDIO_ClearFlag (uint32_t SDIO_FLAG) " & vbCrLf & vbCrLf & "描述：Clears the SDIO's pending flags.  "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        ' Same position and size as every other single-argument box, so consecutive layouts
        ' overlap exactly when the panel is not cleared first.
        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：specifies the flag to clear" '参数1
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("SDIO_FLAG_CCRCFAIL")
        ComboBox_Name.Items.Add("SDIO_FLAG_DCRCFAIL")
        ComboBox_Name.Items.Add("SDIO_FLAG_CTIMEOUT")
        ComboBox_Name.Items.Add("SDIO_FLAG_DTIMEOUT")
        ComboBox_Name.Items.Add("SDIO_FLAG_TXUNDERR")
        ComboBox_Name.Items.Add("SDIO_FLAG_RXOVERR")
        ComboBox_Name.Items.Add("SDIO_FLAG_CMDREND")
        ComboBox_Name.Items.Add("SDIO_FLAG_CMDSENT")
        ComboBox_Name.Items.Add("SDIO_FLAG_DATAEND")
        ComboBox_Name.Items.Add("SDIO_FLAG_STBITERR")
        ComboBox_Name.Items.Add("SDIO_FLAG_DBCKEND")
        ComboBox_Name.Items.Add("SDIO_FLAG_SDIOIT")
        ComboBox_Name.Items.Add("SDIO_FLAG_CEATAEND")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ' Index 0 selects SDIO_FLAG_CCRCFAIL, so that is the flag the generated call clears unless
        ' the user picks another.
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：None"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' With the default choice it appends "SDIO_ClearFlag(SDIO_FLAG_CCRCFAIL);//Clears the SDIO's
    ''' pending flags. " and a blank line; only one flag name is ever emitted per call.
    ''' </summary>
    Public Sub Creat_SDIO_ClearFlag()
        Dim r As String
        r = "SDIO_ClearFlag("
        r = r + ComboBox_Name.Text + ");"
        r = r + "//Clears the SDIO's pending flags. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_ClearITPendingBit"
    ''' <summary>
    ''' Lists 12 interrupt sources, fewer than the 24 in the interrupt-status and interrupt-config
    ''' forms, so sources absent here cannot be chosen for clearing.
    ''' </summary>
    Public Sub Layout_SDIO_ClearITPendingBit()
        Name = New Label()
        Name.Text = "void  SDIO_ClearITPendingBit (uint32_t SDIO_IT) " & vbCrLf & vbCrLf & "描述：Clears the SDIO's interrupt pending bits. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        ' The box is 350 wide rather than 270 to fit its longer caption, while the list inside
        ' keeps the usual 258 width.
        Group1.Size = New Size(350, 50)
        Group1.Text = "参数1：specifies the interrupt pending bit to clear" '参数1
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("SDIO_IT_CCRCFAIL")
        ComboBox_Name.Items.Add("SDIO_IT_DCRCFAIL")
        ComboBox_Name.Items.Add("SDIO_IT_CTIMEOUT")
        ComboBox_Name.Items.Add("SDIO_IT_DTIMEOUT")
        ComboBox_Name.Items.Add("SDIO_IT_TXUNDERR")
        ComboBox_Name.Items.Add("SDIO_IT_RXOVERR")
        ComboBox_Name.Items.Add("SDIO_IT_CMDREND")
        ComboBox_Name.Items.Add("SDIO_IT_CMDSENT")
        ComboBox_Name.Items.Add("SDIO_IT_DATAEND")
        ComboBox_Name.Items.Add("SDIO_IT_STBITERR")
        ComboBox_Name.Items.Add("SDIO_IT_SDIOIT")
        ComboBox_Name.Items.Add("SDIO_IT_CEATAEND")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：None"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits one call with the chosen source, for example
    ''' "SDIO_ClearITPendingBit(SDIO_IT_CCRCFAIL);" with its comment, then a blank line.
    ''' </summary>
    Public Sub Creat_SDIO_ClearITPendingBit()
        Dim r As String
        r = "SDIO_ClearITPendingBit("
        r = r + ComboBox_Name.Text + ");"
        r = r + "//Clears the SDIO's interrupt pending bits. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_ClockCmd"
    ''' <summary>
    ''' Same single ENABLE/DISABLE form as the CE-ATA interrupt one; only the header and group
    ''' caption differ.
    ''' </summary>
    Public Sub Layout_SDIO_ClockCmd()
        Name = New Label()
        Name.Text = "void  SDIO_ClockCmd (FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：Enables or disables the SDIO Clock. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：new state of the SDIO Clock" '参数1
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("ENABLE")
        ComboBox_Name.Items.Add("DISABLE")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：None"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Reads ComboBox_Name, so it reflects this form only if Layout_SDIO_ClockCmd was the last
    ''' layout to assign that field.
    ''' </summary>
    Public Sub Creat_SDIO_ClockCmd()
        Dim r As String
        r = "SDIO_ClockCmd("
        r = r + ComboBox_Name.Text + ");"
        r = r + "//Enables or disables the SDIO Clock. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_CmdStructInit"
    ''' <summary>
    ''' Builds only a header and the return label; no input controls are created because the
    ''' generated snippet has no user-set values.
    ''' </summary>
    Public Sub Layout_SDIO_CmdStructInit()
        Name = New Label()
        Name.Text = "void  SDIO_CmdStructInit (SDIO_CmdInitTypeDef *SDIO_CmdInitStruct) " & vbCrLf & vbCrLf & "描述：Fills each SDIO_CmdInitStruct member with its default value. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：None"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Uses no form fields, so its output does not depend on which layout ran last; it always emits
    ''' a declaration of SDIO_CmdInitStruct and a call passing its address.
    ''' </summary>
    Public Sub Creat_SDIO_CmdStructInit()
        Dim r As String
        r = "SDIO_CmdInitTypeDef SDIO_CmdInitStruct;" & vbCrLf &
            "SDIO_CmdStructInit(&SDIO_CmdInitStruct);"
        ' The call line has no trailing line break, so the // comment lands on the same line as
        ' the call, as in every other generator here.
        r = r + "//Fills each SDIO_CmdInitStruct member with its default value. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_CommandCompletionCmd"
    ''' <summary>
    ''' One ENABLE/DISABLE box for the command completion signal, built the same way as the other
    ''' FunctionalState forms.
    ''' </summary>
    Public Sub Layout_SDIO_CommandCompletionCmd()
        Name = New Label()
        Name.Text = "void  SDIO_CommandCompletionCmd (FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：Enables or disables the command completion signal. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：new state of command completion signal" '参数1
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("ENABLE")
        ComboBox_Name.Items.Add("DISABLE")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：None"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Produces, for example, "SDIO_CommandCompletionCmd(ENABLE);//Enables or disables the command
    ''' completion signal.  " followed by a blank line.
    ''' </summary>
    Public Sub Creat_SDIO_CommandCompletionCmd()
        Dim r As String
        r = "SDIO_CommandCompletionCmd("
        r = r + ComboBox_Name.Text + ");"
        r = r + "//Enables or disables the command completion signal.  " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_DataConfig"
    ''' <summary>
    ''' Lays out the six data-path members in Group2, on rows at y = 20, 50 and 80, each with a
    ''' caption label on the left and an input on the right.
    ''' </summary>
    Public Sub Layout_SDIO_DataConfig()
        Name = New Label()
        Name.Text = "void  SDIO_DataConfig (SDIO_DataInitTypeDef *SDIO_DataInitStruct) " & vbCrLf & vbCrLf & "描述：Initializes the SDIO data path according to the specified parameters in the SDIO_DataInitStruct. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 90)
        Group2.Size = New Size(530, 140)
        Group2.Text = "参数1：configuration information" '参数1
        MainForm.Panel1.Controls.Add(Group2)

        Label1 = New Label
        Label1.Text = "SDIO_DataTimeOut:"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)
        ' The timeout is free text whose default "0x000000FF" is copied into the output unparsed,
        ' so any C expression typed here, hex or decimal, appears verbatim.
        TextBox1 = New TextBox
        TextBox1.Text = "0x000000FF"
        TextBox1.Location = New Point(120, 20)
        TextBox1.Width = 100
        TextBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(TextBox1)

        Label2 = New Label
        Label2.Text = "SDIO_DataLength:"
        Label2.Location = New Point(250, 23)
        Label2.AutoSize = True
        Group2.Controls.Add(Label2)
        ' The data length is likewise unvalidated text with the same default;
        ' Creat_SDIO_DataConfig reads it from TextBox2.
        TextBox2 = New TextBox
        TextBox2.Text = "0x000000FF"
        TextBox2.Location = New Point(360, 20)
        TextBox2.Width = 100
        TextBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(TextBox2)

        Label3 = New Label
        Label3.Text = "SDIO_DataBlockSize:"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)
        ' Offers 15 block sizes, the powers of two from 1 (2^0) to 16384 (2^14) bytes; index 0
        ' preselects the 1-byte size.
        ComboBox3 = New ComboBox
        ComboBox3.Items.Add("SDIO_DataBlockSize_1b")
        ComboBox3.Items.Add("SDIO_DataBlockSize_2b")
        ComboBox3.Items.Add("SDIO_DataBlockSize_4b")
        ComboBox3.Items.Add("SDIO_DataBlockSize_8b")
        ComboBox3.Items.Add("SDIO_DataBlockSize_16b")
        ComboBox3.Items.Add("SDIO_DataBlockSize_32b")
        ComboBox3.Items.Add("SDIO_DataBlockSize_64b")
        ComboBox3.Items.Add("SDIO_DataBlockSize_128b")
        ComboBox3.Items.Add("SDIO_DataBlockSize_256b")
        ComboBox3.Items.Add("SDIO_DataBlockSize_512b")
        ComboBox3.Items.Add("SDIO_DataBlockSize_1024b")
        ComboBox3.Items.Add("SDIO_DataBlockSize_2048b")
        ComboBox3.Items.Add("SDIO_DataBlockSize_4096b")
        ComboBox3.Items.Add("SDIO_DataBlockSize_8192b")
        ComboBox3.Items.Add("SDIO_DataBlockSize_16384b")
        ComboBox3.Location = New Point(130, 50)
        ComboBox3.Size = New Size(170, 20)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox3)

        Label4 = New Label
        Label4.Text = "SDIO_TransferDir:"
        Label4.Location = New Point(300, 53)
        Label4.AutoSize = True
        Group2.Controls.Add(Label4)
        ComboBox4 = New ComboBox
        ComboBox4.Items.Add("SDIO_TransferDir_ToCard")
        ComboBox4.Items.Add("SDIO_TransferDir_ToSDIO")
        ComboBox4.Location = New Point(410, 50)
        ComboBox4.Size = New Size(120, 40)
        ' The drop-down list is 180 wide while the box is only 120, so the longer direction names
        ' stay readable when the list is open.
        ComboBox4.DropDownWidth = 180
        ComboBox4.SelectedIndex = 0
        ComboBox4.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox4)

        Label5 = New Label
        Label5.Text = "SDIO_TransferMode:"
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group2.Controls.Add(Label5)
        ComboBox5 = New ComboBox
        ComboBox5.Items.Add("SDIO_TransferMode_Block")
        ComboBox5.Items.Add("SDIO_TransferMode_Stream")
        ComboBox5.Location = New Point(120, 80)
        ComboBox5.Size = New Size(170, 20)
        ComboBox5.SelectedIndex = 0
        ComboBox5.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox5)

        Label6 = New Label
        Label6.Text = "SDIO_DPSM:"
        Label6.Location = New Point(300, 83)
        Label6.AutoSize = True
        Group2.Controls.Add(Label6)
        ComboBox6 = New ComboBox
        ComboBox6.Items.Add("SDIO_DPSM_Disable")
        ComboBox6.Items.Add("SDIO_DPSM_Enable")
        ComboBox6.Location = New Point(360, 80)
        ComboBox6.Size = New Size(170, 20)
        ComboBox6.SelectedIndex = 0
        ComboBox6.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox6)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        ' Unlike the single-argument forms, the return label here has a fixed 530 x 30 size
        ' instead of AutoSize.
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub
    ''' <summary>
    ''' Emits a struct declaration, six member assignments in form order and the call. With the
    ''' defaults, the first assignment is "SDIO_DataInitStructure.SDIO_DataTimeOut = 0x000000FF;"
    ''' and the call is "SDIO_DataConfig(&amp;SDIO_DataInitStructure);".
    ''' </summary>
    Public Sub Creat_SDIO_DataConfig()
        Dim r As String
        ' The variable name matches the one Creat_SDIO_DataStructInit emits, so the two snippets
        ' refer to the same variable, but running both appends two declarations of that name.
        r = "SDIO_DataInitTypeDef SDIO_DataInitStructure;"
        ' Each member line starts with vbCrLf, so the declaration and every assignment end up on
        ' separate lines with no trailing break before the next.
        r = r + vbCrLf + "SDIO_DataInitStructure.SDIO_DataTimeOut = "
        r = r + TextBox1.Text + ";"
        r = r + vbCrLf + "SDIO_DataInitStructure.SDIO_DataLength = "
        r = r + TextBox2.Text + ";"
        r = r + vbCrLf + "SDIO_DataInitStructure.SDIO_DataBlockSize = "
        r = r + ComboBox3.Text + ";"
        r = r + vbCrLf + "SDIO_DataInitStructure.SDIO_TransferDir = "
        r = r + ComboBox4.Text + ";"
        r = r + vbCrLf + "SDIO_DataInitStructure.SDIO_TransferMode = "
        r = r + ComboBox5.Text + ";"
        r = r + vbCrLf + "SDIO_DataInitStructure.SDIO_DPSM = "
        r = r + ComboBox6.Text + ";"
        ' The call is the last line, and the appended // comment follows it on the same line.
        r = r + vbCrLf + "SDIO_DataConfig(&SDIO_DataInitStructure);"
        r = r + "//Initializes the SDIO data path according to the specified parameters in the SDIO_DataInitStruct. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_DataStructInit"
    ''' <summary>
    ''' No inputs, since the struct-init snippet needs no values; only the header and return label
    ''' are created.
    ''' </summary>
    Public Sub Layout_SDIO_DataStructInit()
        Name = New Label()
        Name.Text = "void  SDIO_DataStructInit (SDIO_DataInitTypeDef *SDIO_DataInitStruct) " & vbCrLf & vbCrLf & "描述：Fills each SDIO_DataInitStruct member with its default value. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits the declaration followed by the init call, independent of any form controls, so it can
    ''' run after any layout.
    ''' </summary>
    Public Sub Creat_SDIO_DataStructInit()
        Dim r As String
        r = "SDIO_DataInitTypeDef SDIO_DataInitStructure;"
        r = r + vbCrLf + "SDIO_DataStructInit(&SDIO_DataInitStructure);"
        r = r + "//Fills each SDIO_DataInitStruct member with its default value. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_DeInit"
    ''' <summary>
    ''' The deinit call takes no arguments, so the form is just the header and the return label.
    ''' </summary>
    Public Sub Layout_SDIO_DeInit()
        Name = New Label()
        Name.Text = "void  SDIO_DeInit (void) " & vbCrLf & vbCrLf & "描述：Deinitializes the SDIO peripheral registers to their default reset values. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Always emits the same fixed text, "SDIO_DeInit();" with its comment, whatever the form
    ''' fields hold.
    ''' </summary>
    Public Sub Creat_SDIO_DeInit()
        Dim r As String
        r = "SDIO_DeInit();"
        r = r + "//Deinitializes the SDIO peripheral registers to their default reset values. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_DMACmd"
    ''' <summary>
    ''' ENABLE/DISABLE selection for the DMA request, using the shared single-argument box and list
    ''' fields.
    ''' </summary>
    Public Sub Layout_SDIO_DMACmd()
        Name = New Label()
        Name.Text = "void  SDIO_DMACmd (FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：Enables or disables the SDIO DMA request.  "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：new state" '参数1
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("ENABLE")
        ComboBox_Name.Items.Add("DISABLE")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：None"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Appends "SDIO_DMACmd(" plus the chosen state and ");", for example "SDIO_DMACmd(ENABLE);",
    ''' followed by the comment and a blank line.
    ''' </summary>
    Public Sub Creat_SDIO_DMACmd()
        Dim r As String
        r = "SDIO_DMACmd("
        r = r + ComboBox_Name.Text + ");"
        r = r + "//Enables or disables the SDIO DMA request.  " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_GetCommandResponse"
    ''' <summary>
    ''' A getter with no arguments: the form only shows the signature and a description of what the
    ''' call returns.
    ''' </summary>
    Public Sub Layout_SDIO_GetCommandResponse()
        Name = New Label()
        Name.Text = "uint8_t  SDIO_GetCommandResponse (void)  " & vbCrLf & vbCrLf & "描述：Returns command index of last command for which response received. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：Returns the command index of the last command response received.  "
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Each getter snippet declares its own result variable before assigning the call's result;
    ''' several getters reuse the name val, so pasting two of them into one C scope repeats a
    ''' declaration.
    ''' </summary>
    Public Sub Creat_SDIO_GetCommandResponse()
        Dim r As String
        r = "uint32_t val;" & vbCrLf & "val = SDIO_GetCommandResponse();"
        r = r + "//EReturns command index of last command for which response received. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_GetDataCounter"
    ''' <summary>
    ''' Same no-argument getter form, here for the remaining byte count of the data transfer.
    ''' </summary>
    Public Sub Layout_SDIO_GetDataCounter()
        Name = New Label()
        Name.Text = "uint32_t  SDIO_GetDataCounter (void) " & vbCrLf & vbCrLf & "描述：Returns number of remaining data bytes to be transferred. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：Number of remaining data bytes to be transferred  "
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits "uint32_t val;" and "val = SDIO_GetDataCounter();" on two lines, with the comment on
    ''' the second.
    ''' </summary>
    Public Sub Creat_SDIO_GetDataCounter()
        Dim r As String
        r = "uint32_t val;" & vbCrLf & "val = SDIO_GetDataCounter();"
        r = r + "//Returns number of remaining data bytes to be transferred. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_GetFIFOCount"
    ''' <summary>
    ''' No-argument getter form for the FIFO word count.
    ''' </summary>
    Public Sub Layout_SDIO_GetFIFOCount()
        Name = New Label()
        Name.Text = "uint32_t  SDIO_GetFIFOCount (void) " & vbCrLf & vbCrLf & "描述：Returns the number of words left to be written to or read from FIFO. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：Remaining number of words.  "
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Same two-line pattern as the other getters, using val as the result name.
    ''' </summary>
    Public Sub Creat_SDIO_GetFIFOCount()
        Dim r As String
        r = "uint32_t val;" & vbCrLf & "val = SDIO_GetFIFOCount();"
        r = r + "//Returns the number of words left to be written to or read from FIFO. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_GetFlagStatus"
    ''' <summary>
    ''' Offers all 24 flags, including the activity and FIFO-state flags that the clear-flag form
    ''' omits, because here the flag is only read, not cleared.
    ''' </summary>
    Public Sub Layout_SDIO_GetFlagStatus()
        Name = New Label()
        Name.Text = "FlagStatus  SDIO_GetFlagStatus (uint32_t SDIO_FLAG) " & vbCrLf & vbCrLf & "描述：Checks whether the specified SDIO flag is set or not. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：specifies the flag to check" '参数1
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("SDIO_FLAG_CCRCFAIL")
        ComboBox_Name.Items.Add("SDIO_FLAG_DCRCFAIL")
        ComboBox_Name.Items.Add("SDIO_FLAG_CTIMEOUT")
        ComboBox_Name.Items.Add("SDIO_FLAG_DTIMEOUT")
        ComboBox_Name.Items.Add("SDIO_FLAG_TXUNDERR")
        ComboBox_Name.Items.Add("SDIO_FLAG_RXOVERR")
        ComboBox_Name.Items.Add("SDIO_FLAG_CMDREND")
        ComboBox_Name.Items.Add("SDIO_FLAG_CMDSENT")
        ComboBox_Name.Items.Add("SDIO_FLAG_DATAEND")
        ComboBox_Name.Items.Add("SDIO_FLAG_STBITERR")
        ComboBox_Name.Items.Add("SDIO_FLAG_DBCKEND")
        ComboBox_Name.Items.Add("SDIO_FLAG_CMDACT")
        ComboBox_Name.Items.Add("SDIO_FLAG_TXACT")
        ComboBox_Name.Items.Add("SDIO_FLAG_RXACT")
        ComboBox_Name.Items.Add("SDIO_FLAG_TXFIFOHE")
        ComboBox_Name.Items.Add("SDIO_FLAG_RXFIFOHF")
        ComboBox_Name.Items.Add("SDIO_FLAG_TXFIFOF")
        ComboBox_Name.Items.Add("SDIO_FLAG_RXFIFOF")
        ComboBox_Name.Items.Add("SDIO_FLAG_TXFIFOE")
        ComboBox_Name.Items.Add("SDIO_FLAG_RXFIFOE")
        ComboBox_Name.Items.Add("SDIO_FLAG_TXDAVL")
        ComboBox_Name.Items.Add("SDIO_FLAG_RXDAVL")
        ComboBox_Name.Items.Add("SDIO_FLAG_SDIOIT")
        ComboBox_Name.Items.Add("SDIO_FLAG_CEATAEND")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：The new state of SDIO_FLAG (SET or RESET).  "
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub
    ''' <summary>
    ''' Declares a FlagStatus named Status and assigns the call's result, for example "Status =
    ''' SDIO_GetFlagStatus(SDIO_FLAG_CCRCFAIL);".
    ''' </summary>
    Public Sub Creat_SDIO_GetFlagStatus()
        Dim r As String
        r = "FlagStatus Status;" & vbCrLf & "Status = SDIO_GetFlagStatus("
        r = r + ComboBox_Name.Text + ");"
        r = r + "//Checks whether the specified SDIO flag is set or not. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub

#End Region

#Region "SDIO_GetITStatus"
    ''' <summary>
    ''' Offers 24 interrupt sources, the same set as the interrupt-config form.
    ''' </summary>
    Public Sub Layout_SDIO_GetITStatus()
        Name = New Label()
        Name.Text = "ITStatus  SDIO_GetITStatus (uint32_t SDIO_IT) " & vbCrLf & vbCrLf & "描述：Checks whether the specified SDIO interrupt has occurred or not. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：SDIO interrupt source" '参数1
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("SDIO_IT_CCRCFAIL")
        ComboBox_Name.Items.Add("SDIO_IT_DCRCFAIL")
        ComboBox_Name.Items.Add("SDIO_IT_CTIMEOUT")
        ComboBox_Name.Items.Add("SDIO_IT_DTIMEOUT")
        ComboBox_Name.Items.Add("SDIO_IT_TXUNDERR")
        ComboBox_Name.Items.Add("SDIO_IT_RXOVERR")
        ComboBox_Name.Items.Add("SDIO_IT_CMDREND")
        ComboBox_Name.Items.Add("SDIO_IT_CMDSENT")
        ComboBox_Name.Items.Add("SDIO_IT_DATAEND")
        ComboBox_Name.Items.Add("SDIO_IT_STBITERR")
        ComboBox_Name.Items.Add("SDIO_IT_DBCKEND")
        ComboBox_Name.Items.Add("SDIO_IT_CMDACT")
        ComboBox_Name.Items.Add("SDIO_IT_TXACT")
        ComboBox_Name.Items.Add("SDIO_IT_RXACT")
        ComboBox_Name.Items.Add("SDIO_IT_TXFIFOHE")
        ComboBox_Name.Items.Add("SDIO_IT_RXFIFOHF")
        ComboBox_Name.Items.Add("SDIO_IT_TXFIFOF")
        ComboBox_Name.Items.Add("SDIO_IT_RXFIFOF")
        ComboBox_Name.Items.Add("SDIO_IT_TXFIFOE")
        ComboBox_Name.Items.Add("SDIO_IT_RXFIFOE")
        ComboBox_Name.Items.Add("SDIO_IT_TXDAVL")
        ComboBox_Name.Items.Add("SDIO_IT_RXDAVL")
        ComboBox_Name.Items.Add("SDIO_IT_SDIOIT")
        ComboBox_Name.Items.Add("SDIO_IT_CEATAEND")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：The new state of SDIO_IT (SET or RESET).  "
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Declares an ITStatus named Status and assigns the call on the chosen source; the name Status
    ''' is also used by the flag-status and power-state snippets.
    ''' </summary>
    Public Sub Creat_SDIO_GetITStatus()
        Dim r As String
        r = "ITStatus Status;" & vbCrLf & "Status = SDIO_GetITStatus("
        r = r + ComboBox_Name.Text + ");"
        r = r + "//Checks whether the specified SDIO interrupt has occurred or not.  " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_GetPowerState"
    ''' <summary>
    ''' No-argument getter form for the controller's power status.
    ''' </summary>
    Public Sub Layout_SDIO_GetPowerState()
        Name = New Label()
        Name.Text = "uint32_t  SDIO_GetPowerState (void) " & vbCrLf & vbCrLf & "描述：Gets the power status of the controller. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：Power status of the controller"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits "uint32_t Status;" and "Status = SDIO_GetPowerState();" with the comment on the second
    ''' line.
    ''' </summary>
    Public Sub Creat_SDIO_GetPowerState()
        Dim r As String
        r = "uint32_t Status;" & vbCrLf & "Status = SDIO_GetPowerState();"
        r = r + "//Gets the power status of the controller. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_GetResponse"
    ''' <summary>
    ''' Lets the user pick one of four response registers, SDIO_RESP1 to SDIO_RESP4, with RESP1
    ''' preselected.
    ''' </summary>
    Public Sub Layout_SDIO_GetResponse()
        Name = New Label()
        Name.Text = "uint32_t  SDIO_GetResponse (uint32_t SDIO_RESP) " & vbCrLf & vbCrLf & "描述：Returns response received from the card for the last command.  "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：SDIO response register" '参数1
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("SDIO_RESP1")
        ComboBox_Name.Items.Add("SDIO_RESP2")
        ComboBox_Name.Items.Add("SDIO_RESP3")
        ComboBox_Name.Items.Add("SDIO_RESP4")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：The Corresponding response register value."
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits a val declaration and "val = SDIO_GetResponse(" with the chosen register name and
    ''' ");".
    ''' </summary>
    Public Sub Creat_SDIO_GetResponse()
        Dim r As String
        r = "uint32_t val;" & vbCrLf & "val = SDIO_GetResponse("
        r = r + ComboBox_Name.Text + ");"
        r = r + "//Returns response received from the card for the last command." & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_Init"
    ''' <summary>
    ''' Lays out six init members in Group2: five enumerated lists on three rows, and the clock
    ''' divider as a text box on a fourth row at y = 110.
    ''' </summary>
    Public Sub Layout_SDIO_Init()
        Name = New Label()
        Name.Text = "void  SDIO_Init (SDIO_InitTypeDef *SDIO_InitStruct) " & vbCrLf & vbCrLf & "描述：Initializes the SDIO peripheral according to the specified parameters in the SDIO_InitStruct. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 90)
        Group2.Size = New Size(530, 140)
        Group2.Text = "参数1：configuration information" '参数1
        MainForm.Panel1.Controls.Add(Group2)

        Label1 = New Label
        Label1.Text = "SDIO_ClockEdge:"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)
        ' ComboBox1 holds the clock edge here, while in the interrupt-config form the same field
        ' holds ENABLE/DISABLE, so running the wrong generator would emit that field's other
        ' meaning.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("SDIO_ClockEdge_Rising")
        ComboBox1.Items.Add("SDIO_ClockEdge_Falling")
        ComboBox1.Location = New Point(110, 20)
        ComboBox1.Size = New Size(170, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Label2 = New Label
        Label2.Text = "SDIO_ClockBypass:"
        Label2.Location = New Point(250, 23)
        Label2.AutoSize = True
        Group2.Controls.Add(Label2)
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("SDIO_ClockBypass_Disable")
        ComboBox2.Items.Add("SDIO_ClockBypass_Enable")
        ComboBox2.Location = New Point(360, 20)
        ComboBox2.Size = New Size(170, 20)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox2)

        Label3 = New Label
        Label3.Text = "SDIO_ClockPowerSave:"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)
        ComboBox3 = New ComboBox
        ComboBox3.Items.Add("SDIO_ClockPowerSave_Disable")
        ComboBox3.Items.Add("SDIO_ClockPowerSave_Enable")
        ComboBox3.Location = New Point(130, 50)
        ComboBox3.Size = New Size(170, 20)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox3)

        Label4 = New Label
        Label4.Text = "SDIO_BusWide:"
        Label4.Location = New Point(300, 53)
        Label4.AutoSize = True
        Group2.Controls.Add(Label4)
        ComboBox4 = New ComboBox
        ComboBox4.Items.Add("SDIO_BusWide_1b")
        ComboBox4.Items.Add("SDIO_BusWide_4b")
        ComboBox4.Items.Add("SDIO_BusWide_8b")
        ComboBox4.Location = New Point(390, 50)
        ComboBox4.Size = New Size(120, 40)
        ComboBox4.SelectedIndex = 0
        ComboBox4.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox4)

        Label5 = New Label
        Label5.Text = "SDIO_HardwareFlowControl:"
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group2.Controls.Add(Label5)
        ' The widest list in the form, 200 wide, starting at x = 170 to clear its long caption.
        ComboBox5 = New ComboBox
        ComboBox5.Items.Add("SDIO_HardwareFlowControl_Disable")
        ComboBox5.Items.Add("SDIO_HardwareFlowControl_Enable")
        ComboBox5.Location = New Point(170, 80)
        ComboBox5.Size = New Size(200, 20)
        ComboBox5.SelectedIndex = 0
        ComboBox5.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox5)

        Label6 = New Label
        Label6.Text = "SDIO_ClockDiv:"
        Label6.Location = New Point(6, 113)
        Label6.AutoSize = True
        Group2.Controls.Add(Label6)
        ' The divider default "0x00" is copied into the output as typed, without range checks.
        TextBox1 = New TextBox
        TextBox1.Text = "0x00"
        TextBox1.Location = New Point(110, 110)
        TextBox1.Width = 50
        TextBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(TextBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub
    ''' <summary>
    ''' Emits the struct declaration, six assignments in form order and the init call. With the
    ''' defaults, the clock-edge line is "SDIO_InitStructure.SDIO_ClockEdge =
    ''' SDIO_ClockEdge_Rising;" and the divider line is "SDIO_InitStructure.SDIO_ClockDiv = 0x00;".
    ''' </summary>
    Public Sub Creat_SDIO_Init()
        Dim r As String
        r = "SDIO_InitTypeDef SDIO_InitStructure;"
        r = r + vbCrLf + "SDIO_InitStructure.SDIO_ClockEdge = "
        r = r + ComboBox1.Text + ";"
        r = r + vbCrLf + "SDIO_InitStructure.SDIO_ClockBypass = "
        r = r + ComboBox2.Text + ";"
        r = r + vbCrLf + "SDIO_InitStructure.SDIO_ClockPowerSave = "
        r = r + ComboBox3.Text + ";"
        r = r + vbCrLf + "SDIO_InitStructure.SDIO_BusWide = "
        r = r + ComboBox4.Text + ";"
        r = r + vbCrLf + "SDIO_InitStructure.SDIO_HardwareFlowControl = "
        r = r + ComboBox5.Text + ";"
        r = r + vbCrLf + "SDIO_InitStructure.SDIO_ClockDiv = "
        r = r + TextBox1.Text + ";"
        ' The call refers to the variable declared by the generator's first line, so the snippet
        ' is self-contained when pasted as a block.
        r = r + vbCrLf + "SDIO_Init(&SDIO_InitStructure);"
        r = r + "//Initializes the SDIO peripheral according to the specified parameters in the SDIO_InitStruct. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_ITConfig"
    ''' <summary>
    ''' The only two-argument form here: Group1 at y = 90 holds the interrupt source and Group2 at y
    ''' = 150 holds the new state, leaving a 10-pixel gap below Group1's 50-pixel height.
    ''' </summary>
    Public Sub Layout_SDIO_ITConfig()
        Name = New Label()
        Name.Text = "void  SDIO_ITConfig (uint32_t SDIO_IT, FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：Enables or disables the SDIO interrupts"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：SDIO interrupt source" '参数1
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("SDIO_IT_CCRCFAIL")
        ComboBox_Name.Items.Add("SDIO_IT_DCRCFAIL")
        ComboBox_Name.Items.Add("SDIO_IT_CTIMEOUT")
        ComboBox_Name.Items.Add("SDIO_IT_DTIMEOUT")
        ComboBox_Name.Items.Add("SDIO_IT_TXUNDERR")
        ComboBox_Name.Items.Add("SDIO_IT_RXOVERR")
        ComboBox_Name.Items.Add("SDIO_IT_CMDREND")
        ComboBox_Name.Items.Add("SDIO_IT_CMDSENT")
        ComboBox_Name.Items.Add("SDIO_IT_DATAEND")
        ComboBox_Name.Items.Add("SDIO_IT_STBITERR")
        ComboBox_Name.Items.Add("SDIO_IT_DBCKEND")
        ComboBox_Name.Items.Add("SDIO_IT_CMDACT")
        ComboBox_Name.Items.Add("SDIO_IT_TXACT")
        ComboBox_Name.Items.Add("SDIO_IT_RXACT")
        ComboBox_Name.Items.Add("SDIO_IT_TXFIFOHE")
        ComboBox_Name.Items.Add("SDIO_IT_RXFIFOHF")
        ComboBox_Name.Items.Add("SDIO_IT_TXFIFOF")
        ComboBox_Name.Items.Add("SDIO_IT_RXFIFOF")
        ComboBox_Name.Items.Add("SDIO_IT_TXFIFOE")
        ComboBox_Name.Items.Add("SDIO_IT_RXFIFOE")
        ComboBox_Name.Items.Add("SDIO_IT_TXDAVL")
        ComboBox_Name.Items.Add("SDIO_IT_RXDAVL")
        ComboBox_Name.Items.Add("SDIO_IT_SDIOIT")
        ComboBox_Name.Items.Add("SDIO_IT_CEATAEND")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        ' Group2 is reused here as a small 270 x 50 box instead of the full-width struct box, so
        ' its meaning depends on which layout ran last.
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：new state" '参数2
        MainForm.Panel1.Controls.Add(Group2)

        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("ENABLE")
        ComboBox1.Items.Add("DISABLE")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：None"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Joins the two arguments with a bare comma, for example
    ''' "SDIO_ITConfig(SDIO_IT_CCRCFAIL,ENABLE);", then appends the comment and a blank line.
    ''' </summary>
    Public Sub Creat_SDIO_ITConfig()
        Dim r As String
        r = "SDIO_ITConfig("
        r = r + ComboBox_Name.Text + ","
        r = r + ComboBox1.Text + ");"
        r = r + "//Enables or disables the SDIO interrupts" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_ReadData"
    ''' <summary>
    ''' No-argument getter form for reading one FIFO word.
    ''' </summary>
    Public Sub Layout_SDIO_ReadData()
        Name = New Label()
        Name.Text = "uint32_t  SDIO_ReadData (void) " & vbCrLf & vbCrLf & "描述：Read one data word from Rx FIFO. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：Data received  "
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Uses the result name Val with a capital V, unlike the val used by the other getters, then
    ''' assigns the read call's result.
    ''' </summary>
    Public Sub Creat_SDIO_ReadData()
        Dim r As String
        r = "uint32_t Val;" & vbCrLf & "Val = SDIO_ReadData();"
        r = r + "//Read one data word from Rx FIFO. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_SendCEATACmd"
    ''' <summary>
    ''' ENABLE/DISABLE form for the CE-ATA command call, built like the other FunctionalState forms.
    ''' </summary>
    Public Sub Layout_SDIO_SendCEATACmd()
        Name = New Label()
        Name.Text = "void  SDIO_SendCEATACmd (FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：Sends CE-ATA command (CMD61). "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：new state" '参数1
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("ENABLE")
        ComboBox_Name.Items.Add("DISABLE")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：None"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits the call with the chosen state, for example "SDIO_SendCEATACmd(ENABLE);", and its
    ''' comment.
    ''' </summary>
    Public Sub Creat_SDIO_SendCEATACmd()
        Dim r As String
        r = "SDIO_SendCEATACmd("
        r = r + ComboBox_Name.Text + ");"
        r = r + "//Sends CE-ATA command (CMD61).  " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_SendCommand"
    ''' <summary>
    ''' Lays out five command members: the argument and command index as free-text boxes on the
    ''' first row, and three enumerated lists on the next two rows.
    ''' </summary>
    Public Sub Layout_SDIO_SendCommand()
        Name = New Label()
        Name.Text = "void  SDIO_SendCommand (SDIO_CmdInitTypeDef *SDIO_CmdInitStruct) " & vbCrLf & vbCrLf & "描述：Initializes the SDIO Command according to the specified parameters in the SDIO_CmdInitStruct and send the command. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 90)
        Group2.Size = New Size(530, 140)
        Group2.Text = "参数1：configuration information" '参数1
        MainForm.Panel1.Controls.Add(Group2)

        Label1 = New Label
        Label1.Text = "SDIO_Argument:"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)
        ' The argument default "0x01" and the index default in TextBox2 are copied unparsed into
        ' the generated assignments.
        TextBox1 = New TextBox
        TextBox1.Text = "0x01"
        TextBox1.Location = New Point(120, 20)
        TextBox1.Width = 100
        TextBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(TextBox1)

        Label2 = New Label
        Label2.Text = "SDIO_CmdIndex:"
        Label2.Location = New Point(250, 23)
        Label2.AutoSize = True
        Group2.Controls.Add(Label2)
        TextBox2 = New TextBox
        TextBox2.Text = "0x39"
        TextBox2.Location = New Point(360, 20)
        TextBox2.Width = 100
        TextBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(TextBox2)

        Label3 = New Label
        Label3.Text = "SDIO_Response:"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)
        ComboBox3 = New ComboBox
        ComboBox3.Items.Add("SDIO_Response_No")
        ComboBox3.Items.Add("SDIO_Response_Short")
        ComboBox3.Items.Add("SDIO_Response_Long")
        ComboBox3.Location = New Point(100, 50)
        ComboBox3.Size = New Size(130, 20)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox3)

        Label4 = New Label
        Label4.Text = "SDIO_Wait:"
        Label4.Location = New Point(250, 53)
        Label4.AutoSize = True
        Group2.Controls.Add(Label4)
        ComboBox4 = New ComboBox
        ComboBox4.Items.Add("SDIO_Wait_No")
        ComboBox4.Items.Add("SDIO_Wait_IT")
        ComboBox4.Items.Add("SDIO_Wait_Pend")
        ComboBox4.Location = New Point(360, 50)
        ComboBox4.Size = New Size(100, 40)
        ComboBox4.SelectedIndex = 0
        ComboBox4.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox4)

        Label5 = New Label
        Label5.Text = "SDIO_CPSM:"
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group2.Controls.Add(Label5)
        ComboBox5 = New ComboBox
        ComboBox5.Items.Add("SDIO_CPSM_Disable")
        ComboBox5.Items.Add("SDIO_CPSM_Enable")
        ComboBox5.Location = New Point(100, 80)
        ComboBox5.Size = New Size(120, 20)
        ComboBox5.SelectedIndex = 0
        ComboBox5.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox5)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub
    ''' <summary>
    ''' Emits the command struct declaration, five assignments and the send call. With the defaults
    ''' the response line reads "SDIO_CmdInitStructure.SDIO_Response = SDIO_Response_No;" and the
    ''' CPSM line uses SDIO_CPSM_Disable.
    ''' </summary>
    Public Sub Creat_SDIO_SendCommand()
        Dim r As String
        ' The variable name differs from the one Creat_SDIO_CmdStructInit emits, so the two
        ' snippets do not share a variable when pasted together.
        r = "SDIO_CmdInitTypeDef SDIO_CmdInitStructure;"
        r = r + vbCrLf + "SDIO_CmdInitStructure.SDIO_Argument = "
        r = r + TextBox1.Text + ";"
        r = r + vbCrLf + "SDIO_CmdInitStructure.SDIO_CmdIndex = "
        r = r + TextBox2.Text + ";"
        r = r + vbCrLf + "SDIO_CmdInitStructure.SDIO_Response = "
        r = r + ComboBox3.Text + ";"
        r = r + vbCrLf + "SDIO_CmdInitStructure.SDIO_Wait = "
        r = r + ComboBox4.Text + ";"
        r = r + vbCrLf + "SDIO_CmdInitStructure.SDIO_CPSM = "
        r = r + ComboBox5.Text + ";"
        r = r + vbCrLf + "SDIO_SendCommand(&SDIO_CmdInitStructure);"
        r = r + "//Initializes the SDIO Command according to the specified parameters in the SDIO_CmdInitStruct and send the command. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_SendSDIOSuspendCmd"
    ''' <summary>
    ''' ENABLE/DISABLE form for the suspend-command setting.
    ''' </summary>
    Public Sub Layout_SDIO_SendSDIOSuspendCmd()
        Name = New Label()
        Name.Text = "void  SDIO_SendSDIOSuspendCmd (FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：Enables or disables the SD I/O Mode suspend command sending. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：new state" '参数1
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("ENABLE")
        ComboBox_Name.Items.Add("DISABLE")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：None"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Appends the call with the chosen state; its trailing comment has no final period, unlike
    ''' most of the others.
    ''' </summary>
    Public Sub Creat_SDIO_SendSDIOSuspendCmd()
        Dim r As String
        r = "SDIO_SendSDIOSuspendCmd("
        r = r + ComboBox_Name.Text + ");"
        r = r + "//Enables or disables the SD I/O Mode suspend command sending" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_SetPowerState"
    ''' <summary>
    ''' Two choices, power off or on, with SDIO_PowerState_OFF preselected at index 0.
    ''' </summary>
    Public Sub Layout_SDIO_SetPowerState()
        Name = New Label()
        Name.Text = "void  SDIO_SetPowerState (uint32_t SDIO_PowerState) " & vbCrLf & vbCrLf & "描述：Sets the power status of the controller.  "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：new state of the Power state" '参数1
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("SDIO_PowerState_OFF")
        ComboBox_Name.Items.Add("SDIO_PowerState_ON")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：None"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits "SDIO_SetPowerState(" with the chosen state name and ");", for example
    ''' "SDIO_SetPowerState(SDIO_PowerState_OFF);".
    ''' </summary>
    Public Sub Creat_SDIO_SetPowerState()
        Dim r As String
        r = "SDIO_SetPowerState("
        r = r + ComboBox_Name.Text + ");"
        r = r + "//Sets the power status of the controller" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_SetSDIOOperation"
    ''' <summary>
    ''' ENABLE/DISABLE form for the SD I/O mode operation.
    ''' </summary>
    Public Sub Layout_SDIO_SetSDIOOperation()
        Name = New Label()
        Name.Text = "void  SDIO_SetSDIOOperation (FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：Enables or disables the SD I/O Mode Operation. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：new state" '参数1
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("ENABLE")
        ComboBox_Name.Items.Add("DISABLE")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：None"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits the call with the chosen state and the comment, then a blank line.
    ''' </summary>
    Public Sub Creat_SDIO_SetSDIOOperation()
        Dim r As String
        r = "SDIO_SetSDIOOperation("
        r = r + ComboBox_Name.Text + ");"
        r = r + "//Enables or disables the SD I/O Mode Operation" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub

#End Region

#Region "SDIO_SetSDIOReadWaitMode"
    ''' <summary>
    ''' Offers the two read-wait modes, CLK and DATA2, with CLK preselected.
    ''' </summary>
    Public Sub Layout_SDIO_SetSDIOReadWaitMode()
        Name = New Label()
        Name.Text = "void  SDIO_SetSDIOReadWaitMode (uint32_t SDIO_ReadWaitMode) " & vbCrLf & vbCrLf & "描述：Sets one of the two options of inserting read wait interval. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：SD I/O Read Wait operation mode" '参数1
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("SDIO_ReadWaitMode_CLK")
        ComboBox_Name.Items.Add("SDIO_ReadWaitMode_DATA2")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：None"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits the call with the chosen mode name, for example
    ''' "SDIO_SetSDIOReadWaitMode(SDIO_ReadWaitMode_CLK);".
    ''' </summary>
    Public Sub Creat_SDIO_SetSDIOReadWaitMode()
        Dim r As String
        r = "SDIO_SetSDIOReadWaitMode("
        r = r + ComboBox_Name.Text + ");"
        r = r + "//Sets one of the two options of inserting read wait interval. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_StartSDIOReadWait"
    ''' <summary>
    ''' ENABLE/DISABLE form for starting read wait; the Stop counterpart uses an identical form.
    ''' </summary>
    Public Sub Layout_SDIO_StartSDIOReadWait()
        Name = New Label()
        Name.Text = "void  SDIO_StartSDIOReadWait (FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：Starts the SD I/O Read Wait operation.  "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：new state" '参数1
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("ENABLE")
        ComboBox_Name.Items.Add("DISABLE")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：None"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits the start call with the chosen state, read from the shared ComboBox_Name field.
    ''' </summary>
    Public Sub Creat_SDIO_StartSDIOReadWait()
        Dim r As String
        r = "SDIO_StartSDIOReadWait("
        r = r + ComboBox_Name.Text + ");"
        r = r + "//Starts the SD I/O Read Wait operation. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_StopSDIOReadWait"
    ''' <summary>
    ''' Same ENABLE/DISABLE form as the start variant; only the header and generated name differ.
    ''' </summary>
    Public Sub Layout_SDIO_StopSDIOReadWait()
        Name = New Label()
        Name.Text = "void  SDIO_StopSDIOReadWait (FunctionalState NewState) " & vbCrLf & vbCrLf & "描述：Stops the SD I/O Read Wait operation.  "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：new state" '参数1
        MainForm.Panel1.Controls.Add(Group1)

        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("ENABLE")
        ComboBox_Name.Items.Add("DISABLE")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：None"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)

    End Sub
    ''' <summary>
    ''' Emits the stop call with the chosen state and its comment.
    ''' </summary>
    Public Sub Creat_SDIO_StopSDIOReadWait()
        Dim r As String
        r = "SDIO_StopSDIOReadWait("
        r = r + ComboBox_Name.Text + ");"
        r = r + "//Stops the SD I/O Read Wait operation. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_StructInit"
    ''' <summary>
    ''' No inputs; this header sits at y = 20 instead of the y = 10 used by every other form.
    ''' </summary>
    Public Sub Layout_SDIO_StructInit()
        Name = New Label()
        Name.Text = "void  SDIO_StructInit (SDIO_InitTypeDef *SDIO_InitStruct)  " & vbCrLf & vbCrLf & "描述：Fills each SDIO_InitStruct member with its default value. "
        Name.Location = New Point(10, 20)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：None"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Emits the SDIO_InitStructure declaration and the default-fill call, the same variable name
    ''' that Creat_SDIO_Init uses.
    ''' </summary>
    Public Sub Creat_SDIO_StructInit()
        Dim r As String
        r = "SDIO_InitTypeDef SDIO_InitStructure;" & vbCrLf &
            "SDIO_StructInit(&SDIO_InitStructure);"
        r = r + "//Fills each SDIO_InitStruct member with its default value. " & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#Region "SDIO_WriteData"
    ''' <summary>
    ''' The one single-argument form whose value is free text: TextBox1 sits inside Group1 in place
    ''' of a list.
    ''' </summary>
    Public Sub Layout_SDIO_WriteData()
        Name = New Label()
        Name.Text = "void  SDIO_WriteData (uint32_t Data) " & vbCrLf & vbCrLf & "描述：Write one data word to Tx FIFO"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：32-bit data word to write" '参数1
        MainForm.Panel1.Controls.Add(Group1)

        ' Default "0x000000FF", copied verbatim into the call; no check confirms the value fits 32
        ' bits.
        TextBox1 = New TextBox
        TextBox1.Text = "0x000000FF"
        TextBox1.Location = New Point(6, 10)
        TextBox1.Width = 100
        TextBox1.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(TextBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：None"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    ''' <summary>
    ''' Reads TextBox1 rather than ComboBox_Name, for example producing
    ''' "SDIO_WriteData(0x000000FF);//Write one data word to Tx FIFO".
    ''' </summary>
    Public Sub Creat_SDIO_WriteData()
        Dim r As String
        r = "SDIO_WriteData("
        r = r + TextBox1.Text + ");"
        r = r + "//Write one data word to Tx FIFO" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & r & vbCrLf
    End Sub
#End Region

#End Region

End Module

' Builds an input panel and a matching C-code generator for each of six IWDG library calls. Each
' Layout_ routine creates a header label, a return-value label and, for calls with an argument, a
' group box holding a combo box or text box. It adds these to MainForm.Panel1. The paired Creat_
' routine reads the control that Layout_ left in the module-level fields and turns the choice into
' one C statement with a trailing comment. It appends that statement and a blank line to
' MainForm.TextBox1. So Layout_ must run before its Creat_, because the fields hold whichever
' controls the most recent Layout_ created.
Imports System.Windows.Forms
Module Code_IWDG
    ''' <summary>
    ''' Module-level controls shared by each Layout_/Creat_ pair. Every Layout_ assigns new
    ''' instances to the fields it uses, so an earlier instance is no longer reachable through that
    ''' field.
    ''' </summary>
    Dim Name As New Label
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
    Dim Group1 As New GroupBox
    Dim Group2 As New GroupBox
    Dim Group3 As New GroupBox
    Dim Group4 As New GroupBox
    Dim RadioBtn1 As New RadioButton
    Dim RadioBtn2 As New RadioButton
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
    ''' TextBox1 here is this module's own input box, separate from MainForm.TextBox1, which
    ''' collects the generated code.
    ''' </summary>
    Dim TextBox1 As New TextBox
    Dim TextBox2 As New TextBox
    Dim TextBox3 As New TextBox
    Dim TextBox4 As New TextBox
    Dim TextBox5 As New TextBox
    Dim TextBox6 As New TextBox
#Region "函数原型：void  IWDG_Enable (void) "
    Public Sub Layout_IWDG_Enable()
        Name = New Label
        ' The header shows the C prototype, then a blank line, then its description. The
        ' return-value label sits lower, at y = 300, leaving room for a parameter group at y = 90
        ' in between.
        Name.Text = "void  IWDG_Enable (void) " & vbCrLf & vbCrLf & "描述：使能IWDG"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_IWDG_Enable()
        Dim TempText As String = "IWDG_Enable();"
        TempText = TempText & "//使能IWDG" & vbCrLf
        ' Appending keeps earlier generated statements. The vbCrLf added here, after the one
        ' already ending TempText, leaves a blank line between statements.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & TempText & vbCrLf
    End Sub
#End Region
#Region "函数原型：FlagStatus  IWDG_GetFlagStatus (uint16_t IWDG_FLAG) "
    Public Sub Layout_IWDG_GetFlagStatus()
        Name = New Label
        Name.Text = "FlagStatus  IWDG_GetFlagStatus (uint16_t IWDG_FLAG) " & vbCrLf & vbCrLf & "描述：检查指定的IWDG标志位被设置与否"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        ' The group box at y = 90 holds the call's only parameter input, between the header and
        ' the return-value label.
        Group2 = New GroupBox
        Group2.Location = New Point(10, 90)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数1：待检查的标志位"
        MainForm.Panel1.Controls.Add(Group2)
            ComboBox1 = New ComboBox
            ComboBox1.Items.Add("预分频值更新进行中")
            ComboBox1.Items.Add("重装载值更新进行中")
            ComboBox1.Location = New Point(6, 20)
            ComboBox1.Size = New Size(258, 50)
            ' Preselecting index 0 gives Creat_IWDG_GetFlagStatus a valid choice even if the user
            ' never opens the list.
            ComboBox1.SelectedIndex = 0
            ComboBox1.BackColor = My_Color
            Group2.Controls.Add(ComboBox1)
            Return_Text = New Label
            Return_Text.Text = "返回值：IWDG_FLAG的新状态（SET或者RESET）"
            Return_Text.Location = New Point(10, 300)
            Return_Text.AutoSize = True
            MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_IWDG_GetFlagStatus()
        ' The emitted C declares a local Status variable to receive the returned flag state.
        Dim TempText As String = "FlagStatus Status;" & vbCrLf & "Status = IWDG_GetFlagStatus("
        ' Case numbers follow the order in which Items were added in Layout_IWDG_GetFlagStatus:
        ' index 0 maps to IWDG_FLAG_PVU and index 1 to IWDG_FLAG_RVU. Reordering one list requires
        ' reordering the other.
        Select Case ComboBox1.SelectedIndex
            Case 0
                TempText = TempText & "IWDG_FLAG_PVU );"
            Case 1
                TempText = TempText & "IWDG_FLAG_RVU );"
        End Select
        ' The visible item text is echoed in brackets after the description. For example, index 0
        ' ends the line with (预分频值更新进行中).
        TempText = TempText & "//检查指定的IWDG标志位被设置与否(" + ComboBox1.Text + ")" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & TempText & vbCrLf
    End Sub
#End Region
#Region "函数原型：void  IWDG_ReloadCounter (void) "
    Public Sub Layout_IWDG_ReloadCounter()
        Name = New Label
        Name.Text = "void  IWDG_ReloadCounter (void) " & vbCrLf & vbCrLf & "描述：按照IWDG重装载寄存器的值重装载IWDG计数器"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_IWDG_ReloadCounter()
        ' ReloadCounter takes no argument, so the statement is fixed text with only its comment
        ' appended.
        Dim TempText As String = "IWDG_ReloadCounter();"
        TempText = TempText & "//按照IWDG重装载寄存器的值重装载IWDG计数器" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & TempText & vbCrLf
    End Sub
#End Region
#Region "函数原型：void  IWDG_SetPrescaler (uint8_t IWDG_Prescaler) "
    Public Sub Layout_IWDG_SetPrescaler()
        Name = New Label
        Name.Text = "void  IWDG_SetPrescaler (uint8_t IWDG_Prescaler) " & vbCrLf & vbCrLf & "描述：设置IWDG预分频值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group2 = New GroupBox
        Group2.Location = New Point(10, 90)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数1：IWDG预分频值"
        MainForm.Panel1.Controls.Add(Group2)
            ComboBox1 = New ComboBox
            ' The items run in doubling order from 4 to 256. Their indexes 0 to 6 are the cases
            ' Creat_IWDG_SetPrescaler maps to constant names.
            ComboBox1.Items.Add("预分频值为4")
            ComboBox1.Items.Add("预分频值为8")
            ComboBox1.Items.Add("预分频值为16")
            ComboBox1.Items.Add("预分频值为32")
            ComboBox1.Items.Add("预分频值为64")
            ComboBox1.Items.Add("预分频值为128")
            ComboBox1.Items.Add("预分频值为256")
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
    Public Sub Creat_IWDG_SetPrescaler()
        Dim TempText As String = "IWDG_SetPrescaler("
        ' Index n selects IWDG_Prescaler_ followed by 4 doubled n times. For example, index 3
        ' gives 4×2×2×2 = 32, so IWDG_Prescaler_32.
        Select Case ComboBox1.SelectedIndex
            Case 0
                TempText = TempText & "IWDG_Prescaler_4);"
            Case 1
                TempText = TempText & "IWDG_Prescaler_8);"
            Case 2
                TempText = TempText & "IWDG_Prescaler_16);"
            Case 3
                TempText = TempText & "IWDG_Prescaler_32);"
            Case 4
                TempText = TempText & "IWDG_Prescaler_64);"
            Case 5
                TempText = TempText & "IWDG_Prescaler_128);"
            Case 6
                TempText = TempText & "IWDG_Prescaler_256);"
        End Select
        ' The selected item text is echoed in the comment, so the generated line records the
        ' chosen divider in readable form.
        TempText = TempText & "//设置IWDG预分频值(" + ComboBox1.Text + ")" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & TempText & vbCrLf
    End Sub
#End Region
#Region "函数原型：void  IWDG_SetReload (uint16_t Reload) "
    Public Sub Layout_IWDG_SetReload()
        Name = New Label
        Name.Text = "void  IWDG_SetReload (uint16_t Reload) " & vbCrLf & vbCrLf & "描述：设置IWDG重装载值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group2 = New GroupBox
        Group2.Location = New Point(10, 90)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数1：IWDG重装载值(0-0xfff)"
        MainForm.Panel1.Controls.Add(Group2)
        TextBox1 = New TextBox
        ' The default shown is the upper end of the range given in the group caption.
        TextBox1.Text = "0xfff"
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
    Public Sub Creat_IWDG_SetReload()
        Dim TempText As String = "IWDG_SetReload("
        ' The typed text is copied verbatim between the parentheses. The default therefore yields
        ' IWDG_SetReload(0xfff);, and whatever else the user types, decimal or hex, is emitted
        ' unchanged.
        TempText = TempText & TextBox1.Text & ");"
        TempText = TempText & "//设置IWDG重装载值" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & TempText & vbCrLf
    End Sub
#End Region
#Region "函数原型：void  IWDG_WriteAccessCmd (uint16_t IWDG_WriteAccess) "
    Public Sub Layout_IWDG_WriteAccessCmd()
        Name = New Label
        Name.Text = "void  IWDG_WriteAccessCmd (uint16_t IWDG_WriteAccess) " & vbCrLf & vbCrLf & "描述：使能或者失能对寄存器IWDG_PR和IWDG_RLR的写操作"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)
        Group2 = New GroupBox
        Group2.Location = New Point(10, 90)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数1：写操作的新状态"
        MainForm.Panel1.Controls.Add(Group2)
            ComboBox1 = New ComboBox
            ComboBox1.Items.Add("使能对寄存器IWDG_PR和IWDG_RLR 的写操作")
            ComboBox1.Items.Add("失能对寄存器IWDG_PR 和IWDG_RLR 的写操作")
            ComboBox1.Location = New Point(6, 20)
            ComboBox1.Size = New Size(258, 50)
            ' Index 0, enabling write access, is preselected so the generator always has a branch
            ' to take after a fresh layout.
            ComboBox1.SelectedIndex = 0
            ComboBox1.BackColor = My_Color
            Group2.Controls.Add(ComboBox1)
            Return_Text = New Label
            Return_Text.Text = "返回值：无"
            Return_Text.Location = New Point(10, 300)
            Return_Text.AutoSize = True
            MainForm.Panel1.Controls.Add(Return_Text)
    End Sub
    Public Sub Creat_IWDG_WriteAccessCmd()
        Dim TempText As String = "IWDG_WriteAccessCmd("
        ' Index 0 emits IWDG_WriteAccess_Enable and index 1 emits IWDG_WriteAccess_Disable,
        ' matching the item order set in Layout_IWDG_WriteAccessCmd.
        Select Case ComboBox1.SelectedIndex
            Case 0
                TempText = TempText & "IWDG_WriteAccess_Enable);"
            Case 1
                TempText = TempText & "IWDG_WriteAccess_Disable);"
        End Select
        ' The chosen item's text follows the description in brackets, showing which of the two
        ' states the generated call sets.
        TempText = TempText & "//使能或者失能对寄存器IWDG_PR和IWDG_RLR的写操作(" + ComboBox1.Text + ")" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & TempText & vbCrLf
    End Sub
#End Region
End Module

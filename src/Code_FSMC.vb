''' <summary>
''' This module holds one shared set of controls for every FSMC function. Each Layout_ routine
''' builds its parameter panel into MainForm.Panel1, and the matching Creat_ routine reads the same
''' fields back to write the C snippet. Creat_X therefore reflects the user's choices only when
''' Layout_X was the last layout routine to run.
''' </summary>
Module Code_FSMC

#Region "基本框架布局"

    ''' <summary>
    ''' Module-level Dim is Private, so only this module reaches these fields. Every Layout_ routine
    ''' replaces them with New objects, so they always point at the controls of the most recently
    ''' built panel.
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
    Dim Label12 As New Label
    Dim Label13 As New Label

    Dim Group1 As New GroupBox
    Dim Group2 As New GroupBox
    Dim Group3 As New GroupBox
    Dim Group4 As New GroupBox

    Dim RadioBtn1 As New RadioButton
    Dim RadioBtn2 As New RadioButton

    ''' <summary>
    ''' ComboBox_Name carries the first argument of the single-call functions; ComboBox1 and up
    ''' carry later arguments, or structure fields on the Init panels. What each one means depends
    ''' on which panel was built last.
    ''' </summary>
    Dim ComboBox_Name As New ComboBox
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
    Dim ComboBox11 As New ComboBox
    Dim ComboBox12 As New ComboBox
    Dim ComboBox13 As New ComboBox

    ''' <summary>
    ''' These TextBox fields are panel inputs. They are distinct from MainForm.TextBox1, which
    ''' receives the generated code.
    ''' </summary>
    Dim TextBox1 As New TextBox
    Dim TextBox2 As New TextBox
    Dim TextBox3 As New TextBox
    Dim TextBox4 As New TextBox
    Dim TextBox5 As New TextBox
    Dim TextBox6 As New TextBox
#End Region

#Region "对库函数详细描述"

#Region "FSMC_ClearFlag 清除标志"
    '******************************************************************************
    '* @brief  Clears the FSMC's pending flags.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used.
    '*   This parameter can be one of the following values:
    '*     @arg FSMC_Bank2_NAND: FSMC Bank2 NAND
    '*     @arg FSMC_Bank3_NAND: FSMC Bank3 NAND
    '*     @arg FSMC_Bank4_PCCARD: FSMC Bank4 PCCARD
    '* @param  FSMC_FLAG: specifies the flag to clear.
    '*   This parameter can be any combination of the following values:
    '*     @arg FSMC_FLAG_RisingEdge: Interrupt rising edge flag.
    '*     @arg FSMC_FLAG_Level: Interrupt high-level flag.
    '*     @arg FSMC_FLAG_FallingEdge: Interrupt falling edge flag.
    '*     @arg FSMC_FLAG_FEMPT: FIFO empty flag.
    '* @retval None
    '******************************************************************************
    Sub Layout_FSMC_ClearFlag()
        ' The header label is 80 px tall from y=10, so the first parameter group starts at y=90.
        ' The two vbCrLf leave a blank line between the C signature and its description. Controls
        ' are only ever added to MainForm.Panel1 here, never removed.
        Name = New Label
        Name.Text = "void  FSMC_ClearFlag (uint32_t FSMC_Bank, uint32_t FSMC_FLAG) " & vbCrLf & vbCrLf & _
                    "描述：Clears the FSMC's pending flags. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：FSMC Bank to be used"
        MainForm.Panel1.Controls.Add(Group1)
        ' Items must be added before SelectedIndex is set, because setting an index on an empty
        ' list throws ArgumentOutOfRangeException. Index 0 makes Text non-empty, so the generated
        ' call always gets an argument.
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("FSMC_Bank2_NAND")
        ComboBox_Name.Items.Add("FSMC_Bank3_NAND")
        ComboBox_Name.Items.Add("FSMC_Bank4_PCCARD")
        ' 6 + 258 = 264, which leaves a 6 px right margin inside the 270 px group.
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        ' Groups are placed 60 px apart (y=90, 150, 210) and are 50 px tall, so each has a 10 px
        ' gap below it.
        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：flag to clear"
        MainForm.Panel1.Controls.Add(Group2)
        ' The ComboBox keeps the default DropDown style, so the user may type text that is not in
        ' the list. Creat_ copies .Text verbatim without comparing it to the items.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("FSMC_FLAG_RisingEdge")
        ComboBox1.Items.Add("FSMC_FLAG_Level")
        ComboBox1.Items.Add("FSMC_FLAG_FallingEdge")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        ' The return label sits at a fixed y=300 whatever the number of groups above it.
        Return_Text = New Label
        Return_Text.Text = "返回值：None"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '******************************************************************************
    '* @brief  Clears the FSMC's pending flags.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used.
    '*   This parameter can be one of the following values:
    '*     @arg FSMC_Bank2_NAND: FSMC Bank2 NAND
    '*     @arg FSMC_Bank3_NAND: FSMC Bank3 NAND
    '*     @arg FSMC_Bank4_PCCARD: FSMC Bank4 PCCARD
    '* @param  FSMC_FLAG: specifies the flag to clear.
    '*   This parameter can be any combination of the following values:
    '*     @arg FSMC_FLAG_RisingEdge: Interrupt rising edge flag.
    '*     @arg FSMC_FLAG_Level: Interrupt high-level flag.
    '*     @arg FSMC_FLAG_FallingEdge: Interrupt falling edge flag.
    '*     @arg FSMC_FLAG_FEMPT: FIFO empty flag.
    '* @retval None
    '******************************************************************************
    Sub Creat_FSMC_ClearFlag()
        ' With the defaults this gives "FSMC_ClearFlag(FSMC_Bank2_NAND, FSMC_FLAG_RisingEdge);"
        ' followed by the trailing C comment on the same line.
        Dim Text As String = "FSMC_ClearFlag("

        Text = Text & ComboBox_Name.Text & ", "
        Text = Text & ComboBox1.Text & ");"

        Text = Text & "//Clears the FSMC's pending flags. " & vbCrLf

        ' Output is appended, not replaced, so earlier snippets stay. The vbCrLf already in Text
        ' plus this one leave one blank line between snippets.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
#End Region

#Region "FSMC_ClearITPendingBit 清除中断挂起位"
    '*******************************************************************************
    '* @brief  Clears the FSMC's interrupt pending bits.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used.
    '*   This parameter can be one of the following values:
    '*     @arg FSMC_Bank2_NAND: FSMC Bank2 NAND
    '*     @arg FSMC_Bank3_NAND: FSMC Bank3 NAND
    '*     @arg FSMC_Bank4_PCCARD: FSMC Bank4 PCCARD
    '* @param  FSMC_IT: specifies the interrupt pending bit to clear.
    '*   This parameter can be any combination of the following values:
    '*     @arg FSMC_IT_RisingEdge: Interrupt rising edge flag.
    '*     @arg FSMC_IT_Level: Interrupt high-level flag.
    '*     @arg FSMC_IT_FallingEdge: Interrupt falling edge flag.
    '*     @arg FSMC_IT_FEMPT: FIFO empty flag.
    '* @retval None
    '*******************************************************************************
    Sub Layout_FSMC_ClearITPendingBit()
        ' Same geometry as the ClearFlag panel; only the captions and the FSMC_IT_ item names
        ' differ. Creat_FSMC_ClearITPendingBit reads the same ComboBox_Name and ComboBox1.
        Name = New Label
        Name.Text = "void  FSMC_ClearITPendingBit (uint32_t FSMC_Bank, uint32_t FSMC_IT) " & vbCrLf & vbCrLf & _
                    "描述：Clears the FSMC's interrupt pending bits.  "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：FSMC Bank to be used"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("FSMC_Bank2_NAND")
        ComboBox_Name.Items.Add("FSMC_Bank3_NAND")
        ComboBox_Name.Items.Add("FSMC_Bank4_PCCARD")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：interrupt pending bit to clear"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("FSMC_IT_RisingEdge")
        ComboBox1.Items.Add("FSMC_IT_Level")
        ComboBox1.Items.Add("FSMC_IT_FallingEdge")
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

    '*******************************************************************************
    '* @brief  Clears the FSMC's interrupt pending bits.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used.
    '*   This parameter can be one of the following values:
    '*     @arg FSMC_Bank2_NAND: FSMC Bank2 NAND
    '*     @arg FSMC_Bank3_NAND: FSMC Bank3 NAND
    '*     @arg FSMC_Bank4_PCCARD: FSMC Bank4 PCCARD
    '* @param  FSMC_IT: specifies the interrupt pending bit to clear.
    '*   This parameter can be any combination of the following values:
    '*     @arg FSMC_IT_RisingEdge: Interrupt rising edge flag.
    '*     @arg FSMC_IT_Level: Interrupt high-level flag.
    '*     @arg FSMC_IT_FallingEdge: Interrupt falling edge flag.
    '*     @arg FSMC_IT_FEMPT: FIFO empty flag.
    '* @retval None
    '*******************************************************************************
    Sub Creat_FSMC_ClearITPendingBit()
        ' Argument order follows the C signature: bank from ComboBox_Name, interrupt from
        ' ComboBox1.
        Dim Text As String = "FSMC_ClearITPendingBit("

        Text = Text & ComboBox_Name.Text & ", "
        Text = Text & ComboBox1.Text & ");"

        Text = Text & "//Clears the FSMC's interrupt pending bits. " & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
#End Region

#Region "FSMC_GetECC 获得ECC"
    '*******************************************************************************
    '* @brief  Returns the error correction code register value.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used.
    '*   This parameter can be one of the following values:
    '*     @arg FSMC_Bank2_NAND: FSMC Bank2 NAND
    '*     @arg FSMC_Bank3_NAND: FSMC Bank3 NAND
    '* @retval The Error Correction Code (ECC) value.
    '*******************************************************************************
    Sub Layout_FSMC_GetECC()
        ' Only Group1 is built here. ComboBox1 still refers to whatever the previous layout
        ' created, but Creat_FSMC_GetECC never reads it.
        Name = New Label
        Name.Text = "uint32_t  FSMC_GetECC (uint32_t FSMC_Bank) " & vbCrLf & vbCrLf & _
                    "描述：Returns the error correction code register value. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：FSMC Bank to be used"
        MainForm.Panel1.Controls.Add(Group1)
        ' Only the two NAND banks are listed, unlike the flag and interrupt panels, which also
        ' offer FSMC_Bank4_PCCARD.
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("FSMC_Bank2_NAND")
        ComboBox_Name.Items.Add("FSMC_Bank3_NAND")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：Error Correction Code (ECC) value."
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '*******************************************************************************
    '* @brief  Returns the error correction code register value.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used.
    '*   This parameter can be one of the following values:
    '*     @arg FSMC_Bank2_NAND: FSMC Bank2 NAND
    '*     @arg FSMC_Bank3_NAND: FSMC Bank3 NAND
    '* @retval The Error Correction Code (ECC) value.
    '*******************************************************************************
    Sub Creat_FSMC_GetECC()
        ' The snippet declares val itself so the call can be pasted as is. Two GetECC snippets
        ' pasted into one C scope would declare val twice.
        Dim Text As String = "uint32_t val;" & vbCrLf & "val = FSMC_GetECC("

        Text = Text & ComboBox_Name.Text & ");"

        Text = Text & "//Returns the error correction code register value. " & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
#End Region

#Region "FSMC_GetFlagStatus 判断基本标准"
    '*******************************************************************************
    '* @brief  Checks whether the specified FSMC flag is set or not.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used.
    '*   This parameter can be one of the following values:
    '*     @arg FSMC_Bank2_NAND: FSMC Bank2 NAND
    '*     @arg FSMC_Bank3_NAND: FSMC Bank3 NAND
    '*     @arg FSMC_Bank4_PCCARD: FSMC Bank4 PCCARD
    '* @param  FSMC_FLAG: specifies the flag to check.
    '*   This parameter can be one of the following values:
    '*     @arg FSMC_FLAG_RisingEdge: Interrupt rising edge flag.
    '*     @arg FSMC_FLAG_Level: Interrupt high-level flag.
    '*     @arg FSMC_FLAG_FallingEdge: Interrupt falling edge flag.
    '*     @arg FSMC_FLAG_FEMPT: FIFO empty flag.
    '* @retval The new state of FSMC_FLAG (SET or RESET).
    '*******************************************************************************
    Sub Layout_FSMC_GetFlagStatus()
        ' Same geometry as the ClearFlag panel; this list has four flag items, including
        ' FSMC_FLAG_FEMPT.
        Name = New Label
        Name.Text = "FlagStatus  FSMC_GetFlagStatus (uint32_t FSMC_Bank, uint32_t FSMC_FLAG) " & vbCrLf & vbCrLf & _
                    "描述：Checks whether the specified FSMC flag is set or not. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：FSMC Bank to be used"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("FSMC_Bank2_NAND")
        ComboBox_Name.Items.Add("FSMC_Bank3_NAND")
        ComboBox_Name.Items.Add("FSMC_Bank4_PCCARD")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：flag to clear"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("FSMC_FLAG_RisingEdge")
        ComboBox1.Items.Add("FSMC_FLAG_Level")
        ComboBox1.Items.Add("FSMC_FLAG_FallingEdge")
        ComboBox1.Items.Add("FSMC_FLAG_FEMPT")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：The new state of FSMC_FLAG (SET or RESET).  "
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '*******************************************************************************
    '* @brief  Checks whether the specified FSMC flag is set or not.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used.
    '*   This parameter can be one of the following values:
    '*     @arg FSMC_Bank2_NAND: FSMC Bank2 NAND
    '*     @arg FSMC_Bank3_NAND: FSMC Bank3 NAND
    '*     @arg FSMC_Bank4_PCCARD: FSMC Bank4 PCCARD
    '* @param  FSMC_FLAG: specifies the flag to check.
    '*   This parameter can be one of the following values:
    '*     @arg FSMC_FLAG_RisingEdge: Interrupt rising edge flag.
    '*     @arg FSMC_FLAG_Level: Interrupt high-level flag.
    '*     @arg FSMC_FLAG_FallingEdge: Interrupt falling edge flag.
    '*     @arg FSMC_FLAG_FEMPT: FIFO empty flag.
    '* @retval The new state of FSMC_FLAG (SET or RESET).
    '*******************************************************************************
    Sub Creat_FSMC_GetFlagStatus()
        ' The snippet declares Status as FlagStatus. The GetITStatus snippet declares Status as
        ' ITStatus, so both cannot share one C scope unchanged.
        Dim Text As String = "FlagStatus Status;" & vbCrLf & "Status = FSMC_GetFlagStatus("

        Text = Text & ComboBox_Name.Text & ", "

        Text = Text & ComboBox1.Text & ");"
        Text = Text & "//Checks whether the specified FSMC flag is set or not. " & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
#End Region

#Region "FSMC_GetITStatus 获得ITStatus"
    '*******************************************************************************
    '* @brief  Checks whether the specified FSMC interrupt has occurred or not.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used.
    '*   This parameter can be one of the following values:
    '*     @arg FSMC_Bank2_NAND: FSMC Bank2 NAND
    '*     @arg FSMC_Bank3_NAND: FSMC Bank3 NAND
    '*     @arg FSMC_Bank4_PCCARD: FSMC Bank4 PCCARD
    '* @param  FSMC_IT: specifies the FSMC interrupt source to check.
    '*   This parameter can be one of the following values:
    '*     @arg FSMC_IT_RisingEdge: Interrupt rising edge.
    '*     @arg FSMC_IT_Level: Interrupt high-level.
    '*     @arg FSMC_IT_FallingEdge: Interrupt falling edge.
    '*     @arg FSMC_IT_FEMPT: FIFO empty.
    '* @retval The new state of FSMC_IT (SET or RESET).
    '*******************************************************************************
    Sub Layout_FSMC_GetITStatus()
        ' Same two-group layout; Creat_FSMC_GetITStatus reads ComboBox_Name as the bank and
        ' ComboBox1 as the interrupt source.
        Name = New Label
        Name.Text = "ITStatus  FSMC_GetITStatus (uint32_t FSMC_Bank, uint32_t FSMC_IT) " & vbCrLf & vbCrLf & _
                    "描述：Checks whether the specified FSMC interrupt has occurred or not. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：FSMC Bank to be used"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("FSMC_Bank2_NAND")
        ComboBox_Name.Items.Add("FSMC_Bank3_NAND")
        ComboBox_Name.Items.Add("FSMC_Bank4_PCCARD")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：FSMC interrupt source to check"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("FSMC_IT_RisingEdge")
        ComboBox1.Items.Add("FSMC_IT_Level")
        ComboBox1.Items.Add("FSMC_IT_FallingEdge")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：The new state of FSMC_IT (SET or RESET).  "
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '*******************************************************************************
    '* @brief  Checks whether the specified FSMC interrupt has occurred or not.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used.
    '*   This parameter can be one of the following values:
    '*     @arg FSMC_Bank2_NAND: FSMC Bank2 NAND
    '*     @arg FSMC_Bank3_NAND: FSMC Bank3 NAND
    '*     @arg FSMC_Bank4_PCCARD: FSMC Bank4 PCCARD
    '* @param  FSMC_IT: specifies the FSMC interrupt source to check.
    '*   This parameter can be one of the following values:
    '*     @arg FSMC_IT_RisingEdge: Interrupt rising edge.
    '*     @arg FSMC_IT_Level: Interrupt high-level.
    '*     @arg FSMC_IT_FallingEdge: Interrupt falling edge.
    '*     @arg FSMC_IT_FEMPT: FIFO empty.
    '* @retval The new state of FSMC_IT (SET or RESET).
    '*******************************************************************************
    Sub Creat_FSMC_GetITStatus()

        ' With the defaults this gives "ITStatus Status;" on one line and "Status =
        ' FSMC_GetITStatus(FSMC_Bank2_NAND, FSMC_IT_RisingEdge);" on the next.
        Dim Text As String = "ITStatus Status;" & vbCrLf & "Status = FSMC_GetITStatus("

        Text = Text & ComboBox_Name.Text & ", "
        Text = Text & ComboBox1.Text & ");"

        Text = Text & "//Checks whether the specified FSMC interrupt has occurred or not. " & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
#End Region

#Region "FSMC_ITConfig 配置"
    '*******************************************************************************
    '* @brief  Enables or disables the specified FSMC interrupts.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used.
    '*   This parameter can be one of the following values:
    '*     @arg FSMC_Bank2_NAND: FSMC Bank2 NAND
    '*     @arg FSMC_Bank3_NAND: FSMC Bank3 NAND
    '*     @arg FSMC_Bank4_PCCARD: FSMC Bank4 PCCARD
    '* @param  FSMC_IT: specifies the FSMC interrupt sources to be
    '*   enabled or disabled.
    '*   This parameter can be any combination of the following values:
    '*     @arg FSMC_IT_RisingEdge: Interrupt rising edge.
    '*     @arg FSMC_IT_Level: Interrupt high-level.
    '*     @arg FSMC_IT_FallingEdge: Interrupt falling edge.
    '*     @arg FSMC_IT_FEMPT: FIFO empty interrupt request.
    '* @param  NewState: new state of the specified FSMC interrupts.
    '*   This parameter can be: ENABLE or DISABLE.
    '* @retval None
    '*******************************************************************************
    Sub Layout_FSMC_ITConfig()
        ' Three inputs, matching the three C parameters. The third group ends at 210 + 50 = 260,
        ' still above the return label at 300.
        Name = New Label
        Name.Text = "void  FSMC_ITConfig (uint32_t FSMC_Bank, uint32_t FSMC_IT, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                    "描述：Enables or disables the specified FSMC interrupts. "

        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：FSMC Bank to be used"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("FSMC_Bank2_NAND")
        ComboBox_Name.Items.Add("FSMC_Bank3_NAND")
        ComboBox_Name.Items.Add("FSMC_Bank4_PCCARD")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：FSMC interrupt source"
        MainForm.Panel1.Controls.Add(Group2)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("FSMC_IT_RisingEdge")
        ComboBox1.Items.Add("FSMC_IT_Level")
        ComboBox1.Items.Add("FSMC_IT_FallingEdge")
        ComboBox1.Location = New Point(6, 20)
        ComboBox1.Size = New Size(258, 50)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        ' ComboBox2 holds the new state. Creat_FSMC_ITConfig emits ComboBox_Name, ComboBox1 and
        ' ComboBox2 in that order, matching the C parameter order.
        Group3 = New GroupBox
        Group3.Location = New Point(10, 210)
        Group3.Size = New Size(270, 50)
        Group3.Text = "参数3：new state"
        MainForm.Panel1.Controls.Add(Group3)
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("ENABLE")
        ComboBox2.Items.Add("DISABLE")
        ComboBox2.Location = New Point(6, 20)
        ComboBox2.Size = New Size(258, 50)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = Select_Layout.My_Color
        Group3.Controls.Add(ComboBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：None "
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '*******************************************************************************
    '* @brief  Enables or disables the specified FSMC interrupts.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used.
    '*   This parameter can be one of the following values:
    '*     @arg FSMC_Bank2_NAND: FSMC Bank2 NAND
    '*     @arg FSMC_Bank3_NAND: FSMC Bank3 NAND
    '*     @arg FSMC_Bank4_PCCARD: FSMC Bank4 PCCARD
    '* @param  FSMC_IT: specifies the FSMC interrupt sources to be
    '*   enabled or disabled.
    '*   This parameter can be any combination of the following values:
    '*     @arg FSMC_IT_RisingEdge: Interrupt rising edge.
    '*     @arg FSMC_IT_Level: Interrupt high-level.
    '*     @arg FSMC_IT_FallingEdge: Interrupt falling edge.
    '*     @arg FSMC_IT_FEMPT: FIFO empty interrupt request.
    '* @param  NewState: new state of the specified FSMC interrupts.
    '*   This parameter can be: ENABLE or DISABLE.
    '* @retval None
    '*******************************************************************************
    Sub Creat_FSMC_ITConfig()

        ' Arguments are joined with ", " and closed with ");" before the trailing C comment, so
        ' the whole call stays on one line.
        Dim Text As String = "FSMC_ITConfig("

        Text = Text & ComboBox_Name.Text & ", "
        Text = Text & ComboBox1.Text & ", "
        Text = Text & ComboBox2.Text & ");"

        Text = Text & "//Enables or disables the specified FSMC interrupts. " & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
#End Region

#Region "FSMC_NANDCmd 启用或者禁用指定NAND观念Bank"
    '*******************************************************************************
    '* @brief  Enables or disables the specified NAND Memory Bank.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used
    '*   This parameter can be any of the following values:
    '*     @arg FSMC_Bank2_NAND: FSMC Bank2 NAND
    '*     @arg FSMC_Bank3_NAND: FSMC Bank3 NAND
    '* @param  NewState: new state of the FSMC_Bank. This parameter can be: ENABLE
    '*   or DISABLE.
    '* @retval None
    '*******************************************************************************
    Sub Layout_FSMC_NANDCmd()
        ' On this panel ComboBox1 holds ENABLE/DISABLE, not an interrupt name. Creat_FSMC_NANDCmd
        ' writes it as the second argument.
        Name = New Label
        Name.Text = "void  FSMC_NANDCmd (uint32_t FSMC_Bank, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                    "描述：Enables or disables the specified NAND Memory Bank."
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：FSMC Bank to be used"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("FSMC_Bank2_NAND")
        ComboBox_Name.Items.Add("FSMC_Bank3_NAND")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：new state"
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
        Return_Text.Text = "返回值：None "
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '*******************************************************************************
    '* @brief  Enables or disables the specified NAND Memory Bank.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used
    '*   This parameter can be any of the following values:
    '*     @arg FSMC_Bank2_NAND: FSMC Bank2 NAND
    '*     @arg FSMC_Bank3_NAND: FSMC Bank3 NAND
    '* @param  NewState: new state of the FSMC_Bank. This parameter can be: ENABLE
    '*   or DISABLE.
    '* @retval None
    '*******************************************************************************
    Sub Creat_FSMC_NANDCmd()

        ' With the defaults this gives "FSMC_NANDCmd(FSMC_Bank2_NAND, ENABLE);".
        Dim Text As String = "FSMC_NANDCmd("

        Text = Text & ComboBox_Name.Text & ", "
        Text = Text & ComboBox1.Text & ");"

        Text = Text & "//Enables or disables the specified NAND Memory Bank." & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
#End Region

#Region "FSMC_NANDDeInit 忽略FSMC的配置寄存器"
    '*******************************************************************************
    '* @brief  Deinitializes the FSMC NAND Banks registers to their default
    '*   reset values.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used
    '*   This parameter can be any of the following values:
    '*     @arg FSMC_Bank2_NAND: FSMC Bank2 NAND
    '*     @arg FSMC_Bank3_NAND: FSMC Bank3 NAND
    '* @retval None
    '*******************************************************************************
    Sub Layout_FSMC_NANDDeInit()
        ' A single group for the bank. Only the two NAND banks are offered.
        Name = New Label
        Name.Text = "void  FSMC_NANDDeInit (uint32_t FSMC_Bank) " & vbCrLf & vbCrLf & _
                    "描述：Deinitializes the FSMC NAND Banks registers to their default reset values. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：FSMC Bank to be used"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("FSMC_Bank2_NAND")
        ComboBox_Name.Items.Add("FSMC_Bank3_NAND")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：None "
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '*******************************************************************************
    '* @brief  Deinitializes the FSMC NAND Banks registers to their default
    '*   reset values.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used
    '*   This parameter can be any of the following values:
    '*     @arg FSMC_Bank2_NAND: FSMC Bank2 NAND
    '*     @arg FSMC_Bank3_NAND: FSMC Bank3 NAND
    '* @retval None
    '*******************************************************************************
    Sub Creat_FSMC_NANDDeInit()
        ' The call and its trailing C comment are written on one line.
        Dim Text As String = "FSMC_NANDDeInit("

        Text = Text & ComboBox_Name.Text & ");"
        Text = Text & "//Deinitializes the FSMC NAND Banks registers to their default reset values. " & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
#End Region


#Region "FSMC_NANDECCCmd 启用或者禁用NAND ECC"
    '*******************************************************************************
    '* @brief  Enables or disables the FSMC NAND ECC feature.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used
    '*   This parameter can be any of the following values:
    '*     @arg FSMC_Bank2_NAND: FSMC Bank2 NAND
    '*     @arg FSMC_Bank3_NAND: FSMC Bank3 NAND
    '* @param  NewState: new state of the FSMC NAND ECC feature.
    '*   This parameter can be: ENABLE or DISABLE.
    '* @retval None
    '*******************************************************************************
    Sub Layout_FSMC_NANDECCCmd()
        ' Same two-group geometry as FSMC_NANDCmd; ComboBox1 again carries ENABLE/DISABLE.
        Name = New Label
        Name.Text = "void  FSMC_NANDECCCmd (uint32_t FSMC_Bank, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                    "描述：Enables or disables the FSMC NAND ECC feature. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：FSMC Bank to be used"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("FSMC_Bank2_NAND")
        ComboBox_Name.Items.Add("FSMC_Bank3_NAND")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：new state"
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
        Return_Text.Text = "返回值：None "
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '*******************************************************************************
    '* @brief  Enables or disables the FSMC NAND ECC feature.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used
    '*   This parameter can be any of the following values:
    '*     @arg FSMC_Bank2_NAND: FSMC Bank2 NAND
    '*     @arg FSMC_Bank3_NAND: FSMC Bank3 NAND
    '* @param  NewState: new state of the FSMC NAND ECC feature.
    '*   This parameter can be: ENABLE or DISABLE.
    '* @retval None
    '*******************************************************************************
    Sub Creat_FSMC_NANDECCCmd()

        ' With the defaults this gives "FSMC_NANDECCCmd(FSMC_Bank2_NAND, ENABLE);".
        Dim Text As String = "FSMC_NANDECCCmd("

        Text = Text & ComboBox_Name.Text & ", "
        Text = Text & ComboBox1.Text & ");"

        Text = Text & "//Enables or disables the FSMC NAND ECC feature. " & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
#End Region

#Region "FSMC_NANDInit 初始化NAND Bank"
    '*******************************************************************************
    '* @brief  Initializes the FSMC NAND Banks according to the specified
    '*   parameters in the FSMC_NANDInitStruct.
    '* @param  FSMC_NANDInitStruct: pointer to a FSMC_NANDInitTypeDef structure
    '*   that contains the configuration information for the FSMC NAND specified
    '*   Banks.
    '* @retval None
    '*******************************************************************************
    Sub Layout_FSMC_NANDInit()
        ' One 530 x 140 group holds all structure fields, laid out as label/input pairs on rows 30
        ' px apart. Labels sit at y=23, 53, 83, 113 and inputs at y=20, 50, 80, 110, so each
        ' label's text lines up with its box. The group ends at 90 + 140 = 230, above the return
        ' label at 300.
        Name = New Label
        Name.Text = "void  FSMC_NANDInit (FSMC_NANDInitTypeDef *FSMC_NANDInitStruct) " & vbCrLf & vbCrLf & _
                    "描述：Initializes the FSMC NAND Banks according to the specified parameters in the FSMC_NANDInitStruct. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 90)
        Group2.Size = New Size(530, 140)
        Group2.Text = "参数1：configuration information"
        MainForm.Panel1.Controls.Add(Group2)

        ' The x positions of each label and its input are set by hand to fit the label width.
        ' Renaming a label may mean moving its partner control.
        Label1 = New Label
        Label1.Text = "FSMC_Bank:"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("FSMC_Bank2_NAND")
        ComboBox1.Items.Add("FSMC_Bank3_NAND")
        ComboBox1.Location = New Point(80, 20)
        ComboBox1.Size = New Size(120, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Label2 = New Label
        Label2.Text = "FSMC_Waitfeature:"
        Label2.Location = New Point(250, 23)
        Label2.AutoSize = True
        Group2.Controls.Add(Label2)
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("FSMC_Waitfeature_Disable")
        ComboBox2.Items.Add("FSMC_Waitfeature_Enable")
        ComboBox2.Location = New Point(360, 20)
        ComboBox2.Size = New Size(160, 40)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox2)

        Label3 = New Label
        Label3.Text = "FSMC_MemoryDataWidth:"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)
        ComboBox3 = New ComboBox
        ComboBox3.Items.Add("FSMC_MemoryDataWidth_8b")
        ComboBox3.Items.Add("FSMC_MemoryDataWidth_16b")
        ComboBox3.Location = New Point(140, 50)
        ComboBox3.Size = New Size(170, 20)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox3)

        Label4 = New Label
        Label4.Text = "FSMC_ECC:"
        Label4.Location = New Point(320, 53)
        Label4.AutoSize = True
        Group2.Controls.Add(Label4)
        ComboBox4 = New ComboBox
        ComboBox4.Items.Add("FSMC_ECC_Disable")
        ComboBox4.Items.Add("FSMC_ECC_Enable")
        ComboBox4.Location = New Point(390, 50)
        ComboBox4.Size = New Size(120, 40)
        ComboBox4.SelectedIndex = 0
        ComboBox4.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox4)

        Label5 = New Label
        Label5.Text = "FSMC_ECCPageSize:"
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group2.Controls.Add(Label5)
        ComboBox5 = New ComboBox
        ComboBox5.Items.Add("FSMC_ECCPageSize_256Bytes")
        ComboBox5.Items.Add("FSMC_ECCPageSize_512Bytes")
        ComboBox5.Items.Add("FSMC_ECCPageSize_1024Bytes")
        ComboBox5.Items.Add("FSMC_ECCPageSize_2048Bytes")
        ComboBox5.Items.Add("FSMC_ECCPageSize_4096Bytes")
        ComboBox5.Items.Add("FSMC_ECCPageSize_8192Bytes")
        ComboBox5.Location = New Point(120, 80)
        ComboBox5.Size = New Size(170, 20)
        ComboBox5.SelectedIndex = 0
        ComboBox5.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox5)

        Label6 = New Label
        Label6.Text = "FSMC_TCLRSetupTime:"
        Label6.Location = New Point(300, 83)
        Label6.AutoSize = True
        Group2.Controls.Add(Label6)
        ' The default "0xFF" is copied verbatim into the C code. No parsing or range check is done
        ' here, so whatever the user types becomes the C expression.
        TextBox1 = New TextBox
        TextBox1.Text = "0xFF"
        TextBox1.Location = New Point(440, 80)
        TextBox1.Width = 50
        TextBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(TextBox1)

        Label7 = New Label
        Label7.Text = "FSMC_TARSetupTime:"
        Label7.Location = New Point(6, 113)
        Label7.AutoSize = True
        Group2.Controls.Add(Label7)
        TextBox2 = New TextBox
        TextBox2.Text = "0xFF"
        TextBox2.Location = New Point(130, 110)
        TextBox2.Width = 50
        TextBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(TextBox2)

        Return_Text = New Label
        ' A fixed 530 x 30 size, rather than AutoSize, gives the two-line text a set width and
        ' room for both lines.
        Return_Text.Text = "返回值：无" & vbCrLf & "注：代码中的FSMC_NAND_PCCARDTimingStructure结构体需根据实际时间量调整"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '*******************************************************************************
    '* @brief  Initializes the FSMC NAND Banks according to the specified
    '*   parameters in the FSMC_NANDInitStruct.
    '* @param  FSMC_NANDInitStruct: pointer to a FSMC_NANDInitTypeDef structure
    '*   that contains the configuration information for the FSMC NAND specified
    '*   Banks.
    '* @retval None
    '*******************************************************************************
    Sub Creat_FSMC_NANDInit()
        ' Both structures are declared before any assignment, so the block also compiles under
        ' C89, which requires declarations before statements in a block.
        Dim Text As String = "FSMC_NANDInitTypeDef FSMC_NANDInitStructure;"
        Text = Text & vbCrLf & "FSMC_NAND_PCCARDTimingInitTypeDef FSMC_NAND_PCCARDTimingInitStructure;"
        ' The timing fields are always emitted as 0x01. The panel's note asks the user to adjust
        ' them, and the trailing //0-0xff records the accepted range in the generated code.
        Text = Text & vbCrLf & "FSMC_NAND_PCCARDTimingInitStructure.FSMC_SetupTime = 0x01;//0-0xff"
        Text = Text & vbCrLf & "FSMC_NAND_PCCARDTimingInitStructure.FSMC_WaitSetupTime = 0x01;//0-0xff"
        Text = Text & vbCrLf & "FSMC_NAND_PCCARDTimingInitStructure.FSMC_HoldSetupTime = 0x01;//0-0xff"
        Text = Text & vbCrLf & "FSMC_NAND_PCCARDTimingInitStructure.FSMC_HiZSetupTime = 0x01;//0-0xff"

        ' Each member line takes its value from one numbered control: Bank from ComboBox1 through
        ' ECCPageSize from ComboBox5, then TCLR and TAR from TextBox1 and TextBox2. Moving a field
        ' on the panel means updating its pairing here.
        Text = Text & vbCrLf & "FSMC_NANDInitStructure.FSMC_Bank = "
        Text = Text & ComboBox1.Text & ";"

        Text = Text & vbCrLf & "FSMC_NANDInitStructure.FSMC_Waitfeature = "
        Text = Text & ComboBox2.Text & ";"

        Text = Text & vbCrLf & "FSMC_NANDInitStructure.FSMC_MemoryDataWidth = "
        Text = Text & ComboBox3.Text & ";"

        Text = Text & vbCrLf & "FSMC_NANDInitStructure.FSMC_ECC = "
        Text = Text & ComboBox4.Text & ";"

        Text = Text & vbCrLf & "FSMC_NANDInitStructure.FSMC_ECCPageSize = "
        Text = Text & ComboBox5.Text & ";"

        Text = Text & vbCrLf & "FSMC_NANDInitStructure.FSMC_TCLRSetupTime = "
        Text = Text & TextBox1.Text & ";"

        Text = Text & vbCrLf & "FSMC_NANDInitStructure.FSMC_TARSetupTime = "
        Text = Text & TextBox2.Text & ";"

        ' Common and attribute space point at one shared timing structure, so editing its fields
        ' in the generated code changes both. It is a local declared earlier in the same block, so
        ' its address stays valid through the FSMC_NANDInit call.
        Text = Text & vbCrLf & "FSMC_NANDInitStructure.FSMC_CommonSpaceTimingStruct = &FSMC_NAND_PCCARDTimingInitStructure;"
        Text = Text & vbCrLf & "FSMC_NANDInitStructure.FSMC_AttributeSpaceTimingStruct = &FSMC_NAND_PCCARDTimingInitStructure;"

        ' Text gets no trailing vbCrLf here, so only the final vbCrLf separates this block from
        ' the next snippet.
        Text = Text & vbCrLf & "FSMC_NANDInit(&FSMC_NANDInitStructure);"

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
#End Region

#Region "FSMC_NANDStructInit 填入各FSMC_NANDInitStruct成员缺省值"
    '*******************************************************************************
    '* @brief Fills each FSMC_NANDInitStruct member with its default value.
    '* @param  FSMC_NANDInitStruct : pointer to a FSMC_NANDInitTypeDef structure
    '* which will be initialized.
    '* @retval None
    '*******************************************************************************
    Sub Layout_FSMC_NANDStructInit()
        ' No inputs. Creat_FSMC_NANDStructInit reads no controls, so its output does not depend on
        ' which panel was built last.
        Name = New Label
        Name.Text = "void  FSMC_NANDStructInit (FSMC_NANDInitTypeDef *FSMC_NANDInitStruct) " & vbCrLf & vbCrLf & _
                    "描述：Fills each FSMC_NANDInitStruct member with its default value. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '*******************************************************************************
    '* @brief Fills each FSMC_NANDInitStruct member with its default value.
    '* @param  FSMC_NANDInitStruct : pointer to a FSMC_NANDInitTypeDef structure
    '* which will be initialized.
    '* @retval None
    '*******************************************************************************
    Sub Creat_FSMC_NANDStructInit()
        Dim Text As String = "FSMC_NANDInitTypeDef FSMC_NANDInitStructure;"
        Text = Text & vbCrLf & "FSMC_NANDStructInit(&FSMC_NANDInitStructure);"

        ' No vbCrLf comes before this, so the description lands on the same line as the
        ' FSMC_NANDStructInit call.
        Text = Text & "//Fills each FSMC_NANDInitStruct member with its default value. " & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
#End Region


#Region "FSMC_NORSRAMCmd 启用或者禁止指定NOR/SRAM Bank"
    '*******************************************************************************
    '* @brief  Enables or disables the specified NOR/SRAM Memory Bank.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used
    '*   This parameter can be any of the following values:
    '*     @arg FSMC_Bank1_NORSRAM1: FSMC Bank1 NOR/SRAM1
    '*     @arg FSMC_Bank1_NORSRAM2: FSMC Bank1 NOR/SRAM2
    '*     @arg FSMC_Bank1_NORSRAM3: FSMC Bank1 NOR/SRAM3
    '*     @arg FSMC_Bank1_NORSRAM4: FSMC Bank1 NOR/SRAM4
    '* @param  NewState: new state of the FSMC_Bank. This parameter can be: ENABLE
    '*   or DISABLE.
    '* @retval None
    '*******************************************************************************
    Sub Layout_FSMC_NORSRAMCmd()
        ' The bank list is the four Bank1 NOR/SRAM sub-banks. The layout is otherwise the same as
        ' FSMC_NANDCmd.
        Name = New Label
        Name.Text = "void  FSMC_NORSRAMCmd (uint32_t FSMC_Bank, FunctionalState NewState) " & vbCrLf & vbCrLf & _
                    "描述：Enables or disables the specified NOR/SRAM Memory Bank. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：FSMC Bank to be used"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("FSMC_Bank1_NORSRAM1")
        ComboBox_Name.Items.Add("FSMC_Bank1_NORSRAM2")
        ComboBox_Name.Items.Add("FSMC_Bank1_NORSRAM3")
        ComboBox_Name.Items.Add("FSMC_Bank1_NORSRAM4")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：new state"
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
        Return_Text.Text = "返回值：None "
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '*******************************************************************************
    '* @brief  Enables or disables the specified NOR/SRAM Memory Bank.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used
    '*   This parameter can be any of the following values:
    '*     @arg FSMC_Bank1_NORSRAM1: FSMC Bank1 NOR/SRAM1
    '*     @arg FSMC_Bank1_NORSRAM2: FSMC Bank1 NOR/SRAM2
    '*     @arg FSMC_Bank1_NORSRAM3: FSMC Bank1 NOR/SRAM3
    '*     @arg FSMC_Bank1_NORSRAM4: FSMC Bank1 NOR/SRAM4
    '* @param  NewState: new state of the FSMC_Bank. This parameter can be: ENABLE
    '*   or DISABLE.
    '* @retval None
    '*******************************************************************************
    Sub Creat_FSMC_NORSRAMCmd()

        ' With the defaults this gives "FSMC_NORSRAMCmd(FSMC_Bank1_NORSRAM1, ENABLE);".
        Dim Text As String = "FSMC_NORSRAMCmd("

        Text = Text & ComboBox_Name.Text & ", "
        Text = Text & ComboBox1.Text & ");"

        Text = Text & "//Enables or disables the specified NOR/SRAM Memory Bank. " & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
#End Region

#Region "FSMC_NORSRAMDeInit 取消初始化FSMC NOR/SRAM Bank寄存器"
    '*******************************************************************************
    '* @brief  Deinitializes the FSMC NOR/SRAM Banks registers to their default
    '*   reset values.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used
    '*   This parameter can be any of the following values:
    '*     @arg FSMC_Bank1_NORSRAM1: FSMC Bank1 NOR/SRAM1
    '*     @arg FSMC_Bank1_NORSRAM2: FSMC Bank1 NOR/SRAM2
    '*     @arg FSMC_Bank1_NORSRAM3: FSMC Bank1 NOR/SRAM3
    '*     @arg FSMC_Bank1_NORSRAM4: FSMC Bank1 NOR/SRAM4
    '* @retval None
    '*******************************************************************************
    Sub Layout_FSMC_NORSRAMDeInit()
        ' A single group listing the four NOR/SRAM sub-banks.
        Name = New Label
        Name.Text = "void  FSMC_NORSRAMDeInit (uint32_t FSMC_Bank) " & vbCrLf & vbCrLf & _
                    "描述：Deinitializes the FSMC NOR/SRAM Banks registers to their default reset values. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：FSMC Bank to be used"
        MainForm.Panel1.Controls.Add(Group1)
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("FSMC_Bank1_NORSRAM1")
        ComboBox_Name.Items.Add("FSMC_Bank1_NORSRAM2")
        ComboBox_Name.Items.Add("FSMC_Bank1_NORSRAM3")
        ComboBox_Name.Items.Add("FSMC_Bank1_NORSRAM4")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：None "
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '*******************************************************************************
    '* @brief  Deinitializes the FSMC NOR/SRAM Banks registers to their default
    '*   reset values.
    '* @param  FSMC_Bank: specifies the FSMC Bank to be used
    '*   This parameter can be any of the following values:
    '*     @arg FSMC_Bank1_NORSRAM1: FSMC Bank1 NOR/SRAM1
    '*     @arg FSMC_Bank1_NORSRAM2: FSMC Bank1 NOR/SRAM2
    '*     @arg FSMC_Bank1_NORSRAM3: FSMC Bank1 NOR/SRAM3
    '*     @arg FSMC_Bank1_NORSRAM4: FSMC Bank1 NOR/SRAM4
    '* @retval None
    '*******************************************************************************
    Sub Creat_FSMC_NORSRAMDeInit()
        Dim Text As String = "FSMC_NORSRAMDeInit("

        ' The call and its trailing C comment are written on one line.
        Text = Text & ComboBox_Name.Text & ");"
        Text = Text & "//Deinitializes the FSMC NOR/SRAM Banks registers to their default reset values.  " & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub

#End Region

#Region "FSMC_NORSRAMInit 初始化NOR/SRAM Bank"
    '*******************************************************************************
    '* @brief  Initializes the FSMC NOR/SRAM Banks according to the specified
    '*   parameters in the FSMC_NORSRAMInitStruct.
    '* @param  FSMC_NORSRAMInitStruct : pointer to a FSMC_NORSRAMInitTypeDef
    '*   structure that contains the configuration information for the FSMC
    '*   NOR/SRAM specified Banks.
    '* @retval None
    '*******************************************************************************
    Sub Layout_FSMC_NORSRAMInit()
        ' The header is shortened to 60 px so the taller group fits. The group runs from y=70 to
        ' 70 + 230 = 300, so the return label moves down to y=310. Thirteen inputs sit in two
        ' columns on rows 30 px apart, with labels at y=23 through 203.
        Name = New Label
        Name.Text = "void  FSMC_NORSRAMInit (FSMC_NORSRAMInitTypeDef *FSMC_NORSRAMInitStruct) " & vbCrLf & vbCrLf & _
                    "描述：Initializes the FSMC NOR/SRAM Banks according to the specified parameters in the FSMC_NORSRAMInitStruct"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 60)
        MainForm.Panel1.Controls.Add(Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 70)
        Group2.Size = New Size(530, 230)
        Group2.Text = "参数1：configuration information"
        MainForm.Panel1.Controls.Add(Group2)

        Label1 = New Label
        Label1.Text = "FSMC_Bank:"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)
        ' The ComboBox numbers follow panel order, and Creat_FSMC_NORSRAMInit pairs each with a
        ' structure member by number.
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("FSMC_Bank1_NORSRAM1")
        ComboBox1.Items.Add("FSMC_Bank1_NORSRAM2")
        ComboBox1.Items.Add("FSMC_Bank1_NORSRAM3")
        ComboBox1.Items.Add("FSMC_Bank1_NORSRAM4")
        ComboBox1.Location = New Point(80, 20)
        ComboBox1.Size = New Size(130, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        Label2 = New Label
        Label2.Text = "DataAddressMux:"
        Label2.Location = New Point(250, 23)
        Label2.AutoSize = True
        Group2.Controls.Add(Label2)
        ComboBox2 = New ComboBox
        ComboBox2.Items.Add("FSMC_DataAddressMux_Disable")
        ComboBox2.Items.Add("FSMC_DataAddressMux_Enable")
        ComboBox2.Location = New Point(350, 20)
        ComboBox2.Size = New Size(180, 40)
        ComboBox2.SelectedIndex = 0
        ComboBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox2)

        Label3 = New Label
        Label3.Text = "MemoryType:"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)
        ComboBox3 = New ComboBox
        ComboBox3.Items.Add("FSMC_MemoryType_SRAM")
        ComboBox3.Items.Add("FSMC_MemoryType_PSRAM")
        ComboBox3.Items.Add("FSMC_MemoryType_NOR")
        ComboBox3.Location = New Point(80, 50)
        ComboBox3.Size = New Size(150, 20)
        ComboBox3.SelectedIndex = 0
        ComboBox3.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox3)

        Label4 = New Label
        Label4.Text = "MemoryDataWidth:"
        Label4.Location = New Point(250, 53)
        Label4.AutoSize = True
        Group2.Controls.Add(Label4)
        ComboBox4 = New ComboBox
        ComboBox4.Items.Add("FSMC_MemoryDataWidth_8b")
        ComboBox4.Items.Add("FSMC_MemoryDataWidth_16b")
        ComboBox4.Location = New Point(350, 50)
        ComboBox4.Size = New Size(180, 40)
        ComboBox4.SelectedIndex = 0
        ComboBox4.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox4)

        Label5 = New Label
        Label5.Text = "BurstAccessMode:"
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group2.Controls.Add(Label5)
        ComboBox5 = New ComboBox
        ComboBox5.Items.Add("FSMC_BurstAccessMode_Disable")
        ComboBox5.Items.Add("FSMC_BurstAccessMode_Enable")
        ComboBox5.Location = New Point(110, 80)
        ComboBox5.Size = New Size(130, 20)
        ' A 180 px DropDownWidth lets the list show the full item names while the box stays 130 px
        ' wide, which keeps the right-hand column at x=250 clear.
        ComboBox5.DropDownWidth = 180
        ComboBox5.SelectedIndex = 0
        ComboBox5.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox5)

        Label6 = New Label
        Label6.Text = "AsynchronousWait"
        Label6.Location = New Point(250, 83)
        Label6.AutoSize = True
        Group2.Controls.Add(Label6)
        ComboBox6 = New ComboBox
        ComboBox6.Items.Add("FSMC_AsynchronousWait_Disable")
        ComboBox6.Items.Add("FSMC_AsynchronousWait_Enable")
        ComboBox6.Location = New Point(350, 80)
        ComboBox6.Size = New Size(180, 20)
        ComboBox6.SelectedIndex = 0
        ComboBox6.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox6)

        Label7 = New Label
        Label7.Text = "WaitSignalPolarity:"
        Label7.Location = New Point(6, 113)
        Label7.AutoSize = True
        Group2.Controls.Add(Label7)
        ComboBox7 = New ComboBox
        ComboBox7.Items.Add("FSMC_WaitSignalPolarity_Low")
        ComboBox7.Items.Add("FSMC_WaitSignalPolarity_High")
        ComboBox7.Location = New Point(130, 110)
        ComboBox7.Size = New Size(170, 20)
        ComboBox7.SelectedIndex = 0
        ComboBox7.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox7)

        Label8 = New Label
        Label8.Text = "WaitSignalActive:"
        Label8.Location = New Point(300, 113)
        Label8.AutoSize = True
        Group2.Controls.Add(Label8)
        ComboBox8 = New ComboBox
        ComboBox8.Items.Add("FSMC_WaitSignalActive_BeforeWaitState")
        ComboBox8.Items.Add("FSMC_WaitSignalActive_DuringWaitState")
        ComboBox8.Location = New Point(410, 110)
        ComboBox8.Size = New Size(120, 20)
        ' The 250 px drop-down shows the longest item names inside a 120 px box.
        ComboBox8.DropDownWidth = 250
        ComboBox8.SelectedIndex = 0
        ComboBox8.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox8)

        Label9 = New Label
        Label9.Text = "WrapMode:"
        Label9.Location = New Point(6, 143)
        Label9.AutoSize = True
        Group2.Controls.Add(Label9)
        ComboBox9 = New ComboBox
        ComboBox9.Items.Add("FSMC_WrapMode_Disable")
        ComboBox9.Items.Add("FSMC_WrapMode_Enable")
        ComboBox9.Location = New Point(130, 140)
        ComboBox9.Size = New Size(170, 20)
        ComboBox9.SelectedIndex = 0
        ComboBox9.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox9)

        Label10 = New Label
        Label10.Text = "WriteOperation:"
        Label10.Location = New Point(300, 143)
        Label10.AutoSize = True
        Group2.Controls.Add(Label10)
        ComboBox10 = New ComboBox
        ComboBox10.Items.Add("FSMC_WriteOperation_Disable")
        ComboBox10.Items.Add("FSMC_WriteOperation_Enable")
        ComboBox10.Location = New Point(400, 140)
        ComboBox10.Size = New Size(130, 20)
        ComboBox10.DropDownWidth = 180
        ComboBox10.SelectedIndex = 0
        ComboBox10.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox10)

        Label11 = New Label
        Label11.Text = "WaitSignal:"
        Label11.Location = New Point(6, 173)
        Label11.AutoSize = True
        Group2.Controls.Add(Label11)
        ComboBox11 = New ComboBox
        ComboBox11.Items.Add("FSMC_WaitSignal_Disable")
        ComboBox11.Items.Add("FSMC_WaitSignal_Enable")
        ComboBox11.Location = New Point(80, 170)
        ComboBox11.Size = New Size(200, 20)
        ComboBox11.SelectedIndex = 0
        ComboBox11.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox11)

        Label12 = New Label
        Label12.Text = "ExtendedMode:"
        Label12.Location = New Point(300, 173)
        Label12.AutoSize = True
        Group2.Controls.Add(Label12)
        ComboBox12 = New ComboBox
        ComboBox12.Items.Add("FSMC_ExtendedMode_Disable")
        ComboBox12.Items.Add("FSMC_ExtendedMode_Enable")
        ComboBox12.Location = New Point(390, 170)
        ComboBox12.Size = New Size(140, 20)
        ComboBox12.DropDownWidth = 160
        ComboBox12.SelectedIndex = 0
        ComboBox12.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox12)

        Label13 = New Label
        Label13.Text = "WriteBurst:"
        Label13.Location = New Point(6, 203)
        Label13.AutoSize = True
        Group2.Controls.Add(Label13)
        ComboBox13 = New ComboBox
        ComboBox13.Items.Add("FSMC_WriteBurst_Disable")
        ComboBox13.Items.Add("FSMC_WriteBurst_Enable")
        ComboBox13.Location = New Point(80, 200)
        ComboBox13.Size = New Size(170, 20)
        ComboBox13.SelectedIndex = 0
        ComboBox13.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox13)

        Return_Text = New Label
        Return_Text.Text = "返回值：无  注：代码中的FSMC_NORSRAMTimingInitStructure结构体需根据实际时间量调整"
        Return_Text.Location = New Point(10, 310)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '*******************************************************************************
    '* @brief  Initializes the FSMC NOR/SRAM Banks according to the specified
    '*   parameters in the FSMC_NORSRAMInitStruct.
    '* @param  FSMC_NORSRAMInitStruct : pointer to a FSMC_NORSRAMInitTypeDef
    '*   structure that contains the configuration information for the FSMC
    '*   NOR/SRAM specified Banks.
    '* @retval None
    '*******************************************************************************
    Sub Creat_FSMC_NORSRAMInit()
        ' Declarations come first, as in the NAND block. The timing values are fixed, and each
        ' trailing comment gives that field's range in the generated code.
        Dim Text As String = "FSMC_NORSRAMInitTypeDef FSMC_NORSRAMInitStructure;"
        Text = Text & vbCrLf & "FSMC_NORSRAMTimingInitTypeDef FSMC_NORSRAMTimingInitStructure;"
        Text = Text & vbCrLf & "FSMC_NORSRAMTimingInitStructure.FSMC_AddressSetupTime = 0x02;//0-0xF"
        Text = Text & vbCrLf & "FSMC_NORSRAMTimingInitStructure.FSMC_AddressHoldTime = 0x00;//0-0xF"
        Text = Text & vbCrLf & "FSMC_NORSRAMTimingInitStructure.FSMC_DataSetupTime = 0x05;//0-0xFF"
        Text = Text & vbCrLf & "FSMC_NORSRAMTimingInitStructure.FSMC_BusTurnAroundDuration = 0x00;//0-0xF"
        Text = Text & vbCrLf & "FSMC_NORSRAMTimingInitStructure.FSMC_CLKDivision = 0x00;//0-0xF"
        Text = Text & vbCrLf & "FSMC_NORSRAMTimingInitStructure.FSMC_DataLatency = 0x00;"
        Text = Text & vbCrLf & "FSMC_NORSRAMTimingInitStructure.FSMC_AccessMode = FSMC_AccessMode_B;//Can be A,B,C,D"

        ' Field assignments follow ComboBox1 to ComboBox13 in order, except that WrapMode comes
        ' from ComboBox9 and WaitSignalActive from ComboBox8. Every value is the control's Text
        ' copied verbatim.
        Text = Text & vbCrLf & "FSMC_NORSRAMInitStructure.FSMC_Bank = "
        Text = Text & ComboBox1.Text & ";"

        Text = Text & vbCrLf & "FSMC_NORSRAMInitStructure.FSMC_DataAddressMux = "
        Text = Text & ComboBox2.Text & ";"

        Text = Text & vbCrLf & "FSMC_NORSRAMInitStructure.FSMC_MemoryType = "
        Text = Text & ComboBox3.Text & ";"

        Text = Text & vbCrLf & "FSMC_NORSRAMInitStructure.FSMC_MemoryDataWidth = "
        Text = Text & ComboBox4.Text & ";"

        Text = Text & vbCrLf & "FSMC_NORSRAMInitStructure.FSMC_BurstAccessMode = "
        Text = Text & ComboBox5.Text & ";"

        Text = Text & vbCrLf & "FSMC_NORSRAMInitStructure.FSMC_AsynchronousWait = "
        Text = Text & ComboBox6.Text & ";"

        Text = Text & vbCrLf & "FSMC_NORSRAMInitStructure.FSMC_WaitSignalPolarity = "
        Text = Text & ComboBox7.Text & ";"

        Text = Text & vbCrLf & "FSMC_NORSRAMInitStructure.FSMC_WrapMode = "
        Text = Text & ComboBox9.Text & ";"

        Text = Text & vbCrLf & "FSMC_NORSRAMInitStructure.FSMC_WaitSignalActive = "
        Text = Text & ComboBox8.Text & ";"

        Text = Text & vbCrLf & "FSMC_NORSRAMInitStructure.FSMC_WriteOperation = "
        Text = Text & ComboBox10.Text & ";"

        Text = Text & vbCrLf & "FSMC_NORSRAMInitStructure.FSMC_WaitSignal = "
        Text = Text & ComboBox11.Text & ";"

        Text = Text & vbCrLf & "FSMC_NORSRAMInitStructure.FSMC_ExtendedMode = "
        Text = Text & ComboBox12.Text & ";"

        Text = Text & vbCrLf & "FSMC_NORSRAMInitStructure.FSMC_WriteBurst = "
        Text = Text & ComboBox13.Text & ";"

        ' Read/write timing and write timing point at the same local structure, so both use
        ' identical values unless the user splits them.
        Text = Text & vbCrLf & "FSMC_NORSRAMInitStructure.FSMC_ReadWriteTimingStruct = &FSMC_NORSRAMTimingInitStructure;"
        Text = Text & vbCrLf & "FSMC_NORSRAMInitStructure.FSMC_WriteTimingStruct = &FSMC_NORSRAMTimingInitStructure;"

        ' As in the NAND block, no trailing description is added, and a single vbCrLf ends the
        ' snippet.
        Text = Text & vbCrLf & "FSMC_NORSRAMInit(&FSMC_NORSRAMInitStructure);"

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
#End Region

#Region "FSMC_NORSRAMStructInit 填入各FSMC_NORSRAMInitStruct成员缺省值"
    '*******************************************************************************
    '* @brief Fills each FSMC_NORSRAMInitStruct member with its default value.
    '* @param  FSMC_NORSRAMInitStruct : pointer to a FSMC_NORSRAMInitTypeDef
    '*   structure which will be initialized.
    '* @retval None
    '*******************************************************************************
    Sub Layout_FSMC_NORSRAMStructInit()
        ' No inputs. Creat_FSMC_NORSRAMStructInit reads no controls.
        Name = New Label
        Name.Text = "void  FSMC_NORSRAMStructInit (FSMC_NORSRAMInitTypeDef *FSMC_NORSRAMInitStruct) " & vbCrLf & vbCrLf & _
                    "描述：Fills each FSMC_NORSRAMInitStruct member with its default value. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '*******************************************************************************
    '* @brief Fills each FSMC_NORSRAMInitStruct member with its default value.
    '* @param  FSMC_NORSRAMInitStruct : pointer to a FSMC_NORSRAMInitTypeDef
    '*   structure which will be initialized.
    '* @retval None
    '*******************************************************************************
    Sub Creat_FSMC_NORSRAMStructInit()
        Dim Text As String = "FSMC_NORSRAMInitTypeDef FSMC_NORSRAMInitStructure;"
        Text = Text & vbCrLf & "FSMC_NORSRAMStructInit(&FSMC_NORSRAMInitStructure);"

        ' No vbCrLf comes before this, so the description follows the FSMC_NORSRAMStructInit call
        ' on the same line.
        Text = Text & "//Fills each FSMC_NORSRAMInitStruct member with its default value. " & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
#End Region


#Region "FSMC_PCCARDCmd 启用或者禁用PCCARD Bank"
    '*******************************************************************************
    '* @brief  Enables or disables the PCCARD Memory Bank.
    '* @param  NewState: new state of the PCCARD Memory Bank.
    '*   This parameter can be: ENABLE or DISABLE.
    '* @retval None
    '*******************************************************************************
    Sub Layout_FSMC_PCCARDCmd()
        ' The only C parameter is the new state.
        Name = New Label
        Name.Text = "void  FSMC_PCCARDCmd (FunctionalState NewState) " & vbCrLf & vbCrLf & _
                    "描述：Enables or disables the PCCARD Memory Bank. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：new state"
        MainForm.Panel1.Controls.Add(Group1)
        ' The state goes into ComboBox_Name because Creat_FSMC_PCCARDCmd takes its first argument
        ' from there.
        ComboBox_Name = New ComboBox
        ComboBox_Name.Items.Add("ENABLE")
        ComboBox_Name.Items.Add("DISABLE")
        ComboBox_Name.Location = New Point(6, 20)
        ComboBox_Name.Size = New Size(258, 50)
        ComboBox_Name.SelectedIndex = 0
        ComboBox_Name.BackColor = Select_Layout.My_Color
        Group1.Controls.Add(ComboBox_Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：None "
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '*******************************************************************************
    '* @brief  Enables or disables the PCCARD Memory Bank.
    '* @param  NewState: new state of the PCCARD Memory Bank.
    '*   This parameter can be: ENABLE or DISABLE.
    '* @retval None
    '*******************************************************************************
    Sub Creat_FSMC_PCCARDCmd()
        Dim Text As String = "FSMC_PCCARDCmd("

        ' With the default this gives "FSMC_PCCARDCmd(ENABLE);".
        Text = Text & ComboBox_Name.Text & ");"

        Text = Text & "//Enables or disables the PCCARD Memory Bank. " & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
#End Region


#Region "FSMC_PCCARDDeInit Deinitializes the FSMC PCCARD Bank "
    '******************************************************************************
    '* @brief  Deinitializes the FSMC PCCARD Bank registers to their default reset
    '*   values.
    '* @param  None
    '* @retval None
    '******************************************************************************
    Sub Layout_FSMC_PCCARDDeInit()
        ' The C function takes void, so the panel has no inputs.
        Name = New Label
        Name.Text = "void  FSMC_PCCARDDeInit (void) " & vbCrLf & vbCrLf & _
                    "描述：Deinitializes the FSMC PCCARD Bank registers to their default reset values. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.Size = New Size(530, 30)
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '******************************************************************************
    '* @brief  Deinitializes the FSMC PCCARD Bank registers to their default reset
    '*   values.
    '* @param  None
    '* @retval None
    '******************************************************************************
    Sub Creat_FSMC_PCCARDDeInit()
        ' Fixed text; no controls are read.
        Dim Text As String = "FSMC_PCCARDDeInit();"

        Text = Text & "//Deinitializes the FSMC PCCARD Bank registers to their default reset values. " & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
#End Region

#Region "FSMC_PCCARDInit 初始化PCCARD Bank"
    '******************************************************************************
    '* @brief  Initializes the FSMC PCCARD Bank according to the specified
    '*   parameters in the FSMC_PCCARDInitStruct.
    '* @param  FSMC_PCCARDInitStruct : pointer to a FSMC_PCCARDInitTypeDef
    '*   structure that contains the configuration information for the FSMC
    '*   PCCARD Bank.
    '* @retval None
    '******************************************************************************
    Sub Layout_FSMC_PCCARDInit()
        ' The same 60 px header and 70..300 group as the NOR/SRAM panel, so the return label is
        ' again at y=310. Only three inputs sit in the tall group.
        Name = New Label
        Name.Text = "void  FSMC_PCCARDInit (FSMC_PCCARDInitTypeDef *FSMC_PCCARDInitStruct) " & vbCrLf & vbCrLf & _
                    "描述：Initializes the FSMC PCCARD Bank according to the specified parameters in the FSMC_PCCARDInitStruct. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 60)
        MainForm.Panel1.Controls.Add(Name)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 70)
        Group2.Size = New Size(530, 230)
        Group2.Text = "参数1：configuration information"
        MainForm.Panel1.Controls.Add(Group2)

        Label1 = New Label
        Label1.Text = "FSMC_Waitfeature:"
        Label1.Location = New Point(6, 23)
        Label1.AutoSize = True
        Group2.Controls.Add(Label1)
        ComboBox1 = New ComboBox
        ComboBox1.Items.Add("FSMC_Waitfeature_Disable")
        ComboBox1.Items.Add("FSMC_Waitfeature_Enable")
        ComboBox1.Location = New Point(120, 20)
        ComboBox1.Size = New Size(170, 20)
        ComboBox1.SelectedIndex = 0
        ComboBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(ComboBox1)

        ' Label3 and Label5 are reused here while Label2 and Label4 are not. The numbers carry no
        ' meaning on this panel.
        Label3 = New Label
        Label3.Text = "FSMC_TCLRSetupTime:"
        Label3.Location = New Point(6, 53)
        Label3.AutoSize = True
        Group2.Controls.Add(Label3)
        ' As on the NAND panel, the default "0xFF" is written verbatim into the generated code.
        TextBox1 = New TextBox
        TextBox1.Text = "0xFF"
        TextBox1.Location = New Point(130, 50)
        TextBox1.Width = 80
        TextBox1.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(TextBox1)

        Label5 = New Label
        Label5.Text = "FSMC_TARSetupTime:"
        Label5.Location = New Point(6, 83)
        Label5.AutoSize = True
        Group2.Controls.Add(Label5)
        TextBox2 = New TextBox
        TextBox2.Text = "0xFF"
        TextBox2.Location = New Point(130, 80)
        TextBox2.Width = 80
        TextBox2.BackColor = Select_Layout.My_Color
        Group2.Controls.Add(TextBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：无  注：代码中的FSMC_NAND_PCCARDTimingInitStructure结构体需根据实际时间量调整"
        Return_Text.Location = New Point(10, 310)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub


    '******************************************************************************
    '* @brief  Initializes the FSMC PCCARD Bank according to the specified
    '*   parameters in the FSMC_PCCARDInitStruct.
    '* @param  FSMC_PCCARDInitStruct : pointer to a FSMC_PCCARDInitTypeDef
    '*   structure that contains the configuration information for the FSMC
    '*   PCCARD Bank.
    '* @retval None
    '******************************************************************************
    Sub Creat_FSMC_PCCARDInit()
        ' The structure declarations come before the assignments, as in the NAND block.
        Dim Text As String = "FSMC_PCCARDInitTypeDef FSMC_PCCARDInitStructure;"

        Text = Text & vbCrLf & "FSMC_NAND_PCCARDTimingInitTypeDef FSMC_NAND_PCCARDTimingInitStructure;"
        Text = Text & vbCrLf & "FSMC_NAND_PCCARDTimingInitStructure.FSMC_SetupTime = 0x01;//0-0xFF"
        Text = Text & vbCrLf & "FSMC_NAND_PCCARDTimingInitStructure.FSMC_WaitSetupTime = 0x01;//0-0xFF"
        Text = Text & vbCrLf & "FSMC_NAND_PCCARDTimingInitStructure.FSMC_HoldSetupTime = 0x01;//0-0xFF"
        Text = Text & vbCrLf & "FSMC_NAND_PCCARDTimingInitStructure.FSMC_HiZSetupTime = 0x01;//0-0xFF"

        Text = Text & vbCrLf & "FSMC_PCCARDInitStructure.FSMC_Waitfeature = "
        Text = Text & ComboBox1.Text & ";"

        Text = Text & vbCrLf & "FSMC_PCCARDInitStructure.FSMC_TCLRSetupTime = "
        Text = Text & TextBox1.Text & ";"

        Text = Text & vbCrLf & "FSMC_PCCARDInitStructure.FSMC_TARSetupTime = "
        Text = Text & TextBox2.Text & ";"

        ' Common, attribute and I/O space all point at one shared timing structure, so one edit
        ' changes all three.
        Text = Text & vbCrLf & "FSMC_PCCARDInitStructure.FSMC_CommonSpaceTimingStruct = &FSMC_NAND_PCCARDTimingInitStructure;"
        Text = Text & vbCrLf & "FSMC_PCCARDInitStructure.FSMC_AttributeSpaceTimingStruct = &FSMC_NAND_PCCARDTimingInitStructure;"
        Text = Text & vbCrLf & "FSMC_PCCARDInitStructure.FSMC_IOSpaceTimingStruct = &FSMC_NAND_PCCARDTimingInitStructure;"

        Text = Text & vbCrLf & "FSMC_PCCARDInit(&FSMC_PCCARDInitStructure);"


        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
#End Region

#Region "FSMC_PCCARDStructInit 填入每个PCCARD成员缺省值"
    '*******************************************************************************
    '* @brief Fills each FSMC_PCCARDInitStruct member with its default value.
    '* @param  FSMC_PCCARDInitStruct : pointer to a FSMC_PCCARDInitTypeDef
    '*   structure which will be initialized.
    '* @retval None
    '*******************************************************************************
    Sub Layout_FSMC_PCCARDStructInit()
        ' No inputs. Creat_FSMC_PCCARDStructInit reads no controls.
        Name = New Label
        Name.Text = "void  FSMC_PCCARDStructInit (FSMC_PCCARDInitTypeDef *FSMC_PCCARDInitStruct) " & vbCrLf & vbCrLf & _
                    "描述：Fills each FSMC_PCCARDInitStruct member with its default value. "
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 60)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 310)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    '*******************************************************************************
    '* @brief Fills each FSMC_PCCARDInitStruct member with its default value.
    '* @param  FSMC_PCCARDInitStruct : pointer to a FSMC_PCCARDInitTypeDef
    '*   structure which will be initialized.
    '* @retval None
    '*******************************************************************************
    Sub Creat_FSMC_PCCARDStructInit()
        Dim Text As String = "FSMC_PCCARDInitTypeDef FSMC_PCCARDInitStructure;"

        Text = Text & vbCrLf & "FSMC_PCCARDStructInit(&FSMC_PCCARDInitStructure);"

        ' No vbCrLf comes before this, so the description follows the FSMC_PCCARDStructInit call
        ' on the same line.
        Text = Text & "//Fills each FSMC_PCCARDInitStruct member with its default value. " & vbCrLf

        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Text & vbCrLf
    End Sub
#End Region

#End Region

End Module

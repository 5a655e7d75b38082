''' <summary>
''' Each CRC library function has a Layout_ sub that shows its prototype, description and parameter
''' inputs in MainForm.Panel1, and a Creat_ sub that appends the matching C call to
''' MainForm.TextBox1. Creat_ reads the controls that its own Layout_ put in the shared fields.
''' </summary>
Module Code_CRC
    ''' <summary>
    ''' Builds one input screen and one C snippet per CRC call, one function at a time. The five
    ''' module fields hold whichever controls the most recent Layout_ routine created. Each Layout_
    ''' replaces them with new instances, so a Creat_ routine gives the intended result only right
    ''' after its own Layout_ has run. The module's TextBox1 and TextBox2 are parameter inputs,
    ''' separate from MainForm.TextBox1, which collects the generated text. The parameterless calls
    ''' never create or read the input boxes.
    ''' </summary>
    Dim Name As New Label
    Dim Return_Text As New Label
    ''' <summary>
    ''' Group2 and TextBox2 are created only by Layout_CRC_CalcBlockCRC, the one two-parameter call
    ''' in this module.
    ''' </summary>
    Dim Group1 As New GroupBox, Group2 As New GroupBox
    Dim TextBox1 As New TextBox, TextBox2 As New TextBox

#Region "函数原型：uint32_t  CRC_CalcBlockCRC (uint32_t pBuffer[], uint32_t BufferLength) "
    Sub Layout_CRC_CalcBlockCRC()
        Name = New Label
        ' The 80-pixel label holds the prototype, a blank line and the description, and the first
        ' parameter group starts at y = 90, where the label ends.
        Name.Text = "uint32_t  CRC_CalcBlockCRC (uint32_t pBuffer[], uint32_t BufferLength) " & vbCrLf & vbCrLf & "描述：计算给定数据字(32位)缓冲区的32位CRC"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：数据缓冲区(pBuffer)"
        MainForm.Panel1.Controls.Add(Group1)
        TextBox1 = New TextBox
        ' The defaults "Buffer" and "1" are placeholders for the user to edit.
        ' Creat_CRC_CalcBlockCRC pastes whatever is typed into the call without checking it.
        TextBox1.Text = "Buffer"
        TextBox1.Location = New Point(6, 20)
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)

        Group2 = New GroupBox
        Group2.Location = New Point(10, 150)
        Group2.Size = New Size(270, 50)
        Group2.Text = "参数2：缓冲区长度(BufferLength)"
        MainForm.Panel1.Controls.Add(Group2)
        TextBox2 = New TextBox
        TextBox2.Text = "1"
        TextBox2.Location = New Point(6, 20)
        TextBox2.BackColor = My_Color
        Group2.Controls.Add(TextBox2)

        Return_Text = New Label
        Return_Text.Text = "返回值：32位CRC"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_CRC_CalcBlockCRC()
        Dim str As String
        ' With the defaults this gives a declaration line, then "CRC_Val =
        ' CRC_CalcBlockCRC(Buffer,1);", followed directly by the // comment, because nothing
        ' separates the closing semicolon from it.
        str = "uint32_t CRC_Val;" & vbCrLf & "CRC_Val = CRC_CalcBlockCRC(" & TextBox1.Text & "," & TextBox2.Text & ");"
        str += "//计算给定数据字(32位)缓冲区的32位CRC" & vbCrLf
        ' str already ends in vbCrLf and another is added here, so each snippet is followed by a
        ' blank line in the output box.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str + vbCrLf
    End Sub
#End Region

#Region "函数原型：uint32_t  CRC_CalcCRC (uint32_t Data) "
    Sub Layout_CRC_CalcCRC()
        Name = New Label
        Name.Text = "uint32_t  CRC_CalcCRC (uint32_t Data) " & vbCrLf & vbCrLf & "描述：计算给定的数据字(32位)的32位CRC"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：32位数据字(Data)"
        MainForm.Panel1.Controls.Add(Group1)
        TextBox1 = New TextBox
        ' The text must already be a valid C expression. The hex default passes straight into the
        ' call as a literal.
        TextBox1.Text = "0x00000000"
        TextBox1.Location = New Point(6, 20)
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：32位CRC"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_CRC_CalcCRC()
        Dim str As String
        str = "uint32_t CRC_Val;" & vbCrLf & "CRC_Val = CRC_CalcCRC(" & TextBox1.Text & ");"
        str += "//计算给定的数据字(32位)的32位CRC" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str + vbCrLf
    End Sub
#End Region

#Region "函数原型：uint32_t  CRC_GetCRC (void) "
    Sub Layout_CRC_GetCRC()
        Name = New Label
        Name.Text = "uint32_t  CRC_GetCRC (void) " & vbCrLf & vbCrLf & "描述：返回当前的CRC值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：32位CRC"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_CRC_GetCRC()
        Dim str As String
        ' No input is read, so this snippet is fixed text.
        str = "uint32_t CRC_Val;" & vbCrLf & "CRC_Val = CRC_GetCRC();"
        str += "//返回当前的CRC值" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str + vbCrLf
    End Sub
#End Region

#Region "函数原型：uint8_t  CRC_GetIDRegister (void) "
    Sub Layout_CRC_GetIDRegister()
        Name = New Label
        Name.Text = "uint8_t  CRC_GetIDRegister (void) " & vbCrLf & vbCrLf & "描述：返回独立数据寄存器的8位数据存储"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：独立数据寄存器的值"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_CRC_GetIDRegister()
        Dim str As String
        ' The result variable is uint8_t, matching the 8-bit return in the prototype, while the
        ' other getters declare uint32_t CRC_Val.
        str = "uint8_t ID_Val;" & vbCrLf & "ID_Val = CRC_GetIDRegister();"
        str += "//返回独立数据寄存器的8位数据存储" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str + vbCrLf
    End Sub
#End Region

#Region "函数原型：void  CRC_ResetDR (void) "
    Sub Layout_CRC_ResetDR()
        Name = New Label
        Name.Text = "void  CRC_ResetDR (void) " & vbCrLf & vbCrLf & "描述：复位CRC数据寄存器"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_CRC_ResetDR()
        Dim str As String
        ' Only the bare call is emitted, because the function returns nothing and has no
        ' arguments.
        str = "CRC_ResetDR();"
        str += "//复位CRC数据寄存器" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str + vbCrLf
    End Sub
#End Region

#Region "函数原型：void  CRC_SetIDRegister (uint8_t IDValue) "
    Sub Layout_CRC_SetIDRegister()
        Name = New Label
        Name.Text = "void  CRC_SetIDRegister (uint8_t IDValue) " & vbCrLf & vbCrLf & "描述：设置独立数据寄存器的值"
        Name.Location = New Point(10, 10)
        Name.Size = New Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New Point(10, 90)
        Group1.Size = New Size(270, 50)
        Group1.Text = "参数1：8位数据(IDValue)"
        MainForm.Panel1.Controls.Add(Group1)
        TextBox1 = New TextBox
        ' The two-digit hex default fits the 8-bit IDValue. Nothing limits what is typed, so a
        ' wider value is emitted as entered.
        TextBox1.Text = "0x00"
        TextBox1.Location = New Point(6, 20)
        TextBox1.BackColor = My_Color
        Group1.Controls.Add(TextBox1)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_CRC_SetIDRegister()
        Dim str As String
        ' TextBox1 is whichever box the last layout created. It reads the ID value only if
        ' Layout_CRC_SetIDRegister ran most recently.
        str = "CRC_SetIDRegister(" & TextBox1.Text & ");"
        str += "//设置独立数据寄存器的值" & vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & str + vbCrLf
    End Sub
#End Region
End Module

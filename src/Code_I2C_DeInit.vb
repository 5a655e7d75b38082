Partial Module Code_I2C
    ''' <summary>
    ''' Only a peripheral choice is needed, so this layout creates no Group2 or ComboBox1.
    ''' </summary>
    Sub Layout_I2C_DeInit()
        Name = New Label
        ' The label text follows the same two-line pattern as the other layouts: prototype, an
        ' empty line, then the description.
        Name.Text = "void  I2C_DeInit (I2C_TypeDef *I2Cx) " & vbCrLf & vbCrLf & _
        "描述：将外设I2Cx寄存器重设为缺省值"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Group1 = New GroupBox
        Group1.Location = New System.Drawing.Point(10, 90)
        Group1.Size = New System.Drawing.Size(270, 50)
        Group1.Text = "参数1：选择I2C"
        MainForm.Panel1.Controls.Add(Group1)

        RadioBtn1 = New RadioButton()
        ' I2C1 is preselected; RadioBtn2 starts unchecked and becomes checked only through the
        ' shared group.
        RadioBtn1.Checked = True
        RadioBtn1.Text = "I2C1"
        RadioBtn1.Location = New System.Drawing.Point(6, 20)
        RadioBtn2 = New RadioButton()
        RadioBtn2.Text = "I2C2"
        RadioBtn2.Location = New System.Drawing.Point(150, 20)

        Group1.Controls.Add(RadioBtn1)
        Group1.Controls.Add(RadioBtn2)

        ' Return_Text stays at y 300 although there is no Group2, so the page keeps the same
        ' vertical layout as the two-parameter functions.
        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    ''' <summary>
    ''' This reads only RadioBtn1, and each branch also closes the call. For example:
    ''' I2C_DeInit(I2C1);//将外设I2Cx寄存器重设为缺省值.
    ''' </summary>
    Sub Creat_I2C_DeInit()
        Dim Code As String = "I2C_DeInit("
        If RadioBtn1.Checked = True Then
            Code = Code + "I2C1);"
        Else
            Code = Code + "I2C2);"
        End If

        ' The comment text matches the description line of the Name label.
        Code = Code + "//将外设I2Cx寄存器重设为缺省值" + vbCrLf
        ' The new snippet is added after the current output, followed by an empty line.
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub
End Module

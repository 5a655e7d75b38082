' Shows only the signature and return labels for I2C_StructInit. Creat_I2C_StructInit emits a
' fixed declaration plus the I2C_StructInit call and reads no controls, so it does not depend on
' which layout ran last.
Partial Module Code_I2C
    Sub Layout_I2C_StructInit()
        Name = New Label
        Name.Text = "void  I2C_StructInit (I2C_InitTypeDef *I2C_InitStruct) " & vbCrLf & vbCrLf & _
        "描述：把I2C_InitStruct中的每一个参数按缺省值填入"
        Name.Location = New System.Drawing.Point(10, 10)
        Name.Size = New System.Drawing.Size(530, 80)
        MainForm.Panel1.Controls.Add(Name)

        Return_Text = New Label
        Return_Text.Text = "返回值：无"
        Return_Text.Location = New System.Drawing.Point(10, 300)
        Return_Text.AutoSize = True
        MainForm.Panel1.Controls.Add(Return_Text)
    End Sub

    Sub Creat_I2C_StructInit()
        ' The output never varies: the same two statements and comment on every call.
        Dim Code As String = "I2C_InitTypeDef I2C_InitStructure;" & vbCrLf & "I2C_StructInit(&I2C_InitStructure);"

        Code = Code + "//把I2C_InitStruct中的每一个参数按缺省值填入" + vbCrLf
        MainForm.TextBox1.Text = MainForm.TextBox1.Text & Code & vbCrLf
    End Sub
End Module

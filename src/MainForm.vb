''' <summary>
''' Drives the main window of a peripheral code generator. Selecting a tree node fills Panel1 with
''' that peripheral's input layout, and Button1 appends generated code for the node to TextBox1.
''' Both paths choose a handler by matching the node's Name against peripheral prefixes, and I2S
''' nodes share the SPI handlers. TextCode_Last holds the text from before the last generation so
''' Button3 can undo it. A background color kept in My_Color is loaded from a hidden mycolor.txt at
''' startup, and Button5 can change and save it.
''' </summary>
Public Class MainForm
    ''' <summary>
    ''' Holds the editor text for a one-step undo; it is written only in Button1_Click and read only
    ''' in Button3_Click.
    ''' </summary>
    Dim TextCode_Last As String

    ''' <summary>
    ''' Labels of the welcome page. WelcomeLine is reassigned for every line, so it refers only to
    ''' the most recently added label, while Panel1 keeps all of them.
    ''' </summary>
    Dim WelcomeTitle As New Label
    Dim WelcomeLine As New Label
    Dim BRATEFEN As Integer
    ''' <summary>
    ''' Rebuilds Panel1 for the newly selected node. The panel is cleared and ListView1 hidden first
    ''' so the previous layout never lingers, and the handler called must add whatever it needs
    ''' again. Prefix tests run top to bottom with Like, so a name such as TIM1_Config goes to the
    ''' TIM handler.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        Panel1.Controls.Clear()
        ListView1.Visible = False
        ' Set to 1 on every selection before the dispatch, so the welcome page in the final Else
        ' is built whenever the node name matches no prefix.
        BRATEFEN = 1

        If e.Node.Name Like "ADC*" Then
            Call Select_Layout_ADC(e.Node.Name)

        ElseIf e.Node.Name Like "BKP*" Then
            Call Select_Layout_BKP(e.Node.Name)
        ElseIf e.Node.Name Like "CAN*" Then
            Call Select_Layout_CAN(e.Node.Name)
        ElseIf e.Node.Name Like "CEC*" Then
            Call Select_Layout_CEC(e.Node.Name)
        ElseIf e.Node.Name Like "DMA*" Then
            Call Select_Layout_DMA(e.Node.Name)
        ElseIf e.Node.Name Like "EXTI*" Then
            Call Select_Layout_EXTI(e.Node.Name)
        ElseIf e.Node.Name Like "FLASH*" Then
            Call Select_Layout_FLASH(e.Node.Name)
        ElseIf e.Node.Name Like "GPIO*" Then
            Call Select_Layout_GPIO(e.Node.Name)
        ElseIf e.Node.Name Like "I2C*" Then
            Call Select_Layout_I2C(e.Node.Name)
        ElseIf e.Node.Name Like "IWDG*" Then
            Call Select_Layout_IWDG(e.Node.Name)
        ElseIf e.Node.Name Like "PWR*" Then
            Call Select_Layout_PWR(e.Node.Name)
        ElseIf e.Node.Name Like "RCC*" Then
            Call Select_Layout_RCC(e.Node.Name)
        ElseIf e.Node.Name Like "RTC*" Then
            Call Select_Layout_RTC(e.Node.Name)

        ElseIf e.Node.Name Like "I2S*" Then
            ' I2S nodes reuse the SPI layout handler, which receives the full node name with its
            ' I2S prefix intact.
            Call Select_Layout_SPI(e.Node.Name)

        ElseIf e.Node.Name Like "SPI*" Then
            Call Select_Layout_SPI(e.Node.Name)
        ElseIf e.Node.Name Like "TIM*" Then
            Call Select_Layout_TIM(e.Node.Name)
        ElseIf e.Node.Name Like "USART*" Then
            Call Select_Layout_USART(e.Node.Name)
        ElseIf e.Node.Name Like "WWDG*" Then
            Call Select_Layout_WWDG(e.Node.Name)

        ElseIf e.Node.Name Like "CRC*" Then
            Call Select_Layout_CRC(e.Node.Name)
        ElseIf e.Node.Name Like "DBGMCU*" Then
            Call Select_Layout_DBGMCU(e.Node.Name)
        ElseIf e.Node.Name Like "DAC*" Then
            Call Select_Layout_DAC(e.Node.Name)

        ElseIf e.Node.Name Like "FSMC*" Then
            Call Select_Layout_FSMC(e.Node.Name)
        ElseIf e.Node.Name Like "SDIO*" Then
            Call Select_Layout_SDIO(e.Node.Name)
        Else
            ' Labels sit at x 15, with y stepping by 20 within a paragraph and by 30 between
            ' paragraphs, for example 30, 50, 70 and then 100.
            If BRATEFEN Then
                WelcomeTitle = New Label
                WelcomeTitle.Size = New Point(550, 20)
                WelcomeTitle.Text = "欢迎使用艾思科技-STM32库函数代码生成器" & vbCrLf
                WelcomeTitle.Location = New Point(200, 10)
                Panel1.Controls.Add(WelcomeTitle)

                WelcomeLine = New Label
                WelcomeLine.Size = New Point(900, 17)
                WelcomeLine.Text = "    苏州工业园区艾思科技有限公司是一家重点研究 嵌入式微控制器技术解决方案的高科技企"
                WelcomeLine.Location = New Point(15, 30)
                Panel1.Controls.Add(WelcomeLine)

                WelcomeLine = New Label
                WelcomeLine.Size = New Point(900, 17)
                WelcomeLine.Text = "业，成立于2001年，总部位于苏州，在深圳、南京、杭州、成都、西安、长沙等地区均设有分公"
                WelcomeLine.Location = New Point(15, 50)
                Panel1.Controls.Add(WelcomeLine)

                WelcomeLine = New Label
                WelcomeLine.Size = New Point(900, 17)
                WelcomeLine.Text = "司或代表处。"
                WelcomeLine.Location = New Point(15, 70)
                Panel1.Controls.Add(WelcomeLine)

                WelcomeLine = New Label
                WelcomeLine.Size = New Point(900, 17)
                WelcomeLine.Text = "    公司是全球知名半导体ST、HOLTEK、TONTEK等品牌的授权代理商和增值服务商，可以为客"
                WelcomeLine.Location = New Point(15, 100)
                Panel1.Controls.Add(WelcomeLine)

                WelcomeLine = New Label
                WelcomeLine.Size = New Point(900, 17)
                WelcomeLine.Text = "户提供：1.8bit~32bit MCU、LCD\LED\VFD\TFT驱动、NFC方案、E2PROM、HMI、电源管理、"
                WelcomeLine.Location = New Point(15, 120)
                Panel1.Controls.Add(WelcomeLine)

                WelcomeLine = New Label
                WelcomeLine.Size = New Point(900, 17)
                WelcomeLine.Text = "触控等一系列标准IC和技术支持。2. 接受客户委托开发案，尤其擅长各类电机控制项目。"
                WelcomeLine.Location = New Point(15, 140)
                Panel1.Controls.Add(WelcomeLine)
                WelcomeLine = New Label
                WelcomeLine.Size = New Point(900, 17)
                WelcomeLine.Text = "本软件是基于STM32F10x_StdPeriph_Driver V3.5版本编写，方便大家快速配置STM32的外设。"
                WelcomeLine.Location = New Point(15, 170)
                Panel1.Controls.Add(WelcomeLine)
                WelcomeLine = New Label
                WelcomeLine.Size = New Point(900, 17)
                WelcomeLine.Text = "我司同时提供STM32的使用支持，若大家在在使用STM32的时候需要协助，我司无偿提供支持！"
                WelcomeLine.Location = New Point(15, 190)
                Panel1.Controls.Add(WelcomeLine)
                WelcomeLine = New Label
                WelcomeLine.Size = New Point(900, 17)
                WelcomeLine.Text = "也欢迎大家到我司采购ST系列MCU或进行方案方面的合作！ ^_^"
                WelcomeLine.Location = New Point(15, 210)
                Panel1.Controls.Add(WelcomeLine)
                WelcomeLine = New Label
                WelcomeLine.Size = New Point(900, 17)
                WelcomeLine.Text = "以下为我司FAE入口："
                WelcomeLine.Location = New Point(15, 240)
                Panel1.Controls.Add(WelcomeLine)
                WelcomeLine = New Label
                WelcomeLine.Size = New Point(900, 17)
                WelcomeLine.Text = "1.前端FAE支持（仿真/烧录支持):E_Mail:fae1@vendor.example Tel:000-0000-0001"
                WelcomeLine.Location = New Point(15, 260)
                Panel1.Controls.Add(WelcomeLine)
                WelcomeLine = New Label
                WelcomeLine.Size = New Point(900, 17)
                WelcomeLine.Text = "2.后端FAE支持（代码/方案合作支持):E_Mail:fae2@vendor.example Tel:000-0000-0002"
                WelcomeLine.Location = New Point(15, 280)
                Panel1.Controls.Add(WelcomeLine)

            End If

        End If
        ' Flips Button5's caption on every selection, whichever branch ran. Button5_Click branches
        ' on this caption, so successive selections alternate that button between the about box
        ' and the color picker.
        If Button5.Text = "关于" Then
            Button5.Text = "设置"
        Else
            Button5.Text = "关于"
        End If

    End Sub

    ''' <summary>
    ''' Appends code for the selected node through the matching Select_Creat handler, using the same
    ''' prefix order as the layout dispatch. A node must be selected, because SelectedNode.Name is
    ''' read without a check.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Taken before the handler changes the text, so Button3 returns to exactly this state and
        ' a second press restores nothing older.
        TextCode_Last = TextBox1.Text
        If TreeView1.SelectedNode.Name Like "ADC*" Then
            Call Select_Creat_ADC(TreeView1.SelectedNode.Name)

        ElseIf TreeView1.SelectedNode.Name Like "BKP*" Then
            Call Select_Creat_BKP(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "CAN*" Then
            Call Select_Creat_CAN(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "CEC*" Then
            Call Select_Creat_CEC(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "DMA*" Then
            Call Select_Creat_DMA(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "EXTI*" Then
            Call Select_Creat_EXTI(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "FLASH*" Then
            Call Select_Creat_FLASH(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "GPIO*" Then
            Call Select_Creat_GPIO(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "I2C*" Then
            Call Select_Creat_I2C(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "IWDG*" Then
            Call Select_Creat_IWDG(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "PWR*" Then
            Call Select_Creat_PWR(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "RCC*" Then
            Call Select_Creat_RCC(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "RTC*" Then
            Call Select_Creat_RTC(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "I2S*" Then
            Call Select_Creat_SPI(TreeView1.SelectedNode.Name)

        ElseIf TreeView1.SelectedNode.Name Like "SPI*" Then
            Call Select_Creat_SPI(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "TIM*" Then
            Call Select_Creat_TIM(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "USART*" Then
            Call Select_Creat_USART(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "WWDG*" Then
            Call Select_Creat_WWDG(TreeView1.SelectedNode.Name)

        ElseIf TreeView1.SelectedNode.Name Like "CRC*" Then
            Call Select_Creat_CRC(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "DBGMCU*" Then
            Call Select_Creat_DBGMCU(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "DAC*" Then
            Call Select_Creat_DAC(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "FSMC*" Then
            Call Select_Creat_FSMC(TreeView1.SelectedNode.Name)
        ElseIf TreeView1.SelectedNode.Name Like "SDIO*" Then
            Call Select_Creat_SDIO(TreeView1.SelectedNode.Name)
        End If
        ' Moves the caret to the end and scrolls there, so the newly appended code is visible.
        TextBox1.SelectionStart = TextBox1.Text.Length
        TextBox1.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' Replaces all output with the header comment and a blank line, the same text MainForm_Load
    ''' starts with.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        TextBox1.Text = ""
        TextBox1.Text = "/*本段代码由艾思科技-STM32库函数代码生成器自动生成*/" + vbCrLf + vbCrLf
    End Sub

    ''' <summary>
    ''' Restores the text saved by the last Button1 click; before any generation TextCode_Last is
    ''' Nothing, which leaves the box empty.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        TextBox1.Text = TextCode_Last
    End Sub

    ''' <summary>
    ''' Clipboard.SetText rejects an empty string, so an empty editor leaves the clipboard
    ''' untouched.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If TextBox1.Text <> "" Then
            Clipboard.SetText(TextBox1.Text)
        End If
    End Sub

    ''' <summary>
    ''' Seeds the editor with the header, stops the program past a fixed date limit, then applies
    ''' any saved background color to the four main controls.
    ''' </summary>
    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = "/*本段代码由艾思科技-STM32库函数代码生成器自动生成*/" + vbCrLf + vbCrLf
        ' Ends the program at once when the check fails, before any color is restored.
        If Not ((Now.Year <= 2015) And (Now.Month <= 12) And (Now.Day <= 31)) Then
            MsgBox("软件过期，请到www.vendor.example下载新版本！" & vbCrLf & "错误代号：0020", , "Sorry...")
            End
        End If
        ' 恢复用户自定义颜色
        Dim currentrow As String()
        ' Dir with the Hidden attribute also matches normal files, so the color is restored
        ' whether or not the file is still hidden.
        If Dir(Environment.CurrentDirectory & "\mycolor.txt", FileAttribute.Hidden) <> "" Then
            ' Any failure while opening or parsing, such as a missing field or a non-numeric
            ' value, jumps to label 100 and leaves the default colors in place.
            On Error GoTo 100
            Using mypath As New FileIO.TextFieldParser(Environment.CurrentDirectory & "\mycolor.txt")
                With mypath
                    .TextFieldType = FileIO.FieldType.Delimited
                    .SetDelimiters(",")
                    ' Only the first line is read. Its first three fields are R, G and B, and the
                    ' trailing comma written by Button5 adds an empty fourth field that is
                    ' ignored.
                    currentrow = mypath.ReadFields()
                    My_Color = Color.FromArgb(255, CInt(currentrow(0)), CInt(currentrow(1)), CInt(currentrow(2)))
                    TreeView1.BackColor = My_Color
                    Panel1.BackColor = My_Color
                    TextBox1.BackColor = My_Color
                    ListView1.BackColor = My_Color

                End With
            End Using
        End If
100:
    End Sub

    ''' <summary>
    ''' The first column of each list item holds a child index of the current tree node.
    ''' Double-clicking selects that child, which raises AfterSelect and rebuilds the panel. One
    ''' item must be selected and its text must parse as an integer.
    ''' </summary>
    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        Dim A As Integer
        A = CInt(ListView1.SelectedItems(0).SubItems(0).Text)
        TreeView1.SelectedNode = TreeView1.SelectedNode.Nodes(A)

    End Sub

    ''' <summary>
    ''' Acts on the caption toggled by TreeView1_AfterSelect: one caption shows the about box and
    ''' the other opens the color picker.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click


        If Button5.Text = "关于" Then
            MsgBox("STM32库函数代码生成器--基于STM32F10X固件库3.5制作." & vbCrLf & "Author:lordalia+Bratefen Peldavik" & vbCrLf & "版本V1.2" & vbCrLf & vbCrLf &
           "如果有任何BUG和问题，请邮件反馈给support@vendor.example" & vbCrLf & vbCrLf & "CopyRight(2013-2015) dalnorio。保留所有权利", , "About")
        Else
            Dim colorpaner As ColorDialog = New ColorDialog
            ' Seeding the dialog with My_Color means a cancelled dialog returns the same color, so
            ' the controls keep their current look.
            colorpaner.Color = My_Color
            colorpaner.ShowDialog()
            My_Color = colorpaner.Color
            TreeView1.BackColor = colorpaner.Color
            Panel1.BackColor = colorpaner.Color
            TextBox1.BackColor = colorpaner.Color
            ListView1.BackColor = colorpaner.Color
            colorpaner.Dispose()
            ' On Yes, mycolor.txt in the current directory is rewritten as R,G,B, followed by a
            ' reminder line, which is the format MainForm_Load parses.
            If MsgBox("是否以后始终加载此颜色方案" + vbCrLf + "软件目录下将生成一个隐藏文件用以保存此颜色值，可随时删除以恢复默认", MsgBoxStyle.YesNo, "颜色保存") = vbYes Then
                If Dir(Environment.CurrentDirectory & "\mycolor.txt", FileAttribute.Hidden) <> "" Then
                    ' The Hidden attribute is cleared first because creating a file over a hidden
                    ' one is refused; it is set again after the write.
                    SetAttr(Environment.CurrentDirectory & "\mycolor.txt", FileAttribute.Normal)
                End If
                ' File number 1 is used directly rather than taken from FreeFile, so no other file
                ' may hold that number open at this point.
                FileOpen(1, Environment.CurrentDirectory + "\mycolor.txt", OpenMode.Output)
                Print(1, My_Color.R & "," & My_Color.G & "," & My_Color.B & "," & vbCrLf & "提醒：以上为RGB颜色值，您可以删除此文件，但请不要不要修改此文件！")
                FileClose(1)
                SetAttr(Environment.CurrentDirectory & "\mycolor.txt", FileAttribute.Hidden)
            End If
        End If
    End Sub
End Class

Imports System.Windows.Forms
Imports Xunit

''' <summary>The jobs of the main window: start, welcome page, function table, and its buttons.</summary>
Public Class JobTests
    <Fact>
    Sub Start_MakesTheFormWithItsIconAndTree()
        ' Form() also creates the tree's handle so that selections raise AfterSelect.
        Dim f = Form()
        Assert.Equal(16, f.Icon.Width)
        Dim names = f.TreeView1.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Name)
        ' Root Names in tree order, STM32Lib first and then the peripherals that RoutingTests
        ' walks.
        Assert.Equal({"STM32Lib", "ADC", "BKP", "CAN", "CRC", "DAC", "DBGMCU", "DMA", "EXTI", "FLASH", "GPIO", "I2C",
                      "IWDG", "PWR", "RCC", "RTC", "SPI", "TIM", "USART", "WWDG", "FSMC", "SDIO"}, names)
    End Sub

    <Fact>
    Sub WelcomePage_ShowsOnTheRootNode()
        ' If STM32Lib were still selected, SelectNode would reselect Nodes(0), the same node, and
        ' no AfterSelect would fire, so GPIO is selected first.
        SelectNode("GPIO")
        SelectNode("STM32Lib")
        Assert.StartsWith("欢迎使用", PageTitle())
        Assert.Equal(13, Form().Panel1.Controls.Count)
    End Sub

    <Fact>
    Sub FunctionTable_ListsThePeripheralAndJumpsOnDoubleClick()
        SelectNode("GPIO")
        Dim gpio = Form().TreeView1.SelectedNode
        Dim rows = Form().ListView1.Items
        ' GPIO has 18 function nodes, and each row's sub-items are its index, the node's Name and
        ' the node's Text.
        Assert.Equal(18, rows.Count)
        For i = 0 To 17
            Assert.Equal({i.ToString(), gpio.Nodes(i).Name, gpio.Nodes(i).Text},
                         rows(i).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))
        Next

        ' A row is selected only once the table has a handle, as it has on screen.
        Dim h = Form().ListView1.Handle
        rows(3).Selected = True
        ' The handler is called directly with the form as sender, so it acts on the selected row.
        Press("ListView1_DoubleClick")
        Assert.Same(gpio.Nodes(3), Form().TreeView1.SelectedNode)
        Assert.Contains(gpio.Nodes(3).Name & " (", PageTitle())
    End Sub

    <Fact>
    Sub Clear_LeavesOnlyTheHeader()
        ' Generating first leaves more than the header in the box, so clearing has something to
        ' remove.
        Generate("IWDG_Enable")
        Press("Button2_Click")
        Assert.Equal(Header, Form().TextBox1.Text)
    End Sub

    <Fact>
    Sub Undo_ReturnsToTheTextBeforeTheLastGenerate()
        ' Clearing first makes the text independent of earlier tests, which share one form and run
        ' one at a time.
        Press("Button2_Click")
        Generate("IWDG_Enable")
        Dim afterFirst = Form().TextBox1.Text
        Generate("IWDG_ReloadCounter")
        ' One undo must step back past only the latest generate.
        Press("Button3_Click")
        Assert.Equal(afterFirst, Form().TextBox1.Text)
    End Sub

    <Fact>
    Sub Copy_PutsTheTextOnTheClipboardAndSkipsAnEmptyBox()
        Press("Button2_Click")
        Generate("IWDG_Enable")
        Press("Button4_Click")
        Assert.Equal(Form().TextBox1.Text, Clipboard.GetText())

        Form().TextBox1.Text = ""
        Press("Button4_Click")
        ' With an empty box the clipboard must still hold the earlier copy, so Button4_Click
        ' leaves it alone.
        Assert.Equal(Header & "IWDG_Enable();//使能IWDG" & vbCrLf & vbCrLf, Clipboard.GetText())
    End Sub

    <Fact>
    Sub AboutButton_FlipsItsCaptionOnEachSelection()
        Dim before = Form().Button5.Text
        SelectNode("ADC")
        ' The caption alternates between 关于 and 设置, so one selection flips it and a second
        ' restores it.
        Assert.Equal(If(before = "关于", "设置", "关于"), Form().Button5.Text)
        SelectNode("ADC_Cmd")
        Assert.Equal(before, Form().Button5.Text)
    End Sub
End Class

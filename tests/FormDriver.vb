Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's own MainForm, made through My.Forms and never shown: its Load handler
''' ends the program while the expiry check refuses.
''' </summary>
Module FormDriver
    Public Const Header As String = "/*本段代码由艾思科技-STM32库函数代码生成器自动生成*/" & vbCrLf & vbCrLf

    Function Form() As Global.AutoCreatCode.MainForm
        Dim f = Global.AutoCreatCode.My.MyProject.Forms.MainForm
        ' The tree raises AfterSelect only once it has a handle.
        Dim h = f.TreeView1.Handle
        Return f
    End Function

    ''' <summary>Selects the node named name, so that the form's own AfterSelect lays out its page.</summary>
    Sub SelectNode(name As String)
        Dim tree = Form().TreeView1
        Dim node = tree.Nodes.Find(name, True)(0)
        If tree.SelectedNode Is node Then tree.SelectedNode = tree.Nodes(0)
        tree.SelectedNode = node
    End Sub

    ''' <summary>Runs one of the form's private event handlers, such as Button1_Click.</summary>
    Sub Press(handler As String)
        GetType(Global.AutoCreatCode.MainForm).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).
            Invoke(Form(), New Object() {Form(), EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Selects name, sets its page as settings says, runs 生成 and returns what it appended, line
    ''' breaks as \n. Each setting is separated by ";": a radio button's caption or a list item is
    ''' chosen, and "参数2=0x10" types 0x10 into the text box of the group whose caption starts
    ''' with 参数2.
    ''' </summary>
    Function Generate(name As String, Optional settings As String = "") As String
        SelectNode(name)
        For Each setting In settings.Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim parts = setting.Split("="c)
            Dim found = False
            For Each g In Form().Panel1.Controls.OfType(Of GroupBox)()
                For Each c As Control In g.Controls
                    If parts.Length = 2 AndAlso TypeOf c Is TextBox AndAlso g.Text.StartsWith(parts(0)) Then
                        c.Text = parts(1) : found = True
                    ElseIf parts.Length = 1 AndAlso TypeOf c Is RadioButton AndAlso c.Text = setting Then
                        DirectCast(c, RadioButton).Checked = True : found = True
                    ElseIf parts.Length = 1 AndAlso TypeOf c Is ComboBox AndAlso DirectCast(c, ComboBox).Items.Contains(setting) Then
                        DirectCast(c, ComboBox).SelectedItem = setting : found = True
                    End If
                Next
            Next
            Assert.True(found, name & " has no input for " & setting)
        Next
        Dim before = Form().TextBox1.Text
        Press("Button1_Click")
        Return Form().TextBox1.Text.Substring(before.Length).Replace(vbCrLf, "\n")
    End Function

    ''' <summary>The text of the panel's first label: a page's prototype and description.</summary>
    Function PageTitle() As String
        Return Form().Panel1.Controls.OfType(Of Label)().First().Text
    End Function
End Module

Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The Like patterns of AfterSelect and Button1_Click, and the Case strings behind them, route
''' every function node of the tree to its own page and its own call.
''' </summary>
Public Class RoutingTests
    <Fact>
    Sub EveryFunctionNode_ReachesItsOwnPageAndCall()
        For Each peripheral As TreeNode In Form().TreeView1.Nodes
            For Each node As TreeNode In peripheral.Nodes
                Dim appended = Generate(node.Name)
                Assert.Matches(node.Name & " *\(", PageTitle())
                Assert.Matches(node.Name & " *\(", appended)
            Next
        Next
    End Sub
End Class

Imports TELTANORSystem.TELTANORNetBase

Public Class StartupTests

    <Fact>
    Public Sub StartOpensTheMainWindowWithTheFunctionTree()
        OnUi(Sub()
                 Dim main As AlbeNo.frmMain = AlbeNo.EntryPoint._mainForm
                 Assert.True(main.Visible)
                 Assert.StartsWith("HR Vol Ded Payments", main.Text)
                 Dim texts As List(Of String) = AllNodes(main.treeMain.Nodes).Select(Function(n) n.Text).ToList
                 Assert.Contains("Maintain Vol Ded Payments", texts)
                 Assert.Contains("Print VLD Payment Detail Pre-list", texts)
                 Assert.DoesNotContain("Purge Paid Payments", texts)
             End Sub)
    End Sub

    Private Shared Function AllNodes(ByVal nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        Return nodes.Cast(Of TreeNode).SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

End Class

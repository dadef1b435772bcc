Imports System.Reflection

''' <summary>
''' The settings screens' entry lists (TreeView, one root, the entries under it), worked as the
''' user works them: a click on an entry, then the screen's 上へ/下へ, 50音順 or 削除 button.
''' </summary>
Public Module Trees
    ''' <summary>A click on a node of a tree, as the user picks it.</summary>
    Public Sub Click(ByVal tvw As TreeView, ByVal node As TreeNode)
        GetType(TreeView).GetMethod("OnNodeMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(
            tvw, New Object() {New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, 0, 0)})
    End Sub

    ''' <summary>
    ''' On a list of three entries: 下へ and then 上へ on the first, 50音順 with the first picked,
    ''' 削除 (answered はい) of the second, then of the last. Returns the entries after each step, with a space
    ''' between them, and what a step threw.
    ''' </summary>
    Public Function MoveSortAndDelete(ByVal tvw As TreeView, ByVal up As Button, ByVal down As Button, ByVal sort As Button, ByVal del As Button) As String()
        Dim root = tvw.Nodes(0), steps As New List(Of String)
        Dim listed = Sub() steps.Add(String.Join(" ", root.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text)))
        Try
            Click(tvw, root.Nodes(0))
            down.PerformClick()
            listed()
            up.PerformClick()
            listed()
            Click(tvw, root.Nodes(0))
            sort.PerformClick()
            listed()
            For Each i In {1, 1}
                Click(tvw, root.Nodes(i))
                UI.Answers.Enqueue(DialogResult.Yes)
                del.PerformClick()
                listed()
            Next
        Catch ex As Exception
            ' named among the steps, so the test fails on it and the screen can still be closed
            steps.Add(ex.ToString())
        End Try
        Return steps.ToArray()
    End Function

    ''' <summary>The values of the query's first column, in ordinal order, with commas between them.</summary>
    Public Function Saved(ByVal sql As String) As String
        Return UI.Run(Function()
                          Dim r As New List(Of String)
                          deli.modDB.sqlCom.CommandText = sql
                          Using rd = deli.modDB.sqlCom.ExecuteReader()
                              Do While rd.Read()
                                  r.Add(CStr(rd(0)))
                              Loop
                          End Using
                          r.Sort(StringComparer.Ordinal)
                          Return String.Join(",", r)
                      End Function)
    End Function
End Module

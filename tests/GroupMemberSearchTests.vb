Imports FBLeadChef

' Mono's GDI+ and its font code crash when forms are made on several threads at once, so the test classes run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class GroupMemberSearchTests

    <Fact>
    Public Sub ClosingWhilePagesLoad_StopsThePagingWithoutAnError()
        Dim errors As New List(Of Exception)
        Dim handler As Threading.ThreadExceptionEventHandler = Sub(sender, e) errors.Add(e.Exception)
        AddHandler Application.ThreadException, handler
        Try
            Using search As New frmGraphGroupMemberSearch("123", 60), closer As New Timer With {.Interval = 200}
                AddHandler closer.Tick, Sub()
                                            closer.Stop()
                                            search.Close()
                                        End Sub
                closer.Start()
                search.ShowDialog()
            End Using
        Finally
            RemoveHandler Application.ThreadException, handler
        End Try

        Assert.Empty(errors)
    End Sub

End Class

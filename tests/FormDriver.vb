' Drives the program's forms as a user does: Main shown, DrawIDF as Main reaches it.
<Assembly: CollectionBehavior(DisableTestParallelization:=True, MaxParallelThreads:=1)>

Public MustInherit Class FormDriver
    Implements IDisposable
    Protected ReadOnly Form As New Main

    Protected Sub New()
        Form.Show()
        Application.DoEvents()
    End Sub

    Protected ReadOnly Property IDF As DrawIDF
        Get
            Return Global.EDD_V0._0._0._2.My.MyProject.Forms.DrawIDF
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Global.EDD_V0._0._0._2.My.MyProject.Forms.DrawIDF = Nothing
        Form.Dispose()
    End Sub
End Class

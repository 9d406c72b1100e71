Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.EDD_V0._0._0._2.Main
        End Sub
    End Class
End Namespace

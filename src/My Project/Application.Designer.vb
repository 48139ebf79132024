Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.FileSplitterJoiner.FormFSJ
        End Sub
    End Class
End Namespace

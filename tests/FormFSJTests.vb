' Drives FormFSJ as the program creates and shows it. Run under Xvfb with MONO_IOMAP=all.
Public Class FormFSJTests
    Implements IDisposable

    Private ReadOnly Form As New FormFSJ
    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(Dir)
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        Form.Dispose()
        Directory.Delete(Dir, True)
    End Sub

    Private Function LogRows() As String()
        Return Form.ListViewShow.Items.Cast(Of ListViewItem)().Select(Function(row) row.SubItems(1).Text).ToArray()
    End Function

    <Fact>
    Public Sub StartShowsNameAndWritesStartRows()
        Dim name = My.Resources.Resource1.StringName + My.Resources.Resource1.StringVer
        Assert.Equal(name, Form.Text)
        Assert.Equal("KB", Form.ComboBox1.SelectedItem)
        Dim rows = LogRows()
        Assert.Equal(2, rows.Length)
        Assert.StartsWith(name, rows(0))
        Assert.Equal(My.Resources.Resource1.String1001, rows(1))
    End Sub
End Class

' Drives FormFSJ as the program creates and shows it. Run under Xvfb with MONO_IOMAP=all.
Public Class FormFSJTests
    Implements IDisposable

    Private ReadOnly Form As New FormFSJ
    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(Dir)
        ' Showing the form runs its start-up logging, which leaves two rows in the log list; later
        ' tests skip these two rows before checking their own.
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        Form.Dispose()
        ' The recursive delete also removes every part and rebuilt file that a test wrote into the
        ' folder.
        Directory.Delete(Dir, True)
    End Sub

    ' Raises DragEnter on the target, then DragDrop when DragEnter accepted, as a real drop does.
    Private Function Drop(ByVal target As Control, ByVal item As String) As DragDropEffects
        ' The data holds one path in FileDrop format, all effects are allowed, and Effect starts
        ' as None, so a handler must set it to accept the drop.
        Dim e As New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {item}), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
        ' OnDragEnter and OnDragDrop are protected members of Control, so reflection calls them on
        ' the target to fire the form's own drag handlers.
        Dim raise = Sub(handler As String) GetType(Control).GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, New Object() {e})
        raise("OnDragEnter")
        If e.Effect <> DragDropEffects.None Then raise("OnDragDrop")
        ' A result of None means the target's DragEnter handler refused the item.
        Return e.Effect
    End Function

    Private Function NewFile(ByVal name As String, ByVal length As Integer) As String
        Dim data(length - 1) As Byte
        ' Seeding with the length makes the content repeatable for each size, while still varying
        ' byte by byte so that misplaced slices are caught.
        Call New Random(length).NextBytes(data)
        File.WriteAllBytes(Path.Combine(Dir, name), data)
        Return Path.Combine(Dir, name)
    End Function

    Private Function LogRows() As String()
        ' The second column of each log row holds the message text that the assertions compare.
        Return Form.ListViewShow.Items.Cast(Of ListViewItem)().Select(Function(row) row.SubItems(1).Text).ToArray()
    End Function

    Private Sub Split(ByVal source As String, ByVal size As Decimal, ByVal unit As String)
        Form.TextBoxSInputFile.Text = source
        Form.TextBoxSOutputFolder.Text = Dir
        Form.NumericUpDown.Value = size
        Form.ComboBox1.SelectedItem = unit
        Form.ButtonS.PerformClick()
    End Sub

    Private Sub Join(ByVal firstPart As String)
        Form.TabControl1.SelectedTab = Form.TabPageJ
        ' Dropping the first part fills the join list and the join output folder, as the drop test
        ' shows, before the join button is clicked.
        Drop(Form.ComboBoxJInputFile, firstPart)
        Form.ButtonJ.PerformClick()
    End Sub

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

    ''' <summary>
    ''' The part sizes follow from the unit: 1 KB is 1024 bytes, so 2048 bytes give two parts, and
    ''' 1.5 MB is 1,572,864 bytes, which leaves 524,288 bytes of a 2 MiB file for the last part.
    ''' </summary>
    <Theory>
    <InlineData("B", 1000, 2500, New Integer() {1000, 1000, 500})>
    <InlineData("KB", 1, 2048, New Integer() {1024, 1024})>
    <InlineData("MB", 1.5, 2097152, New Integer() {1572864, 524288})>
    Public Sub SplitWritesPartsOfTheChosenSize(ByVal unit As String, ByVal size As Double, ByVal length As Integer, ByVal parts As Integer())
        Dim source = NewFile("in.bin", length)
        Split(source, size, unit)
        Dim data = File.ReadAllBytes(source)
        Dim offset = 0
        For i = 1 To parts.Length
            ' Part i is named after the source with ".part" and i appended, and it must equal the
            ' matching slice of the source.
            Assert.Equal(data.Skip(offset).Take(parts(i - 1)), File.ReadAllBytes(source + ".part" & i))
            offset += parts(i - 1)
        Next
        Assert.False(File.Exists(source + ".part" & parts.Length + 1))
        ' The progress bar ends at the number of parts written.
        Assert.Equal(parts.Length, Form.ToolStripProgressBar1.Value)
        Assert.Equal({My.Resources.Resource1.String1004, My.Resources.Resource1.String1005 & parts.Length & My.Resources.Resource1.String1006, My.Resources.Resource1.String1007}, LogRows().Skip(2))
        ' Row 4 is the last of the two start rows plus three split rows.
        Assert.Equal(Color.PaleGreen, Form.ListViewShow.Items(4).BackColor)
    End Sub

    <Fact>
    Public Sub JoinRebuildsTheSourceUnderItsName()
        Dim source = NewFile("in.bin", 2500)
        Dim data = File.ReadAllBytes(source)
        ' At 1 KB, 2500 bytes split into parts of 1024, 1024 and 452 bytes.
        Split(source, 1, "KB")
        Join(source + ".part1")
        Assert.Equal(data, File.ReadAllBytes(source))
        ' Without the delete option, joining leaves the parts in place.
        Assert.True(File.Exists(source + ".part3"))
        Assert.Equal({My.Resources.Resource1.String1009, My.Resources.Resource1.String1010 & 3 & My.Resources.Resource1.String1011, My.Resources.Resource1.String1012}, LogRows().Skip(2 + 3))
    End Sub

    <Fact>
    Public Sub DeleteOptionsRemoveTheSourceAndTheParts()
        Dim source = NewFile("in.bin", 2500)
        ' The first box makes a split delete the source file, and the second makes a join delete
        ' the parts, so only the rebuilt file remains.
        Form.CheckBoxDeleteFile.Checked = True
        Form.CheckBoxDeleteFile2.Checked = True
        Split(source, 1, "KB")
        Assert.False(File.Exists(source))
        Join(source + ".part1")
        Assert.Equal(2500, New FileInfo(source).Length)
        Assert.Equal({"in.bin"}, Directory.GetFiles(Dir).Select(Function(f) Path.GetFileName(f)))
    End Sub

    <Fact>
    Public Sub EmptyBoxesDoNothingAndMissingFilesAreLogged()
        Form.ButtonS.PerformClick()
        ' Clicking with empty boxes logs nothing, but a split of a missing file logs one row, so
        ' the total is the two start rows plus one.
        Split(Path.Combine(Dir, "none.bin"), 1, "KB")
        Form.TabControl1.SelectedTab = Form.TabPageJ
        Form.ButtonJ.PerformClick()
        Assert.Equal(3, LogRows().Length)
        ' Adding the path straight to the list skips the drop checks, so the join reaches the
        ' missing file and logs the same message as the split.
        Form.ComboBoxJInputFile.Items.Add(Path.Combine(Dir, "none.bin.part1"))
        Form.ComboBoxJInputFile.SelectedIndex = 0
        Form.TextBoxJOutputFolder.Text = Dir
        Form.ButtonJ.PerformClick()
        Assert.Equal({My.Resources.Resource1.String1002, My.Resources.Resource1.String1002}, LogRows().Skip(2))
        Assert.Empty(Directory.GetFiles(Dir))
    End Sub

    <Fact>
    Public Sub DroppingPicksTheFileToSplitAndTheFolders()
        Dim source = NewFile("in.bin", 10)
        Dim folder = Directory.CreateDirectory(Path.Combine(Dir, "out")).FullName
        Assert.Equal(DragDropEffects.None, Drop(Form.TextBoxSInputFile, folder))
        Assert.Equal(DragDropEffects.None, Drop(Form.TextBoxSOutputFolder, source))
        ' Dropping a file onto the input box also sets the output folder to that file's folder.
        Drop(Form.TextBoxSInputFile, source)
        Assert.Equal(source, Form.TextBoxSInputFile.Text)
        Assert.Equal(Dir, Form.TextBoxSOutputFolder.Text)
        Drop(Form.TextBoxSOutputFolder, folder)
        Assert.Equal(folder, Form.TextBoxSOutputFolder.Text)
        ' A folder dropped on the tab page is accepted as a copy and becomes that tab's output
        ' folder, even when its name starts with a dot.
        Assert.Equal(DragDropEffects.Copy, Drop(Form.TabPageS, Dir))
        Assert.Equal(Dir, Form.TextBoxSOutputFolder.Text)
        Dim hidden = Directory.CreateDirectory(Path.Combine(Dir, ".hidden")).FullName
        Drop(Form.TabPageS, hidden)
        Assert.Equal(hidden, Form.TextBoxSOutputFolder.Text)
        Assert.Equal(DragDropEffects.Copy, Drop(Form.TabPageJ, folder))
        Assert.Equal(folder, Form.TextBoxJOutputFolder.Text)
        Assert.Equal(source, Form.TextBoxSInputFile.Text)
        ' A folder dropped on the join tab leaves the split input and the join list unchanged.
        Assert.Equal(0, Form.ComboBoxJInputFile.Items.Count)
    End Sub

    <Fact>
    Public Sub DroppingTheFirstPartListsThePartsWithTheirSizes()
        Dim first = NewFile("a.part1", 123456)
        NewFile("a.part2", 1536)
        NewFile("a.part3", 12)
        ' A file whose name ends in "part2x" is refused, so the list stays empty.
        Assert.Equal(DragDropEffects.None, Drop(Form.ComboBoxJInputFile, NewFile("a.part2x", 1)))
        Drop(Form.ComboBoxJInputFile, first)
        ' The list holds the dropped path, a header row, and then one row for each part, giving
        ' its name and its size in bytes with group separators.
        Assert.Equal({first, My.Resources.Resource1.String1014, "a.part1  :  123,456 Byte", "a.part2  :  1,536 Byte", "a.part3  :  12 Byte"}, Form.ComboBoxJInputFile.Items.Cast(Of String)())
        Assert.Equal(Dir, Form.TextBoxJOutputFolder.Text)
    End Sub
End Class

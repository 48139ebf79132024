''' <summary>
''' Splits a chosen file into numbered pieces and joins such pieces back into one file, using a
''' two-tab form, and logs each step as a row in a list view. FileSplitter and FileJoiner run from
''' the Split and Join buttons, and read their paths from text boxes and a combo box. Those controls
''' are filled by browse buttons or by drag-and-drop, and each drop target's DragEnter handler
''' decides which drops it accepts. The class-level fields FileOpen, FileSave and FileName carry
''' paths between the pickers and the two workers. ItemX holds the newest log row, which callers
''' fill with a message right after ListViewColor creates it.
''' </summary>
Public Class FormFSJ

    ''' <summary>
    ''' Slen is the piece size in bytes and Snum the number of pieces; only FileSplitter sets and
    ''' reads them.
    ''' </summary>
    Dim Slen As Integer, Snum As Single
    ''' <summary>
    ''' Each worker rebuilds FileOpen, FileSave and FileName before using them, so values left by a
    ''' picker never leak into a run.
    ''' </summary>
    Dim FileOpen As String, FileSave As String, FileName As String, ItemX As ListViewItem

    '这里设置ListView的颜色和背景色
    Sub ListViewColor(ByVal ColorX As Integer)
        ' The new row's first column is the current time, and the caller adds the message as a
        ' sub-item through ItemX. So a call here must come before each ItemX.SubItems.Add.
        ItemX = ListViewShow.Items.Add(Now())
        ' 1, 2 and 3 give distinct colour and icon styles. Any other value leaves the row in
        ' default colours.
        Select Case ColorX
            Case 1
                ItemX.BackColor = Color.MistyRose
                ItemX.ForeColor = Color.DarkRed
                ItemX.ImageIndex = 0
            Case 2
                ItemX.BackColor = Color.LightCyan
                ItemX.ForeColor = Color.MidnightBlue
                ItemX.ImageIndex = 1
            Case 3
                ItemX.BackColor = Color.PaleGreen
                ItemX.ForeColor = Color.DarkGreen
                ItemX.ImageIndex = 2
        End Select
        ' Making the newest row the top row keeps the latest message visible as the log grows.
        ListViewShow.TopItem = ListViewShow.Items(ListViewShow.Items.Count - 1)
    End Sub

    '设置文字初始化
    Private Sub FormFSJ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Selects the second entry of the unit list as the default unit for the piece size.
        ComboBox1.SelectedIndex = 1
        Dim NameX = My.Resources.Resource1.StringName
        Dim VerX = My.Resources.Resource1.StringVer
        PictureBox1.Image = My.Resources.Resource1.about_deepin
        LabelAbout.Text = "第一次用VB.net写的程序，" + vbLf + _
                          "能力有限，功能不完善..." + vbLf + vbLf + vbLf + _
                          "作者：" + vbLf + "小明（sellerex）" + vbLf + _
                          "博客：" + vbLf + "Http://author-blog.example" + vbLf + _
                          "深度技术论坛：" + vbLf + "Http://www.deepin.org"
        Me.Text = NameX + VerX
        ToolStripStatusLabel1.Text = NameX + VerX
        TabPageS.Text = My.Resources.Resource1.String1100
        TabPageJ.Text = My.Resources.Resource1.String1200
        TabPageAbout.Text = My.Resources.Resource1.String1300
        Label1.Text = My.Resources.Resource1.String1101
        Label2.Text = My.Resources.Resource1.String1102
        Label3.Text = My.Resources.Resource1.String1103
        CheckBoxDeleteFile.Text = My.Resources.Resource1.String1104
        ButtonS.Text = My.Resources.Resource1.String1105
        Label4.Text = My.Resources.Resource1.String1201
        Label5.Text = My.Resources.Resource1.String1202
        CheckBoxDeleteFile2.Text = My.Resources.Resource1.String1203
        ButtonJ.Text = My.Resources.Resource1.String1204
        ColumnHeader1.Text = My.Resources.Resource1.String1401
        ColumnHeader2.Text = My.Resources.Resource1.String1402
        ' Two startup rows are written to the log: a style-1 row with the program name and
        ' version, then a style-2 row.
        ListViewColor(1)
        ItemX.SubItems.Add(NameX + VerX + " by sellerex，软件尚不完整，谨慎使用。")
        ListViewColor(2)
        ItemX.SubItems.Add(My.Resources.Resource1.String1001)
    End Sub

    '文件分割
    '问题：
    'http://support.microsoft.com/kb/161234
    '网络代码不能用，只能自己慢慢想： 搞定了
    Sub FileSplitter()
        ' The source path comes from the text box, and the output prefix is the folder plus a
        ' backslash. A folder picked as a drive root has already been cut to "D:", so the prefix
        ' becomes "D:\".
        FileOpen = TextBoxSInputFile.Text
        FileSave = TextBoxSOutputFolder.Text + "\"
        FileName = My.Computer.FileSystem.GetName(FileOpen)
        '计算分割部分的大小
        If Not My.Computer.FileSystem.FileExists(FileOpen) Then
            ListViewColor(2)
            ItemX.SubItems.Add(My.Resources.Resource1.String1002)
        Else
            ' Turns the number box and unit into a byte count. KB and MB multiply by 1024 and
            ' 1024×1024, and Convert.ToInt32 rounds the result, so 1.5 KB becomes 1536. In B mode
            ' a fractional value is refused with a message and the split stops.
            Select Case ComboBox1.SelectedItem
                Case "B"
                    If NumericUpDown.Value = Fix(NumericUpDown.Value) Then
                        Slen = Convert.ToInt32(NumericUpDown.Value)
                    Else
                        MsgBox(My.Resources.Resource1.String1003)
                        Exit Sub
                    End If
                Case "KB"
                    Slen = Convert.ToInt32(NumericUpDown.Value * 1024)
                Case "MB"
                    Slen = Convert.ToInt32(NumericUpDown.Value * 1024 * 1024)
            End Select

            'Asc open binary read whole file to byte array
            ListViewColor(2)
            ItemX.SubItems.Add(My.Resources.Resource1.String1004)
            ' The whole source file is read into one array, and every piece is copied out of it by
            ' offset.
            Dim ByteSplitFile As Byte() = My.Computer.FileSystem.ReadAllBytes(FileOpen)
            ' A Double, so that the arithmetic below is done in Double and not in Single.
            Dim FileLength As Double = ByteSplitFile.Length
            '计算分割数量，包括零头算上最后一个数量，零头与最后比例由最后填充
            Snum = Fix(FileLength / Slen)
            '处理能整除的问题
            If Snum = FileLength / Slen Then
                Snum = Snum
            Else
                Snum = Snum + 1
            End If
            ' The progress bar's maximum is the piece count, and each piece written adds one, so
            ' the bar fills exactly when the last piece is done.
            ToolStripProgressBar1.Maximum = CType(Snum, Integer)
            ToolStripProgressBar1.Value = 0
            ListViewColor(2)
            ItemX.SubItems.Add(My.Resources.Resource1.String1005 + CStr(Snum) + My.Resources.Resource1.String1006)
            Dim Leftover As Double, snums As Integer
            '如果有零头
            Leftover = Snum - Fix(FileLength / Slen)
            If Leftover > 0 Then
                ' One buffer of Slen bytes is reused for every full piece. Piece n copies bytes
                ' (n-1)×Slen up to n×Slen-1 and is written as "<name>.part<n>" in the output
                ' folder, replacing any file already there.
                Dim BytePartFile(Slen - 1) As Byte
                For snums = 1 To Snum - 1
                    ToolStripProgressBar1.Value += 1
                    For s = 0 To Slen - 1
                        BytePartFile(s) = ByteSplitFile(s + (snums - 1) * Slen)
                    Next
                    My.Computer.FileSystem.WriteAllBytes(FileSave + FileName + ".part" + CStr(snums), BytePartFile, False)
                Next
                BytePartFile = Nothing
                ' This is the last valid index of the short piece. For 2500 bytes and Slen 1024 it
                ' is 2500 - 2×1024 - 1 = 451, so the array holds 452 bytes starting at offset
                ' 2048.
                Dim SlenEnd As Integer = FileLength - (Snum - 1) * Slen - 1
                Dim ByteEndFile(SlenEnd) As Byte
                ' The range Snum To Snum runs exactly once and writes the short piece under the
                ' final number.
                For snums = Snum To Snum
                    ToolStripProgressBar1.Value += 1
                    For s = 0 To SlenEnd
                        ByteEndFile(s) = ByteSplitFile(s + (Snum - 1) * Slen)
                    Next
                    My.Computer.FileSystem.WriteAllBytes(FileSave + FileName + ".part" + CStr(snums), ByteEndFile, False)
                Next
                ByteEndFile = Nothing
            ElseIf Leftover = 0 Then
                ' With no remainder, all Snum pieces have the same size, and one loop writes them
                ' all with the same offset rule.
                Dim BytePartFile(Slen - 1) As Byte
                For snums = 1 To CInt(Snum)
                    ToolStripProgressBar1.Value += 1
                    For s = 0 To Slen - 1
                        BytePartFile(s) = ByteSplitFile(s + (snums - 1) * Slen)
                    Next
                    My.Computer.FileSystem.WriteAllBytes(FileSave + FileName + ".part" + CStr(snums), BytePartFile, False)
                Next
                BytePartFile = Nothing
            End If
            ByteSplitFile = Nothing

            ' The source file is deleted only after every piece has been written without an
            ' exception.
            If CheckBoxDeleteFile.Checked Then
                My.Computer.FileSystem.DeleteFile(FileOpen)
            End If
            ListViewColor(3)
            ItemX.SubItems.Add(My.Resources.Resource1.String1007)
        End If
    End Sub

    '分割按钮
    Private Sub ButtonS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonS.Click
        ' Splitting starts only when both a source file and an output folder are given.
        If TextBoxSInputFile.Text = "" Then Exit Sub
        If TextBoxSOutputFolder.Text = "" Then Exit Sub
        FileSplitter()
    End Sub

    '分割选择输入文件按钮
    Private Sub ButtonSinput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSinput.Click
        OpenFileDialog1.Filter = My.Resources.Resource1.String1008
        ' If the dialog is cancelled, FileName comes back empty, so the input box is cleared and
        ' the output folder is left unchanged.
        OpenFileDialog1.ShowDialog()
        TextBoxSInputFile.Text = OpenFileDialog1.FileName
        ' A chosen file also sets the output folder to that file's own folder.
        If TextBoxSInputFile.Text <> "" Then TextBoxSOutputFolder.Text = My.Computer.FileSystem.GetParentPath(TextBoxSInputFile.Text) '选择文件后自动选择目录
        OpenFileDialog1.Dispose()
    End Sub

    '分割选择输出文件夹按钮
    Private Sub ButtonSoutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSoutput.Click
        FolderBrowserDialog1.ShowDialog()
        TextBoxSOutputFolder.Text = FolderBrowserDialog1.SelectedPath
        ' A three-character path is a drive root such as "D:\". It is cut to "D:" because the
        ' workers add the backslash themselves.
        If Len(TextBoxSOutputFolder.Text) = 3 Then TextBoxSOutputFolder.Text = Mid(TextBoxSOutputFolder.Text, 1, 2)
        FolderBrowserDialog1.Dispose()
    End Sub

    '合并文件
    Sub FileJoiner()
        ' Item 0 of the combo box is always the selected ".part1" path, so selecting it makes the
        ' worker ignore whatever list entry the user clicked.
        ComboBoxJInputFile.SelectedIndex = 0
        ' Cutting the trailing "1" leaves a stem such as "X.avi.part", and piece n is the stem
        ' plus n. Dropping the last five characters of the file name removes ".part", so
        ' "X.avi.part" gives the output name "X.avi".
        FileOpen = Mid(ComboBoxJInputFile.SelectedItem, 1, Len(ComboBoxJInputFile.SelectedItem) - 1)
        FileSave = TextBoxJOutputFolder.Text + "\"
        FileName = My.Computer.FileSystem.GetName(FileOpen)
        FileName = Mid(FileName, 1, Len(FileName) - 5)
        '下面行为意味着只有存在文件的情况才能用，目前规则是*.part1
        If Not My.Computer.FileSystem.FileExists(FileOpen + CStr(1)) Then
            ListViewColor(2)
            ItemX.SubItems.Add(My.Resources.Resource1.String1002)
            Exit Sub
        Else
            ListViewColor(2)
            ItemX.SubItems.Add(My.Resources.Resource1.String1009)
        End If
        '计算文件数量
        Dim SplitNum As Integer, Snums As Integer
        Snums = 1
        ' Pieces are counted by probing part1, part2 and so on until a number is missing. A gap
        ' therefore ends the count, and pieces after it are ignored.
        While Snums > 0
            If My.Computer.FileSystem.FileExists(FileOpen + CStr(Snums)) Then
                Snums = Snums + 1
            Else
                Exit While
            End If
        End While
        SplitNum = Snums - 1
        Snums = 1
        ToolStripProgressBar1.Maximum = SplitNum
        Do While Snums <= SplitNum
            ' Each piece is read whole and then appended in number order, which rebuilds the bytes
            ' in the order FileSplitter wrote them.
            Dim ByteJoinFile As Byte() = My.Computer.FileSystem.ReadAllBytes(FileOpen + CStr(Snums))
            ' The first part replaces a file already there; each later part is appended to it.
            My.Computer.FileSystem.WriteAllBytes(FileSave + FileName, ByteJoinFile, Snums > 1)
            ' With deletion on, each piece is removed right after its bytes are appended, not at
            ' the end of the run.
            If CheckBoxDeleteFile2.Checked Then
                My.Computer.FileSystem.DeleteFile(FileOpen + CStr(Snums))
            End If
            ToolStripProgressBar1.Value = Snums
            Snums = Snums + 1
            ByteJoinFile = Nothing
        Loop
        ListViewColor(2)
        ' After the loop Snums is one past the last piece, so Snums - 1 is the number of pieces
        ' joined.
        ItemX.SubItems.Add(My.Resources.Resource1.String1010 + CStr(Snums - 1) + My.Resources.Resource1.String1011)
        ListViewColor(3)
        ItemX.SubItems.Add(My.Resources.Resource1.String1012)
    End Sub

    '合并按钮
    Private Sub ButtonJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJ.Click
        ' Joining starts only when an input piece is selected and an output folder is given.
        If ComboBoxJInputFile.SelectedItem = "" Then Exit Sub
        If TextBoxJOutputFolder.Text = "" Then Exit Sub
        FileJoiner()
    End Sub

    '合并选择输入文件按钮
    Private Sub ButtonJinput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJinput.Click
        ' The list is rebuilt from scratch. Entry 0 is the picked path, entry 1 is a fixed
        ' resource line, and entries after that show one line per piece found.
        ComboBoxJInputFile.Items.Clear()
        OpenFileDialog1.Filter = My.Resources.Resource1.String1013
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> "" Then
            ComboBoxJInputFile.Items.Add(OpenFileDialog1.FileName)
            ComboBoxJInputFile.SelectedIndex = 0
            ComboBoxJInputFile.Items.Add(My.Resources.Resource1.String1014)
            ' Same stem rule as in FileJoiner: the trailing "1" is cut so each piece path is the
            ' stem plus its number.
            FileOpen = Mid(ComboBoxJInputFile.SelectedItem, 1, Len(ComboBoxJInputFile.SelectedItem) - 1)
            FileName = My.Computer.FileSystem.GetName(FileOpen)
            Dim Snums As Integer
            Snums = 1
            While Snums > 0
                If My.Computer.FileSystem.FileExists(FileOpen + CStr(Snums)) Then '判断文件是否存在
                    Dim LengthDigits As String = CStr(FileLen(FileOpen + CStr(Snums)))  '可以存无限长的数字，哪怕1.0E+321073741823
                    Dim Digit As String, LengthText As String
                    Digit = ""
                    LengthText = ""
                    ' Builds a grouped size string from the right, adding a comma after every
                    ' third digit. For example, "1234567" becomes "7", "67", ",567", "4,567",
                    ' "34,567", ",234,567" and finally "1,234,567".
                    For i = 1 To Len(LengthDigits) '1到长度价3的倍数才加“,”
                        Digit = Mid(LengthDigits, Len(LengthDigits) + 1 - i, 1)
                        LengthText = Digit + LengthText
                        If (i \ 3 = i / 3) Then LengthText = "," + LengthText
                    Next
                    ' A leading comma only appears when the digit count is a multiple of three, as
                    ' with ",123,456", and it is removed here.
                    If Mid(LengthText, 1, 1) = "," Then LengthText = Mid(LengthText, 2, Len(LengthText) - 1)
                    ' Because FileName here still ends in ".part", each line reads like
                    ' "X.avi.part2  :  1,024 Byte".
                    ComboBoxJInputFile.Items.Add(FileName + Snums.ToString + "  :  " + LengthText + " Byte")
                    Snums = Snums + 1
                Else
                    Exit While
                End If
            End While
            ' The output folder defaults to the folder that holds the pieces.
            TextBoxJOutputFolder.Text = My.Computer.FileSystem.GetParentPath(ComboBoxJInputFile.SelectedItem)
            OpenFileDialog1.Dispose()
        End If
    End Sub

    '合并选择输出文件夹按钮
    Private Sub ButtonJoutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJoutput.Click
        FolderBrowserDialog1.ShowDialog()
        TextBoxJOutputFolder.Text = FolderBrowserDialog1.SelectedPath
        ' The drive-root trimming matches the split tab, since FileJoiner also adds the backslash.
        If Len(TextBoxJOutputFolder.Text) = 3 Then TextBoxJOutputFolder.Text = Mid(TextBoxJOutputFolder.Text, 1, 2)
        FolderBrowserDialog1.Dispose()
    End Sub

    '拖动进入分割-目标文件
    Private Sub TextBoxSInputFile_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBoxSInputFile.DragDrop
        Dim MyFiles As Array
        ' Only the first dropped item is used, even when several are dropped.
        MyFiles = e.Data.GetData(DataFormats.FileDrop)
        TextBoxSInputFile.Text = MyFiles(0)
        ' Dropping a source file also sets the output folder to that file's own folder.
        TextBoxSOutputFolder.Text = My.Computer.FileSystem.GetParentPath(TextBoxSInputFile.Text) '拖动文件后自动选择目录
        MyFiles = Nothing
    End Sub
    '拖动进入分割-目标文件夹
    Private Sub TextBoxSOutputFolder_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBoxSOutputFolder.DragDrop
        Dim MyFiles As Array
        MyFiles = e.Data.GetData(DataFormats.FileDrop)
        TextBoxSOutputFolder.Text = MyFiles(0)
        MyFiles = Nothing
    End Sub
    '拖动进入合并-目标文件
    Private Sub ComboBoxJInputFile_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ComboBoxJInputFile.DragDrop
        Dim MyFiles As Array
        MyFiles = e.Data.GetData(DataFormats.FileDrop)
        ' The list is rebuilt the same way as by the join input button: the path, then the
        ' resource line, then one sized line per piece found.
        ComboBoxJInputFile.Items.Clear()
        ComboBoxJInputFile.Items.Add(MyFiles(0))
        ComboBoxJInputFile.SelectedIndex = 0
        ComboBoxJInputFile.Items.Add(My.Resources.Resource1.String1014)
        FileOpen = Mid(ComboBoxJInputFile.SelectedItem, 1, Len(ComboBoxJInputFile.SelectedItem) - 1)
        FileName = My.Computer.FileSystem.GetName(FileOpen)
        Dim Snums As Integer
        Snums = 1
        While Snums > 0
            If My.Computer.FileSystem.FileExists(FileOpen + CStr(Snums)) Then '判断文件是否存在
                Dim LengthDigits As String = CStr(FileLen(FileOpen + CStr(Snums)))  '可以存无限长的数字，哪怕1.0E+321073741823
                Dim Digit As String, LengthText As String
                Digit = ""
                LengthText = ""
                For i = 1 To Len(LengthDigits) '1到长度价3的倍数才加“,”
                    Digit = Mid(LengthDigits, Len(LengthDigits) + 1 - i, 1)
                    LengthText = Digit + LengthText
                    If (i \ 3 = i / 3) Then LengthText = "," + LengthText
                Next
                If Mid(LengthText, 1, 1) = "," Then LengthText = Mid(LengthText, 2, Len(LengthText) - 1)
                ComboBoxJInputFile.Items.Add(FileName + Snums.ToString + "  :  " + LengthText + " Byte")
                Snums = Snums + 1
            Else
                Exit While
            End If
        End While
        ' The dropped piece's folder becomes the default output folder.
        TextBoxJOutputFolder.Text = My.Computer.FileSystem.GetParentPath(ComboBoxJInputFile.SelectedItem)
        MyFiles = Nothing
    End Sub
    '拖动进入合并-目标文件夹
    Private Sub TextBoxJOutputFolder_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBoxJOutputFolder.DragDrop
        Dim MyFiles As Array
        MyFiles = e.Data.GetData(DataFormats.FileDrop)
        TextBoxJOutputFolder.Text = MyFiles(0)
        MyFiles = Nothing
    End Sub

    Private Sub TextBoxSOutputFolder_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBoxSOutputFolder.DragEnter
        Dim MyFiles As Array
        MyFiles = e.Data.GetData(DataFormats.FileDrop)
        ' A drag without file-drop data leaves the effect at None, so the control refuses the drop
        ' and DragDrop is not raised.
        If MyFiles Is Nothing Then Exit Sub
        ' The split output box accepts a drop only when the first item is a directory.
        If (GetAttr(MyFiles(0)) And FileAttribute.Directory) = FileAttribute.Directory Then e.Effect = DragDropEffects.Copy '将文件的移动效果向量赋予拖动事件
        MyFiles = Nothing
    End Sub

    Private Sub TextBoxSInputFile_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBoxSInputFile.DragEnter
        Dim MyFiles As Array
        MyFiles = e.Data.GetData(DataFormats.FileDrop)
        If MyFiles Is Nothing Then Exit Sub
        ' Anything without the Directory attribute is treated as a file.
        If Not ((GetAttr(MyFiles(0)) And FileAttribute.Directory) = FileAttribute.Directory) Then e.Effect = DragDropEffects.Copy '将文件的移动效果向量赋予拖动事件
        MyFiles = Nothing
    End Sub

    Private Sub ComboBoxJInputFile_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ComboBoxJInputFile.DragEnter
        Dim MyFiles As Array
        MyFiles = e.Data.GetData(DataFormats.FileDrop)
        If MyFiles Is Nothing Then Exit Sub
        ' Only a name ending in ".part1" is accepted.
        If ((Not ((GetAttr(MyFiles(0)) And FileAttribute.Directory) = FileAttribute.Directory)) And (Strings.Right(MyFiles(0), 6) = ".part1")) Then e.Effect = DragDropEffects.Copy '将文件的移动效果向量赋予拖动事件
    End Sub

    Private Sub TextBoxJOutputFolder_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBoxJOutputFolder.DragEnter
        Dim MyFiles As Array
        MyFiles = e.Data.GetData(DataFormats.FileDrop)
        If MyFiles Is Nothing Then Exit Sub
        ' The join output box, like the split one, accepts only a directory as the first item.
        If (GetAttr(MyFiles(0)) And FileAttribute.Directory) = FileAttribute.Directory Then e.Effect = DragDropEffects.Copy '将文件的移动效果向量赋予拖动事件
        MyFiles = Nothing
    End Sub

    '' <summary>如果拖动内容是文件，则继续</summary>
    Private Sub TabPageS_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TabPageS.DragEnter
        ' The split tab accepts any file drop. TabPageS_DragDrop then sorts the item into a folder
        ' or a file by its attributes.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then e.Effect = DragDropEffects.Copy '将文件的复制效果向量赋予拖动事件
    End Sub

    Private Sub TabPageJ_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TabPageJ.DragEnter
        Dim MyFiles As Array
        MyFiles = e.Data.GetData(DataFormats.FileDrop)
        If MyFiles Is Nothing Then Exit Sub
        ' The join tab accepts either a ".part1" file or a directory, which are the two cases that
        ' TabPageJ_DragDrop handles.
        If ((Not ((GetAttr(MyFiles(0)) And FileAttribute.Directory) = FileAttribute.Directory)) And (Strings.Right(MyFiles(0), 6) = ".part1")) Then
            e.Effect = DragDropEffects.Copy
        Else
            If (GetAttr(MyFiles(0)) And FileAttribute.Directory) = FileAttribute.Directory Then e.Effect = DragDropEffects.Copy '将文件的移动效果向量赋予拖动事件
        End If
    End Sub

    '拖动选项卡进入分割
    Private Sub TabPageS_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TabPageS.DragDrop
        Dim MyFiles As Array
        MyFiles = e.Data.GetData(DataFormats.FileDrop)
        ' A dropped folder sets only the output folder. A dropped file becomes the source, and its
        ' folder becomes the output.
        If (GetAttr(MyFiles(0)) And FileAttribute.Directory) = FileAttribute.Directory Then
            '目标是文件夹
            TextBoxSOutputFolder.Text = MyFiles(0)
        Else
            '不是文件夹，是文件
            TextBoxSInputFile.Text = MyFiles(0)
            TextBoxSOutputFolder.Text = My.Computer.FileSystem.GetParentPath(TextBoxSInputFile.Text) '拖动文件后自动选择目录
        End If
        MyFiles = Nothing
    End Sub

    '拖动选项卡进入合并
    Private Sub TabPageJ_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TabPageJ.DragDrop
        Dim MyFiles As Array
        MyFiles = e.Data.GetData(DataFormats.FileDrop)
        ' A dropped folder sets only the join output folder. A dropped ".part1" file fills the
        ' piece list the same way as the join input button.
        If (GetAttr(MyFiles(0)) And FileAttribute.Directory) = FileAttribute.Directory Then
            '是文件夹
            TextBoxJOutputFolder.Text = MyFiles(0)
        Else
            '不是文件夹，是文件
            ComboBoxJInputFile.Items.Clear()
            ComboBoxJInputFile.Items.Add(MyFiles(0))
            ComboBoxJInputFile.SelectedIndex = 0
            ComboBoxJInputFile.Items.Add(My.Resources.Resource1.String1014)
            ' Same stem rule as elsewhere: the trailing "1" is cut from the ".part1" path, and
            ' each piece number is appended to what remains.
            FileOpen = Mid(ComboBoxJInputFile.SelectedItem, 1, Len(ComboBoxJInputFile.SelectedItem) - 1)
            FileName = My.Computer.FileSystem.GetName(FileOpen)
            Dim Snums As Integer
            Snums = 1
            While Snums > 0
                If My.Computer.FileSystem.FileExists(FileOpen + CStr(Snums)) Then '判断文件是否存在
                    Dim LengthDigits As String = CStr(FileLen(FileOpen + CStr(Snums)))  '可以存无限长的数字，哪怕1.0E+321073741823
                    Dim Digit As String, LengthText As String
                    Digit = ""
                    LengthText = ""
                    For i = 1 To Len(LengthDigits) '1到长度价3的倍数才加“,”
                        Digit = Mid(LengthDigits, Len(LengthDigits) + 1 - i, 1)
                        LengthText = Digit + LengthText
                        If (i \ 3 = i / 3) Then LengthText = "," + LengthText
                    Next
                    If Mid(LengthText, 1, 1) = "," Then LengthText = Mid(LengthText, 2, Len(LengthText) - 1)
                    ComboBoxJInputFile.Items.Add(FileName + Snums.ToString + "  :  " + LengthText + " Byte")
                    Snums = Snums + 1
                Else
                    Exit While
                End If
            End While
            TextBoxJOutputFolder.Text = My.Computer.FileSystem.GetParentPath(ComboBoxJInputFile.SelectedItem)
        End If
        MyFiles = Nothing
    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFSJ
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFSJ))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPageS = New System.Windows.Forms.TabPage
        Me.ButtonSoutput = New System.Windows.Forms.Button
        Me.ButtonSinput = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBoxDeleteFile = New System.Windows.Forms.CheckBox
        Me.ButtonS = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.NumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.TextBoxSOutputFolder = New System.Windows.Forms.TextBox
        Me.TextBoxSInputFile = New System.Windows.Forms.TextBox
        Me.TabPageJ = New System.Windows.Forms.TabPage
        Me.CheckBoxDeleteFile2 = New System.Windows.Forms.CheckBox
        Me.ComboBoxJInputFile = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxJOutputFolder = New System.Windows.Forms.TextBox
        Me.ButtonJoutput = New System.Windows.Forms.Button
        Me.ButtonJinput = New System.Windows.Forms.Button
        Me.ButtonJ = New System.Windows.Forms.Button
        Me.TabPageAbout = New System.Windows.Forms.TabPage
        Me.LabelAbout = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.ListViewShow = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.TabControl1.SuspendLayout()
        Me.TabPageS.SuspendLayout()
        CType(Me.NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageJ.SuspendLayout()
        Me.TabPageAbout.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.AllowDrop = True
        Me.TabControl1.Controls.Add(Me.TabPageS)
        Me.TabControl1.Controls.Add(Me.TabPageJ)
        Me.TabControl1.Controls.Add(Me.TabPageAbout)
        Me.TabControl1.Location = New System.Drawing.Point(2, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(539, 234)
        Me.TabControl1.TabIndex = 0
        '
        'TabPageS
        '
        Me.TabPageS.AllowDrop = True
        Me.TabPageS.Controls.Add(Me.ButtonSoutput)
        Me.TabPageS.Controls.Add(Me.ButtonSinput)
        Me.TabPageS.Controls.Add(Me.Label3)
        Me.TabPageS.Controls.Add(Me.Label2)
        Me.TabPageS.Controls.Add(Me.Label1)
        Me.TabPageS.Controls.Add(Me.CheckBoxDeleteFile)
        Me.TabPageS.Controls.Add(Me.ButtonS)
        Me.TabPageS.Controls.Add(Me.ComboBox1)
        Me.TabPageS.Controls.Add(Me.NumericUpDown)
        Me.TabPageS.Controls.Add(Me.TextBoxSOutputFolder)
        Me.TabPageS.Controls.Add(Me.TextBoxSInputFile)
        Me.TabPageS.Location = New System.Drawing.Point(4, 22)
        Me.TabPageS.Name = "TabPageS"
        Me.TabPageS.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageS.Size = New System.Drawing.Size(531, 208)
        Me.TabPageS.TabIndex = 1
        Me.TabPageS.Text = "Splitter"
        Me.TabPageS.UseVisualStyleBackColor = True
        '
        'ButtonSoutput
        '
        Me.ButtonSoutput.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSoutput.Image = My.Resources.Resource1.Folder
        Me.ButtonSoutput.Location = New System.Drawing.Point(488, 78)
        Me.ButtonSoutput.Name = "ButtonSoutput"
        Me.ButtonSoutput.Size = New System.Drawing.Size(35, 35)
        Me.ButtonSoutput.TabIndex = 2
        Me.ButtonSoutput.UseVisualStyleBackColor = False
        '
        'ButtonSinput
        '
        Me.ButtonSinput.Image = My.Resources.Resource1.File
        Me.ButtonSinput.Location = New System.Drawing.Point(488, 24)
        Me.ButtonSinput.Name = "ButtonSinput"
        Me.ButtonSinput.Size = New System.Drawing.Size(35, 35)
        Me.ButtonSinput.TabIndex = 1
        Me.ButtonSinput.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Split Size:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Output Directory:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Source File:"
        '
        'CheckBoxDeleteFile
        '
        Me.CheckBoxDeleteFile.AutoSize = True
        Me.CheckBoxDeleteFile.Location = New System.Drawing.Point(15, 183)
        Me.CheckBoxDeleteFile.Name = "CheckBoxDeleteFile"
        Me.CheckBoxDeleteFile.Size = New System.Drawing.Size(228, 16)
        Me.CheckBoxDeleteFile.TabIndex = 5
        Me.CheckBoxDeleteFile.Text = "delete source file after splitting"
        Me.CheckBoxDeleteFile.UseVisualStyleBackColor = True
        '
        'ButtonS
        '
        Me.ButtonS.Image = CType(resources.GetObject("ButtonS.Image"), System.Drawing.Image)
        Me.ButtonS.Location = New System.Drawing.Point(443, 125)
        Me.ButtonS.Name = "ButtonS"
        Me.ButtonS.Size = New System.Drawing.Size(80, 80)
        Me.ButtonS.TabIndex = 6
        Me.ButtonS.Text = "Split"
        Me.ButtonS.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonS.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"B", "KB", "MB"})
        Me.ComboBox1.Location = New System.Drawing.Point(159, 142)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(89, 20)
        Me.ComboBox1.TabIndex = 4
        Me.ComboBox1.Tag = My.Resources.Resource1.String1100
        '
        'NumericUpDown
        '
        Me.NumericUpDown.DecimalPlaces = 1
        Me.NumericUpDown.Location = New System.Drawing.Point(15, 143)
        Me.NumericUpDown.Maximum = New Decimal(New Integer() {1024, 0, 0, 0})
        Me.NumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown.Name = "NumericUpDown"
        Me.NumericUpDown.Size = New System.Drawing.Size(138, 21)
        Me.NumericUpDown.TabIndex = 3
        Me.NumericUpDown.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'TextBoxSOutputFolder
        '
        Me.TextBoxSOutputFolder.AllowDrop = True
        Me.TextBoxSOutputFolder.Location = New System.Drawing.Point(15, 86)
        Me.TextBoxSOutputFolder.Name = "TextBoxSOutputFolder"
        Me.TextBoxSOutputFolder.ReadOnly = True
        Me.TextBoxSOutputFolder.Size = New System.Drawing.Size(459, 21)
        Me.TextBoxSOutputFolder.TabIndex = 0
        Me.TextBoxSOutputFolder.TabStop = False
        '
        'TextBoxSInputFile
        '
        Me.TextBoxSInputFile.AllowDrop = True
        Me.TextBoxSInputFile.Location = New System.Drawing.Point(15, 32)
        Me.TextBoxSInputFile.Name = "TextBoxSInputFile"
        Me.TextBoxSInputFile.ReadOnly = True
        Me.TextBoxSInputFile.Size = New System.Drawing.Size(459, 21)
        Me.TextBoxSInputFile.TabIndex = 0
        Me.TextBoxSInputFile.TabStop = False
        '
        'TabPageJ
        '
        Me.TabPageJ.AllowDrop = True
        Me.TabPageJ.Controls.Add(Me.CheckBoxDeleteFile2)
        Me.TabPageJ.Controls.Add(Me.ComboBoxJInputFile)
        Me.TabPageJ.Controls.Add(Me.Label5)
        Me.TabPageJ.Controls.Add(Me.Label4)
        Me.TabPageJ.Controls.Add(Me.TextBoxJOutputFolder)
        Me.TabPageJ.Controls.Add(Me.ButtonJoutput)
        Me.TabPageJ.Controls.Add(Me.ButtonJinput)
        Me.TabPageJ.Controls.Add(Me.ButtonJ)
        Me.TabPageJ.Location = New System.Drawing.Point(4, 22)
        Me.TabPageJ.Name = "TabPageJ"
        Me.TabPageJ.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageJ.Size = New System.Drawing.Size(531, 208)
        Me.TabPageJ.TabIndex = 2
        Me.TabPageJ.Text = "Joiner"
        Me.TabPageJ.UseVisualStyleBackColor = True
        '
        'CheckBoxDeleteFile2
        '
        Me.CheckBoxDeleteFile2.AutoSize = True
        Me.CheckBoxDeleteFile2.Location = New System.Drawing.Point(15, 183)
        Me.CheckBoxDeleteFile2.Name = "CheckBoxDeleteFile2"
        Me.CheckBoxDeleteFile2.Size = New System.Drawing.Size(252, 16)
        Me.CheckBoxDeleteFile2.TabIndex = 9
        Me.CheckBoxDeleteFile2.Text = "delete split parts files after joining"
        Me.CheckBoxDeleteFile2.UseVisualStyleBackColor = True
        '
        'ComboBoxJInputFile
        '
        Me.ComboBoxJInputFile.AllowDrop = True
        Me.ComboBoxJInputFile.BackColor = System.Drawing.SystemColors.Menu
        Me.ComboBoxJInputFile.FormattingEnabled = True
        Me.ComboBoxJInputFile.Location = New System.Drawing.Point(15, 32)
        Me.ComboBoxJInputFile.Name = "ComboBoxJInputFile"
        Me.ComboBoxJInputFile.Size = New System.Drawing.Size(459, 20)
        Me.ComboBoxJInputFile.TabIndex = 0
        Me.ComboBoxJInputFile.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Output Directory:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(233, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Input First Split Part File: (*.part1)"
        '
        'TextBoxJOutputFolder
        '
        Me.TextBoxJOutputFolder.AllowDrop = True
        Me.TextBoxJOutputFolder.Location = New System.Drawing.Point(15, 86)
        Me.TextBoxJOutputFolder.Name = "TextBoxJOutputFolder"
        Me.TextBoxJOutputFolder.ReadOnly = True
        Me.TextBoxJOutputFolder.Size = New System.Drawing.Size(459, 21)
        Me.TextBoxJOutputFolder.TabIndex = 0
        Me.TextBoxJOutputFolder.TabStop = False
        '
        'ButtonJoutput
        '
        Me.ButtonJoutput.Image = My.Resources.Resource1.Folder
        Me.ButtonJoutput.Location = New System.Drawing.Point(488, 78)
        Me.ButtonJoutput.Name = "ButtonJoutput"
        Me.ButtonJoutput.Size = New System.Drawing.Size(35, 35)
        Me.ButtonJoutput.TabIndex = 8
        Me.ButtonJoutput.UseVisualStyleBackColor = True
        '
        'ButtonJinput
        '
        Me.ButtonJinput.Image = My.Resources.Resource1.File
        Me.ButtonJinput.Location = New System.Drawing.Point(488, 24)
        Me.ButtonJinput.Name = "ButtonJinput"
        Me.ButtonJinput.Size = New System.Drawing.Size(35, 35)
        Me.ButtonJinput.TabIndex = 7
        Me.ButtonJinput.UseVisualStyleBackColor = True
        '
        'ButtonJ
        '
        Me.ButtonJ.Image = CType(resources.GetObject("ButtonJ.Image"), System.Drawing.Image)
        Me.ButtonJ.Location = New System.Drawing.Point(443, 125)
        Me.ButtonJ.Name = "ButtonJ"
        Me.ButtonJ.Size = New System.Drawing.Size(80, 80)
        Me.ButtonJ.TabIndex = 10
        Me.ButtonJ.Text = "Join"
        Me.ButtonJ.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonJ.UseVisualStyleBackColor = True
        '
        'TabPageAbout
        '
        Me.TabPageAbout.Controls.Add(Me.LabelAbout)
        Me.TabPageAbout.Controls.Add(Me.PictureBox1)
        Me.TabPageAbout.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAbout.Name = "TabPageAbout"
        Me.TabPageAbout.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageAbout.Size = New System.Drawing.Size(531, 208)
        Me.TabPageAbout.TabIndex = 3
        Me.TabPageAbout.Text = "About"
        Me.TabPageAbout.UseVisualStyleBackColor = True
        '
        'LabelAbout
        '
        Me.LabelAbout.AutoSize = True
        Me.LabelAbout.Font = New System.Drawing.Font("微软雅黑", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelAbout.Location = New System.Drawing.Point(21, 11)
        Me.LabelAbout.Name = "LabelAbout"
        Me.LabelAbout.Size = New System.Drawing.Size(254, 171)
        Me.LabelAbout.TabIndex = 0
        Me.LabelAbout.Text = "It's my first VB.net program," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "there is many bugs in it." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enjoy !!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & _
            Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Author:   MideZa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Blog:   http://author-blog.example"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(321, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 200)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "选择输出文件位置"
        '
        'ListViewShow
        '
        Me.ListViewShow.BackColor = System.Drawing.Color.White
        Me.ListViewShow.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListViewShow.FullRowSelect = True
        Me.ListViewShow.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewShow.Location = New System.Drawing.Point(2, 243)
        Me.ListViewShow.MultiSelect = False
        Me.ListViewShow.Name = "ListViewShow"
        Me.ListViewShow.Size = New System.Drawing.Size(539, 107)
        Me.ListViewShow.SmallImageList = Me.ImageList1
        Me.ListViewShow.TabIndex = 0
        Me.ListViewShow.TabStop = False
        Me.ListViewShow.UseCompatibleStateImageBehavior = False
        Me.ListViewShow.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Time"
        Me.ColumnHeader1.Width = 130
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Information"
        Me.ColumnHeader2.Width = 385
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "1.ico")
        Me.ImageList1.Images.SetKeyName(1, "2.ico")
        Me.ImageList1.Images.SetKeyName(2, "3.ico")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 351)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(544, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 2
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(73, 17)
        Me.ToolStripStatusLabel1.Text = "Name&&Ver"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        Me.ToolStripProgressBar1.Step = 1
        '
        'FormFSJ
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(544, 373)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ListViewShow)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormFSJ"
        Me.Text = "Name&Ver"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageS.ResumeLayout(False)
        Me.TabPageS.PerformLayout()
        CType(Me.NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageJ.ResumeLayout(False)
        Me.TabPageJ.PerformLayout()
        Me.TabPageAbout.ResumeLayout(False)
        Me.TabPageAbout.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageS As System.Windows.Forms.TabPage
    Friend WithEvents TabPageJ As System.Windows.Forms.TabPage
    Friend WithEvents TabPageAbout As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxSInputFile As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSOutputFolder As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonS As System.Windows.Forms.Button
    Friend WithEvents CheckBoxDeleteFile As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonSoutput As System.Windows.Forms.Button
    Friend WithEvents ButtonSinput As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ButtonJoutput As System.Windows.Forms.Button
    Friend WithEvents ButtonJinput As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxJOutputFolder As System.Windows.Forms.TextBox
    Friend WithEvents ButtonJ As System.Windows.Forms.Button
    Friend WithEvents ComboBoxJInputFile As System.Windows.Forms.ComboBox
    Friend WithEvents ListViewShow As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CheckBoxDeleteFile2 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelAbout As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar

End Class

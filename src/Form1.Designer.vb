<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.txtPath = New System.Windows.Forms.TextBox()
        Me.picDraw = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssStatus1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssStatus2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.picPalette = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.picPalette2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.picBrushColor = New System.Windows.Forms.PictureBox()
        Me.tbrPointerSize = New System.Windows.Forms.TrackBar()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnLoad = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.tbrLikeness = New System.Windows.Forms.TrackBar()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lsvPreview = New System.Windows.Forms.ListView()
        Me.imlPreview = New System.Windows.Forms.ImageList(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.tvwFolders = New System.Windows.Forms.TreeView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnGo = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtFilePattern = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbFileSizeUnit = New System.Windows.Forms.ComboBox()
        Me.dudFileSize = New System.Windows.Forms.DomainUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        CType(Me.picDraw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.picPalette, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.picPalette2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picBrushColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbrPointerSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.tbrLikeness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtPath
        '
        Me.txtPath.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtPath.Location = New System.Drawing.Point(0, 24)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.Size = New System.Drawing.Size(672, 20)
        Me.txtPath.TabIndex = 0
        Me.txtPath.Text = "C:\users\jdoe\desktop\varie"
        '
        'picDraw
        '
        Me.picDraw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picDraw.Image = CType(resources.GetObject("picDraw.Image"), System.Drawing.Image)
        Me.picDraw.Location = New System.Drawing.Point(5, 47)
        Me.picDraw.Name = "picDraw"
        Me.picDraw.Size = New System.Drawing.Size(200, 200)
        Me.picDraw.TabIndex = 2
        Me.picDraw.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssStatus1, Me.tssStatus2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 597)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(672, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssStatus1
        '
        Me.tssStatus1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tssStatus1.Name = "tssStatus1"
        Me.tssStatus1.Size = New System.Drawing.Size(39, 17)
        Me.tssStatus1.Text = "Ready"
        '
        'tssStatus2
        '
        Me.tssStatus2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tssStatus2.IsLink = True
        Me.tssStatus2.Name = "tssStatus2"
        Me.tssStatus2.Size = New System.Drawing.Size(695, 17)
        Me.tssStatus2.Spring = True
        Me.tssStatus2.Text = "http://www.fenrara.com"
        Me.tssStatus2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picPalette
        '
        Me.picPalette.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPalette.Cursor = System.Windows.Forms.Cursors.Cross
        Me.picPalette.Image = CType(resources.GetObject("picPalette.Image"), System.Drawing.Image)
        Me.picPalette.Location = New System.Drawing.Point(5, 253)
        Me.picPalette.Name = "picPalette"
        Me.picPalette.Size = New System.Drawing.Size(170, 100)
        Me.picPalette.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPalette.TabIndex = 9
        Me.picPalette.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(224, 553)
        Me.Panel1.TabIndex = 12
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.picDraw)
        Me.GroupBox4.Controls.Add(Me.picPalette2)
        Me.GroupBox4.Controls.Add(Me.GroupBox1)
        Me.GroupBox4.Controls.Add(Me.btnClear)
        Me.GroupBox4.Controls.Add(Me.btnSave)
        Me.GroupBox4.Controls.Add(Me.btnLoad)
        Me.GroupBox4.Controls.Add(Me.picPalette)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(213, 470)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Draw"
        '
        'picPalette2
        '
        Me.picPalette2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPalette2.Cursor = System.Windows.Forms.Cursors.Cross
        Me.picPalette2.Image = CType(resources.GetObject("picPalette2.Image"), System.Drawing.Image)
        Me.picPalette2.Location = New System.Drawing.Point(175, 253)
        Me.picPalette2.Name = "picPalette2"
        Me.picPalette2.Size = New System.Drawing.Size(30, 100)
        Me.picPalette2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPalette2.TabIndex = 14
        Me.picPalette2.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.picBrushColor)
        Me.GroupBox1.Controls.Add(Me.tbrPointerSize)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 359)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 105)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Brush options"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Size:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Current color:"
        '
        'picBrushColor
        '
        Me.picBrushColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.picBrushColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picBrushColor.Location = New System.Drawing.Point(153, 16)
        Me.picBrushColor.Name = "picBrushColor"
        Me.picBrushColor.Size = New System.Drawing.Size(32, 32)
        Me.picBrushColor.TabIndex = 11
        Me.picBrushColor.TabStop = False
        '
        'tbrPointerSize
        '
        Me.tbrPointerSize.LargeChange = 10
        Me.tbrPointerSize.Location = New System.Drawing.Point(71, 54)
        Me.tbrPointerSize.Maximum = 100
        Me.tbrPointerSize.Minimum = 2
        Me.tbrPointerSize.Name = "tbrPointerSize"
        Me.tbrPointerSize.Size = New System.Drawing.Size(128, 45)
        Me.tbrPointerSize.SmallChange = 10
        Me.tbrPointerSize.TabIndex = 4
        Me.tbrPointerSize.TickFrequency = 10
        Me.tbrPointerSize.Value = 30
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(145, 15)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(60, 26)
        Me.btnClear.TabIndex = 3
        Me.btnClear.Text = "&Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(5, 15)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(60, 26)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Sa&ve..."
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnLoad
        '
        Me.btnLoad.Location = New System.Drawing.Point(66, 15)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(60, 26)
        Me.btnLoad.TabIndex = 2
        Me.btnLoad.Text = "&Load..."
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.tbrLikeness)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 479)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(213, 67)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Matching options"
        '
        'tbrLikeness
        '
        Me.tbrLikeness.LargeChange = 64
        Me.tbrLikeness.Location = New System.Drawing.Point(77, 16)
        Me.tbrLikeness.Maximum = 256
        Me.tbrLikeness.Minimum = 1
        Me.tbrLikeness.Name = "tbrLikeness"
        Me.tbrLikeness.Size = New System.Drawing.Size(128, 45)
        Me.tbrLikeness.SmallChange = 10
        Me.tbrLikeness.TabIndex = 5
        Me.tbrLikeness.TickFrequency = 64
        Me.tbrLikeness.Value = 128
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Likeness:"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lsvPreview)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(499, 44)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(173, 553)
        Me.Panel2.TabIndex = 13
        '
        'lsvPreview
        '
        Me.lsvPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvPreview.LargeImageList = Me.imlPreview
        Me.lsvPreview.Location = New System.Drawing.Point(0, 0)
        Me.lsvPreview.MultiSelect = False
        Me.lsvPreview.Name = "lsvPreview"
        Me.lsvPreview.Size = New System.Drawing.Size(173, 553)
        Me.lsvPreview.SmallImageList = Me.imlPreview
        Me.lsvPreview.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.lsvPreview.TabIndex = 11
        Me.lsvPreview.UseCompatibleStateImageBehavior = False
        '
        'imlPreview
        '
        Me.imlPreview.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imlPreview.ImageSize = New System.Drawing.Size(100, 100)
        Me.imlPreview.TransparentColor = System.Drawing.Color.Transparent
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(672, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocumentationToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'DocumentationToolStripMenuItem
        '
        Me.DocumentationToolStripMenuItem.Name = "DocumentationToolStripMenuItem"
        Me.DocumentationToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.DocumentationToolStripMenuItem.Text = "&Documentation..."
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.AboutToolStripMenuItem.Text = "&About..."
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.tvwFolders)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(224, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(275, 553)
        Me.Panel3.TabIndex = 14
        '
        'tvwFolders
        '
        Me.tvwFolders.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tvwFolders.CheckBoxes = True
        Me.tvwFolders.Location = New System.Drawing.Point(0, 83)
        Me.tvwFolders.Name = "tvwFolders"
        Me.tvwFolders.Size = New System.Drawing.Size(266, 463)
        Me.tvwFolders.TabIndex = 10
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnGo)
        Me.Panel4.Controls.Add(Me.GroupBox2)
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(314, 84)
        Me.Panel4.TabIndex = 15
        '
        'btnGo
        '
        Me.btnGo.Location = New System.Drawing.Point(209, 4)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(59, 72)
        Me.btnGo.TabIndex = 9
        Me.btnGo.Text = "&Search"
        Me.btnGo.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtFilePattern)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.cmbFileSizeUnit)
        Me.GroupBox2.Controls.Add(Me.dudFileSize)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 73)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Files options"
        '
        'txtFilePattern
        '
        Me.txtFilePattern.Location = New System.Drawing.Point(66, 44)
        Me.txtFilePattern.Name = "txtFilePattern"
        Me.txtFilePattern.Size = New System.Drawing.Size(128, 20)
        Me.txtFilePattern.TabIndex = 8
        Me.txtFilePattern.Text = "*.*"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Pattern:"
        '
        'cmbFileSizeUnit
        '
        Me.cmbFileSizeUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFileSizeUnit.FormattingEnabled = True
        Me.cmbFileSizeUnit.Items.AddRange(New Object() {"Byte", "KB", "MB", "GB", "TB"})
        Me.cmbFileSizeUnit.Location = New System.Drawing.Point(133, 16)
        Me.cmbFileSizeUnit.Name = "cmbFileSizeUnit"
        Me.cmbFileSizeUnit.Size = New System.Drawing.Size(61, 21)
        Me.cmbFileSizeUnit.TabIndex = 7
        '
        'dudFileSize
        '
        Me.dudFileSize.Location = New System.Drawing.Point(66, 17)
        Me.dudFileSize.Name = "dudFileSize"
        Me.dudFileSize.Size = New System.Drawing.Size(61, 20)
        Me.dudFileSize.TabIndex = 6
        Me.dudFileSize.Text = "10"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Size limit:"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel3)
        Me.Panel5.Controls.Add(Me.Panel1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 44)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(499, 553)
        Me.Panel5.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(181, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "+"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(79, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "-"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(85, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(10, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "-"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(187, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "+"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(672, 619)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.txtPath)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fenrara Search By Drawing"
        CType(Me.picDraw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.picPalette, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.picPalette2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picBrushColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbrPointerSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.tbrLikeness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents picDraw As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssStatus1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssStatus2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents picPalette As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tbrPointerSize As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents picBrushColor As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents tbrLikeness As System.Windows.Forms.TrackBar
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents imlPreview As System.Windows.Forms.ImageList
    Friend WithEvents lsvPreview As System.Windows.Forms.ListView
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnGo As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFilePattern As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbFileSizeUnit As System.Windows.Forms.ComboBox
    Friend WithEvents dudFileSize As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tvwFolders As System.Windows.Forms.TreeView
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents picPalette2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label

End Class

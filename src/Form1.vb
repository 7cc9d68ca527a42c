''' <summary>
''' Lets the user paint a sketch, pick folders in a drive tree that loads as it is expanded, and
''' list the image files whose colors match the sketch. StartSearch runs on the UI thread. It walks
''' the checked folders from GetCheck, filters files by size, scores each file with CompareBitmaps
''' against the canvas, and lists the returned thumbnail when the score is positive. Stopping works
''' by StopSearch clearing enableSearch, which the loop sees after DoEvents lets the Stop click or
''' Escape run. Loaded sketches and compared files are shrunk to a bitmapDimension square, and the
''' comparison reads the canvas over the same range.
''' </summary>
Public Class Form1

    'Semi-automatic input
    Public Enum SaisieSemiAuto As Integer
        SHACF_DEFAULT = &H0
        SHACF_FILESYSTEM = &H1
        SHACF_URLHISTORY = &H2
        SHACF_URLMRU = &H4
        SHACF_URLALL = &H6
        SHACF_FILESYS_ONLY = &H10
    End Enum

    Private Declare Function FindWindowEx Lib "user32" Alias "FindWindowExA" (ByVal hWnd1 As Long, ByVal hWnd2 As Long, ByVal lpsz1 As String, ByVal lpsz2 As String) As Long
    Private Declare Function SHAutoComplete Lib "Shlwapi.dll" (ByVal hWndEdit As IntPtr, ByVal dwFlags As Integer) As Integer

    'Global variables
    Private painting As Boolean = False
    Private bmp As Bitmap
    Private drawGraphics As Graphics
    Private brush As SolidBrush
    ''' <summary>
    ''' Diameter in pixels of each painted dab, set from tbrPointerSize.
    ''' </summary>
    Private brushSize As Integer = 30
    ''' <summary>
    ''' Color distance threshold, 128 at start. CompareBitmaps compares the squared RGB distance
    ''' against its square, and tbrLikeness sets it to 256 minus the slider value.
    ''' </summary>
    Private likeness As Integer = &H80
    Private currentColor As Color
    ''' <summary>
    ''' enableSearch is the cancel signal: StartSearch sets it True and checks it before each file,
    ''' and StopSearch clears it. searching tells whether a search loop is running, and it gates
    ''' painting, palette picks and what the Go button does.
    ''' </summary>
    Private enableSearch As Boolean = False
    Private searching As Boolean = False

    'Strings
    Private strSearch As String = "Search"
    Private strStopSearch As String = "Stop (ESC)"

    Private bc As New BitmapComparer  'comparer class

    Private maxThumbs As Integer = 10
    Private thumbDimension As Integer = 100
    Private tssStatusReady As String = "Ready"
    Private FenraraLink As String = "http://www.fenrara.com"
    ''' <summary>
    ''' Side length of the square bitmaps that ShrinkImage produces and CompareBitmaps scans.
    ''' </summary>
    Private bitmapDimension As Integer = 200

    ''' <summary>
    ''' The same button starts and stops a search. IsNumeric accepts text like "1.5" or "1,000", so
    ''' the extra checks reject decimal and grouped values, leaving whole numbers for the size
    ''' filter in StartSearch.
    ''' </summary>
    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click
        If searching = False Then
            If Not IsNumeric(dudFileSize.Text) Or dudFileSize.Text.Contains(".") Or dudFileSize.Text.Contains(",") Then
                MsgBox("Size limit must be an integer number!", MsgBoxStyle.Exclamation)
                dudFileSize.Focus()
                dudFileSize.Select(0, dudFileSize.Text.Length)
                Exit Sub
            End If
            StartSearch()
        Else
            StopSearch()
        End If
    End Sub

    ''' <summary>
    ''' Stretches Source to a bitmapDimension square regardless of aspect ratio, so a 400x100 image
    ''' becomes a distorted 200x200. Both calls pass False, which keeps the fast low-quality
    ''' interpolation.
    ''' </summary>
    Private Function ShrinkImage(ByRef Source As Bitmap, bitmapDimension As Integer, Optional ByRef anti_alias As Boolean = False) As Bitmap

        Dim bmp As New Bitmap(bitmapDimension, bitmapDimension)
        Dim gpx As Graphics = Graphics.FromImage(bmp)
        gpx.CompositingQuality = Drawing2D.CompositingQuality.HighSpeed
        gpx.InterpolationMode = Drawing2D.InterpolationMode.Low
        gpx.SmoothingMode = Drawing2D.SmoothingMode.HighSpeed
        If anti_alias Then
            gpx.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBilinear
        End If
        gpx.DrawImage(Source, 0, 0, bitmapDimension, bitmapDimension)
        gpx.Dispose()
        Return bmp
    End Function


    ''' <summary>
    ''' Counts the non-white canvas pixels that have a close color at the same spot in the file.
    ''' With likeness 128 the threshold is 16384. A canvas pixel (255,0,0) against a file pixel
    ''' (200,40,30) gives 3025+1600+900 = 5525, so it counts. The score lies between 0 and
    ''' bitmapDimension squared, which is 40000 at 200. On any exception, such as an unreadable or
    ''' non-image file or a canvas smaller than bitmapDimension, the score is -1 and no image is
    ''' returned.
    ''' </summary>
    Private Sub CompareBitmaps(ByRef SourceFile As String, ByRef ReturnedScore As Integer, Optional ByRef ReturnedImage As Image = Nothing)
        Dim score As Integer = 0

        Dim tmp_Score As Integer
        Dim likenessSquared As Integer = likeness * likeness
        Dim blue, green, red As Integer

        Dim pixel As Color
        Dim pixel2 As Color

        Dim pic1, pic2 As Bitmap

        Try

            'Load and shrink the bitmaps
            pic1 = Image.FromFile(SourceFile)
            ' Keeps the full-size image so it can be disposed once the shrunken copy exists, which
            ' releases the file that Image.FromFile holds open.
            Dim loaded As Image = pic1
            pic1 = ShrinkImage(pic1, bitmapDimension, False)
            loaded.Dispose()
            ' Pumps messages once per file so that Stop or Escape can reach StopSearch in the
            ' middle of a search.
            Application.DoEvents()
            pic2 = picDraw.Image

            'Compare each pixel
            For i = 0 To bitmapDimension - 1
                For j = 0 To bitmapDimension - 1
                    pixel2 = pic2.GetPixel(i, j)

                    'Skip white pixels (I'm not interested in background...)
                    If pixel2.R = 255 And pixel2.G = 255 And pixel2.B = 255 Then Continue For

                    pixel = pic1.GetPixel(i, j)

                    'Find difference between real components
                    red = CInt(pixel.R) - pixel2.R
                    green = CInt(pixel.G) - pixel2.G
                    blue = CInt(pixel.B) - pixel2.B

                    'Calculate absolute difference
                    tmp_Score = red * red + green * green + blue * blue

                    'Count actual score points (count only pixel similar in color to the source)
                    If tmp_Score < likenessSquared Then
                        score += 1
                    End If

                Next
            Next
            ' The shrunken bitmap doubles as the thumbnail. StartSearch either adds it to
            ' imlPreview or disposes it.
            ReturnedImage = pic1

        Catch ex As Exception
            score = -1
            ReturnedImage = Nothing
        End Try
        ReturnedScore = score
    End Sub

    ''' <summary>
    ''' Collects the checked nodes depth first, each parent before its descendants, and visits only
    ''' nodes already loaded. GetFiles in StartSearch reads only a folder's own files, so a checked
    ''' folder and its checked subfolders each contribute different files.
    ''' </summary>
    Private Function GetCheck(ByVal node As TreeNodeCollection) As List(Of TreeNode)
        Dim selectedNodes As New List(Of TreeNode)
        For Each n As TreeNode In node
            If n.Checked Then selectedNodes.Add(n)

            selectedNodes.AddRange(GetCheck(n.Nodes))
        Next
        Return selectedNodes
    End Function

    ''' <summary>
    ''' Only changes the flag and the labels. The running StartSearch loop sees enableSearch at its
    ''' next file, exits, and then restores the controls itself.
    ''' </summary>
    Sub StopSearch()
        enableSearch = False
        tssStatus1.Text = "Search interrupted!"
        Me.Text = "Fenrara SearchByDrawing"
        btnGo.Text = strSearch
    End Sub

    ''' <summary>
    ''' Runs the whole search synchronously and disables the tree and option groups until it
    ''' finishes. During the run, the only re-entry through DoEvents that does anything is Stop,
    ''' because btnGo then calls StopSearch.
    ''' </summary>
    Sub StartSearch()
        Dim score As Integer = 0
        Dim foundCount As Integer = 0
        Dim comparedCount As Integer = 0
        Dim filesize As Integer
        Dim file As IO.FileInfo
        Dim di As System.IO.DirectoryInfo
        Dim files As IO.FileInfo()
        Dim Thumb As System.Drawing.Image = Nothing

        'update GUI
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        lsvPreview.Clear()
        imlPreview.Images.Clear()
        tvwFolders.Enabled = False
        GroupBox1.Enabled = False
        GroupBox2.Enabled = False
        GroupBox3.Enabled = False
        GroupBox4.Enabled = False

        enableSearch = True
        searching = True
        btnGo.Text = strStopSearch
        Application.DoEvents()

        'run search
        For Each n As TreeNode In GetCheck(tvwFolders.Nodes)
            If n.Checked Then
                ' Tag holds the folder's full path, set by LoadFolderTree or LoadDir.
                di = New IO.DirectoryInfo(n.Tag)
                Try
                    ' txtFilePattern is a wildcard such as *.jpg. Only the folder itself is
                    ' listed, not its subfolders.
                    files = di.GetFiles(txtFilePattern.Text)
                Catch ex As Exception
                    'Access to a folder denied, skip
                    Continue For
                End Try

                For Each file In files
                    ' Checked before each file, so a stop takes effect within one comparison.
                    If enableSearch = False Then
                        searching = False
                        Exit For
                    End If
                    Try
                        filesize = file.Length
                    Catch ex As Exception
                        'Access denied, skip
                        Continue For
                    End Try

                    'Filter according to dimension, only with search enabled
                    If filesize < dudFileSize.Text * (1024 ^ cmbFileSizeUnit.SelectedIndex) Then

                        'show current filename
                        tssStatus1.Text = file.FullName & " (" & foundCount & "/" & comparedCount & ")"
                        Me.Text = "(" & foundCount & "/" & comparedCount & ") " & file.FullName
                        comparedCount += 1
                        ' An extra message pump on the 1st, 51st, 101st and each later fiftieth
                        ' compared file, so the title and status updates show.
                        If comparedCount Mod 50 = 1 Then
                            Application.DoEvents()
                        End If

                        'get similarity score
                        CompareBitmaps(file.FullName, score, Thumb)

                        ' A score of -1 (failure) or 0 (no matching pixel) both leave the file out
                        ' of the list.
                        If score > 0 Then
                            'show found images
                            imlPreview.Images.Add(foundCount, Thumb)
                            ' Padding to five digits, such as 42 to "00042", keeps text order the
                            ' same as score order, since scores stay at or under 40000 with
                            ' bitmapDimension 200. The tooltip keeps the full path for the
                            ' double-click handler.
                            lsvPreview.Items.Add(score.ToString("00000"), foundCount).ToolTipText = file.FullName
                            foundCount += 1
                        ElseIf Thumb IsNot Nothing Then
                            ' The thumbnail of a file that is not listed is released at once.
                            Thumb.Dispose()
                        End If
                    End If
                Next
                ' Leaves the folder loop as well, so no folder after the stop is opened.
                If enableSearch = False Then Exit For
            End If
        Next

        'shows found files
        If Not enableSearch Then
            ' StopSearch has already reported the interruption.
        ElseIf foundCount = 1 Then
            tssStatus1.Text = "Found 1 file"
        Else
            tssStatus1.Text = "Found " & foundCount & " files"
        End If
        btnGo.Text = strSearch
        searching = False
        tvwFolders.Enabled = True
        GroupBox1.Enabled = True
        GroupBox2.Enabled = True
        GroupBox3.Enabled = True
        GroupBox4.Enabled = True

        Me.Cursor = Cursors.Default
        Me.Text = "Fenrara SearchByDrawing"
    End Sub

    ''' <summary>
    ''' Adds one root node for an existing drive path and loads its first level of subfolders.
    ''' </summary>
    Sub LoadFolderTree(ByVal path As String)
        If IO.Directory.Exists(path) Then
            Dim tNode As TreeNode
            ' Drive roots such as "C:\" or "/" keep the full path as their text, which NavigateTo
            ' matches against the first segment plus the directory separator.
            If path.Length <= 3 Then
                tNode = tvwFolders.Nodes.Add(path)
            Else
                tNode = tvwFolders.Nodes.Add(My.Computer.FileSystem.GetName(path))
            End If
            tNode.Tag = path
            LoadDir(path, tNode)
        End If
    End Sub

    ''' <summary>
    ''' Adds a child for each subdirectory, with the name after the last separator as its text and
    ''' the full path as its Tag. It does nothing when the node already has children, so repeated
    ''' expands never duplicate entries. A missing or denied folder leaves the node empty.
    ''' </summary>
    Public Sub LoadDir(ByVal DirPath As String, ByVal Node As TreeNode)
        Try
            Dim subDir As String
            Dim lastSeparator As Integer
            Dim subDirName As String
            If Node.Nodes.Count = 0 Then
                For Each subDir In IO.Directory.GetDirectories(DirPath)
                    lastSeparator = subDir.LastIndexOf(IO.Path.DirectorySeparatorChar)
                    ' For example, "C:\Users\Docs" gives "Docs".
                    subDirName = subDir.Substring(lastSeparator + 1, subDir.Length - lastSeparator - 1)
                    Node.Nodes.Add(subDirName)
                    Node.LastNode.Tag = subDir
                Next
            End If
        Catch e As IO.DirectoryNotFoundException

        Catch e As UnauthorizedAccessException

        End Try
    End Sub

    ''' <summary>
    ''' Checking or unchecking a folder sets the same state on its loaded children. Each change
    ''' raises AfterCheck again, so the state cascades down every loaded level. Drive roots are
    ''' exempt, so checking a drive searches only the files directly in it.
    ''' </summary>
    Private Sub tvwFolders_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwFolders.AfterCheck
        If e.Node.Parent Is Nothing Then
            Exit Sub
        End If
        If e.Node.Checked = True And e.Node.Nodes.Count > 0 Then
            For Each n As TreeNode In e.Node.Nodes
                n.Checked = True
            Next
        ElseIf e.Node.Checked = False And e.Node.Nodes.Count > 0 Then
            For Each n As TreeNode In e.Node.Nodes
                n.Checked = False
            Next
        End If
    End Sub

    Private Sub tvwFolders_AfterCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwFolders.AfterCollapse

    End Sub

    ''' <summary>
    ''' Loads the children of each child of the expanded node, one level ahead, so those children
    ''' show an expand sign when they have subfolders.
    ''' </summary>
    Private Sub tvwFolders_AfterExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwFolders.AfterExpand
        For Each n As TreeNode In e.Node.Nodes
            LoadDir(n.Tag, n)
        Next
    End Sub

    Private Sub tvwFolders_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwFolders.AfterSelect
        ' Keeps the path box in step with the tree selection.
        txtPath.Text = tvwFolders.SelectedNode.Tag
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Works whichever control has focus, because Form1_Load sets KeyPreview.
        If e.KeyCode = Keys.Escape And searching Then
            StopSearch()
        End If
    End Sub

    ''' <summary>
    ''' The order matters. Drive roots must exist before NavigateTo can walk them, and a folder
    ''' passed as the first command line argument replaces the Documents folder as the start path.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SHAutoComplete(txtPath.Handle, SaisieSemiAuto.SHACF_FILESYS_ONLY)
        KeyPreview = True
        cmbFileSizeUnit.SelectedIndex = 2
        Dim di As System.IO.DriveInfo
        For Each di In System.IO.DriveInfo.GetDrives
            LoadFolderTree(di.ToString)
        Next

        txtPath.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)

        'Maybe got arguments
        If System.Environment.GetCommandLineArgs.Count > 1 Then
            Dim argument As String = System.Environment.GetCommandLineArgs(1)
            If System.IO.Directory.Exists(argument) Then
                txtPath.Text = argument
            End If
        End If
        Application.DoEvents()

        'navigate to path
        NavigateTo(txtPath.Text)

        'initialize color
        InitializePainting()

    End Sub

    Private Sub InitializePainting()
        brush = New SolidBrush(picBrushColor.BackColor)
    End Sub

    ''' <summary>
    ''' Painting is blocked while searching, so the canvas stays fixed during the comparisons.
    ''' </summary>
    Private Sub picDraw_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles picDraw.MouseDown
        If searching = False Then
            painting = True
            PaintSign(e.X, e.Y)
        End If
    End Sub

    Private Sub picDraw_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles picDraw.MouseMove
        PaintSign(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Each dab copies the current canvas, draws a filled circle centered on the cursor, and swaps
    ''' in the copy, disposing the old image. With brushSize 30 the circle starts at x-15. With 25,
    ''' CInt(12.5) rounds to even, giving 12.
    ''' </summary>
    Private Sub PaintSign(ByVal x As Integer, ByVal y As Integer)
        If painting Then
            Dim previous As Image = picDraw.Image
            bmp = New Bitmap(picDraw.Image)
            drawGraphics = Graphics.FromImage(bmp)
            drawGraphics.FillEllipse(brush, x - CInt(brushSize / 2), y - CInt(brushSize / 2), brushSize, brushSize)
            picDraw.Image = bmp
            previous.Dispose()
            drawGraphics.Dispose()
            GC.SuppressFinalize(bmp)
            GC.SuppressFinalize(drawGraphics)
            GC.Collect()
        End If
    End Sub

    Private Sub picDraw_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles picDraw.MouseUp
        painting = False
    End Sub

    ''' <summary>
    ''' currentColor was last set by MouseMove over the palette, so a click applies the color under
    ''' the pointer.
    ''' </summary>
    Private Sub picPalette_Click(sender As Object, e As System.EventArgs) Handles picPalette.Click
        If searching = False Then
            brush.Color = currentColor
            picBrushColor.BackColor = currentColor
        End If
    End Sub

    Private Sub picPalette_MouseLeave(sender As Object, e As System.EventArgs) Handles picPalette.MouseLeave
        tssStatus1.Text = tssStatusReady
    End Sub

    Private Sub picPalette_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles picPalette.MouseMove
        ' Outside the palette bitmap GetPixel throws. The error is ignored and the previous color
        ' is kept.
        On Error Resume Next
        Dim tmpBitmap As Bitmap = picPalette.Image
        currentColor = tmpBitmap.GetPixel(e.X, e.Y)
        tssStatus1.Text = "(" & currentColor.R & "," & currentColor.G & "," & currentColor.B & ")"
    End Sub

    Private Sub tbrPointerSize_Scroll(sender As Object, e As System.EventArgs) Handles tbrPointerSize.Scroll
        brushSize = tbrPointerSize.Value
    End Sub

    Private Sub txtPath_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPath.KeyDown
        If e.KeyCode = Keys.Enter Then
            NavigateTo(txtPath.Text)
        End If
    End Sub

    ''' <summary>
    ''' Expands the tree down to Path and checks the deepest matched folder, so the next search
    ''' covers it. If nothing matches, out stays Nothing and the exception is swallowed, leaving the
    ''' tree unchanged.
    ''' </summary>
    Sub NavigateTo(ByVal Path As String)
        Try
            Dim tn As System.Windows.Forms.TreeNode = Nothing
            Dim out As System.Windows.Forms.TreeNode = Nothing
            Dim tnc As System.Windows.Forms.TreeNodeCollection = Nothing
            Dim first As Boolean = True
            If System.IO.Directory.Exists(Path) Then
                ' The first segment, such as "C:", gets the directory separator appended to match a
                ' drive node ("/" on Linux, where the first segment is empty). Later
                ' segments are matched without regard to case among the current node's children.
                ' Expanding each match loads its next level through AfterExpand.
                Dim dirs() As String = Split(Path, IO.Path.DirectorySeparatorChar)
                For Each s As String In dirs
                    If first Then
                        s = s & IO.Path.DirectorySeparatorChar
                        tnc = tvwFolders.Nodes
                        first = False
                    End If
                    For Each tn In tnc
                        If UCase(tn.Text) = UCase(s) Then
                            out = tn
                            tn.Expand()
                            tnc = tn.Nodes
                        End If
                    Next
                Next
                out.Checked = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The scale is inverted. A slider value of 56 gives 200 (threshold 40000, loose), and 200
    ''' gives 56 (threshold 3136, strict).
    ''' </summary>
    Private Sub tbrLikeness_Scroll(sender As Object, e As System.EventArgs) Handles tbrLikeness.Scroll
        likeness = &H100 - tbrLikeness.Value
    End Sub

    Private Sub lsvPreview_DoubleClick(sender As Object, e As System.EventArgs) Handles lsvPreview.DoubleClick
        ' Opens Explorer with the file selected. The tooltip carries the full path, and at least
        ' one item must be selected.
        System.Diagnostics.Process.Start("explorer.exe", "/select," & lsvPreview.SelectedItems(0).ToolTipText)
    End Sub

    Private Sub lsvPreview_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lsvPreview.SelectedIndexChanged

    End Sub

    Private Sub txtPath_TextChanged(sender As Object, e As System.EventArgs) Handles txtPath.TextChanged

    End Sub

    Private Sub DocumentationToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles DocumentationToolStripMenuItem.Click
        System.Diagnostics.Process.Start(FenraraLink)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        System.Diagnostics.Process.Start(FenraraLink)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub tssStatus2_Click(sender As Object, e As System.EventArgs) Handles tssStatus2.Click
        System.Diagnostics.Process.Start(FenraraLink)
    End Sub

    Private Sub btnGo_Click_1(sender As Object, e As System.EventArgs) Handles btnGo.Click

    End Sub

    ''' <summary>
    ''' Works the same as picPalette_Click, for the second palette image.
    ''' </summary>
    Private Sub picPalette2_Click(sender As Object, e As System.EventArgs) Handles picPalette2.Click
        If searching = False Then
            brush.Color = currentColor
            picBrushColor.BackColor = currentColor
        End If
    End Sub

    Private Sub picPalette2_MouseLeave(sender As Object, e As System.EventArgs) Handles picPalette2.MouseLeave
        tssStatus1.Text = tssStatusReady
    End Sub

    ''' <summary>
    ''' Works the same as picPalette_MouseMove: the color under the pointer becomes currentColor,
    ''' and a miss outside the bitmap is ignored.
    ''' </summary>
    Private Sub picPalette2_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles picPalette2.MouseMove
        On Error Resume Next
        Dim tmpBitmap As Bitmap = picPalette2.Image
        currentColor = tmpBitmap.GetPixel(e.X, e.Y)
        tssStatus1.Text = "(" & currentColor.R & "," & currentColor.G & "," & currentColor.B & ")"
    End Sub

    Private Sub dudFileSize_SelectedItemChanged(sender As Object, e As System.EventArgs) Handles dudFileSize.SelectedItemChanged

    End Sub

    Private Sub picDraw_Click(sender As Object, e As System.EventArgs) Handles picDraw.Click

    End Sub

    ''' <summary>
    ''' Filling with white clears the sketch as far as comparisons go, because CompareBitmaps skips
    ''' white pixels. A blank canvas therefore lists nothing.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As System.EventArgs) Handles btnClear.Click
        Dim previous As Image = picDraw.Image
        bmp = New Bitmap(picDraw.Image)
        drawGraphics = Graphics.FromImage(bmp)
        drawGraphics.FillRectangle(Brushes.White, 0, 0, picDraw.Width, picDraw.Height)
        picDraw.Image = bmp
        previous.Dispose()
        drawGraphics.Dispose()
        GC.SuppressFinalize(bmp)
        GC.SuppressFinalize(drawGraphics)
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Saves the canvas as drawn so that btnLoad can read it back later.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As System.EventArgs) Handles btnSave.Click

        SaveFileDialog1.Filter = "GIF|*.gif"
        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.RestoreDirectory = True

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                picDraw.Image.Save(SaveFileDialog1.FileName)
            Catch ex As Exception
                MessageBox.Show("Cannot read file. Original error: " & ex.Message)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' A loaded sketch is shrunk to a bitmapDimension square so CompareBitmaps can read it over its
    ''' full range. The original is disposed at once, and the old canvas after it is replaced.
    ''' </summary>
    Private Sub btnLoad_Click(sender As Object, e As System.EventArgs) Handles btnLoad.Click

        OpenFileDialog1.Filter = "All files (*.*)|*.*|Image Files (*.gif, *.jpg, *.jpeg, *.bmp, *.wmf, *.png)|*.gif;*.jpg;*.jpeg;*.bmp;*.wmf;*.png"
        OpenFileDialog1.FilterIndex = 2
        OpenFileDialog1.RestoreDirectory = True

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                Dim bmp As Bitmap = New Bitmap(OpenFileDialog1.FileName)
                Dim loaded As Bitmap = bmp
                bmp = ShrinkImage(bmp, bitmapDimension, False)
                loaded.Dispose()
                Dim previous As Image = picDraw.Image
                picDraw.Image = bmp
                previous.Dispose()
            Catch ex As Exception
                MessageBox.Show("Cannot read file. Original error: " & ex.Message)
            Finally
            End Try
        End If

    End Sub

End Class

''' <summary>
''' Drives a shown Form1 through its own controls and events, as a user would.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test gets its own form and
    ''' its own empty temporary folder.
    ''' </summary>
    Private ReadOnly form As New Form1
    Private ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    Public Sub New()
        IO.Directory.CreateDirectory(folder)
        ' Pumping pending messages after Show lets the form finish starting up before a test reads
        ' the tree, the unit box or the status text.
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' The delete is recursive because tests leave images, a text file and nested subfolders in
        ' the folder.
        IO.Directory.Delete(folder, True)
    End Sub

    ''' <summary>Raises a control's event through its protected On... method.</summary>
    Private Shared Sub Raise(control As Object, method As String, e As EventArgs)
        ' GetMethod with Instance and NonPublic finds the protected On... method, so the control's
        ' handlers run as if Windows had sent the event; a misspelled method name leaves GetMethod
        ' returning Nothing and Invoke fails.
        control.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    Private Shared Function Mouse(x As Integer, y As Integer) As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)
    End Function

    Private Function Canvas() As Bitmap
        ' The form replaces and releases its canvas bitmap when painting, so tests call this again
        ' after each action instead of keeping an earlier image.
        Return form.picDraw.Image
    End Function

    ''' <summary>Types a path into txtPath, presses Enter, and follows the folder names down the tree to its node.</summary>
    Private Function Navigate(path As String) As TreeNode
        form.txtPath.Text = path
        Raise(form.txtPath, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Dim node As TreeNode = Nothing
        Dim nodes As TreeNodeCollection = form.tvwFolders.Nodes
        ' Splitting on the separator yields one piece per level; for example "/tmp/x" gives "",
        ' "tmp", "x", and the first piece is matched to the root titled "/" whatever it holds.
        ' Single throws unless the Enter handler has loaded exactly one node of each name.
        For Each name In path.Split(IO.Path.DirectorySeparatorChar)
            node = nodes.Cast(Of TreeNode).Single(Function(n) n.Text = If(node Is Nothing, "/", name))
            nodes = node.Nodes
        Next
        Return node
    End Function

    Private Shared Sub Untick(nodes As TreeNodeCollection)
        For Each n As TreeNode In nodes
            ' Clearing every tick, nested nodes included, leaves only the folder that Navigate
            ' then ticks selected for the search.
            n.Checked = False
            Untick(n.Nodes)
        Next
    End Sub

    Private Sub SaveImage(name As String, left As Color, right As Color)
        Using image As New Bitmap(100, 100), g As Graphics = Graphics.FromImage(image)
            g.FillRectangle(New SolidBrush(left), 0, 0, 50, 100)
            g.FillRectangle(New SolidBrush(right), 50, 0, 50, 100)
            ' Each image is 100 by 100, and its left and right halves can differ, which lets a
            ' file match the brush on only half its pixels.
            image.Save(IO.Path.Combine(folder, name), Imaging.ImageFormat.Png)
        End Using
    End Sub

    ''' <summary>
    ''' Fills the folder with a near match of the brush colour, a half match whose other half has lower
    ''' components, an image in another colour and a text file; ticks only that folder and paints a dot
    ''' in the brush colour (0, 100, 200) across the canvas's middle.
    ''' </summary>
    Private Sub PrepareSearch()
        ' full.png is 10 off the brush colour in every component on every pixel, while part.png is
        ' exact on its left half only.
        SaveImage("full.png", Color.FromArgb(10, 90, 210), Color.FromArgb(10, 90, 210))
        SaveImage("part.png", Color.FromArgb(0, 100, 200), Color.FromArgb(255, 255, 0))
        SaveImage("other.png", Color.FromArgb(255, 0, 0), Color.FromArgb(255, 0, 0))
        ' The tests expect this text file and other.png never to appear in the results.
        IO.File.WriteAllText(IO.Path.Combine(folder, "notes.txt"), "not an image")
        Untick(form.tvwFolders.Nodes)
        Navigate(folder)
        Raise(form.picDraw, "OnMouseDown", Mouse(100, 100))
        Raise(form.picDraw, "OnMouseUp", Mouse(100, 100))
    End Sub

    Private Function Found() As String()
        ' Results are read from the items' tooltips in list order, so the assertions also check
        ' ranking.
        Return form.lsvPreview.Items.Cast(Of ListViewItem).Select(Function(i) IO.Path.GetFileName(i.ToolTipText)).ToArray()
    End Function

    <Fact>
    Public Sub StartShowsDriveRootsSizeUnitAndReady()
        ' Drives whose root directory does not exist are dropped, and the tree must hold the
        ' remaining roots in its node tags, in the same order.
        Dim roots = IO.DriveInfo.GetDrives().Select(Function(d) d.ToString()).Where(Function(p) IO.Directory.Exists(p))
        Assert.Equal(roots, form.tvwFolders.Nodes.Cast(Of TreeNode).Select(Function(n) CStr(n.Tag)))
        Assert.Equal("MB", form.cmbFileSizeUnit.Text)
        Assert.Equal("Ready", form.tssStatus1.Text)
    End Sub

    <Fact>
    Public Sub DraggingOnTheCanvasPaintsDotsOfTheBrushSize()
        form.tbrPointerSize.Value = 10
        ' Setting Value raises no Scroll event, so OnScroll is raised explicitly so that the form
        ' reads the new size.
        Raise(form.tbrPointerSize, "OnScroll", EventArgs.Empty)
        ' The starting canvas is kept only to check later that it was released.
        Dim blank As Bitmap = Canvas()
        Raise(form.picDraw, "OnMouseDown", Mouse(50, 50))
        Raise(form.picDraw, "OnMouseMove", Mouse(120, 80))
        Raise(form.picDraw, "OnMouseUp", Mouse(120, 80))
        Raise(form.picDraw, "OnMouseMove", Mouse(150, 150))

        Dim brushColor As Integer = form.picBrushColor.BackColor.ToArgb()
        Assert.Equal(brushColor, Canvas.GetPixel(50, 50).ToArgb())
        ' With size 10, a pixel 3 from the centre is painted and one 7 away is not, so the dot
        ' reaches at least 3 pixels but fewer than 7.
        Assert.Equal(brushColor, Canvas.GetPixel(53, 50).ToArgb())
        Assert.Equal(Color.White.ToArgb(), Canvas.GetPixel(57, 50).ToArgb())
        Assert.Equal(brushColor, Canvas.GetPixel(120, 80).ToArgb())
        ' Once the button is up, moving paints nothing.
        Assert.Equal(Color.White.ToArgb(), Canvas.GetPixel(150, 150).ToArgb())
        ' Each replaced canvas is released.
        Assert.Throws(Of ArgumentException)(Function() blank.Width)
    End Sub

    <Fact>
    Public Sub ClickingAPaletteSetsTheBrushToThePixelUnderThePointer()
        For Each palette In {form.picPalette, form.picPalette2}
            ' OnClick carries no coordinates, so the pointer position must come from the preceding
            ' mouse move.
            Dim expected As Integer = CType(palette.Image, Bitmap).GetPixel(20, 60).ToArgb()
            Raise(palette, "OnMouseMove", Mouse(20, 60))
            Raise(palette, "OnClick", EventArgs.Empty)
            Assert.Equal(expected, form.picBrushColor.BackColor.ToArgb())

            ' Painting a dot confirms that the picked colour is the one the brush uses.
            Raise(form.picDraw, "OnMouseDown", Mouse(100, 100))
            Raise(form.picDraw, "OnMouseUp", Mouse(100, 100))
            Assert.Equal(expected, Canvas.GetPixel(100, 100).ToArgb())
        Next
    End Sub

    <Fact>
    Public Sub ClearTurnsThePaintedCanvasWhite()
        Raise(form.picDraw, "OnMouseDown", Mouse(100, 100))
        ' A press alone paints, with no release needed.
        Assert.NotEqual(Color.White.ToArgb(), Canvas.GetPixel(100, 100).ToArgb())

        form.btnClear.PerformClick()
        For x = 0 To 199
            For y = 0 To 199
                Assert.Equal(Color.White.ToArgb(), Canvas.GetPixel(x, y).ToArgb())
            Next
        Next
    End Sub

    <Fact>
    Public Sub FolderNodesTickTheirSubfoldersLoadOnExpandAndShowTheirPath()
        IO.Directory.CreateDirectory(IO.Path.Combine(folder, "a", "deep", "deeper"))
        IO.Directory.CreateDirectory(IO.Path.Combine(folder, "b"))
        Dim node As TreeNode = Navigate(folder)
        Dim a As TreeNode = node.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "a")
        ' Before a is expanded it already lists deep, but deep has no children yet.
        Dim deep As TreeNode = a.Nodes(0)
        Dim loaded = node.Nodes.Cast(Of TreeNode).Append(deep).ToArray()

        ' Ticking or unticking a folder cascades to every loaded descendant, including the
        ' grandchild deep.
        node.Checked = False
        Assert.All(loaded, Sub(n) Assert.False(n.Checked))
        node.Checked = True
        Assert.All(loaded, Sub(n) Assert.True(n.Checked))

        Assert.Empty(deep.Nodes)
        a.Expand()
        Assert.Equal("deeper", deep.Nodes(0).Text)

        form.tvwFolders.SelectedNode = a
        Assert.Equal(IO.Path.Combine(folder, "a"), form.txtPath.Text)
    End Sub

    <Fact>
    Public Sub EnterInThePathBoxExpandsDownToTheFolderAndTicksIt()
        Dim node As TreeNode = Navigate(folder)
        Assert.True(node.Checked)
        Dim shown As TreeNode = node
        While shown IsNot Nothing
            Assert.True(shown.IsExpanded)
            shown = shown.Parent
        End While
    End Sub

    <Fact>
    Public Sub SearchListsMatchingImagesBestFirst()
        PrepareSearch()
        form.btnGo.PerformClick()
        Assert.Equal({"full.png", "part.png"}, Found())
        Assert.Equal("Found 2 files", form.tssStatus1.Text)
    End Sub

    <Fact>
    Public Sub StopDuringASearchInterruptsIt()
        PrepareSearch()
        ' The handler clicks Go on the first status change while its caption reads Stop, which
        ' interrupts a search already under way; at most one file can be listed by then.
        AddHandler form.tssStatus1.TextChanged, Sub() If form.btnGo.Text = "Stop (ESC)" Then form.btnGo.PerformClick()
        form.btnGo.PerformClick()
        Assert.InRange(Found().Length, 0, 1)
        Assert.Equal("Search interrupted!", form.tssStatus1.Text)
        Assert.True(form.GroupBox2.Enabled)
    End Sub

    <Fact>
    Public Sub SizeLimitPatternAndLikenessNarrowTheSearch()
        PrepareSearch()
        Dim full As Long = New IO.FileInfo(IO.Path.Combine(folder, "full.png")).Length
        Dim part As Long = New IO.FileInfo(IO.Path.Combine(folder, "part.png")).Length
        form.cmbFileSizeUnit.SelectedIndex = 0
        ' The test treats unit index 0 as bytes; with the limit set to the larger size, only the
        ' smaller file is expected, so a file at the limit is excluded.
        form.dudFileSize.Text = CStr(Math.Max(full, part))
        form.btnGo.PerformClick()
        Assert.Equal({If(full < part, "full.png", "part.png")}, Found())

        form.dudFileSize.Text = "10"
        ' Ten units at index 2 admit both images, leaving the pattern as the only filter.
        form.cmbFileSizeUnit.SelectedIndex = 2
        form.txtFilePattern.Text = "part*"
        form.btnGo.PerformClick()
        Assert.Equal({"part.png"}, Found())

        form.txtFilePattern.Text = "*.*"
        ' At likeness 256, even the near match full.png fails, yet the status still reports the
        ' count.
        form.tbrLikeness.Value = 256
        Raise(form.tbrLikeness, "OnScroll", EventArgs.Empty)
        form.btnGo.PerformClick()
        Assert.Empty(Found())
        Assert.Equal("Found 0 files", form.tssStatus1.Text)
    End Sub

End Class

' Each test opens the Scratch form as the program does and works it through its menus and panes.
Public Class ScratchTests
    Implements IDisposable

    Private ReadOnly f As New Scratch()

    Public Sub New()
        f.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    ' Sends what a user's mouse sends: press at the first point, move through the rest, release.
    Private Shared Sub Stroke(pane As Control, ParamArray points As Point())
        Mouse(pane, "OnMouseDown", points(0))
        For Each p As Point In points.Skip(1)
            Mouse(pane, "OnMouseMove", p)
        Next
        Mouse(pane, "OnMouseUp", points.Last())
    End Sub

    Private Shared Sub Mouse(pane As Control, name As String, p As Point)
        Dim m = GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        m.Invoke(pane, {New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)})
    End Sub

    ' The ink at (x, y) or a pixel around it, as lines may round by one; White where there is none.
    ' A grown bitmap is transparent outside the old one, and that counts as blank too.
    Private Shared Function Ink(img As Image, x As Integer, y As Integer) As Color
        Dim b = CType(img, Bitmap)
        For dx = -1 To 1
            For dy = -1 To 1
                Dim c = b.GetPixel(x + dx, y + dy)
                If c.A > 0 AndAlso c.ToArgb() <> Color.White.ToArgb() Then Return c
            Next
        Next
        Return Color.White
    End Function

    ' Runs act on the modal dialog that the next click opens, as a user answering it would.
    Private Shared Sub OnDialog(act As Action(Of Form))
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) o.Modal)
                               If d Is Nothing Then Return
                               t.Stop()
                               act(d)
                           End Sub
        t.Start()
    End Sub

    Private Shared Sub Press(dialog As Form, text As String)
        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Sub

    <Fact>
    Public Sub StartSplitsEvenlyWithBlackPen()
        Assert.True(f.BlackToolStripMenuItem.Checked)
        Assert.True(f.左右ToolStripMenuItem.Checked)
        Assert.Equal(DockStyle.Left, f.LPane.Dock)
        Assert.Equal(CInt(f.ClientSize.Width / 2), f.LPane.Width)
        Assert.Equal(f.LPane.Size, f.LPane.BackgroundImage.Size)
    End Sub

    <Fact>
    Public Sub StrokeIsMirroredInTheOtherPane()
        Stroke(f.LPane, New Point(100, 100), New Point(150, 150), New Point(200, 150))
        Dim w = f.RPane.Width
        Assert.Equal(Color.Black.ToArgb(), Ink(f.LPane.BackgroundImage, 125, 125).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), Ink(f.LPane.BackgroundImage, 175, 150).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), Ink(f.RPane.BackgroundImage, w - 125, 125).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), Ink(f.RPane.BackgroundImage, w - 175, 150).ToArgb())
        ' Once released, a move draws nothing.
        Mouse(f.LPane, "OnMouseMove", New Point(200, 250))
        Assert.Equal(Color.White.ToArgb(), Ink(f.LPane.BackgroundImage, 200, 200).ToArgb())

        ' Drawn at the right pane's mirror of x = 100, the left copy lands at x = 100 too.
        Stroke(f.RPane, New Point(w - 100, 300), New Point(w - 100, 400))
        Assert.Equal(Color.Black.ToArgb(), Ink(f.LPane.BackgroundImage, 100, 350).ToArgb())
    End Sub

    <Fact>
    Public Sub PenColourIsCheckedAloneAndDrawn()
        f.RedToolStripMenuItem.PerformClick()
        Dim items = {f.BlackToolStripMenuItem, f.BlueToolStripMenuItem, f.RedToolStripMenuItem, f.YellowToolStripMenuItem, f.GrayToolStripMenuItem, f.WhiteToolStripMenuItem}
        Assert.Equal({f.RedToolStripMenuItem}, items.Where(Function(i) i.Checked))
        Stroke(f.LPane, New Point(50, 50), New Point(50, 100))
        Assert.Equal(Color.Red.ToArgb(), Ink(f.LPane.BackgroundImage, 50, 75).ToArgb())

        ' The thick white pen wipes a band about 10 pixels wide across a red line.
        Stroke(f.LPane, New Point(200, 50), New Point(200, 250))
        f.WhiteToolStripMenuItem.PerformClick()
        Stroke(f.LPane, New Point(150, 150), New Point(250, 150))
        Dim band = Enumerable.Range(130, 40).Where(Function(y) CType(f.LPane.BackgroundImage, Bitmap).GetPixel(200, y).ToArgb() = Color.White.ToArgb()).ToArray()
        Assert.InRange(band.Length, 9, 11)
        Assert.InRange(band.Average(), 149.0, 151.0)
    End Sub

    <Fact>
    Public Sub AxisItemToggles()
        f.基準線AToolStripMenuItem.PerformClick()
        Assert.False(f.基準線AToolStripMenuItem.Checked)
        f.基準線AToolStripMenuItem.PerformClick()
        Assert.True(f.基準線AToolStripMenuItem.Checked)
    End Sub

    <Fact>
    Public Sub SplitDocksAndSizesTheLeftPane()
        f.上下ToolStripMenuItem.PerformClick()
        Assert.Equal(DockStyle.Top, f.LPane.Dock)
        Assert.Equal(CInt((f.ClientSize.Height - f.MenuStrip1.Height) / 2), f.LPane.Height)
        Assert.True(f.上下ToolStripMenuItem.Checked)
        Assert.False(f.左右ToolStripMenuItem.Checked)

        f.左右ToolStripMenuItem.PerformClick()
        Assert.Equal(DockStyle.Left, f.LPane.Dock)
        Assert.Equal(CInt(f.ClientSize.Width / 2), f.LPane.Width)
        Assert.True(f.左右ToolStripMenuItem.Checked)
        Assert.False(f.上下ToolStripMenuItem.Checked)
    End Sub

    <Fact>
    Public Sub OpacityItemsSetTheForm()
        f.ToolStripMenuItem4.PerformClick()
        Assert.Equal(0.5, f.Opacity)
        f.ToolStripMenuItem5.PerformClick()
        Assert.Equal(1.0, f.Opacity)
    End Sub

    <Fact>
    Public Sub ClearAsksFirst()
        Stroke(f.LPane, New Point(100, 100), New Point(100, 200))
        Dim w = f.RPane.Width
        OnDialog(Sub(d) Press(d, "No"))
        f.クリアToolStripMenuItem.PerformClick()
        Assert.Equal(Color.Black.ToArgb(), Ink(f.LPane.BackgroundImage, 100, 150).ToArgb())

        OnDialog(Sub(d) Press(d, "Yes"))
        f.クリアToolStripMenuItem.PerformClick()
        Assert.Equal(Color.White.ToArgb(), Ink(f.LPane.BackgroundImage, 100, 150).ToArgb())
        Assert.Equal(Color.White.ToArgb(), Ink(f.RPane.BackgroundImage, w - 100, 150).ToArgb())
    End Sub

    <Fact>
    Public Sub CopyPutsTheLeftPaneOnTheClipboard()
        Stroke(f.LPane, New Point(100, 100), New Point(100, 200))
        f.クリップボードへコピーCToolStripMenuItem.PerformClick()
        ' Mono's Clipboard.GetImage does not read an image back from its own X11 clipboard, so the
        ' image that it serves to other programs is read where it keeps it.
        Dim store = Type.GetType("System.Windows.Forms.XplatUIX11, System.Windows.Forms").GetField("Clipboard", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        Dim img As Image = store.GetImage()
        Assert.Equal(f.LPane.Size, img.Size)
        Assert.Equal(Color.Black.ToArgb(), Ink(img, 100, 150).ToArgb())
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersionUntilOK()
        Dim shown As String = Nothing
        OnDialog(Sub(d)
                     shown = d.Text & " " & CType(d, About).NameLabel.Text
                     CType(d, About).OKButton.PerformClick()
                 End Sub)
        f.ScratchについてSToolStripMenuItem.PerformClick()
        Assert.Contains("Scratchについて Scratch", shown)
        Assert.Contains(GetType(Scratch).Assembly.GetName().Version.ToString(), shown)
        Assert.Empty(Application.OpenForms.OfType(Of About)())
    End Sub

    <Fact>
    Public Sub ResizeKeepsTheDrawingCentred()
        Stroke(f.LPane, New Point(100, 100), New Point(100, 200))
        Dim before = f.LPane.Size
        f.ClientSize = New Size(f.ClientSize.Width + 200, f.ClientSize.Height + 40)
        Application.DoEvents()
        Dim dx = CInt((f.LPane.Width - before.Width) / 2), dy = CInt((f.LPane.Height - before.Height) / 2)
        Assert.Equal(Color.Black.ToArgb(), Ink(f.LPane.BackgroundImage, 100 + dx, 150 + dy).ToArgb())

        ' With no room left for the panes, their bitmaps are kept as they were.
        Dim kept = f.LPane.BackgroundImage
        f.ClientSize = New Size(f.ClientSize.Width, f.MenuStrip1.Height)
        Application.DoEvents()
        Assert.Equal(0, f.LPane.Height)
        Assert.Same(kept, f.LPane.BackgroundImage)
    End Sub
End Class

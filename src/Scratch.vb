' Runs a two-pane mirror drawing form: a stroke dragged on either pane is painted onto both panes,
' and the copy on the other pane is flipped horizontally so the two halves mirror each other. Each
' segment goes into the panes' BackgroundImage bitmaps, which keep it across repaints, and
' straight onto their windows so it shows at once. DrawAxis then redraws the light blue guide
' lines and the gray divider on top. Shared fields carry the drag state and the last point from
' MouseDown through MouseMove to MouseUp, and the current pen lives in the Tag of the checked
' colour menu item. Load must run SetupPens before any stroke or colour click, since both use
' m_currentColor.
Imports System.Drawing.Drawing2D

Public Class Scratch

    ''' <summary>
    ''' Set to True by MouseDown and False by MouseUp; MouseMove draws only while it is True.
    ''' </summary>
    Dim m_drawing As Boolean = False
    Dim m_currentColor As ToolStripMenuItem
    ''' <summary>
    ''' Last point, in the coordinates of the pane being dragged; each MouseMove draws from here to
    ''' the new point and then moves it forward, so the segments join into one stroke.
    ''' </summary>
    Dim m_lx As Integer = 0
    Dim m_ly As Integer = 0
    Dim m_dragCanvas As Boolean = False
    Dim m_drawAxis As Boolean = True

    ''' <summary>
    ''' Pens are kept in the menu items' Tags so MouseMove can cast the checked item's Tag straight
    ''' to a Pen; each colour item wired to the colour click handler needs a Pen Tag here.
    ''' </summary>
    Private Sub SetupPens()
        Me.BlackToolStripMenuItem.Tag = Pens.Black
        Me.BlueToolStripMenuItem.Tag = Pens.Blue
        Me.RedToolStripMenuItem.Tag = Pens.Red
        Me.YellowToolStripMenuItem.Tag = Pens.Yellow
        Me.GrayToolStripMenuItem.Tag = Pens.Gray
        ' White is a new 10-pixel pen, so it paints a wide white band over earlier strokes on the
        ' white canvas.
        Me.WhiteToolStripMenuItem.Tag = New Drawing.Pen(Color.White, 10)
        m_currentColor = Me.BlackToolStripMenuItem
    End Sub

    ''' <summary>
    ''' Halves the client area along the direction set by LPane's Dock; CInt rounds halves to even,
    ''' so a width of 801 gives 400.
    ''' </summary>
    Private Sub AdjustPanes()
        If Me.LPane.Dock = DockStyle.Left Then
            Me.LPane.Width = CInt(Me.ClientSize.Width / 2)
        Else
            ' The panes share the height left under the menu strip: 600 high with a 24-pixel strip
            ' gives 288.
            Me.LPane.Height = CInt((Me.ClientSize.Height - Me.MenuStrip1.Height) / 2)
        End If
    End Sub

    ''' <summary>
    ''' Lines go onto the windows, not the bitmaps, so they must be redrawn after each stroke and
    ''' paint, and they never reach the clipboard copy.
    ''' </summary>
    Private Sub DrawAxis()
        Dim left As Graphics = Graphics.FromHwnd(LPane.Handle)
        Dim right As Graphics = Graphics.FromHwnd(RPane.Handle)
        If (m_drawAxis) Then
          left.DrawLine(Pens.LightBlue, CInt(LPane.Width / 2), 0, CInt(LPane.Width / 2), LPane.Height - 1)
          ' The right vertical line is offset from RPane's right edge by half of LPane's width,
          ' mirroring the left one: with LPane 300 and RPane 301 wide, the lines sit at 150 and
          ' 151.
          right.DrawLine(Pens.LightBlue, RPane.Width - CInt(LPane.Width / 2), 0, RPane.Width - CInt(LPane.Width / 2), LPane.Height - 1)
          left.DrawLine(Pens.LightBlue, 0, CInt(LPane.Height / 2), LPane.Width, CInt(LPane.Height / 2))
          right.DrawLine(Pens.LightBlue, 0, RPane.Height - CInt(LPane.Height / 2), RPane.Width, RPane.Height - CInt(LPane.Height / 2))
        End If

        ' The divider lies on LPane's edge next to RPane: its right edge when side by side, its
        ' bottom edge when stacked.
        If LPane.Dock = DockStyle.Left Then
           left.DrawLine(Pens.LightGray, LPane.Width - 1, 0, LPane.Width - 1, LPane.Height - 1)
        Else
           left.DrawLine(Pens.LightGray, 0, LPane.Height - 1, LPane.Width - 1, LPane.Height - 1)
        End If

        left.Flush()
        right.Flush()
        left.Dispose()
        right.Dispose()
    End Sub
  
    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        m_dragCanvas = False
    End Sub

    Private Sub Form1_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        m_dragCanvas = False
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call SetupPens()
        Me.KeyPreview = True
        ' Percentages read by ToolStripMenuItem4_Click.
        Me.ToolStripMenuItem4.Tag = 50
        Me.ToolStripMenuItem5.Tag = 100
        ' The form's autoscale resizes the panes after the last SizeChanged, so they are split again here.
        Call AdjustPanes()
    End Sub

    Private Sub Form1_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Call DrawAxis()
    End Sub

    Private Sub Form1_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        Call AdjustPanes()
    End Sub

    ''' <summary>
    ''' The pane pressed keeps the mouse capture, so later moves arrive from the same sender and
    ''' m_lx/m_ly stay in that pane's coordinates.
    ''' </summary>
    Private Sub Pane_MouseDown(sender As Object, e As MouseEventArgs) Handles LPane.MouseDown, RPane.MouseDown
        m_drawing = True
        m_lx = e.X
        m_ly = e.Y
    End Sub

    Private Sub Pane_MouseUp(sender As Object, e As MouseEventArgs) Handles LPane.MouseUp, RPane.MouseUp
        m_drawing = False
    End Sub

    Private Sub Pane_MouseMove(sender As Object, e As MouseEventArgs) Handles LPane.MouseMove, RPane.MouseMove
        If (m_drawing) Then

            ' Create the objects
            Dim lfg As Graphics = Graphics.FromImage(LPane.BackgroundImage)
            Dim rfg As Graphics = Graphics.FromImage(RPane.BackgroundImage)
            Dim leg As Graphics = Graphics.FromHwnd(LPane.Handle)
            Dim reg As Graphics = Graphics.FromHwnd(RPane.Handle)
            Dim p As Drawing.Pen = CType(m_currentColor.Tag, Drawing.Pen)

            ' Draw the line
            If (sender Is Me.LPane) Then
                lfg.DrawLine(p, m_lx, m_ly, e.X, e.Y)
                ' Mirroring keeps y and maps x to RPane.Width - x: with RPane 400 wide, x = 100
                ' lands at 300.
                rfg.DrawLine(p, RPane.Width - m_lx, m_ly, RPane.Width - e.X, e.Y)
                leg.DrawLine(p, m_lx, m_ly, e.X, e.Y)
                reg.DrawLine(p, RPane.Width - m_lx, m_ly, RPane.Width - e.X, e.Y)
            Else
                ' From the right pane, the mirror uses LPane's width instead.
                lfg.DrawLine(p, LPane.Width - m_lx, m_ly, LPane.Width - e.X, e.Y)
                rfg.DrawLine(p, m_lx, m_ly, e.X, e.Y)
                leg.DrawLine(p, LPane.Width - m_lx, m_ly, LPane.Width - e.X, e.Y)
                reg.DrawLine(p, m_lx, m_ly, e.X, e.Y)
            End If

            ' Temporary solution
            lfg.Dispose()
            rfg.Dispose()
            leg.Dispose()
            reg.Dispose()

            ' need this to *immediately* draw the line.
            Call DrawAxis()

            m_lx = e.X
            m_ly = e.Y
        End If
    End Sub

    Private Sub クリアToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles クリアToolStripMenuItem.Click

        Dim ret As DialogResult
        ret = MessageBox.Show("キャンバスをクリアします。よろしいですか？", "確認", _
                              MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Any answer but Yes leaves the canvas as it is.
        If ret <> Windows.Forms.DialogResult.Yes Then
            Return
        End If

        Dim lfg As Graphics = Graphics.FromImage(LPane.BackgroundImage)
        Dim rfg As Graphics = Graphics.FromImage(RPane.BackgroundImage)

        ' Only the bitmaps are cleared; updateView then repaints the panes from them.
        lfg.Clear(Color.White)
        rfg.Clear(Color.White)

        ' Temporary solution
        lfg.Dispose()
        rfg.Dispose()

        Call updateView()
    End Sub

    Private Sub updateView()
        LPane.Refresh()
        RPane.Refresh()
    End Sub

    Private Sub 左右ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 左右ToolStripMenuItem.Click
        LPane.Dock = DockStyle.Left
        Me.左右ToolStripMenuItem.Checked = True
        Me.上下ToolStripMenuItem.Checked = False
        Call AdjustPanes()
        updateView()
    End Sub

    Private Sub 上下ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 上下ToolStripMenuItem.Click
        LPane.Dock = DockStyle.Top

        Me.左右ToolStripMenuItem.Checked = False
        Me.上下ToolStripMenuItem.Checked = True
        Call AdjustPanes()
        updateView()
    End Sub

    ''' <summary>
    ''' One handler serves every colour item: it unchecks the previous item and checks the sender,
    ''' which must not be reached before SetupPens sets m_currentColor.
    ''' </summary>
    Private Sub BlackToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BlackToolStripMenuItem.Click, GrayToolStripMenuItem.Click, RedToolStripMenuItem.Click, BlueToolStripMenuItem.Click, WhiteToolStripMenuItem.Click, YellowToolStripMenuItem.Click
        m_currentColor.Checked = False
        m_currentColor = CType(sender, ToolStripMenuItem)
        m_currentColor.Checked = True
    End Sub

    Private Sub 終了XToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 終了XToolStripMenuItem.Click
        End
    End Sub

    Private Sub 左右HToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 左右HToolStripMenuItem.Click, 上下VToolStripMenuItem.Click
        MessageBox.Show("この機能は未実装です")
    End Sub

    Private Sub クリップボードへコピーCToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles クリップボードへコピーCToolStripMenuItem.Click
        ' Copies only the left pane's bitmap, without the guide lines.
        Clipboard.SetImage(LPane.BackgroundImage)
    End Sub

    Private Sub クリップボードからコピーIToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles クリップボードからコピーIToolStripMenuItem.Click
        MessageBox.Show("この機能は未実装です")
        If Clipboard.ContainsImage() Then
        End If
      End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click, ToolStripMenuItem5.Click
        ' The Tag is a percentage, so 50 gives an opacity of 0.5.
        Me.Opacity = CDbl(CType(sender, ToolStripMenuItem).Tag / 100)
    End Sub

    Private Sub 基準線AToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 基準線AToolStripMenuItem.Click
        m_drawAxis = Not m_drawAxis
        Me.基準線AToolStripMenuItem.Checked = m_drawAxis
        ' Refresh raises the form's Paint, whose DrawAxis reads the flag just toggled.
        Me.Refresh()
     End Sub


    ''' <summary>
    ''' A double-buffered, user-painted panel whose BackgroundImage bitmap is kept at exactly the
    ''' panel's size and serves as the persistent canvas.
    ''' </summary>
    Public Class CanvasPane
        Inherits Panel

        Public Sub New()
            MyBase.New()
            Call SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
            Call SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            Call SetStyle(ControlStyles.UserPaint, True)
        End Sub

        Private Sub CanvasPane_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

            ' A Bitmap cannot be created with a zero dimension, such as when the form is
            ' minimized, so the old image is kept until the size is non-zero.
            If 0 = (Me.Height) Or 0 = (Me.Width) Then
                Return
            End If

            Dim img As Bitmap
            Dim fg As Graphics

            img = New Bitmap(Me.Width, Me.Height)
            If Not IsNothing(Me.BackgroundImage) Then
                fg = Graphics.FromImage(img)
                ' The old image is centred in the new one: growing from 200 to 300 wide puts it at
                ' 50, and shrinking gives a negative offset that crops both sides equally.
                Dim l As Integer = CInt((Me.Width - Me.BackgroundImage.Width) / 2)
                Dim t As Integer = CInt((Me.Height - Me.BackgroundImage.Height) / 2)
                fg.DrawImage(Me.BackgroundImage, l, t)
                fg.Dispose()
            End If
            Me.BackgroundImage = img
        End Sub
    End Class


    Private Sub ScratchヘルプHToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScratchヘルプHToolStripMenuItem.Click
        ' Passes the help resource string as notepad's command-line argument.
        Process.Start("notepad", My.Resources.help)
    End Sub

    Private Sub ScratchについてSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScratchについてSToolStripMenuItem.Click
        Dim about As New About()
        about.ShowDialog()
     End Sub
End Class

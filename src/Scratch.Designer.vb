<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Scratch
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Scratch))
    Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
    Me.ファイFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.クリップボードからコピーIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.クリップボードへコピーCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
    Me.終了XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.色ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.BlackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.BlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.RedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.YellowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.GrayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.WhiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.キャンバスCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.基準線AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
    Me.分割ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.左右ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.上下ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.フリップFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.左右HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.上下VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.透過OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
    Me.クリアToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ヘルプHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ScratchヘルプHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ScratchについてSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.RPane = New Scratch.CanvasPane()
    Me.LPane = New Scratch.CanvasPane()
    Me.MenuStrip1.SuspendLayout()
    Me.SuspendLayout()
    '
    'MenuStrip1
    '
    Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイFToolStripMenuItem, Me.色ToolStripMenuItem, Me.キャンバスCToolStripMenuItem, Me.ヘルプHToolStripMenuItem})
    Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
    Me.MenuStrip1.Name = "MenuStrip1"
    Me.MenuStrip1.Size = New System.Drawing.Size(916, 24)
    Me.MenuStrip1.TabIndex = 2
    Me.MenuStrip1.Text = "MenuStrip1"
    '
    'ファイFToolStripMenuItem
    '
    Me.ファイFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.クリップボードからコピーIToolStripMenuItem, Me.クリップボードへコピーCToolStripMenuItem, Me.ToolStripMenuItem1, Me.終了XToolStripMenuItem})
    Me.ファイFToolStripMenuItem.Name = "ファイFToolStripMenuItem"
    Me.ファイFToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
    Me.ファイFToolStripMenuItem.Text = "ファイ(&F)"
    '
    'クリップボードからコピーIToolStripMenuItem
    '
    Me.クリップボードからコピーIToolStripMenuItem.Name = "クリップボードからコピーIToolStripMenuItem"
    Me.クリップボードからコピーIToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
    Me.クリップボードからコピーIToolStripMenuItem.Text = "クリップボードからコピー(&I)"
    Me.クリップボードからコピーIToolStripMenuItem.Visible = False
    '
    'クリップボードへコピーCToolStripMenuItem
    '
    Me.クリップボードへコピーCToolStripMenuItem.Name = "クリップボードへコピーCToolStripMenuItem"
    Me.クリップボードへコピーCToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
    Me.クリップボードへコピーCToolStripMenuItem.Text = "クリップボードへコピー(&C)"
    '
    'ToolStripMenuItem1
    '
    Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
    Me.ToolStripMenuItem1.Size = New System.Drawing.Size(183, 6)
    '
    '終了XToolStripMenuItem
    '
    Me.終了XToolStripMenuItem.Name = "終了XToolStripMenuItem"
    Me.終了XToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
    Me.終了XToolStripMenuItem.Text = "終了(&X)"
    '
    '色ToolStripMenuItem
    '
    Me.色ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BlackToolStripMenuItem, Me.BlueToolStripMenuItem, Me.RedToolStripMenuItem, Me.YellowToolStripMenuItem, Me.GrayToolStripMenuItem, Me.WhiteToolStripMenuItem})
    Me.色ToolStripMenuItem.Name = "色ToolStripMenuItem"
    Me.色ToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
    Me.色ToolStripMenuItem.Text = "ペン(&P)"
    '
    'BlackToolStripMenuItem
    '
    Me.BlackToolStripMenuItem.Checked = True
    Me.BlackToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
    Me.BlackToolStripMenuItem.Name = "BlackToolStripMenuItem"
    Me.BlackToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
    Me.BlackToolStripMenuItem.Tag = My.Resources.help
    Me.BlackToolStripMenuItem.Text = "black"
    '
    'BlueToolStripMenuItem
    '
    Me.BlueToolStripMenuItem.Name = "BlueToolStripMenuItem"
    Me.BlueToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
    Me.BlueToolStripMenuItem.Tag = My.Resources.help
    Me.BlueToolStripMenuItem.Text = "blue"
    '
    'RedToolStripMenuItem
    '
    Me.RedToolStripMenuItem.Name = "RedToolStripMenuItem"
    Me.RedToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
    Me.RedToolStripMenuItem.Text = "red"
    '
    'YellowToolStripMenuItem
    '
    Me.YellowToolStripMenuItem.Name = "YellowToolStripMenuItem"
    Me.YellowToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
    Me.YellowToolStripMenuItem.Text = "yellow"
    '
    'GrayToolStripMenuItem
    '
    Me.GrayToolStripMenuItem.Name = "GrayToolStripMenuItem"
    Me.GrayToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
    Me.GrayToolStripMenuItem.Text = "gray"
    '
    'WhiteToolStripMenuItem
    '
    Me.WhiteToolStripMenuItem.Name = "WhiteToolStripMenuItem"
    Me.WhiteToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
    Me.WhiteToolStripMenuItem.Text = "太目white"
    '
    'キャンバスCToolStripMenuItem
    '
    Me.キャンバスCToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.基準線AToolStripMenuItem, Me.ToolStripMenuItem3, Me.分割ToolStripMenuItem, Me.フリップFToolStripMenuItem, Me.透過OToolStripMenuItem, Me.ToolStripMenuItem2, Me.クリアToolStripMenuItem})
    Me.キャンバスCToolStripMenuItem.Name = "キャンバスCToolStripMenuItem"
    Me.キャンバスCToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
    Me.キャンバスCToolStripMenuItem.Text = "キャンバス(C)"
    '
    '基準線AToolStripMenuItem
    '
    Me.基準線AToolStripMenuItem.Checked = True
    Me.基準線AToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
    Me.基準線AToolStripMenuItem.Name = "基準線AToolStripMenuItem"
    Me.基準線AToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
    Me.基準線AToolStripMenuItem.Text = "基準線(&A)"
    '
    'ToolStripMenuItem3
    '
    Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
    Me.ToolStripMenuItem3.Size = New System.Drawing.Size(119, 6)
    '
    '分割ToolStripMenuItem
    '
    Me.分割ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.左右ToolStripMenuItem, Me.上下ToolStripMenuItem})
    Me.分割ToolStripMenuItem.Name = "分割ToolStripMenuItem"
    Me.分割ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
    Me.分割ToolStripMenuItem.Text = "分割(&D)"
    '
    '左右ToolStripMenuItem
    '
    Me.左右ToolStripMenuItem.Checked = True
    Me.左右ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
    Me.左右ToolStripMenuItem.Name = "左右ToolStripMenuItem"
    Me.左右ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
    Me.左右ToolStripMenuItem.Text = "左右(&H)"
    '
    '上下ToolStripMenuItem
    '
    Me.上下ToolStripMenuItem.Name = "上下ToolStripMenuItem"
    Me.上下ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
    Me.上下ToolStripMenuItem.Text = "上下(&V)"
    '
    'フリップFToolStripMenuItem
    '
    Me.フリップFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.左右HToolStripMenuItem, Me.上下VToolStripMenuItem})
    Me.フリップFToolStripMenuItem.Name = "フリップFToolStripMenuItem"
    Me.フリップFToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
    Me.フリップFToolStripMenuItem.Text = "フリップ(&F)"
    Me.フリップFToolStripMenuItem.Visible = False
    '
    '左右HToolStripMenuItem
    '
    Me.左右HToolStripMenuItem.Name = "左右HToolStripMenuItem"
    Me.左右HToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
    Me.左右HToolStripMenuItem.Text = "左右(&H)"
    '
    '上下VToolStripMenuItem
    '
    Me.上下VToolStripMenuItem.Name = "上下VToolStripMenuItem"
    Me.上下VToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
    Me.上下VToolStripMenuItem.Text = "上下(&V)"
    '
    '透過OToolStripMenuItem
    '
    Me.透過OToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripMenuItem5})
    Me.透過OToolStripMenuItem.Name = "透過OToolStripMenuItem"
    Me.透過OToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
    Me.透過OToolStripMenuItem.Text = "透過(&O)"
    '
    'ToolStripMenuItem4
    '
    Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
    Me.ToolStripMenuItem4.Size = New System.Drawing.Size(102, 22)
    Me.ToolStripMenuItem4.Text = "50%(&5)"
    '
    'ToolStripMenuItem5
    '
    Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
    Me.ToolStripMenuItem5.Size = New System.Drawing.Size(102, 22)
    Me.ToolStripMenuItem5.Text = "0%(&0)"
    '
    'ToolStripMenuItem2
    '
    Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
    Me.ToolStripMenuItem2.Size = New System.Drawing.Size(119, 6)
    '
    'クリアToolStripMenuItem
    '
    Me.クリアToolStripMenuItem.Name = "クリアToolStripMenuItem"
    Me.クリアToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
    Me.クリアToolStripMenuItem.Text = "クリア(&C)"
    '
    'ヘルプHToolStripMenuItem
    '
    Me.ヘルプHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ScratchヘルプHToolStripMenuItem, Me.ScratchについてSToolStripMenuItem})
    Me.ヘルプHToolStripMenuItem.Name = "ヘルプHToolStripMenuItem"
    Me.ヘルプHToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
    Me.ヘルプHToolStripMenuItem.Text = "ヘルプ(&H)"
    '
    'ScratchヘルプHToolStripMenuItem
    '
    Me.ScratchヘルプHToolStripMenuItem.Name = "ScratchヘルプHToolStripMenuItem"
    Me.ScratchヘルプHToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
    Me.ScratchヘルプHToolStripMenuItem.Text = "Scratchヘルプ(&H)"
    Me.ScratchヘルプHToolStripMenuItem.Visible = False
    '
    'ScratchについてSToolStripMenuItem
    '
    Me.ScratchについてSToolStripMenuItem.Name = "ScratchについてSToolStripMenuItem"
    Me.ScratchについてSToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
    Me.ScratchについてSToolStripMenuItem.Text = "Scratchについて(&A)"
    '
    'RPane
    '
    Me.RPane.BackColor = System.Drawing.Color.White
    Me.RPane.BackgroundImage = CType(resources.GetObject("RPane.BackgroundImage"), System.Drawing.Image)
    Me.RPane.Dock = System.Windows.Forms.DockStyle.Fill
    Me.RPane.Location = New System.Drawing.Point(200, 24)
    Me.RPane.Name = "RPane"
    Me.RPane.Size = New System.Drawing.Size(716, 516)
    Me.RPane.TabIndex = 1
    '
    'LPane
    '
    Me.LPane.BackColor = System.Drawing.Color.White
    Me.LPane.BackgroundImage = CType(resources.GetObject("LPane.BackgroundImage"), System.Drawing.Image)
    Me.LPane.Dock = System.Windows.Forms.DockStyle.Left
    Me.LPane.Location = New System.Drawing.Point(0, 24)
    Me.LPane.Name = "LPane"
    Me.LPane.Size = New System.Drawing.Size(200, 516)
    Me.LPane.TabIndex = 0
    '
    'Scratch
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(916, 540)
    Me.Controls.Add(Me.RPane)
    Me.Controls.Add(Me.LPane)
    Me.Controls.Add(Me.MenuStrip1)
    Me.DoubleBuffered = True
    Me.Name = "Scratch"
    Me.Text = "Scratch"
    Me.MenuStrip1.ResumeLayout(False)
    Me.MenuStrip1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 色ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YellowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GrayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WhiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ファイFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 終了XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents キャンバスCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents クリアToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 分割ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 左右ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 上下ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LPane As Scratch.CanvasPane
    Friend WithEvents フリップFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 左右HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 上下VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RPane As Scratch.CanvasPane
    Friend WithEvents クリップボードへコピーCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents クリップボードからコピーIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 透過OToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 基準線AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ヘルプHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScratchヘルプHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScratchについてSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class

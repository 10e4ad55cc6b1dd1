Namespace My

    'Sub Main はコンパイラーが MyType WindowsForms のときに用意し、ここで作るフォームを開きます。
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThrough()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Scratch.Scratch
        End Sub
    End Class
End Namespace

Public Class About

    Private Sub About_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' OKButton closes the dialog through its DialogResult, so only the label is filled here.
        Me.NameLabel.Text = My.Application.Info.ProductName & " バージョン " & My.Application.Info.Version.ToString()
    End Sub
End Class

''' <summary>
''' Shows the program's title and version from its assembly information when the form loads, and the
''' OK button closes the form.
''' </summary>
Public Class frmSobre

    Private Sub frmSobre_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblTitulo.Text = My.Application.Info.Title
        lblVersao.Text = "Versão " & My.Application.Info.Version.ToString
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub

End Class

Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ListagemClientes.frmPrincipal
        End Sub
    End Class
End Namespace

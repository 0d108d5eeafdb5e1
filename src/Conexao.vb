Module Conexao
    ' The register's data file lies beside the program; the build makes it from clientes.sql.
    Public con As New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & IO.Path.Combine(Application.StartupPath, "clientes.db"))

    Sub abrir()
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If
    End Sub
End Module

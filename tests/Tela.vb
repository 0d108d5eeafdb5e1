' Test helpers: each test gets a SQLite database of its own made from src/clientes.sql, with the
' program's connection pointed at it, and the message boxes that a handler opens are answered.
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public MustInherit Class Tela
    Implements IDisposable

    ''' <summary>
    ''' GetTempFileName creates an empty file, which SQLite opens as a new database, and Dispose
    ''' deletes that file.
    ''' </summary>
    Private ReadOnly arquivo As String = IO.Path.GetTempFileName()
    Private ReadOnly banco As New SqliteConnection("Data Source=" & arquivo)

    Protected Sub New()
        banco.Open()
        ' The schema script is read from the test output folder and run as one command on the new
        ' database.
        Executar(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "clientes.sql")))
        ' The program's shared connection is replaced by a new one of the same runtime type aimed
        ' at this file, so the forms use the test database.
        con = Activator.CreateInstance(con.GetType(), "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & arquivo)
    End Sub

    ''' <summary>
    ''' Values bind to the ? markers by position, and the result is the first column of the first
    ''' row.
    ''' </summary>
    Protected Function Executar(sql As String, ParamArray valores() As Object) As Object
        Using cmd As New SqliteCommand(sql, banco)
            For Each valor In valores
                cmd.Parameters.Add(New SqliteParameter With {.Value = valor})
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Protected Sub Cliente(id As Integer, razao As String, situacao As String, Optional nome As String = "", Optional cpf As String = "", Optional cnpj As String = "")
        ' DIA_VENCTO is always 10 for the rows this helper seeds.
        Executar("INSERT INTO clientes (ID_FISICO, RAZAO_SOCIAL, CPF, SITUACAO, CNPJ, DIA_VENCTO, NOME) VALUES (?, ?, ?, ?, ?, 10, ?)", id, razao, cpf, situacao, cnpj, nome)
    End Sub

    ' Runs acao, answers every message box that opens meanwhile with resposta, and returns their
    ' texts in order.
    Protected Function Responder(acao As Action, Optional resposta As DialogResult = DialogResult.OK) As List(Of String)
        Dim textos As New List(Of String)
        ' The action runs on this thread and a message box blocks in its own loop, so a timer on
        ' that loop is what can see and answer the boxes.
        Dim relogio As New Timer With {.Interval = 20}
        AddHandler relogio.Tick,
            Sub()
                For Each caixa In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    ' The text comes from the box form's non-public msgbox_text field, and setting
                    ' DialogResult closes the box with the chosen answer.
                    textos.Add(caixa.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(caixa))
                    caixa.DialogResult = resposta
                Next
            End Sub
        relogio.Start()
        Try
            acao()
        Finally
            relogio.Dispose()
        End Try
        Return textos
    End Function

    Protected Function Abrir() As frmPrincipal
        Dim principal As New frmPrincipal
        principal.Show()
        Return principal
    End Function

    Protected Function Aberta(Of T As Form)() As T
        ' SingleOrDefault returns Nothing when no form of that type is open and throws if there
        ' are two.
        Return Application.OpenForms.OfType(Of T).SingleOrDefault()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The open forms are copied to a list first, because disposing them changes OpenForms.
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        banco.Dispose()
        IO.File.Delete(arquivo)
    End Sub
End Class

''' <summary>
''' Drives the main client form through its buttons, grid and search options against the database
''' that Tela builds for each test, and checks both what the form shows and what the clientes table
''' holds. Rows are seeded with Cliente, the form is shown with Abrir, and each handler that may
''' open a message box runs inside Responder so the box texts can be compared. Ids reads the grid's
''' listing, and ClicarLinha selects a row as a mouse click would, which Alterar and Excluir need
''' before they act on a record.
''' </summary>
Public Class CadastroTests
    Inherits Tela

    Private Shared Function Ids(principal As frmPrincipal) As Long()
        ' Reads the first cell of each row as a Long in display order, so a test checks both which
        ' IDs are listed and their ordering.
        Return principal.dgvDados.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells(0).Value)).ToArray()
    End Function

    ' A click on a row makes it the current one and raises CellClick, as the mouse does. Row -1 is
    ' the header: .NET raises CellClick for it and Mono does not, so the form's handler is called.
    Private Shared Sub ClicarLinha(principal As frmPrincipal, linha As Integer)
        ' Both handlers are non-public, so they are reached through reflection with these flags.
        Dim oculto = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        If linha < 0 Then
            GetType(frmPrincipal).GetMethod("dgvDados_CellClick", oculto).Invoke(principal, {principal.dgvDados, New DataGridViewCellEventArgs(1, linha)})
            Return
        End If
        ' The row is made current before the click is raised, in the same order a real mouse click
        ' gives.
        principal.dgvDados.CurrentCell = principal.dgvDados.Rows(linha).Cells(1)
        ' OnCellClick raises CellClick from the grid itself, so the form's handler runs through
        ' its own subscription.
        GetType(DataGridView).GetMethod("OnCellClick", oculto).Invoke(principal.dgvDados, {New DataGridViewCellEventArgs(1, linha)})
    End Sub

    <Fact>
    Public Sub ListaSoOsAtivosPorRazaoSocial()
        Cliente(1, "BETA", "Ativo")
        Cliente(2, "ALFA", "Ativo")
        ' AAA would sort first, so its absence from the grid shows that Desligado rows are left
        ' out.
        Cliente(3, "AAA", "Desligado")
        Dim principal = Abrir()
        ' ALFA comes before BETA, so rows are sorted by razão social, not by ID.
        Assert.Equal({2L, 1L}, Ids(principal))
        Assert.Equal("2", principal.lblRegistros.Text)
        ' Only visible columns are compared, so the grid may hold further columns as long as they
        ' are hidden.
        Dim colunas = principal.dgvDados.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) c.HeaderText)
        Assert.Equal({"ID", "RAZÃO SOCIAL"}, colunas)
    End Sub

    <Fact>
    Public Sub NovoESalvarIncluemOCliente()
        Dim principal = Abrir()
        principal.btnNovo.PerformClick()
        principal.txtCodigo.Text = "7"
        ' The name and company are typed in lowercase, and the query expects ACME LTDA and JOANA,
        ' so text is upper-cased on save.
        principal.txtRazaoSocial.Text = "acme ltda"
        principal.mtbCpf.Text = "12345678901"
        principal.mtbCnpj.Text = "12345678000199"
        principal.txtNome.Text = "joana"
        principal.txtDiaVenc.Text = "5"
        principal.cbSituacao.Text = "Ativo"
        Assert.Equal({"Dados Salvos com Sucesso!!"}, Responder(AddressOf principal.btnSalvar.PerformClick))
        ' The columns are joined with | so that one scalar checks every stored field at once.
        Assert.Equal("ACME LTDA|12345678901|12345678000199|JOANA|5", Executar("SELECT RAZAO_SOCIAL || '|' || CPF || '|' || CNPJ || '|' || NOME || '|' || DIA_VENCTO FROM clientes WHERE ID_FISICO = 7"))
        Assert.Equal({7L}, Ids(principal))

        ' A second Novo with only a code filled in must be refused with nothing written, so the
        ' row count stays at 1.
        principal.btnNovo.PerformClick()
        principal.txtCodigo.Text = "8"
        Assert.Equal({"Preencha os campos!!"}, Responder(AddressOf principal.btnSalvar.PerformClick))
        Assert.Equal(1L, Executar("SELECT COUNT(*) FROM clientes"))
    End Sub

    <Fact>
    Public Sub CliqueNaLinhaPreencheEAlterarGrava()
        Cliente(3, "ACME", "Ativo", "MARIA", "12345678901", "12345678000199")
        Cliente(4, "BETA", "Ativo", "PEDRO")
        Dim principal = Abrir()
        ' Row 0 is ACME because the grid sorts by razão social, and its 10 comes from the day that
        ' Cliente always seeds.
        ClicarLinha(principal, 0)
        Assert.Equal({"3", "ACME", "12345678901", "12345678000199", "MARIA", "10", "Ativo"},
                     {principal.txtCodigo.Text, principal.txtRazaoSocial.Text, principal.mtbCpf.Text, principal.mtbCnpj.Text, principal.txtNome.Text, principal.txtDiaVenc.Text, principal.cbSituacao.Text})
        Assert.True(principal.btnAlterar.Enabled And principal.btnExcluir.Enabled)

        principal.txtNome.Text = "maria silva"
        Assert.Equal({"Dados Alterados com Sucesso!!"}, Responder(AddressOf principal.btnAlterar.PerformClick))
        Assert.Equal("MARIA SILVA", Executar("SELECT NOME FROM clientes WHERE ID_FISICO = 3"))

        ClicarLinha(principal, 0)
        ' A non-numeric code makes the update fail, and the check below shows the stored name was
        ' left unchanged.
        principal.txtCodigo.Text = "3a"
        principal.txtNome.Text = "outra"
        Assert.StartsWith("Erro ao Alterar!!", Responder(AddressOf principal.btnAlterar.PerformClick).Single())
        Assert.Equal("MARIA SILVA", Executar("SELECT NOME FROM clientes WHERE ID_FISICO = 3"))

        ClicarLinha(principal, 0)
        ' Changing the code to 9 moves the record: the joined query shows that ID 3 is gone, ACME
        ' has ID 9 with the new name, and BETA is untouched.
        principal.txtCodigo.Text = "9"
        principal.txtNome.Text = "ana"
        Assert.Equal({"Dados Alterados com Sucesso!!"}, Responder(AddressOf principal.btnAlterar.PerformClick))
        Assert.Equal("9 ACME ANA|4 BETA PEDRO", Executar("SELECT GROUP_CONCAT(ID_FISICO || ' ' || RAZAO_SOCIAL || ' ' || NOME, '|') FROM (SELECT * FROM clientes ORDER BY RAZAO_SOCIAL)"))

        ClicarLinha(principal, 0)
        ' With the razão social empty, Alterar answers with the select-a-record message and does
        ' not update.
        principal.txtRazaoSocial.Text = ""
        Assert.Equal({"Selecione um registro para alterar!!"}, Responder(AddressOf principal.btnAlterar.PerformClick))
    End Sub

    <Fact>
    Public Sub ExcluirPedeConfirmacao()
        Cliente(4, "ACME", "Ativo")
        Cliente(5, "OUTRA", "Ativo")
        Dim principal = Abrir()
        ClicarLinha(principal, 0)
        ' Answering No leaves both rows in place.
        Assert.Equal({"Confirmar Exclusão?"}, Responder(AddressOf principal.btnExcluir.PerformClick, DialogResult.No))
        Assert.Equal(2L, Executar("SELECT COUNT(*) FROM clientes"))

        ' Typing 5 does not redirect the delete: the ID left afterwards is 5, so the clicked row,
        ' ID 4, is the one removed.
        principal.txtCodigo.Text = "5"
        Assert.Equal({"Confirmar Exclusão?", "Dados Excluídos com Sucesso!!"}, Responder(AddressOf principal.btnExcluir.PerformClick, DialogResult.Yes))
        Assert.Equal(5L, Executar("SELECT ID_FISICO FROM clientes"))
        principal.btnLimpar.PerformClick()
        ClicarLinha(principal, 0)
        ' After a row is clicked, an emptied code box still makes Excluir refuse with the
        ' select-a-record message.
        principal.txtCodigo.Text = ""
        Assert.Equal({"Selecione um registro para excluir!!"}, Responder(AddressOf principal.btnExcluir.PerformClick))
    End Sub

    <Fact>
    Public Sub BuscasEntreOsAtivos()
        Cliente(1, "ALFA LTDA", "Ativo", "JOSE", "11111111111")
        Cliente(2, "BETA", "Ativo", "ALFREDO", "", "22222222000122")
        Cliente(3, "ALFA ANTIGA", "Desligado", "ALFA", "22222222000122")
        Cliente(4, "XALFA", "Ativo")
        Dim principal = Abrir()
        ' Each search checks an option, types the text, clicks Buscar and returns the texts of any
        ' message boxes.
        Dim buscar = Function(opcao As RadioButton, texto As String)
                         opcao.Checked = True
                         principal.txtCodigoBusca.Text = texto
                         Return Responder(AddressOf principal.btnBuscar.PerformClick)
                     End Function

        Assert.Empty(buscar(principal.rdbCodigo, "4"))
        Assert.Equal({4L}, Ids(principal))
        ' ID 3 exists but is Desligado, so the search comes back empty: searches keep to active
        ' rows.
        buscar(principal.rdbCodigo, "3")
        Assert.Empty(Ids(principal))
        ' With no rows listed, a header click must not enable Alterar.
        ClicarLinha(principal, -1)
        Assert.False(principal.btnAlterar.Enabled)
        ' ALF finds ALFA LTDA by razão social and ALFREDO by name, but not XALFA, which only
        ' contains ALF, nor the Desligado ALFA ANTIGA.
        buscar(principal.rdbRazaoNome, "ALF")
        Assert.Equal({1L, 2L}, Ids(principal))
        ' The CNPJ is shared with the Desligado ID 3, yet only ID 2 comes back.
        buscar(principal.rdbCpfCnpj, "22222222000122")
        Assert.Equal({2L}, Ids(principal))
        Assert.Equal({"Preencha o campo!!"}, buscar(principal.rdbCpfCnpj, ""))

        principal.txtCodigoBusca.Text = "ALF"
        ' Limpar empties the search box and brings back all three active clients.
        principal.btnLimpar.PerformClick()
        Assert.Equal("", principal.txtCodigoBusca.Text)
        Assert.Equal(3, Ids(principal).Length)

        ClicarLinha(principal, 0)
        ' Cancelar empties the edit fields and leaves the grid listing all three clients.
        principal.btnCancelar.PerformClick()
        Assert.Equal("", principal.txtCodigo.Text & principal.txtRazaoSocial.Text & principal.txtNome.Text)
        Assert.Equal(3, Ids(principal).Length)
    End Sub
End Class

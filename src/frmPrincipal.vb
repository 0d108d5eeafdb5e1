' Maintains a clients table through one Windows form. The grid lists active clients, a click on a
' row copies it into the edit fields, and the buttons run insert, update, delete or search
' commands against the table over OleDb. Every database step calls abrir first and then works on
' con. Every write ends by clearing the fields and calling Listar, so the grid shows the table
' again. Listar and the three searches bind their result to dgvDados and then call FormatarDG and
' ContarLinhas, which read the grid by column position, while codigoSelecionado carries a grid
' click through to a later Alterar or Excluir.
Imports System.Data.OleDb

Public Class frmPrincipal
    ' Code of the client picked in the grid. Alterar and Excluir match this one, so editing the
    ' code field changes the picked client's code and never picks another client.
    Private codigoSelecionado As Object

    ''' <summary>
    ''' The grid is filled before the fields are locked, so the form opens read-only until Novo or a
    ''' grid click enables editing.
    ''' </summary>
    Private Sub frmPrincipal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Listar()
        DesabilitarCampos()
    End Sub

    ''' <summary>
    ''' Besides emptying the boxes, this forgets the picked row, so Alterar and Excluir have no code
    ''' to match until a row is clicked again; buttons and the grid are left untouched.
    ''' </summary>
    Sub Limpar()
        txtCodigoBusca.Text = ""
        txtCodigo.Text = ""
        txtRazaoSocial.Text = ""
        mtbCpf.Text = ""
        mtbCnpj.Text = ""
        txtNome.Text = ""
        txtDiaVenc.Text = ""
        cbSituacao.Text = ""
        codigoSelecionado = Nothing
    End Sub

    ''' <summary>
    ''' Enables only the edit fields, and each caller sets the buttons that go with them; focus
    ''' lands on the code box.
    ''' </summary>
    Sub HabilitarCampos()
        txtCodigo.Enabled = True
        txtRazaoSocial.Enabled = True
        mtbCpf.Enabled = True
        mtbCnpj.Enabled = True
        txtNome.Enabled = True
        txtDiaVenc.Enabled = True
        cbSituacao.Enabled = True
        txtCodigo.Select()
    End Sub

    Sub DesabilitarCampos()
        txtCodigo.Enabled = False
        txtRazaoSocial.Enabled = False
        mtbCpf.Enabled = False
        mtbCnpj.Enabled = False
        txtNome.Enabled = False
        txtDiaVenc.Enabled = False
        cbSituacao.Enabled = False

    End Sub

    ''' <summary>
    ''' Any failure in opening, filling or FormatarDG is caught here and shown as a message, so a
    ''' missing column stops the listing without closing the form.
    ''' </summary>
    Private Sub Listar()
        Try
            Call abrir()
            Dim DT As New DataTable
            ' Only rows whose SITUACAO is exactly 'Ativo' are listed, so a client saved with any
            ' other situation drops out of the grid on the next refresh.
            Dim consulta As String = "SELECT * FROM clientes WHERE SITUACAO = 'Ativo' ORDER BY RAZAO_SOCIAL ASC "
            Dim DA As New OleDbDataAdapter(consulta, con)
            DA.Fill(DT)
            dgvDados.DataSource = DT
            Call FormatarDG()
            Call ContarLinhas()
        Catch erro As Exception
            MsgBox("Erro ao Listar!! " & erro.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works by column position in the SELECT * result: columns 2 to 17 are hidden and only the
    ''' first two stay, 40 plus 458 pixels wide, 498 in all. The table therefore needs at least 18
    ''' columns, and reordering its columns changes both what the grid shows and what
    ''' dgvDados_CellClick reads.
    ''' </summary>
    Private Sub FormatarDG()
        dgvDados.Columns(2).Visible = False
        dgvDados.Columns(3).Visible = False
        dgvDados.Columns(4).Visible = False
        dgvDados.Columns(5).Visible = False
        dgvDados.Columns(6).Visible = False
        dgvDados.Columns(7).Visible = False
        dgvDados.Columns(8).Visible = False
        dgvDados.Columns(9).Visible = False
        dgvDados.Columns(10).Visible = False
        dgvDados.Columns(11).Visible = False
        dgvDados.Columns(12).Visible = False
        dgvDados.Columns(13).Visible = False
        dgvDados.Columns(14).Visible = False
        dgvDados.Columns(15).Visible = False
        dgvDados.Columns(16).Visible = False
        dgvDados.Columns(17).Visible = False

        dgvDados.Columns(0).HeaderText = "ID"
        dgvDados.Columns(1).HeaderText = "RAZÃO SOCIAL"
        dgvDados.Columns(0).Width = 40
        dgvDados.Columns(1).Width = 458
    End Sub

    Sub ContarLinhas()
        ' The Integer count is turned into text by the assignment to the label.
        Dim linhas As Integer = dgvDados.Rows.Count

        lblRegistros.Text = linhas
    End Sub

    ''' <summary>
    ''' Clearing first forgets any picked row, so Salvar inserts a new client rather than touching
    ''' the last one clicked.
    ''' </summary>
    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        Limpar()
        HabilitarCampos()
        btnSalvar.Enabled = True
        btnCancelar.Enabled = True
    End Sub

    Private Sub dgvDados_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDados.CellClick
        ' A header click on an empty grid leaves no current row to read.
        If dgvDados.CurrentRow Is Nothing Then Exit Sub
        btnAlterar.Enabled = True
        btnExcluir.Enabled = True
        btnCancelar.Enabled = True
        HabilitarCampos()
        ' Cells are read by position: 0 code, 1 company name, 2 and 13 the two masked documents,
        ' 11 situation, 16 due day, 17 name. Only cells 2 and 13 go through ToString, so a DBNull
        ' there becomes an empty string.
        txtCodigo.Text = dgvDados.CurrentRow.Cells(0).Value
        codigoSelecionado = dgvDados.CurrentRow.Cells(0).Value
        txtRazaoSocial.Text = dgvDados.CurrentRow.Cells(1).Value
        mtbCpf.Text = dgvDados.CurrentRow.Cells(2).Value.ToString
        cbSituacao.Text = dgvDados.CurrentRow.Cells(11).Value
        mtbCnpj.Text = dgvDados.CurrentRow.Cells(13).Value.ToString
        txtDiaVenc.Text = dgvDados.CurrentRow.Cells(16).Value
        txtNome.Text = dgvDados.CurrentRow.Cells(17).Value
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click

        ' Either the company name or the person name is enough to insert; with both empty nothing
        ' is written.
        If txtRazaoSocial.Text <> "" Or txtNome.Text <> "" Then
            Try
                Call abrir()
                ' OleDb binds the ? markers by position, so the seven AddWithValue calls must stay
                ' in column-list order and the @ names are not matched. The code is sent as typed
                ' text, while both names are stored upper-cased.
                Dim consulta As String = "INSERT INTO clientes (ID_FISICO, RAZAO_SOCIAL, CPF, SITUACAO, CNPJ, DIA_VENCTO, NOME) VALUES (?, ?, ?, ?, ?, ?, ?)"
                Dim cmd As New OleDbCommand(consulta, con)
                cmd.Parameters.AddWithValue("@ID_FISICO", txtCodigo.Text)
                cmd.Parameters.AddWithValue("@RAZAO_SOCIAL", txtRazaoSocial.Text.ToUpper)
                cmd.Parameters.AddWithValue("@CPF", mtbCpf.Text)
                cmd.Parameters.AddWithValue("@SITUACAO", cbSituacao.Text)
                cmd.Parameters.AddWithValue("@CNPJ", mtbCnpj.Text)
                cmd.Parameters.AddWithValue("@DIA_VENCTO", txtDiaVenc.Text)
                cmd.Parameters.AddWithValue("@NOME", txtNome.Text.ToUpper)
                cmd.ExecuteNonQuery()
                MsgBox("Dados Salvos com Sucesso!!")
            Catch erro As Exception
                MsgBox("Erro ao Salvar!! " & erro.Message)
            End Try
            ' These steps run whether the insert succeeded or not, so the form returns to a
            ' cleared, refreshed list after every save attempt.
            btnSalvar.Enabled = False
            Call Limpar()
            Call Listar()
        Else
            MsgBox("Preencha os campos!!", 48, "Novo Registro")
        End If
    End Sub

    Private Sub btnAlterar_Click(sender As Object, e As EventArgs) Handles btnAlterar.Click

        If txtRazaoSocial.Text <> "" Then
            Try
                Call abrir()
                ' The new code comes from the text box and the WHERE takes the code of the row
                ' picked in the grid. The eight parameters bind in marker order.
                Dim consulta As String = "UPDATE clientes SET ID_FISICO = ?, RAZAO_SOCIAL = ?, CPF = ?, SITUACAO = ?, CNPJ = ?, DIA_VENCTO = ?, NOME = ? WHERE ID_FISICO = ? "
                Dim cmd As New OleDbCommand(consulta, con)
                ' CInt turns the new code into a number; text such as 12a raises an error that the
                ' Catch below reports, and nothing is updated.
                cmd.Parameters.AddWithValue("@ID_FISICO", CInt(txtCodigo.Text))
                cmd.Parameters.AddWithValue("@RAZAO_SOCIAL", txtRazaoSocial.Text.ToUpper)
                cmd.Parameters.AddWithValue("@CPF", mtbCpf.Text)
                cmd.Parameters.AddWithValue("@SITUACAO", cbSituacao.Text)
                cmd.Parameters.AddWithValue("@CNPJ", mtbCnpj.Text)
                cmd.Parameters.AddWithValue("@DIA_VENCTO", txtDiaVenc.Text)
                cmd.Parameters.AddWithValue("@NOME", txtNome.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID_FISICO_ATUAL", codigoSelecionado)
                cmd.ExecuteNonQuery()
                MsgBox("Dados Alterados com Sucesso!!")
            Catch erro As Exception
                MsgBox("Erro ao Alterar!! " & erro.Message)
            End Try

            ' After an update every action button is off, so the next step has to be a grid click
            ' or Novo.
            btnSalvar.Enabled = False
            btnAlterar.Enabled = False
            btnExcluir.Enabled = False
            btnCancelar.Enabled = False

            Call DesabilitarCampos()
            Call Limpar()
            Call Listar()
        Else
            MsgBox("Selecione um registro para alterar!!", 48, "Alterar Registro")
        End If

    End Sub

    Private Sub btnExcluir_Click(sender As Object, e As EventArgs) Handles btnExcluir.Click
        ' The delete matches the code of the row picked in the grid, not the code in the box.
        If txtCodigo.Text <> "" Then
            ' Answering No leaves the fields, buttons and picked row as they were.
            If MessageBox.Show("Confirmar Exclusão?", "Excluir Registro", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Try
                    Call abrir()
                    Dim consulta As String = "DELETE FROM clientes WHERE ID_FISICO = ? "
                    Dim cmd As New OleDbCommand(consulta, con)
                    cmd.Parameters.AddWithValue("@ID_FISICO", codigoSelecionado)
                    cmd.ExecuteNonQuery()
                    MsgBox("Dados Excluídos com Sucesso!!")
                Catch erro As Exception
                    MsgBox("Erro ao Excluir!! " & erro.Message)
                End Try
                btnSalvar.Enabled = False
                btnAlterar.Enabled = False
                btnExcluir.Enabled = False
                txtCodigo.Text = ""

                Call DesabilitarCampos()
                Call Limpar()
                Call Listar()

            Else

            End If
        Else
            MsgBox("Selecione um registro para excluir!!", 48, "Excluir Registro")
        End If
    End Sub

    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click

        ' Only the first checked option with a non-empty search text runs; with no option checked
        ' or an empty box, the user is asked to fill the field.
        If rdbCodigo.Checked = True And txtCodigoBusca.Text <> "" Then
            Try
                Call abrir()
                Dim DT As New DataTable
                ' Searching by code still filters on 'Ativo', so an inactive client is not found
                ' even with its exact code.
                Dim consulta As String = "SELECT * FROM clientes WHERE ID_FISICO = ? AND SITUACAO = 'Ativo' ORDER BY RAZAO_SOCIAL ASC"
                Dim DA As New OleDbDataAdapter(consulta, con)
                DA.SelectCommand.Parameters.AddWithValue("@ID_FISICO", txtCodigoBusca.Text)
                DA.Fill(DT)
                dgvDados.DataSource = DT
                Call FormatarDG()
                Call ContarLinhas()
            Catch erro As Exception
                MsgBox("Erro ao Listar!! " & erro.Message)
            End Try

        ElseIf rdbRazaoNome.Checked = True And txtCodigoBusca.Text <> "" Then

            Try
                Call abrir()
                Dim DT As New DataTable
                ' AND binds tighter than OR, so each side keeps its own 'Ativo' test. The %
                ' appended below turns both tests into prefix matches: typing SIL becomes SIL% and
                ' finds names that start with SIL.
                Dim consulta As String = "SELECT * FROM clientes WHERE RAZAO_SOCIAL LIKE ? AND SITUACAO = 'Ativo' OR NOME LIKE ? AND SITUACAO = 'Ativo' ORDER BY RAZAO_SOCIAL ASC"
                Dim DA As New OleDbDataAdapter(consulta, con)
                DA.SelectCommand.Parameters.AddWithValue("@RAZAO_SOCIAL", txtCodigoBusca.Text & "%")
                DA.SelectCommand.Parameters.AddWithValue("@NOME", txtCodigoBusca.Text & "%")
                DA.Fill(DT)
                dgvDados.DataSource = DT
                Call FormatarDG()
                Call ContarLinhas()
            Catch erro As Exception
                MsgBox("Erro ao Listar!! " & erro.Message)
            End Try

        ElseIf rdbCpfCnpj.Checked = True And txtCodigoBusca.Text <> "" Then
            Try
                Call abrir()
                Dim DT As New DataTable
                ' Both tests are exact equality, so the search text must match the stored document
                ' value character for character.
                Dim consulta As String = "SELECT * FROM clientes WHERE CPF = ? AND SITUACAO = 'Ativo' OR CNPJ = ? AND SITUACAO = 'Ativo' ORDER BY RAZAO_SOCIAL ASC"
                Dim DA As New OleDbDataAdapter(consulta, con)
                DA.SelectCommand.Parameters.AddWithValue("@CPF", txtCodigoBusca.Text)
                DA.SelectCommand.Parameters.AddWithValue("@CNPJ", txtCodigoBusca.Text)
                DA.Fill(DT)
                dgvDados.DataSource = DT
                Call FormatarDG()
                Call ContarLinhas()
            Catch erro As Exception
                MsgBox("Erro ao Listar!! " & erro.Message)
            End Try
        Else
            MsgBox("Preencha o campo!!", 48, "Listagem de Clientes")
            txtCodigoBusca.Select()
        End If

    End Sub

    ''' <summary>
    ''' Changing the search option resets the form to browse mode. CheckedChanged also fires on the
    ''' option being unchecked, and all three handlers do the same reset, so switching options runs
    ''' it twice.
    ''' </summary>
    Private Sub rdbCodigo_CheckedChanged(sender As Object, e As EventArgs) Handles rdbCodigo.CheckedChanged
        Call Limpar()
        Call DesabilitarCampos()
        btnSalvar.Enabled = False
        btnAlterar.Enabled = False
        btnExcluir.Enabled = False
        txtCodigoBusca.Enabled = True
        txtCodigoBusca.Select()

    End Sub

    Private Sub rdbRazaoNome_CheckedChanged(sender As Object, e As EventArgs) Handles rdbRazaoNome.CheckedChanged
        Call Limpar()
        Call DesabilitarCampos()
        btnSalvar.Enabled = False
        btnAlterar.Enabled = False
        btnExcluir.Enabled = False
        txtCodigoBusca.Enabled = True
        txtCodigoBusca.Select()
    End Sub

    Private Sub rdbCpfCnpj_CheckedChanged(sender As Object, e As EventArgs) Handles rdbCpfCnpj.CheckedChanged
        Call Limpar()
        Call DesabilitarCampos()
        btnSalvar.Enabled = False
        btnAlterar.Enabled = False
        btnExcluir.Enabled = False
        txtCodigoBusca.Enabled = True
        txtCodigoBusca.Select()
    End Sub

    ''' <summary>
    ''' Reloads the full active list, which also drops any search filter, and locks the fields.
    ''' </summary>
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Call Limpar()
        Call Listar()
        Call DesabilitarCampos()
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False
    End Sub

    Private Sub ToolStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' Each click opens a new, non-modal instance.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Dim sobre As New frmSobre
        sobre.Show()
    End Sub

    ''' <summary>
    ''' Unlike Cancelar, this does not lock the fields or change any button.
    ''' </summary>
    Private Sub btnLimpar_Click(sender As Object, e As EventArgs) Handles btnLimpar.Click
        Call Limpar()
        Call Listar()
    End Sub

    Private Sub SairToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SairToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub cbSituacao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSituacao.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Each click opens a new, non-modal visits form.
    ''' </summary>
    Private Sub CálculoDeVisitasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CálculoDeVisitasToolStripMenuItem.Click
        Dim calcVisitas As New frmCalcVisitas
        calcVisitas.Show()
    End Sub
End Class

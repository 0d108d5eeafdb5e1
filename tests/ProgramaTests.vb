''' <summary>
''' Runs the program through its entry point and checks its menu actions: startup and exit, the
''' visit calculator and the About window. Forms the program opens are found with Aberta, and
''' handlers that may show message boxes run inside Responder.
''' </summary>
Public Class ProgramaTests
    Inherits Tela

    <Fact>
    Public Sub ProgramaAbreAJanelaPrincipalESairOEncerra()
        Dim titulo As String = Nothing
        ' Main blocks in the message loop, so this timer on that loop waits for the main form to
        ' be visible, records its title and clicks Sair; Main returns only if Sair ends the
        ' program.
        Dim relogio As New Timer With {.Interval = 50}
        AddHandler relogio.Tick,
            Sub()
                Dim principal = Aberta(Of frmPrincipal)()
                If principal IsNot Nothing AndAlso principal.Visible Then
                    relogio.Stop()
                    titulo = principal.Text
                    principal.SairToolStripMenuItem.PerformClick()
                End If
            End Sub
        relogio.Start()
        Global.ListagemClientes.My.MyApplication.Main({})
        relogio.Dispose()
        Assert.Equal("Listagem de Clientes", titulo)
        Assert.Empty(Application.OpenForms)
    End Sub

    <Fact>
    Public Sub CalculoDeVisitasSomaIdaEVoltaPorKmMaisAVisita()
        Dim principal = Abrir()
        principal.CálculoDeVisitasToolStripMenuItem.PerformClick()
        Dim calc = Aberta(Of frmCalcVisitas)()
        calc.txtDistanciaPercorrida.Text = "10"
        calc.txtValorKm.Text = "1.5"
        ' Moving ActiveControl off the input boxes is what fills the distance total, and 10 km
        ' there and back gives 20.
        calc.ActiveControl = calc.txtValorVisita
        calc.txtValorVisita.Text = "50"
        calc.ActiveControl = calc.btnCalcular
        Assert.Equal("20", calc.txtTotalDistancia.Text)
        Assert.Empty(Responder(AddressOf calc.btnCalcular.PerformClick))
        ' 20 km at 1.5 is 30, and adding the visit's 50 gives 80.
        Assert.Equal(80D, CDec(calc.txtTotalOrcamento.Text))

        calc.txtTotalOrcamento.Text = ""
        calc.txtValorKm.Text = ""
        Assert.Equal({"Preencha os campos"}, Responder(AddressOf calc.btnCalcular.PerformClick))
        ' Text that is not a number is refused like an empty box, and the budget stays empty.
        calc.txtValorKm.Text = "abc"
        Assert.Equal({"Preencha os campos"}, Responder(AddressOf calc.btnCalcular.PerformClick))
        Assert.Equal("", calc.txtTotalOrcamento.Text)

        calc.txtDistanciaPercorrida.Text = "dez"
        calc.ActiveControl = calc.txtValorVisita
        ' With a non-numeric distance, moving the focus on leaves the distance total empty.
        calc.ActiveControl = calc.btnCalcular
        Assert.Equal("", calc.txtTotalDistancia.Text)

        calc.btnSair.PerformClick()
        Assert.Null(Aberta(Of frmCalcVisitas)())
    End Sub

    <Fact>
    Public Sub SobreAbreAJanelaDoPrograma()
        Dim principal = Abrir()
        principal.ToolStripButton1.PerformClick()
        Dim sobre = Aberta(Of frmSobre)()
        Assert.Equal("Sobre", sobre.Text)
        Assert.Equal("ListagemClientes", sobre.lblTitulo.Text)
        sobre.btnOk.PerformClick()
        Assert.Null(Aberta(Of frmSobre)())
    End Sub
End Class

''' <summary>
''' Works out a visit quote: the one-way distance is doubled for the round trip, multiplied by the
''' per-km rate, and the visit fee is added. Leaving the visit-fee box previews the doubled
''' distance. The Calculate button checks all three inputs before writing the total.
''' </summary>
Public Class frmCalcVisitas

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    Private Sub txtValorVisita_Leave(sender As Object, e As EventArgs) Handles txtValorVisita.Leave
        Dim totaldistancia As Decimal
        If IsNumeric(txtDistanciaPercorrida.Text) Then
            ' The distance is doubled for the round trip, so 15 km becomes 30 km.
            totaldistancia = CDec(txtDistanciaPercorrida.Text) * 2

            txtTotalDistancia.Text = totaldistancia
        Else
            txtTotalDistancia.Text = ""
        End If
    End Sub

    Private Sub btnCalcular_Click(sender As Object, e As EventArgs) Handles btnCalcular.Click

        ' Any empty or non-numeric box skips the calculation and shows the prompt instead.
        If IsNumeric(txtDistanciaPercorrida.Text) And IsNumeric(txtValorKm.Text) And IsNumeric(txtValorVisita.Text) Then


            Dim DISTANCIA As Decimal = txtDistanciaPercorrida.Text
            Dim VLRKM As Decimal = txtValorKm.Text
            Dim VLRVISITA As Decimal = txtValorVisita.Text
            Dim TOTALDISTANCIA As Decimal = DISTANCIA * 2
            ' For example, 15 km at 1.50 per km with an 80 fee gives 1.50 × 30 + 80 = 125.
            Dim TOTALORCAMENTO As Decimal = (VLRKM * TOTALDISTANCIA) + VLRVISITA

            txtTotalOrcamento.Text = TOTALORCAMENTO


        Else
            MessageBox.Show("Preencha os campos", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Focus returns to the distance box so the user can refill the inputs from the first
            ' one.
            Me.txtDistanciaPercorrida.Select()
        End If


    End Sub


End Class

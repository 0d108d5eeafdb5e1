<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalcVisitas
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Você pode modificá-lo usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalcVisitas))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDistanciaPercorrida = New System.Windows.Forms.TextBox()
        Me.txtValorKm = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtValorVisita = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTotalDistancia = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnCalcular = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.txtTotalOrcamento = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(37, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Distância percorrida em KM:"
        '
        'txtDistanciaPercorrida
        '
        Me.txtDistanciaPercorrida.Location = New System.Drawing.Point(183, 31)
        Me.txtDistanciaPercorrida.Name = "txtDistanciaPercorrida"
        Me.txtDistanciaPercorrida.Size = New System.Drawing.Size(100, 20)
        Me.txtDistanciaPercorrida.TabIndex = 1
        '
        'txtValorKm
        '
        Me.txtValorKm.Location = New System.Drawing.Point(183, 66)
        Me.txtValorKm.Name = "txtValorKm"
        Me.txtValorKm.Size = New System.Drawing.Size(100, 20)
        Me.txtValorKm.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(106, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Valor por KM:"
        '
        'txtValorVisita
        '
        Me.txtValorVisita.Location = New System.Drawing.Point(183, 100)
        Me.txtValorVisita.Name = "txtValorVisita"
        Me.txtValorVisita.Size = New System.Drawing.Size(100, 20)
        Me.txtValorVisita.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(101, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Valor da visita:"
        '
        'txtTotalDistancia
        '
        Me.txtTotalDistancia.Location = New System.Drawing.Point(183, 135)
        Me.txtTotalDistancia.Name = "txtTotalDistancia"
        Me.txtTotalDistancia.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalDistancia.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 138)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(165, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Total distância percorrida em KM:"
        '
        'btnCalcular
        '
        Me.btnCalcular.Location = New System.Drawing.Point(53, 227)
        Me.btnCalcular.Name = "btnCalcular"
        Me.btnCalcular.Size = New System.Drawing.Size(75, 23)
        Me.btnCalcular.TabIndex = 8
        Me.btnCalcular.Text = "&Calcular"
        Me.btnCalcular.UseVisualStyleBackColor = True
        '
        'btnSair
        '
        Me.btnSair.Location = New System.Drawing.Point(208, 227)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(75, 23)
        Me.btnSair.TabIndex = 9
        Me.btnSair.Text = "&Sair"
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'txtTotalOrcamento
        '
        Me.txtTotalOrcamento.Location = New System.Drawing.Point(183, 171)
        Me.txtTotalOrcamento.Name = "txtTotalOrcamento"
        Me.txtTotalOrcamento.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalOrcamento.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(50, 174)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(127, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Valor total do Orçamento:"
        '
        'frmCalcVisitas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(299, 269)
        Me.Controls.Add(Me.txtTotalOrcamento)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.btnCalcular)
        Me.Controls.Add(Me.txtTotalDistancia)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtValorVisita)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtValorKm)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDistanciaPercorrida)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmCalcVisitas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cálculo de Visita"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtDistanciaPercorrida As TextBox
    Friend WithEvents txtValorKm As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtValorVisita As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtTotalDistancia As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents btnCalcular As Button
    Friend WithEvents btnSair As Button
    Friend WithEvents txtTotalOrcamento As TextBox
    Friend WithEvents Label5 As Label
End Class

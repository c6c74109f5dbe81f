Imports Controles
Imports Xunit

Public Class ControlesTests

    ''' <summary>A TxtExpress whose keys go through the control's own KeyPress path.</summary>
    Private Class TxtTecleado
        Inherits TxtExpress

        ''' <summary>
        ''' Calls the protected OnKeyPress directly, so the control's own key filter runs without a
        ''' window or keyboard; True means the control left the key unhandled, that is, let it
        ''' through.
        ''' </summary>
        Public Function Teclear(c As Char) As Boolean
            Dim e As New KeyPressEventArgs(c)
            OnKeyPress(e)
            Return Not e.Handled
        End Function
    End Class

    ''' <summary>
    ''' Adds one required and one optional TxtExpress, both empty; only the required one is handed
    ''' back, so tests can fill it and measure against it.
    ''' </summary>
    Private Shared Function FormaConCampos(ByRef requerido As TxtExpress) As Form
        Dim forma As New Form
        requerido = New TxtExpress With {.Name = "txtCodigo", .Obligatorio = True}
        forma.Controls.Add(requerido)
        forma.Controls.Add(New TxtExpress With {.Name = "txtNota", .Obligatorio = False})
        Return forma
    End Function

    <Fact>
    Public Sub Valida_CampoObligatorioVacio_Devuelve1YLoMarcaConX()
        Dim campo As TxtExpress = Nothing
        Using forma = FormaConCampos(campo)
            ' Only the required box counts, so Valida gives 1 and leaves a single X label; the
            ' empty optional box adds nothing.
            Assert.Equal(1, New clsValidaObligatorio().Valida(forma))
            Dim marcas = forma.Controls.OfType(Of Label).Where(Function(l) l.Text = "X").ToList
            Assert.Single(marcas)
            ' The mark sits 2 pixels right of the field's right edge.
            Assert.Equal(campo.Right + 2, marcas(0).Left)
        End Using
    End Sub

    <Fact>
    Public Sub Valida_CampoLleno_Devuelve0YQuitaLaMarca()
        Dim campo As TxtExpress = Nothing
        Using forma = FormaConCampos(campo)
            Dim validador As New clsValidaObligatorio
            validador.Valida(forma)
            campo.Text = "01"
            ' The same validator, called again after the field gets text, must return 0 and take
            ' its earlier X label off the form.
            Assert.Equal(0, validador.Valida(forma))
            Assert.Empty(forma.Controls.OfType(Of Label))
        End Using
    End Sub

    <Fact>
    Public Sub TxtExpressNumerico_RechazaLetraYAceptaDigito()
        Using txt As New TxtTecleado With {.Tipo = TxtExpress.EnumTipo.Decimales}
            ' With Tipo Decimales a letter is marked handled and a digit passes.
            Assert.False(txt.Teclear("a"c))
            Assert.True(txt.Teclear("7"c))
        End Using
    End Sub

    <Fact>
    Public Sub LookUpEdit_MuestraElTextoDelValorYAvisaElCambio()
        Dim tabla As New DataTable
        tabla.Columns.Add("DOC_CODIGO")
        tabla.Columns.Add("DOC_NOMBRE")
        tabla.Rows.Add("FT", "Factura")
        tabla.Rows.Add("BV", "Boleta")
        Using cbo As New DevExpress.XtraEditors.LookUpEdit
            cbo.Properties.DisplayMember = "DOC_NOMBRE"
            cbo.Properties.ValueMember = "DOC_CODIGO"
            ' EditValue is set before DataSource, so the display text must be looked up once the
            ' rows arrive: BV gives Boleta.
            cbo.EditValue = "BV"
            cbo.Properties.DataSource = tabla
            Assert.Equal("Boleta", cbo.Text)
            Dim avisos = 0
            AddHandler cbo.EditValueChanged, Sub() avisos += 1
            ' Choosing row 0 sets the value to FT and raises EditValueChanged once.
            cbo.ItemIndex = 0
            Assert.Equal("FT", cbo.EditValue)
            Assert.Equal(1, avisos)
        End Using
    End Sub
End Class

' Loads the extra production details of one inventory product into this form and lets the user
' pick its paper type from a search dialog. LoadDatos builds a query from the current company code
' and the code typed in txtCodigo, reads the matching INV_INVENTARIO row and copies its columns
' into the form's option group, check boxes and text boxes. The paper-type button handler fills
' txtCodTipoPapel and txtNomTipoPapel, the same two boxes LoadDatos fills from INV_CODPAPEL and
' INV_NOMPAPEL, so either can set them.
Imports Cdatos
Imports clsOtros.ClassOtros

Partial Class frmAddProductosInformacion
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub LoadDatos()
        Dim Ds As New DataSet
        Dim strSQL As String
        Try
            ' Apostrophes in the typed code are doubled so they stay inside the SQL literal, for
            ' example O'B becomes O''B; txtCodigo must already hold the product code before this
            ' runs.
            strSQL = "SELECT * FROM INV_INVENTARIO WHERE " & _
            "CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND " & _
            "INV_CODIGO='" & Replace(txtCodigo.Text.Trim, "'", "''") & "'"

            Ds = New DataSet
            ' Only the first table of the returned DataSet is read below.
            Ds = objCdatos.Consultar(strSQL, 4)
            ' The form is filled only when exactly one row matches; with zero or several rows
            ' every control keeps its current value and no message is shown.
            If Ds.Tables(0).Rows.Count = 1 Then
                '--nivel de inspeccion
                If NZ(Ds.Tables(0).Rows(0)("INV_INSPECCIONR"), 0) = 1 Then opcNivelInspeccion.SelectedIndex = 0
                ' The three inspection flags are tested in order and each can overwrite the
                ' previous choice, so if INV_INSPECCIONR and INV_INSPECCIONN are both 1 the final
                ' index is 2; if none equals 1 the selection is left as it was.
                If NZ(Ds.Tables(0).Rows(0)("INV_INSPECCIONI"), 0) = 1 Then opcNivelInspeccion.SelectedIndex = 1
                If NZ(Ds.Tables(0).Rows(0)("INV_INSPECCIONN"), 0) = 1 Then opcNivelInspeccion.SelectedIndex = 2

                txtCantidadColores.Text = NSV(Ds.Tables(0).Rows(0)("INV_CANTCOLORES"), "")
                ' The numeric column value is assigned straight to CheckState, which relies on
                ' loose conversion: 0 gives Unchecked, 1 Checked and 2 Indeterminate.
                chkNegroTira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_NEGROTIRA"), 0)
                chkNegroRetira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_NEGRORETIRA"), 0)
                chkAmarilloTira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_AMARILLOTIRA"), 0)
                chkAmarilloRetira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_AMARILLORETIRA"), 0)
                chkCyanTira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_CYANTIRA"), 0)
                chkCyanRetira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_CYANRETIRA"), 0)
                chkMagentaTira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_MAGENTATIRA"), 0)
                chkMagentaRetira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_MAGENTARETIRA"), 0)
                '--otros colores
                txtColor1.Text = NSV(Ds.Tables(0).Rows(0)("INV_NOMCOLOR1"), "")
                chkColor1Tira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_COLOR1TIRA"), 0)
                chkColor1Retira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_COLOR1RETIRA"), 0)

                txtColor2.Text = NSV(Ds.Tables(0).Rows(0)("INV_NOMCOLOR2"), "")
                '--cantidad de placas
                txtCantidadPlacas.Text = NSV(Ds.Tables(0).Rows(0)("INV_CANTPLACAS"), "")
                txtGtoSolicitado.Text = NSV(Ds.Tables(0).Rows(0)("INV_GTOSOLICITADO"), "")
                txtGtoUtilizado.Text = NSV(Ds.Tables(0).Rows(0)("INV_GTOUTILIZADO"), "")
                txtSormzSolicitado.Text = NSV(Ds.Tables(0).Rows(0)("INV_SORMZSOLICITADO"), "")
                txtSormzUtilizado.Text = NSV(Ds.Tables(0).Rows(0)("INV_SORMZUTILIZADO"), "")
                '--Barnices
                chkBarnizoffsetTira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_BOTIRA"), 0)
                chkBarnizoffsetRetira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_BORETIRA"), 0)
                chkBarnizUvTira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_BUVTIRA"), 0)
                chkBarnizUvRetira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_BUVRETIRA"), 0)
                chkBarnizSectorizadoTira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_BUVSTIRA"), 0)
                chkBarnizSectorizadoRetira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_BUVSRETIRA"), 0)
                chkHotStampingTira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_HSTIRA"), 0)
                chkHotStampingRetira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_HSRETIRA"), 0)
                chkPlastificadoTira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_PLASTIRA"), 0)
                chkPlastificadoRetira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_PLASRETIRA"), 0)
                chkContraplacadoTira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_CONTRATIRA"), 0)
                chkContraplacadoRetira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_CONTRARETIRA"), 0)
                chkTroqueladoTira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_TROTIRA"), 0)
                chkTroqueladoRetira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_TRORETIRA"), 0)
                chkPegadoTira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_PEGTIRA"), 0)
                chkPegadoRetira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_PEGRETIRA"), 0)
                chkDobladoTira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_DOBTIRA"), 0)
                chkDobladoRetira.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_DOBRETIRA"), 0)
                txtEncuadernacion.Text = NSV(Ds.Tables(0).Rows(0)("INV_ENCUADERNADO"), "")
                '--Certificado de calidad
                chkCertificadoCalidad.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_CCALIDAD"), 0)
                chkDireccionFibra.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_DIRECCIONFIBRA"), 0)
                ' Dimension and count fields take the NZ result turned into text, unlike the name
                ' fields above, which use NSV with an empty-string second argument.
                txtTamanoFinal_L.Text = NZ(Ds.Tables(0).Rows(0)("INV_LARGOFINAL"), 0)
                txtTamanoFinal_A.Text = NZ(Ds.Tables(0).Rows(0)("INV_ANCHOFINAL"), 0)
                txtTamanoFinal_AL.Text = NZ(Ds.Tables(0).Rows(0)("INV_ALTOFINAL"), 0)
                txtPano.Text = NZ(Ds.Tables(0).Rows(0)("INV_PANO"), 0)
                txtNroDivisiones.Text = NZ(Ds.Tables(0).Rows(0)("INV_DIVISIONES"), 0)
                txtPliegoLargo.Text = NZ(Ds.Tables(0).Rows(0)("INV_TRAZOLARGO"), 0)
                txtPliegoAncho.Text = NZ(Ds.Tables(0).Rows(0)("INV_TRAZOANCHO"), 0)
                txtUnidadesxPaquete.Text = NZ(Ds.Tables(0).Rows(0)("INV_UNIDADXPAQ"), 0)
                chkCarpetadeColor.CheckState = NZ(Ds.Tables(0).Rows(0)("INV_CARPETACOLOR"), 0)
                txtCodTipoPapel.Text = NSV(Ds.Tables(0).Rows(0)("INV_CODPAPEL"), "")
                txtNomTipoPapel.Text = NSV(Ds.Tables(0).Rows(0)("INV_NOMPAPEL"), "")
                txtPliegoxHoja.Text = NZ(Ds.Tables(0).Rows(0)("INV_PLIEGOSXHOJA"), 0)
                txtImpPliegoLargo.Text = NZ(Ds.Tables(0).Rows(0)("INV_IMPPLIEGOLARGO"), 0)
                txtImpPliegoAncho.Text = NZ(Ds.Tables(0).Rows(0)("INV_IMPPLIEGOANCHO"), 0)
            End If
        Catch ex As Exception
            ' Any failure, such as a missing column or a query error, only shows the message;
            ' controls assigned before the error keep their new values.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Although named after txtTipoPapel, this handler is wired to the button of txtCodTipoPapel.
    ''' </summary>
    Private Sub txtTipoPapel_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtCodTipoPapel.ButtonClick
        Dim f As New clsFind.frmBusqueda

        f.m_Tablas = "VIS_CONSUL_UNIMEDIDA"
        ' The search only lists rows of the current company.
        f.m_Condicion = "CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
        ' Column order matters: the returned values are read by position, so Codigo must stay
        ' first and Descripcion second.
        f.m_Columnas = "INV_CODIGO AS Codigo,INV_NOMBRE AS Descripcion,UNI_NOMBRE AS Unidad," & _
        "INV_PRECIO AS Precio, INV_DISPONIBLE AS Stock"
        f.ShowDialog()
        ' When the dialog is cancelled both paper boxes keep their previous contents.
        If Not f.Cancelo Then
            ' Index 0 is the selected Codigo and index 1 its Descripcion, matching the order in
            ' m_Columnas.
            txtCodTipoPapel.Text = f.ObtenerValorRetorno()(0)
            txtNomTipoPapel.Text = f.ObtenerValorRetorno()(1)
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' after its return values have been read.
        f.Dispose()
    End Sub
End Class

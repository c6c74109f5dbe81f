' Saves the production and finishing details of an inventory product when the save button is
' clicked. The handler turns the inspection-level choice into three flags and builds two UPDATE
' statements from the check boxes and text fields. It then queries the table for the product code
' to choose between updating and inserting. Mandatory-field validation runs before any write. On
' the update path both statements must succeed before the success message is shown, and every
' numeric field passes through ValorNumerico so the SQL gets invariant-culture numbers.
Imports Cdatos.clsAltasBajas
Imports Cdatos.ClassDatos
Partial Public Class frmAddProductosInformacion
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim strSqlU As String
        Dim strSqlU1 As String
        Dim strSqlIns As String
        Dim strSQLData As String
        Dim Band As Integer = 0
        Dim IniR, IniI, IniN As Double
        Dim DsGuarda As New DataSet
        IniR = 0
        IniI = 0
        IniN = 0

        ' Exactly one of the three flags is set to 1 for indexes 0 to 2. Any other index, such as
        ' -1 when nothing is selected, leaves all three at 0.
        Select Case opcNivelInspeccion.SelectedIndex
            Case 0
                IniR = 1
                IniI = 0
                IniN = 0
            Case 1
                IniR = 0
                IniI = 1
                IniN = 0
            Case 2
                IniR = 0
                IniI = 0
                IniN = 1
        End Select

        ' The Try opens before the SQL is built. A non-numeric entry that makes ValorNumerico
        ' throw therefore lands in the Catch, and nothing is written.
        Try

        ' Each check box's CheckState is concatenated as its numeric value, so unchecked writes 0,
        ' checked 1 and indeterminate 2. Free text has single quotes doubled so it stays inside
        ' its SQL literal; for example, Rojo 'A' is written as Rojo ''A''.
        strSqlU = "UPDATE INV_INVENTARIO SET " & _
                "INV_INSPECCIONR=" & IniR & "," & _
                "INV_INSPECCIONI=" & IniI & "," & _
                "INV_INSPECCIONN=" & IniN & "," & _
                "INV_CANTCOLORES=" & ValorNumerico(txtCantidadColores.Text.Trim) & "," & _
                "INV_NEGROTIRA=" & chkNegroTira.CheckState & "," & _
                "INV_NEGRORETIRA=" & chkNegroRetira.CheckState & "," & _
                "INV_AMARILLOTIRA=" & chkAmarilloTira.CheckState & "," & _
                "INV_AMARILLORETIRA=" & chkAmarilloRetira.CheckState & "," & _
                "INV_CYANTIRA=" & chkCyanTira.CheckState & "," & _
                "INV_CYANRETIRA=" & chkCyanRetira.CheckState & "," & _
                "INV_MAGENTATIRA=" & chkMagentaTira.CheckState & "," & _
                "INV_MAGENTARETIRA=" & chkMagentaRetira.CheckState & "," & _
                "INV_NOMCOLOR1='" & txtColor1.Text.Trim.Replace("'", "''") & "'," & _
                "INV_COLOR1TIRA=" & chkColor1Tira.CheckState & "," & _
                "INV_COLOR1RETIRA=" & chkColor1Retira.CheckState & "," & _
                "INV_NOMCOLOR2='" & txtColor2.Text.Trim.Replace("'", "''") & "'," & _
                "INV_CANTPLACAS=" & ValorNumerico(txtCantidadPlacas.Text.Trim) & "," & _
                "INV_GTOSOLICITADO=" & ValorNumerico(txtGtoSolicitado.Text.Trim) & "," & _
                "INV_GTOUTILIZADO=" & ValorNumerico(txtGtoUtilizado.Text.Trim) & "," & _
                "INV_SORMZSOLICITADO=" & ValorNumerico(txtSormzSolicitado.Text.Trim) & "," & _
                "INV_SORMZUTILIZADO=" & ValorNumerico(txtSormzUtilizado.Text.Trim) & "," & _
                 "INV_BOTIRA=" & chkBarnizoffsetTira.CheckState & "," & _
                "INV_BORETIRA=" & chkBarnizoffsetRetira.CheckState & "," & _
                "INV_BUVTIRA=" & chkBarnizUvTira.CheckState & "," & _
                "INV_BUVRETIRA=" & chkBarnizUvRetira.CheckState & "," & _
                "INV_BUVSTIRA=" & chkBarnizSectorizadoTira.CheckState & "," & _
                "INV_BUVSRETIRA=" & chkBarnizSectorizadoRetira.CheckState & "," & _
                "INV_HSTIRA=" & chkHotStampingTira.CheckState & "," & _
                "INV_HSRETIRA=" & chkHotStampingRetira.CheckState & "," & _
                "INV_PLASTIRA=" & chkPlastificadoTira.CheckState & "," & _
                "INV_PLASRETIRA=" & chkPlastificadoRetira.CheckState & "," & _
                "INV_CONTRATIRA=" & chkContraplacadoTira.CheckState & "," & _
                "INV_CONTRARETIRA=" & chkContraplacadoRetira.CheckState & "," & _
                "INV_TROTIRA=" & chkTroqueladoTira.CheckState & "," & _
                "INV_TRORETIRA=" & chkTroqueladoRetira.CheckState & "," & _
                "USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & ClassOtros.m_ConeccionNet.CodigoUsuario & "' WHERE CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "' AND INV_CODIGO='" & txtCodigo.Text.Trim.Replace("'", "''") & "'"

        ' A second statement on the same row covers folding, binding, sizes and paper. It repeats
        ' the audit columns and the WHERE clause, so each statement stands on its own.
        strSqlU1 = "UPDATE INV_INVENTARIO SET " & _
                    "INV_PEGTIRA=" & chkPegadoTira.CheckState & "," & _
                    "INV_PEGRETIRA=" & chkPegadoRetira.CheckState & "," & _
                    "INV_DOBTIRA=" & chkDobladoTira.CheckState & "," & _
                    "INV_DOBRETIRA=" & chkDobladoRetira.CheckState & "," & _
                    "INV_ENCUADERNADO='" & txtEncuadernacion.Text.Trim.Replace("'", "''") & "'," & _
                    "INV_CCALIDAD=" & chkCertificadoCalidad.CheckState & "," & _
                    "INV_DIRECCIONFIBRA=" & chkDireccionFibra.CheckState & "," & _
                    "INV_PANO=" & ValorNumerico(txtPano.Text.Trim) & "," & _
                    "INV_DIVISIONES=" & ValorNumerico(txtNroDivisiones.Text.Trim) & "," & _
                    "INV_LARGOFINAL=" & ValorNumerico(txtTamanoFinal_L.Text.Trim) & "," & _
                    "INV_ANCHOFINAL=" & ValorNumerico(txtTamanoFinal_A.Text.Trim) & "," & _
                    "INV_ALTOFINAL=" & ValorNumerico(txtTamanoFinal_AL.Text.Trim) & "," & _
                    "INV_TRAZOLARGO=" & ValorNumerico(txtPliegoLargo.Text.Trim) & "," & _
                    "INV_TRAZOANCHO=" & ValorNumerico(txtPliegoAncho.Text.Trim) & "," & _
                    "INV_UNIDADXPAQ=" & ValorNumerico(txtUnidadesxPaquete.Text.Trim) & "," & _
                    "INV_CARPETACOLOR=" & chkCarpetadeColor.CheckState & "," & _
                    "INV_CODPAPEL='" & Replace(txtCodTipoPapel.EditValue & "", "'", "''") & "'," & _
                    "INV_NOMPAPEL='" & Replace(txtNomTipoPapel.Text, "'", "''") & "'," & _
                    "INV_PLIEGOSXHOJA=" & ValorNumerico(txtPliegoxHoja.Text) & "," & _
                    "INV_IMPPLIEGOLARGO=" & ValorNumerico(txtImpPliegoLargo.Text) & "," & _
                    "INV_IMPPLIEGOANCHO=" & ValorNumerico(txtImpPliegoAncho.Text) & "," & _
                    "USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & ClassOtros.m_ConeccionNet.CodigoUsuario & "' WHERE CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "' AND INV_CODIGO='" & txtCodigo.Text.Trim.Replace("'", "''") & "'"

        strSqlIns = ""

        ' Looks up the product by company code and product code. The number of rows returned
        ' decides between the update branch and the insert branch.
        strSQLData = "SELECT INV_CODIGO FROM INV_INVENTARIO WHERE CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "' AND INV_CODIGO='" & txtCodigo.Text.Trim.Replace("'", "''") & "'"

            DsGuarda = objCdatos.Consultar(strSQLData, 4)
            ' Exactly one matching row means the product exists and is updated. Any other count,
            ' including zero, goes to the insert branch.
            If DsGuarda.Tables(0).Rows.Count = 1 Then
                ' A return value of 1 from Valida is treated as a failed check. The user is told
                ' to check the fields marked with X, and no statement runs.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else

                    If objCdatos.Actualizar(strSqlU, 4) = 1 Then
                        ' The second statement must also report 1 for the success message to be
                        ' shown.
                        If objCdatos.Actualizar(strSqlU1, 4) = 1 Then
                            Msgx.Mensaje("Registro Actualizado Exitosamente")
                            OBJ.LIMPIA(Me)
                        Else
                            Msgx.Mensaje("Error al Actualizar el Registro")
                            Exit Sub
                        End If
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If
            Else
                ' On this branch a failed validation returns without showing any message.
                If ValidaObligatorio.Valida(Me) = 1 Then

                    Exit Sub
                Else
                    If objCdatos.Guardar(strSqlIns, 4) = 1 Then
                        Msgx.Mensaje("Registro Guardado Exitosamente")
                        OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Guardar el Registro")
                        Exit Sub
                    End If
                End If
            End If
            ' This line is reached only after a confirmed save, because every failure path leaves
            ' the sub first. The form is then disposed.
            Dispose()
        Catch ex As Exception
            ' Any exception from parsing, querying or updating is shown in a plain message box.
            ' Dispose is skipped, so the form stays open.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Turns field text into a SQL numeric literal. The text goes through NZ with 0 as the
    ''' fallback, is parsed by Convert.ToDecimal under the current culture, and is then written with
    ''' the invariant culture so the decimal separator is always a period. For example, "12,5" under
    ''' a culture with a comma decimal separator becomes 12.5 and is written as "12.5". Text that is
    ''' not a number throws a FormatException.
    ''' </summary>
    Private Function ValorNumerico(ByVal texto As String) As String
        Return Convert.ToDecimal(NZ(texto, 0)).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function
End Class

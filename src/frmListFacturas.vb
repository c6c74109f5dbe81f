' Lists the current company's invoices in a grid and handles adding, editing, deleting, voiding,
' printing and switching collection control on or off for the focused row. Most actions read the
' focused grid row, run parameterized Oracle statements through EjecutarComando, then call
' CargarDatos to rebuild the grid. All queries and commands share one connection field, which
' EjecutarComando opens and closes around each statement. Voiding must run AntesDeAnular before
' AnularDatos, because the inventory entry is built from detail lines that AnularDatos deletes.
' The state flag FAC_ESTADO controls which actions are allowed: editing needs "V" and deleting
' needs "A".
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OracleClient

Public Class frmListFacturas
    Dim objCdatos As New Cdatos.CDatos
    Dim objCdatos2 As New Cdatos.clsAltasBajas
    ''' <summary>
    ''' One connection built from the connection string and shared by every adapter and command in
    ''' the form; it stays closed between statements, and adapter Fill opens and closes it by itself
    ''' when it finds it closed.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion())
    ''' <summary>
    ''' Used only by AntesDeAnular, which passes it MAX+1 queries to get the next entry number and
    ''' detail consecutive.
    ''' </summary>
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Private curFileName As String
    ''' <summary>
    ''' Sets new mode "N" on the shared frmAddFacturas instance before showing it modally, and
    ''' reloads afterwards so the new invoice appears.
    ''' </summary>
    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddFacturas.m_NuevoModifica = "N"
        frmAddFacturas.Text = "Adiciona " & frmPrincipal.btnFacturas.Caption
        frmAddFacturas.ShowDialog()
        CargarDatos()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from a fresh DataSet on each call. The left joins keep invoices that have
    ''' no matching payment type or seller, leaving those names null. FAC_NUMERO is the first
    ''' selected column, and other methods rely on that when they read dr.Item(0) as the invoice
    ''' number. Rows are filtered by the current company and sorted with the highest number first.
    ''' </summary>
    Private Sub CargarDatos()
        Dim strSql As String
        Dim Adap As OracleDataAdapter
        Dim Ds As DataSet

        strSql = "SELECT A.FAC_NUMERO,A.FAC_FECHA,A.CLI_CLIENTE,A.CLI_NOMBRE,A.FAC_ORDEN_COMPRA,A.FAC_TIPOCAMBIO,A.FAC_MONEDA,A.FAC_SUBTOTAL,A.FAC_DESCUENTO,FAC_IMPUESTO,FAC_TOTAL,A.FAC_ESTADO,B.FAC_NOMBRETIPOPAGO,C.VEN_NOMBRE,A.FAC_TIPO_DOCUMENTO,A.FAC_ACCESORIOS FROM FAC_FACTURAS A LEFT JOIN TIP_TIPO_PAGO B ON A.FAC_FORMAPAGO=B.FAC_TIPOPAGO LEFT JOIN VEN_VENDEDORES C ON A.VEN_VENDEDOR=C.VEN_VENDEDOR WHERE A.CIA_CODIGO=:cia ORDER BY A.FAC_NUMERO DESC"

        Adap = New OracleDataAdapter(strSql, cnn)
        Adap.SelectCommand.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
        Ds = New DataSet
        Adap.Fill(Ds)

        grd.DataSource = Ds.Tables(0)
    End Sub
    ''' <summary>
    ''' Deletes only the header row matching both number and company; errors are shown and not
    ''' rethrown, so the caller's reload still runs.
    ''' </summary>
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Dim strSql As String
        Dim cmd As OracleCommand
        Try
            strSql = "DELETE FAC_FACTURAS WHERE FAC_NUMERO=:numero AND CIA_CODIGO=:cia"
            cmd = New OracleCommand(strSql, cnn)
            cmd.Parameters.AddWithValue("numero", strCodigo)
            cmd.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
            EjecutarComando(cmd)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmListFacturas_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmListFacturas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CargarDatos()

    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    ''' <summary>
    ''' Chooses the action by exact link caption text, so renaming a link in the designer breaks its
    ''' branch. With no focused row, dr is Nothing and the item reads throw, which the Try absorbs;
    ''' the called methods read the row again themselves. "Exportar" has no action.
    ''' </summary>
    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Dim strEstado As String = ""

        'captura de rows edeterminados
        Try
            strCodigo = dr.Item(0)
            strEstado = dr.Item("FAC_ESTADO")
        Catch ex As Exception
            strCodigo = ""
        End Try

        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddFacturas.m_NuevoModifica = "N"
                frmAddFacturas.Text = "Adiciona " & frmPrincipal.btnFacturas.Caption
                frmAddFacturas.ShowDialog()
                CargarDatos()
            Case "Editar"

                EditarFactura()

            Case "Eliminar"

                MensajeEliminar()

            Case "Imprimir"

                rptImprimir()

            Case "Exportar"

            Case "Refrescar"
                CargarDatos()
            Case "Cerrar"
                Me.Close()
        End Select
    End Sub

    Private Sub toolImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        rptImprimir()
    End Sub

    Private Sub toolEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        MensajeEliminar()

    End Sub
    ''' <summary>
    ''' Deleting is allowed only after voiding. For example, a row with FAC_ESTADO "V" gets the
    ''' message asking to void first, while a row with "A" asks for confirmation, deletes the header
    ''' and reloads. With no focused row the method returns quietly.
    ''' </summary>
    Private Sub MensajeEliminar()
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If dr Is Nothing Then Exit Sub
        If dr.Item("FAC_ESTADO").ToString = "A" Then
            If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
                EliminarDatos(dr.Item(0).ToString)
                CargarDatos()
            End If
        Else
            Msgx.Mensaje("El Registro se Encuentra Activo, se debe primero ANULAR ")
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarFactura()
    End Sub
    ''' <summary>
    ''' Document type "NV" opens report 24 directly with the invoice number. Any other type goes
    ''' through the format selection form, which receives the number in its NuevoModifica property.
    ''' With no focused row, dr.Item throws and the Catch shows the message.
    ''' </summary>
    Private Sub rptImprimir()


        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim Path As String = Application.StartupPath
        Try
            Dim frm As New frmImpReporte
            If dr.Item("FAC_TIPO_DOCUMENTO") = "NV" Then
                frm.m_NroReporte = 24
                frm.xnumero = dr.Item(0).ToString
                frm.ShowDialog()
            Else
                frmSelectFormatImp.NuevoModifica = dr.Item(0).ToString
                frmSelectFormatImp.ShowDialog()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rows already voided ("A") are ignored without a message.
    ''' </summary>
    Private Sub toolAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAnular.Click
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If dr Is Nothing Then Exit Sub
        If dr.Item("FAC_ESTADO").ToString = "A" Then Exit Sub
        If MsgBox("Esta seguro de Anular el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
            ' Must run first: it reads the header's FAC_NOAFECTAINV and the FAC_DETALLE lines, and
            ' AnularDatos deletes those lines.
            AntesDeAnular()
            AnularDatos(dr.Item(0).ToString)
            CargarDatos()
        End If
    End Sub
    ''' <summary>
    ''' Voids the invoice in three statements: delete its detail lines, keep the header with state
    ''' 'A' and cleared customer and zeroed amounts so the number stays listed, and delete the
    ''' matching receivable. Each statement is committed on its own by EjecutarComando; if one
    ''' throws, the Catch skips the rest and the earlier ones stay applied.
    ''' </summary>
    Private Sub AnularDatos(ByVal strCodigo As String)
        Dim strSql, StrSql2, StrSql3 As String
        Dim cmd3, cmd As OracleCommand
        Dim cmd2 As OracleCommand
        Dim ds As New DataSet
        Try
            strSql = "DELETE FAC_DETALLE WHERE CIA_CODIGO=:cia AND FAC_NUMERO=:numero"
            StrSql2 = "UPDATE FAC_FACTURAS SET FAC_ESTADO = 'A', CLI_CLIENTE='',CLI_NOMBRE='',FAC_ORDEN_COMPRA='',FAC_FORMAPAGO='',FAC_SUBTOTAL=0,FAC_DESCUENTO=0,FAC_IMPUESTO=0,FAC_TOTAL=0,FAC_SALDO=0 WHERE CIA_CODIGO=:cia AND FAC_NUMERO=:numero"
            ' The receivable is found by CXC_NUMERO equal to the invoice number, for the same
            ' company.
            StrSql3 = "DELETE CXC_DOCUMENTOS WHERE CIA_CODIGO=:cia AND CXC_NUMERO=:numero"

            cmd = New OracleCommand(strSql, cnn)
            cmd.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
            cmd.Parameters.AddWithValue("numero", strCodigo.Trim)
            EjecutarComando(cmd)

            cmd2 = New OracleCommand(StrSql2, cnn)
            cmd2.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
            cmd2.Parameters.AddWithValue("numero", strCodigo.Trim)
            EjecutarComando(cmd2)

            cmd3 = New OracleCommand(StrSql3, cnn)
            cmd3.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
            cmd3.Parameters.AddWithValue("numero", strCodigo.Trim)
            EjecutarComando(cmd3)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns stock for a voided invoice by inserting one ENT_ENTRADAS header and one zero-cost
    ''' ENT_DETALLE line for each FAC_DETALLE line. This happens only when exactly one header
    ''' matches and its FAC_NOAFECTAINV is 0; otherwise nothing is written. For example, an invoice
    ''' with three detail lines produces one entry and three detail rows, each with that line's
    ''' DET_CANTIDAD.
    ''' </summary>
    Private Sub AntesDeAnular()
        Dim StrSql, strSql2, STr3, strSql4 As String
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim pOR As String = "Entrada por Anulacion"
        Dim ds2, ds7 As New DataSet
        Dim Cmd, Cmd2 As OracleCommand

        Dim CodConsecutivo As Integer
        Dim Consecutivo As Integer

        Dim BusqID As String
        'Creacion de la entrada
        Dim j, I As Integer
        Dim Consec_destallado As String
        Dim Adap As OracleDataAdapter
        StrSql = "SELECT * FROM FAC_FACTURAS WHERE CIA_CODIGO=:cia AND FAC_NUMERO=:numero"
        Adap = New OracleDataAdapter(StrSql, cnn)
        Adap.SelectCommand.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
        Adap.SelectCommand.Parameters.AddWithValue("numero", dr.Item("FAC_NUMERO").ToString)
        ds7 = New DataSet
        Adap.Fill(ds7)
        If ds7.Tables(0).Rows.Count = 1 Then
            If ds7.Tables(0).Rows(0).Item("FAC_NOAFECTAINV") = 0 Then
                'Creando Entrada

                Consec_destallado = "SELECT MAX(ENT_NUMERO)+1 FROM ENT_ENTRADAS WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"
                CodConsecutivo = ProxConsecutivo.generarCOD(Consec_destallado)

                ' ENT_FACTURA stores the invoice number, linking the entry back to the voided
                ' invoice. Warehouse '01', type 'ENTA' and the 'NA' fields are literal values.
                StrSql = "INSERT INTO ENT_ENTRADAS ( CIA_CODIGO, ENT_NUMERO," _
                         & "ENT_FACTURA,ORD_NUMERO,PRO_CODIGO, BOD_BODEGA,ENT_FECHA,ENT_COSTO," _
                         & "ENT_OBSERVACION,ENT_TIPOCAMBIO,ENT_LOTE, TIP_CODIGO,ENT_IMPUESTO," _
                         & "ENT_DESCUENTO,ENT_GUIA,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) " _
                         & "VALUES (:cia," & CodConsecutivo & ",:numero,'NA','NA','01','" _
                         & CDate(Date.Today.ToString) & "',0,:observacion,:tc,'NA','ENTA',0,0,'NA',SYSDATE,:usuario)"
                Cmd = New OracleCommand(StrSql, cnn)
                Cmd.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
                Cmd.Parameters.AddWithValue("numero", dr.Item("FAC_NUMERO").ToString)
                Cmd.Parameters.AddWithValue("observacion", pOR)
                Cmd.Parameters.AddWithValue("tc", NZ(clsOtros.ClassOtros.m_CompaniaNet.TC_Venta, 0))
                Cmd.Parameters.AddWithValue("usuario", clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario)
                EjecutarComando(Cmd)

                ' creando detalle de la entrada
                StrSql = "SELECT * FROM FAC_DETALLE WHERE CIA_CODIGO=:cia AND FAC_NUMERO=:numero"
                Adap = New OracleDataAdapter(StrSql, cnn)
                Adap.SelectCommand.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
                Adap.SelectCommand.Parameters.AddWithValue("numero", dr.Item("FAC_NUMERO").ToString)
                ds2 = New DataSet
                Adap.Fill(ds2)
                ' Invoices with no detail lines get an entry header with no detail.
                If ds2.Tables(0).Rows.Count >= 1 Then
                    For j = 0 To ds2.Tables(0).Rows.Count - 1
                        ' Recomputed on each pass because every insert raises the maximum. The
                        ' maximum is taken across the whole company, not per entry, so three lines
                        ' starting from a maximum of 40 get consecutives 41, 42 and 43.
                        Consec_destallado = "SELECT MAX(ENT_CONSECUTIVO)+1 FROM ENT_DETALLE WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"
                        Consecutivo = ProxConsecutivo.generarCOD(Consec_destallado)
                        strSql2 = "INSERT INTO ENT_DETALLE ( CIA_CODIGO, ENT_NUMERO,INV_CODIGO,ENT_CANTIDAD,ENT_COSTO,ENT_TOTAL,ENT_CONSECUTIVO) VALUES (" _
                        & ":cia," & NZ(CodConsecutivo, 0) & ",:codigo," _
                        & ":cantidad,0,0," & NZ(Consecutivo, 0) & ")"
                        Cmd2 = New OracleCommand(strSql2, cnn)
                        Cmd2.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
                        Cmd2.Parameters.AddWithValue("codigo", ds2.Tables(0).Rows(j).Item("INV_CODIGO").ToString)
                        Cmd2.Parameters.AddWithValue("cantidad", NZ(ds2.Tables(0).Rows(j).Item("DET_CANTIDAD"), 0))
                        EjecutarComando(Cmd2)
                    Next
                End If
            End If
        End If
    End Sub
    Private Sub DespuesDeAnular()
        Dim strSql As String
        Dim Adap As OracleDataAdapter
        Dim Ds As DataSet
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        strSql = "SELECT * FROM INV_SOLICITUD_COMPRA_DETALLE WHERE SOLI_CIA_CODIGO=:cia AND SOLI_NRO=:nro"
        Adap = New OracleDataAdapter(strSql, cnn)
        Adap.SelectCommand.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
        Adap.SelectCommand.Parameters.AddWithValue("nro", dr.Item(1).ToString)
        Ds = New DataSet
        Adap.Fill(Ds)

        Dim strSql2 As String
        Dim i As Integer
        Dim cmd As OracleCommand

        For i = 0 To Ds.Tables(0).Rows.Count - 1
            strSql2 = "UPDATE INV_SOLICITUD_COMPRA_DETALLE SET SOLI_ORD_COMPRA=0 WHERE SOLI_CIA_CODIGO=:cia AND SOLI_NRO=:nro AND SOLI_CODIGO=:codigo"
            cmd = New OracleCommand(strSql2, cnn)
            cmd.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
            cmd.Parameters.AddWithValue("nro", dr.Item(1).ToString)
            cmd.Parameters.AddWithValue("codigo", Ds.Tables(0).Rows(i).Item("SOLI_CODIGO").ToString)
            EjecutarComando(cmd)
        Next

    End Sub
    ''' <summary>
    ''' Only state "V" opens the editor, in mode "E" with the invoice number. Any other state,
    ''' including an empty one left when no row is focused, shows the eliminated message.
    ''' </summary>
    Private Sub EditarFactura()
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Dim strEstado As String = ""
        Try
            strCodigo = dr.Item(0)
            strEstado = dr.Item("FAC_ESTADO")
        Catch ex As Exception
            strCodigo = ""
        End Try

        Try
            If strEstado = "V" Then
                frmAddFacturas.m_NuevoModifica = "E"
                frmAddFacturas.m_ModificaNro = strCodigo
                frmAddFacturas.Text = "Editar " & frmPrincipal.btnFacturas.Caption
                frmAddFacturas.ShowDialog()
                CargarDatos()
            Else
                Msgx.Mensaje("El Registro se Encuentra ELIMINADO")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarFactura()
    End Sub

    Private Sub toolExcluirCobranza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolExcluirCobranza.Click
        ' Exclude sets the flag to 1; the second argument only selects the wording of the message.
        Omitir_Incluir_Cobranza(1, 0)
    End Sub

    Private Sub toolIncluirCobranza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolIncluirCobranza.Click
        ' Include sets the flag back to 0.
        Omitir_Incluir_Cobranza(0, 1)
    End Sub

    ''' <summary>
    ''' Sets CXC_REFINANCIADO on the receivable matching company, number and document type. Only
    ''' when exactly one row is affected does it show the message and copy the same value into the
    ''' invoice's FAC_ACCESORIOS; zero or several matches leave the invoice unchanged and show
    ''' nothing.
    ''' </summary>
    Private Sub Omitir_Incluir_Cobranza(ByVal intEstado As Integer, ByVal intMensaje As Integer)
        Dim strSql As String = ""
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim dsOmitido As New DataSet
        Dim pMsj As String = ""
        Dim cmd As OracleCommand

        ' Example: excluding (1, 0) writes CXC_REFINANCIADO=1 and reports the document as "omitido
        ' del control de cobranza".
        If intMensaje = 0 Then pMsj = "omitido del" Else pMsj = "incluido en el"

        Try
            strSql = "UPDATE CXC_DOCUMENTOS SET CXC_REFINANCIADO=" & intEstado & " WHERE CIA_CODIGO=:cia AND CXC_NUMERO=:numero AND CXC_TIPO=:tipo"
            cmd = New OracleCommand(strSql, cnn)
            cmd.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
            cmd.Parameters.AddWithValue("numero", dr("FAC_NUMERO").ToString)
            cmd.Parameters.AddWithValue("tipo", dr("FAC_TIPO_DOCUMENTO").ToString)
            If EjecutarComando(cmd) = 1 Then
                Msgx.Mensaje("El Documento " & dr("FAC_TIPO_DOCUMENTO") & " - " & dr("FAC_NUMERO") & " " & pMsj & " control de cobranza")

                strSql = "UPDATE FAC_FACTURAS SET FAC_ACCESORIOS=" & intEstado & " WHERE CIA_CODIGO=:cia AND FAC_NUMERO=:numero AND FAC_TIPO_DOCUMENTO=:tipo"
                cmd = New OracleCommand(strSql, cnn)
                cmd.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
                cmd.Parameters.AddWithValue("numero", dr("FAC_NUMERO").ToString)
                cmd.Parameters.AddWithValue("tipo", dr("FAC_TIPO_DOCUMENTO").ToString)
                EjecutarComando(cmd)


            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the affected row count, which Omitir_Incluir_Cobranza checks against 1. The
    ''' connection must be closed on entry, because opening an already open connection throws.
    ''' Finally closes it even when the statement fails, so the exception reaches the caller's Catch
    ''' with the connection closed.
    ''' </summary>
    Private Function EjecutarComando(ByVal cmd As OracleCommand) As Integer
        cnn.Open()
        Try
            Return cmd.ExecuteNonQuery()
        Finally
            cnn.Close()
        End Try
    End Function


End Class

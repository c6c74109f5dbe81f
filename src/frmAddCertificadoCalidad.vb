' Form for creating or editing a quality certificate row in CCALIDAD, with every query limited to
' the current company code. On load, NuevoModifica picks the mode. "N" proposes the next
' certificate number from MAX(NROCC)+1. "E" takes ModificaNro and loads the stored row. Picking an
' order in the search dialog fills the lot, the customer and the product list. Saving first checks
' whether the certificate number exists, then either updates or inserts.
Imports clsOtros.ClassOtros
Imports Cdatos.ClsProxConsecutivo
Imports System.Data
Imports System.Data.SqlTypes
Imports Cdatos.clsAltasBajas
Imports Cdatos.clsOra

Public Class frmAddCertificadoCalidad
#Region "Declaraciones"
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    Dim objCdatos As New Cdatos.clsAltasBajas
    Dim ObtenerValor As New Cdatos.ClsObtenerValor

    ''' <summary>
    ''' Read only in Load, so the caller must set NuevoModifica and ModificaNro before the form is
    ''' shown.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""
#End Region

#Region "Propiedades"

    Public Property NuevoModifica() As String
        Get
            NuevoModifica = m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property

    Public Property ModificaNro() As String
        Get
            ModificaNro = m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property
#End Region

#Region "Procedimientos"
    Private Sub frmAddCertificadoCalidad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any value other than "N" or "E" leaves every field empty.
        If m_NuevoModifica = "N" Then

            'Obtener Consecutivo de la bd
            Dim sql As String = "SELECT MAX(NROCC)+1 FROM CCALIDAD WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
            ' Whatever generarCOD returns gets a "0" prefix. A result of 13 shows as "013", and
            ' SqlNumero turns it back into 13 when saving.
            txtNroCertificado.Text = "0" & ProxConsecutivo.generarCOD(sql)
            dtpFecha.Text = Date.Now

        ElseIf m_NuevoModifica = "E" Then
            txtNroCertificado.Text = ModificaNro
            LoadDatos()
        End If
    End Sub

    Private Sub BuscarPedido()
        Dim fb As New clsFind.frmBusqueda
        With fb
            .m_Tablas = "PRO_PROFORMAS"
            .m_Condicion = ""
            ' Column order matters: ObtenerValorRetorno(0), (1) and (2) below read Codigo, Cliente
            ' and Descripcion in that order.
            .m_Columnas = "PRO_NUMERO AS Codigo,CLI_CLIENTE AS Cliente,CLI_NOMBRE AS Descripcion,PRO_FECHA as Fecha,PRO_ORDEN_COMPRA AS OrdenCompra"
            .ShowDialog()
            If Not .Cancelo Then
                txtNroLote.Text = .ObtenerValorRetorno(0)
                txtCodCliente.Text = .ObtenerValorRetorno(1)
                txtNomCliente.Text = .ObtenerValorRetorno(2)
                CargarProductos()
            End If
        End With
        fb.Dispose()
    End Sub
    Private Sub CargarProductos()
        Dim ds As New DataSet
        Dim sql As String
        Try
            ' An empty or non-numeric lot makes SqlNumero throw. The catch shows the message, and
            ' the product list keeps its previous data source.
            sql = "SELECT INV_CODIGO,INV_NOMBRE FROM PRO_PROFORMAS WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND PRO_NUMERO=" & SqlNumero(txtNroLote.Text)

            ds = objCdatos.Consultar(sql, 4)

            lueProducto.Properties.DataSource = ds.Tables(0)
            lueProducto.Properties.DisplayMember = "INV_NOMBRE"
            lueProducto.Properties.ValueMember = "INV_CODIGO"

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Doubles each single quote so text fits inside a quoted SQL literal, e.g. O'Neil becomes
    ''' O''Neil. A Nothing value becomes an empty string through Convert.ToString.
    ''' </summary>
    Private Shared Function SqlTexto(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Parses with the user's culture and writes with the invariant culture. In a culture using
    ''' comma decimals, "1.234,5" becomes "1234.5". Empty or non-numeric text throws a
    ''' FormatException.
    ''' </summary>
    Private Shared Function SqlNumero(ByVal valor As String) As String
        Return Decimal.Parse(valor.Trim, Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function
#End Region

    Private Sub txtNroLote_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtNroLote.ButtonClick
        BuscarPedido()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Closes the form without saving anything.
        Me.Dispose()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim flag As Integer = 0
        Dim ds As New DataSet
        Dim sqlI As String
        Dim sqlA As String

        ' Exactly one matching row selects the UPDATE branch. Zero rows, or any other count, falls
        ' through to INSERT.
        Dim sql As String = "SELECT NROCC FROM CCALIDAD WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND NROCC='" & SqlTexto(txtNroCertificado.Text.Trim) & "'"
        Try
            ds = objCdatos.Consultar(sql, 4)

            If ds.Tables(0).Rows.Count = 1 Then
                ' When validation returns 1, the update path shows a message and stops. The insert
                ' path below stops without a message.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    sqlI = "UPDATE CCALIDAD SET CLI_CLIENTE='" & SqlTexto(txtCodCliente.Text.Trim) & "',FECHA='" & SqlTexto(dtpFecha.Text.Trim) & "',INV_CODIGO='" & _
                        SqlTexto(lueProducto.EditValue) & "',PRO_NUMERO=" & SqlNumero(txtNroLote.Text) & _
                        ",CANTIDAD=" & SqlNumero(TxtCantidad.Text) & ",FECHA_ENTREGA='" & SqlTexto(dtpFechaE.Text) & "',FECHA_PRODUCCION='" & SqlTexto(dtpFechaP.Text) & "'" & _
                        ",USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & m_ConeccionNet.CodigoUsuario & "' WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & _
                        "' AND NROCC=" & SqlNumero(txtNroCertificado.Text) & ""
                    ' Only a return of 1 counts as success. Any other value reports an error and
                    ' keeps the form open.
                    flag = objCdatos.Actualizar(sqlI, 4)
                    If flag = 1 Then
                        Msgx.Mensaje("Registro Actualizado Exitosamente")
                        OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If
            Else
                If ValidaObligatorio.Valida(Me) = 1 Then Exit Sub
                sqlA = "INSERT INTO CCALIDAD ( CIA_CODIGO, NROCC,FECHA,CLI_CLIENTE,INV_CODIGO,PRO_NUMERO,CANTIDAD,FECHA_ENTREGA,FECHA_PRODUCCION, USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) " & _
                    "VALUES ('" & m_CompaniaNet.Codigo & "'," & SqlNumero(txtNroCertificado.Text) & ",'" & SqlTexto(dtpFecha.Text.Trim) & "','" & SqlTexto(txtCodCliente.Text.Trim) & "','" & _
                    SqlTexto(lueProducto.EditValue) & "'," & SqlNumero(txtNroLote.Text) & "," & SqlNumero(TxtCantidad.Text) & ",'" & SqlTexto(dtpFechaE.Text) & "','" & SqlTexto(dtpFechaP.Text) & "'," & _
                    "SYSDATE,'" & m_ConeccionNet.CodigoUsuario & "')"
                ' The same number rule as the update applies: the certificate number, lot and
                ' quantity pass through SqlNumero, so a non-numeric entry throws before Guardar
                ' runs.
                flag = objCdatos.Guardar(sqlA, 4)
                If flag = 1 Then

                    Msgx.Mensaje("Registro Guardado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If

            ' The form closes only after a successful save. A failed save or an exception leaves
            ' it open.
            Me.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LoadDatos()
        Dim ds As New DataSet
        Dim sql As String

        Try
            ' NROCC is matched numerically, so "013" from the text box finds certificate 13.
            sql = "SELECT * FROM CCALIDAD WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND NROCC=" & SqlNumero(Me.txtNroCertificado.Text) & ""

            ds = New DataSet
            ds = objCdatos.Consultar(sql, 4)
            ' When no row matches, the form stays blank apart from the certificate number.
            If ds.Tables(0).Rows.Count = 1 Then
                dtpFecha.Text = NSV(ds.Tables(0).Rows(0)("FECHA"), "")
                txtNroLote.Text = NSV(ds.Tables(0).Rows(0)("PRO_NUMERO"), "")
                ' CargarProductos runs after the lot is set and before the product EditValue is
                ' assigned. This way the lookup already has its data source when the stored
                ' product code is selected.
                CargarProductos()
                txtCodCliente.Text = NSV(ds.Tables(0).Rows(0)("CLI_CLIENTE"), "")
                ' CCALIDAD stores only the customer code, so the name is looked up in CLI_CLIENTES
                ' by company and code.
                txtNomCliente.Text = ObtenerValor.ObtenerValor("CLI_CLIENTES", "CLI_NOMBRE", "CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND CLI_CLIENTE='" & SqlTexto(txtCodCliente.Text) & "'")
                lueProducto.EditValue = NSV(ds.Tables(0).Rows(0)("INV_CODIGO"), "")
                TxtCantidad.Text = NSV(ds.Tables(0).Rows(0)("CANTIDAD"), "")
                dtpFechaE.Text = NSV(ds.Tables(0).Rows(0)("FECHA_ENTREGA"), "")
                dtpFechaP.Text = NSV(ds.Tables(0).Rows(0)("FECHA_PRODUCCION"), "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtNroLote_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNroLote.EditValueChanged

    End Sub
End Class

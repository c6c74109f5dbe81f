Imports Variables
Imports Cdatos
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports clsOtros.ClassOtros

Partial Public Class frmAddFacturas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' NuevoModifica is read when the form loads. "N" starts a new invoice and "E" loads an
    ''' existing one. Any other value applies only the defaults, so it must be set before the form
    ''' is shown.
    ''' </summary>
    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property

    ''' <summary>
    ''' This is the invoice to edit. LoadDetalle reads ModificaNro directly for its line query, so
    ''' it must match the number shown in txtNroFactura.
    ''' </summary>
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property

    Private Sub frmAddFacturas_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' The list loaders run before index 0 is selected in each list. The selected series text is
    ''' then used by the number query for a new invoice.
    ''' </summary>
    Private Sub frmAddFacturas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dstTemporal As DataSet = New DataSet
        Dim Llenar As Integer = 1
        Me.Text = "Registro de Facturas"
        chkIncluyeIGV.Checked = True
        LoadDocumentos()
        LoadFormaPago()
        LoadSeries()
        cboTipoDoc.ItemIndex = 0
        cboSeries.ItemIndex = 0
        ' The defaults are payment 1 (CONTADO) and currency "S", with the local-currency totals
        ' group visible and the foreign one hidden.
        txtCodFormaPago.Text = 1
        txtNomFormaPago.Text = "CONTADO"
        txtCodMoneda.Text = "S"
        txtNomMoneda.Text = "NUEVOS SOLES"
        GroupControl2.Visible = True
        GroupControl3.Visible = False

        If m_NuevoModifica = "N" Then
            ' Setting the date can raise ValueChanged, which fetches the exchange rate and
            ' recalculates the totals.
            dtpFechaFac.Text = System.DateTime.Now()

            ' Within the company's FT invoices whose first three characters match the selected
            ' series, this takes characters 4 to 10 of FAC_NUMERO and adds 1 to the highest. For
            ' example, series "001" with a highest stored counter of 41 yields 42.
            Dim Query As String = "SELECT MAX(SUBSTR(FAC_NUMERO,4,7))+1 " & _
                                  "FROM FAC_FACTURAS WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND FAC_TIPO_DOCUMENTO='FT' AND SUBSTR(FAC_NUMERO,0,3)='" & cboSeries.Text & "'"

            ' The proposed number is the series text followed by whatever generarCOD returns for
            ' that query.
            txtNroFactura.Text = cboSeries.Text + Me.ProxConsecutivo.generarCOD(Query).ToString()
            ' An empty, grid-bound line table must exist before any article or guide lines are
            ' added.
            CrearTemporalFactura()
            txtCodBodega.Text = "01"
            txtNomBodega.Text = ObtenerValor.ObtenerValor("BOD_BODEGAS", "BOD_NOMBRE", "BOD_BODEGA='" & txtCodBodega.Text.Trim() & "'")
        ElseIf m_NuevoModifica = "E" Then
            ' In edit mode the given number is shown first, because LoadDatos builds its header
            ' query from txtNroFactura.
            txtNroFactura.Text = ModificaNro
            LoadDatos()
        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub

    Private Sub btnCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCliente.Click
        ' Every lookup button uses this search dialog in the same way. Values come back in the
        ' order of m_Columnas, so index 0 is the code and index 1 the description.
        Dim forma As New clsFind.frmBusqueda()
        forma.m_Tablas = "CLI_CLIENTES"
        forma.m_Condicion = ""
        forma.m_Columnas = "CLI_CLIENTE AS Codigo,CLI_NOMBRE AS Descripcion,CLI_DIRECCION as Direccion"
        forma.ShowDialog()
        If Not forma.Cancelo Then
            txtCodCliente.Text = forma.ObtenerValorRetorno()(0)
            txtNomCliente.Text = forma.ObtenerValorRetorno()(1)
            txtDireOficina.Text = forma.ObtenerValorRetorno()(2)
        End If
        forma.Dispose()
    End Sub

    Private Sub btnBodega_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBodega.Click
        Dim forma As New clsFind.frmBusqueda()
        forma.m_Tablas = "BOD_BODEGAS"
        forma.m_Condicion = ""
        forma.m_Columnas = "BOD_BODEGA AS Codigo,BOD_NOMBRE AS Descripcion"
        forma.ShowDialog()
        If Not forma.Cancelo Then
            txtCodBodega.Text = forma.ObtenerValorRetorno()(0)
            txtNomBodega.Text = forma.ObtenerValorRetorno()(1)
        End If
        forma.Dispose()
    End Sub

    ''' <summary>
    ''' The chosen currency decides which totals group is shown: "S" shows the local group, and any
    ''' other code shows the foreign one. Totals are then recalculated for the new currency.
    ''' </summary>
    Private Sub bntTransportista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntMoneda.Click
        Dim forma As New clsFind.frmBusqueda()
        forma.m_Tablas = "TIP_TIPO_MONEDA"
        forma.m_Condicion = ""
        forma.m_Columnas = "TIP_TIPO_MONEDA AS Codigo,TIP_NOMBRETIPOMONEDA AS Descripcion"
        forma.ShowDialog()
        If Not forma.Cancelo Then
            txtCodMoneda.Text = forma.ObtenerValorRetorno()(0)
            txtNomMoneda.Text = forma.ObtenerValorRetorno()(1)
            If txtCodMoneda.Text = "S" Then
                GroupControl2.Visible = True
                GroupControl3.Visible = False
            Else
                GroupControl2.Visible = False
                GroupControl3.Visible = True
            End If
            CalcularMontos()
        End If
        forma.Dispose()
    End Sub

    Private Sub btnFormaPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFormaPago.Click
        ' A payment method can be chosen only after a client has been set.
        If txtCodCliente.Text = "" Then
            Msgx.Mensaje("Debe Seleccionar un Cliente")
            Exit Sub
        End If
        Dim forma As New clsFind.frmBusqueda()
        forma.m_Tablas = "TIP_TIPO_PAGO"
        forma.m_Condicion = ""
        forma.m_Columnas = "FAC_TIPOPAGO AS Codigo,FAC_NOMBRETIPOPAGO AS Descripcion"
        forma.ShowDialog()
        If Not forma.Cancelo Then
            txtCodFormaPago.Text = forma.ObtenerValorRetorno()(0)
            txtNomFormaPago.Text = forma.ObtenerValorRetorno()(1)
        End If
        forma.Dispose()
    End Sub

    Private Sub BuscarGuia()
        ' Only delivery notes with FAC_ESTADO 'V' are offered. The chosen number is written to
        ' txtNroGuia before LoadDetalleGuia runs, because it reads the number from there.
        Dim forma As New clsFind.frmBusqueda()
        forma.m_Tablas = "FAC_GUIAS"
        forma.m_Condicion = "FAC_ESTADO='V' "
        forma.m_Columnas = "FAC_GUIA_NUMERO AS Codigo,FAC_FECHA AS Fecha,FAC_ORDEN_COMPRA AS Orden_compra,CLI_NOMBRE AS Descripcion"
        forma.ShowDialog()
        If Not forma.Cancelo Then
            txtNroGuia.Text = forma.ObtenerValorRetorno()(0)
            LoadDetalleGuia()
        End If
        forma.Dispose()
    End Sub

    ''' <summary>
    ''' This returns the sale rate for the date text and requires exactly one matching row. With
    ''' none or several, it shows a message and falls back to the current rate box, or to 0 if that
    ''' box is blank.
    ''' </summary>
    Public Function BuscarFechaTC() As Double
        Dim dstTipoCambio As DataSet = New DataSet
        Dim TipoCambio As Double
        Dim Q As String = "SELECT TCA_TIPOCAMBIO_VENTA,TCA_TIPOCAMBIO_COMPRA FROM TCA_TIPOS_CAMBIO WHERE TCA_FECHA='" & dtpFechaFac.Text & "'"
        dstTipoCambio = objCdatos.Consultar(Q, 4)
        If dstTipoCambio.Tables(0).Rows.Count = 1 Then
            TipoCambio = NZ(dstTipoCambio.Tables(0).Rows(0)("TCA_TIPOCAMBIO_VENTA"), 0)
        Else
            Msgx.Mensaje("No existe Tipo de Cambio para la Fecha Seleccionada")
            TipoCambio = NZ(txtTipoCambio.Text, 0)
        End If
        Return TipoCambio
    End Function

#Region "Acciones Toolbar"

    ''' <summary>
    ''' Articles can be added only after a client is chosen. When lines already exist, every line is
    ''' checked against its stock after the search, and a message is shown if any quantity exceeds
    ''' it.
    ''' </summary>
    Private Sub toolAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdicionar.Click
        If txtCodCliente.Text <> "" Then
            If TempoFactura.Rows.Count >= 1 Then
                BuscarArticulos()
                If VerificaStock() Then
                    Msgx.Mensaje("La CANTIDAD de ser MENOR QUE EL STOCK DISPONIBLE")
                    Exit Sub
                End If
            Else
                BuscarArticulos()
            End If
        Else
            Msgx.Mensaje("Debe Ingresar el Cliente")
        End If
        Dim nroFilas As Integer
        nroFilas = GridView1.RowCount
    End Sub

    ''' <summary>
    ''' This removes the data row under the focused grid row. Any exception is shown as a message,
    ''' and then the totals are not recalculated.
    ''' </summary>
    Private Sub toolEliminarFila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminarFila.Click
        Try
            TempoFactura.Rows.Remove(GridView1.GetDataRow(GridView1.FocusedRowHandle))
            CalcularMontos()
        Catch ex As Exception
            Msgx.Mensaje(ex.Message)
        End Try
    End Sub
#End Region

#Region "Eventos de la Grilla"
    ''' <summary>
    ''' The rate must be refreshed before the recalculation, because CalcularMontos reads it from
    ''' txtTipoCambio.
    ''' </summary>
    Private Sub dtpFecha_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFechaFac.ValueChanged
        txtTipoCambio.Text = BuscarFechaTC()
        CalcularMontos()
    End Sub

    ''' <summary>
    ''' When quantity or price changes and the other value is present, the line total is set to
    ''' their product with two decimals. For example, 3 × 12.5 gives "37.50". Any exception is
    ''' ignored without a message.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try
            Dim fila As DataRow = GridView1.GetDataRow(e.RowHandle)
            If e.Column.FieldName = "DET_CANTIDAD" Then
                If Not (fila("DET_PRECIO") Is DBNull.Value Or fila("DET_PRECIO").ToString.Trim.Length = 0) Then
                    fila("DET_TOTAL") = Format(fila("DET_CANTIDAD") * fila("DET_PRECIO"), "###0.00")
                End If
            End If
            If e.Column.FieldName = "DET_PRECIO" Then
                If Not (fila("DET_CANTIDAD") Is DBNull.Value Or fila("DET_CANTIDAD").ToString.Trim.Length = 0) Then
                    fila("DET_TOTAL") = Format(fila("DET_CANTIDAD") * fila("DET_PRECIO"), "###0.00")
                End If
            End If

            ' Only a quantity edit triggers the stock check, and it only warns; the quantity is
            ' kept.
            If e.Column.FieldName = "DET_CANTIDAD" Then
                If Not (fila("DET_CANTIDAD") Is DBNull.Value Or fila("DET_CANTIDAD").ToString.Trim.Length = 0) Then
                    ' Lines loaded from a saved invoice or a delivery note carry no stock figure and are not checked.
                    If Not IsDBNull(fila("INV_DISPONIBLE")) AndAlso Val(fila("DET_CANTIDAD")) > Val(fila("INV_DISPONIBLE")) Then
                        Msgx.Mensaje("La CANTIDAD de ser MENOR QUE EL STOCK DISPONIBLE")
                    End If
                End If
            End If
            ' Totals are recalculated after every cell edit, including ones that did not change a
            ' line total.
            CalcularMontos()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The first line whose quantity exceeds INV_DISPONIBLE returns True. Both values go through
    ''' Val on their text, so a blank counts as 0. An empty table, or an exception, leaves the
    ''' function's Boolean default of False.
    ''' </summary>
    Public Function VerificaStock() As Boolean
        Try
            Dim j As Integer
            For j = 0 To TempoFactura.Rows.Count - 1
                If Val(TempoFactura.Rows(j)("DET_CANTIDAD").ToString) > Val(TempoFactura.Rows(j)("INV_DISPONIBLE").ToString) Then
                    VerificaStock = True
                    Exit For
                Else
                    VerificaStock = False
                End If
            Next
            Return VerificaStock
        Catch ex As Exception
        End Try
    End Function

#End Region

#Region "Controles"


#End Region


End Class

' Lookup handlers and startup logic for the guide registration form. Each lookup button opens a
' modal frmBusqueda set up with a table, an optional filter and aliased columns. It then copies
' the chosen row's values into text boxes by their position in that column list. The
' delivery-address lookup needs a client code already in txtCodCliente. On load, defaults are
' filled in and NuevoModifica chooses between numbering a new guide and loading the one named by
' ModificaNro, so both are read in Load and need to be set before the form is shown.
Imports clsFind
Partial Public Class frmAddGuias
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Mode read by Load: "N" numbers a new guide, "E" loads an existing one, and any other value
    ''' skips both branches.
    ''' </summary>
    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal value As String)
            m_NuevoModifica = value
        End Set
    End Property

    ''' <summary>
    ''' Guide number shown and loaded when the mode is "E"; not read in "N" mode.
    ''' </summary>
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal value As String)
            m_ModificaNro = value
        End Set
    End Property
    Private Sub btnCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCliente.Click
        Dim fBus As New frmBusqueda
        fBus.m_Tablas = "CLI_CLIENTES"
        fBus.m_Condicion = ""
        ' The column order fixes the result indexes: 0 is the code, 1 the name and 2 the address,
        ' matching the reads below.
        fBus.m_Columnas = "CLI_CLIENTE AS Codigo,CLI_NOMBRE AS Descripcion,CLI_DIRECCION as Direccion"
        fBus.ShowDialog()
        ' On cancel the text boxes keep whatever they held before.
        If Not fBus.Cancelo Then
            txtCodCliente.Text = fBus.ObtenerValorRetorno()(0)
            txtNomCliente.Text = fBus.ObtenerValorRetorno()(1)
            txtDireOficina.Text = fBus.ObtenerValorRetorno()(2)
        End If
        ' Disposed only after its return values have been read.
        fBus.Dispose()
    End Sub

    Private Sub btnBodega_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBodega.Click
        Dim fBus As New frmBusqueda
        fBus.m_Tablas = "BOD_BODEGAS"
        fBus.m_Condicion = ""
        fBus.m_Columnas = "BOD_BODEGA AS Codigo,BOD_NOMBRE AS Descripcion"
        fBus.ShowDialog()
        If Not fBus.Cancelo Then
            txtCodBodega.Text = fBus.ObtenerValorRetorno()(0)
            txtNomBodega.Text = fBus.ObtenerValorRetorno()(1)
        End If
        fBus.Dispose()
    End Sub

    Private Sub bntTransportista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntTransportista.Click
        Dim fBus As New frmBusqueda
        fBus.m_Tablas = "TRA_TRANSPORTISTAS"
        fBus.m_Condicion = ""
        ' Five columns map to indexes 0 to 4 below, so adding or reordering a column needs a
        ' matching change in the assignments.
        fBus.m_Columnas = "TRA_CODIGO AS Codigo,TRA_NOMBRE AS Descripcion,TRA_NUMERO_PLACA AS Placa,TRA_RUC_EMPRESA AS Empresa,TRA_NOMBRE_EMPRESA AS NombreEmp"
        fBus.ShowDialog()
        If Not fBus.Cancelo Then
            txtCodTransportista.Text = fBus.ObtenerValorRetorno()(0)
            txtNomTransportista.Text = fBus.ObtenerValorRetorno()(1)
            txtNroPlaca.Text = fBus.ObtenerValorRetorno()(2)
            txtRucEmpresa.Text = fBus.ObtenerValorRetorno()(3)
            txtEmpresaTransporte.Text = fBus.ObtenerValorRetorno()(4)
        End If
        fBus.Dispose()
    End Sub

    Private Sub btnDireDespacho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDireDespacho.Click
        ' The address filter is built from this code, so the lookup is blocked until a client code
        ' is present.
        If txtCodCliente.Text = "" Then
            Variables.Msgx.Mensaje("Debe Seleccionar un Cliente")
            Exit Sub
        End If
        Dim fBus As New frmBusqueda
        fBus.m_Tablas = "CLI_DIRECCIONES"
        ' The code is trimmed and its single quotes are doubled, so a value such as O'NEIL stays
        ' inside the SQL literal.
        fBus.m_Condicion = "CLI_CODIGO='" & Replace(txtCodCliente.Text.Trim, "'", "''") & "'"
        fBus.m_Columnas = "CLI_CODIGO_DIRECCION AS Codigo,CLI_DIRECCION AS Descripcion,CLI_H_ATENCION AS HoradeAtencion"
        fBus.ShowDialog()
        If Not fBus.Cancelo Then
            txtCodDireDespacho.Text = fBus.ObtenerValorRetorno()(0)
            txtNomDireDespacho.Text = fBus.ObtenerValorRetorno()(1)
            txtHoraAtencion.Text = fBus.ObtenerValorRetorno()(2)
        End If
        fBus.Dispose()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Closes the form by disposing it, the same as FormClosing does.
        dispose()
    End Sub

    Private Sub frmAddGuias_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmAddGuias_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave

    End Sub

    Private Sub frmAddGuias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DtsTemporal As New DataSet
        Dim MCodigo As Integer = 1
        Me.Text = "Registro de Guias"

        ' Defaults are set before the mode branch, so in "E" mode LoadDatos runs after them.
        txtCodMoneda.Text = "S"
        
        '------->ACTUALIZA TRANSPORTISTA
        txtCodTransportista.Text = "001"
        txtNomTransportista.Text = "TRANSPORTES"

        txtCodBodega.Text = "01"
        txtNomBodega.Text = "ALMACEN PRINCIPAL"

        gpcDolares.Visible = False
        gpcSoles.Visible = False

        If m_NuevoModifica = "N" Then
            dtpFecha.Text = Date.Now
            ''''cargar tipo de cambio
            txtTipoCambio.Text = clsOtros.ClassOtros.m_CompaniaNet.TC_Venta
            ''Consecutivo
            Dim vSQL As String = "SELECT substr(MAX(FAC_GUIA_NUMERO),4,7)+1 FROM FAC_GUIAS WHERE CIA_CODIGO='" & Replace(clsOtros.ClassOtros.m_CompaniaNet.Codigo, "'", "''") & "' AND FAC_GUIACONTROL=0"
            ' The query counts only this company's non-control guides, takes the part after the
            ' three-character prefix and adds one. If it yields 42, the text becomes "001" plus
            ' "0000042", that is "0010000042".
            txtNroGuia.Text = "001" + ProxConsecutivo.generarCOD(vSQL).PadLeft(7, "0")
            CrearTemporalGuia()
            GridColumn6.Visible = False
            GridColumn7.Visible = False
            chkGuiaControl.Enabled = True
        ElseIf m_NuevoModifica = "E" Then
            txtNroGuia.Text = ModificaNro
            ' The guide-control flag can be changed only while creating a guide, not when editing
            ' an existing one.
            chkGuiaControl.Enabled = False
            LoadDatos()
        End If
    End Sub

End Class

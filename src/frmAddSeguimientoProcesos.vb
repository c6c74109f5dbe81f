Imports System.Data.OracleClient
Imports clsOtros.ClassOtros

''' <summary>
''' Process tracking of one work order: lists its PRO_SEGPROCESOS entries and adds new ones through
''' frmAddDatosProcesos. frmListOrdenTrabajo sets m_ModificaNro (PRO_NUMERO of the order) and
''' m_NomProducto before ShowDialog.
''' </summary>
Public Class frmAddSeguimientoProcesos
    Dim objCdatos As New Cdatos.CDatos
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    ''' <summary>
    ''' Process list loaded once by LoadProcesos; btnAdicionar_Click reads it to turn the selected
    ''' code into a name.
    ''' </summary>
    Dim dtProcesos As DataTable

    Public m_ModificaNro As String = ""
    Public m_NomProducto As String = ""

    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal value As String)
            m_ModificaNro = value
        End Set
    End Property

    Public Property NomProducto() As String
        Get
            Return m_NomProducto
        End Get
        Set(ByVal value As String)
            m_NomProducto = value
        End Set
    End Property

    Private Sub frmAddSeguimientoProcesos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNroOrden.Text = m_ModificaNro
        txtNomProducto.Text = m_NomProducto
        ' LoadProcesos fills the combo and dtProcesos; CargarDatos lists the entries already
        ' recorded for the order.
        LoadProcesos()
        CargarDatos()
    End Sub

    Private Sub LoadProcesos()
        Try
            Dim da As New OracleDataAdapter("SELECT PRO_CODIGO,PRO_NOMBRE FROM PRO_PROCESOS WHERE CIA_CODIGO=:cia ORDER BY PRO_CODIGO", cnn)
            da.SelectCommand.Parameters.AddWithValue("cia", If(m_CompaniaNet.Codigo, ""))
            Dim ds As New DataSet
            da.Fill(ds)
            dtProcesos = ds.Tables(0)
            ' With these members EditValue holds PRO_CODIGO, which btnAdicionar_Click passes on.
            cboProceso.Properties.DisplayMember = "PRO_NOMBRE"
            cboProceso.Properties.ValueMember = "PRO_CODIGO"
            cboProceso.Properties.DataSource = dtProcesos
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CargarDatos()
        Try
            ' The LEFT JOIN keeps entries whose process is missing from PRO_PROCESOS, showing them
            ' with an empty name; entries come in PRO_NRO order.
            Dim da As New OracleDataAdapter("SELECT A.PRO_NRO,B.PRO_NOMBRE,A.FECHAINI,A.HORAINI,A.FECHAFIN,A.HORAFIN,A.TURNO,A.BUENAS,A.MALAS,A.OBS " & _
                "FROM PRO_SEGPROCESOS A LEFT JOIN PRO_PROCESOS B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.PRO_CODIGO=B.PRO_CODIGO " & _
                "WHERE A.CIA_CODIGO=:cia AND A.PRO_NUMERO=:numero ORDER BY A.PRO_NRO", cnn)
            da.SelectCommand.Parameters.AddWithValue("cia", If(m_CompaniaNet.Codigo, ""))
            da.SelectCommand.Parameters.AddWithValue("numero", CInt(NZ(m_ModificaNro, 0)))
            Dim ds As New DataSet
            da.Fill(ds)
            grd.DataSource = ds.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdicionar.Click
        ' An empty or zero order number stops here before any dialog opens.
        If NZ(m_ModificaNro, 0) = 0 Then
            Msgx.Mensaje("Seleccione una Orden de Trabajo")
            Exit Sub
        End If
        If cboProceso.EditValue Is Nothing OrElse IsDBNull(cboProceso.EditValue) Then
            Msgx.Mensaje("Seleccione el Proceso")
            Exit Sub
        End If
        Dim NomProceso As String = ""
        ' Codes are compared as text; if none matches, the name passed on stays empty.
        For Each fila As DataRow In dtProcesos.Rows
            If fila("PRO_CODIGO").ToString = cboProceso.EditValue.ToString Then NomProceso = fila("PRO_NOMBRE").ToString
        Next
        Dim F As New frmAddDatosProcesos
        ' The child form always opens in mode "N" and receives the order in m_NroOrden, the
        ' process code in m_ModificaNro and the process name in m_NomProducto.
        F.m_NuevoModifica = "N"
        F.m_NroOrden = m_ModificaNro
        F.m_ModificaNro = cboProceso.EditValue.ToString
        F.m_NomProducto = NomProceso
        F.ShowDialog()
        ' The list is reloaded after the dialog closes, whether or not anything was saved.
        CargarDatos()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub
End Class

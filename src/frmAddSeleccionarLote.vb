Imports System.Data.OracleClient
Imports clsOtros.ClassOtros

''' <summary>
''' Shows the lots of INV_LOTE_DETALLE that still hold stock of one product and returns the
''' quantity taken from the chosen lot in RetornaSeccionLote. frmAddGuias sets m_ModificaNro (the
''' product code) and m_NomProducto before ShowDialog and reads RetornaSeccionLote afterwards.
''' </summary>
Public Class frmAddSeleccionarLote
    Dim objCdatos As New Cdatos.CDatos
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)

    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""
    Public m_NomProducto As String = ""

    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal value As String)
            m_NuevoModifica = value
        End Set
    End Property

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

    Private Sub frmAddSeleccionarLote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCodProducto.Text = m_ModificaNro
        txtNomProducto.Text = m_NomProducto
        CargarDatos()
        ' MuestraSaldo must follow CargarDatos, since it reads the row focused after the grid is
        ' bound.
        MuestraSaldo()
    End Sub

    Private Sub CargarDatos()
        Try
            ' Only lots with a balance left are listed, and the oldest entry comes first.
            Dim da As New OracleDataAdapter("SELECT INV_CODINTERNO,INV_CODIMPORTA,INV_PESO,INV_SALDO,INV_FECHAENTRADA FROM INV_LOTE_DETALLE " & _
                                            "WHERE CIA_CODIGO=:cia AND INV_CODIGO=:codigo AND INV_SALDO>0 ORDER BY INV_FECHAENTRADA,INV_CODINTERNO", cnn)
            da.SelectCommand.Parameters.AddWithValue("cia", If(m_CompaniaNet.Codigo, ""))
            ' Appending "" turns a Nothing code into an empty string.
            da.SelectCommand.Parameters.AddWithValue("codigo", m_ModificaNro & "")
            Dim ds As New DataSet
            da.Fill(ds)
            grd.DataSource = ds.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Proposes the whole balance of the focused lot as the quantity to take.
    ''' </summary>
    Private Sub MuestraSaldo()
        ' With no row focused the box is cleared.
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then
            txtCantidad.Text = ""
        Else
            txtCantidad.Text = NZ(row("INV_SALDO"), 0)
        End If
    End Sub

    Private Sub GridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        ' Each focus change overwrites whatever quantity was typed with the new lot's balance.
        MuestraSaldo()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then
            Msgx.Mensaje("Seleccione un Lote")
            Exit Sub
        End If
        Dim Cantidad As Double = NZ(txtCantidad.Text.Trim, 0)
        ' The quantity must be above zero and at most INV_SALDO: with a balance of 25, the value
        ' 25 passes while 0 and 25.5 are refused.
        If Cantidad <= 0 Or Cantidad > NZ(row("INV_SALDO"), 0) Then
            Msgx.Mensaje("La Cantidad debe ser mayor a cero y no mayor al Saldo del Lote")
            Exit Sub
        End If
        ' Only the quantity goes back to the caller, through RetornaSeccionLote; btnSalir_Click
        ' leaves it untouched.
        RetornaSeccionLote = Cantidad
        Me.Dispose()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub
End Class

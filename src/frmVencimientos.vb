Imports System.Data.OracleClient
Imports clsOtros.ClassOtros

''' <summary>
''' Lists the lots of INV_LOTE_DETALLE that still hold stock and expire between two dates.
''' frmAddEntradaRapida stores a lot's expiry date in INV_FECHAENTRADA.
''' </summary>
Public Class frmVencimientos
    ''' <summary>
    ''' Cdatos supplies the connection string; the connection is never opened here, because
    ''' OracleDataAdapter.Fill opens a closed connection itself and closes it again afterwards.
    ''' </summary>
    Dim objCdatos As New Cdatos.CDatos
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)

    Private Sub frmVencimientos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The default range runs from today to one month ahead, and the grid loads at once with
        ' that range.
        dtpDesde.Value = Date.Today
        dtpHasta.Value = Date.Today.AddMonths(1)
        CargarDatos()
    End Sub

    Private Sub CargarDatos()
        Dim sql As String
        ' Both date bounds are inclusive and only lots with a positive balance appear, ordered by
        ' expiry date and then by code; a stored value with a time after midnight on the Hasta day
        ' falls outside the range.
        sql = "SELECT INV_CODIGO,INV_NOMBRE,INV_CODINTERNO,INV_CODIMPORTA,INV_SALDO,INV_FECHAENTRADA FROM INV_LOTE_DETALLE " & _
              "WHERE CIA_CODIGO=:cia AND INV_SALDO>0 AND INV_FECHAENTRADA>=:desde AND INV_FECHAENTRADA<=:hasta ORDER BY INV_FECHAENTRADA,INV_CODIGO"
        Try
            Dim da As New OracleDataAdapter(sql, cnn)
            da.SelectCommand.Parameters.AddWithValue("cia", If(m_CompaniaNet.Codigo, ""))
            da.SelectCommand.Parameters.AddWithValue("desde", dtpDesde.Value.Date)
            da.SelectCommand.Parameters.AddWithValue("hasta", dtpHasta.Value.Date)
            Dim ds As New DataSet
            da.Fill(ds)
            ' Binding the first table replaces whatever the grid showed before, so each query
            ' shows only its own result.
            grd.DataSource = ds.Tables(0)
        Catch ex As Exception
            ' A failed connection or query only shows the message, and the grid keeps its previous
            ' rows.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        ' Reruns the query with the dates currently in the pickers.
        CargarDatos()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub
End Class

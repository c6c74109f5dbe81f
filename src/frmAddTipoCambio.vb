Imports System.Data.OracleClient
Imports clsOtros.ClassOtros

''' <summary>
''' Adds or edits the exchange rate of one day in TCA_TIPOS_CAMBIO. frmListTipoCambio sets
''' m_NuevoModifica ("N" or "E") and, for "E", m_ModificaNro with the TCA_FECHA of the row.
''' </summary>
Public Class frmAddTipoCambio
    Dim objCdatos As New Cdatos.CDatos
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio

    ''' <summary>
    ''' Any value other than "N" or "E" loads nothing. btnGuardar_Click chooses insert or update
    ''' from the date alone, so the mode never reaches the database.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""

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

    Private Sub frmAddTipoCambio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_NuevoModifica = "N" Then
            ' A new rate defaults to today, and the date stays editable.
            dtpFecha.Value = Date.Today
            dtpFecha.Enabled = True
        ElseIf m_NuevoModifica = "E" Then
            ' The list hands over the date as text; the day is the key, so it can't be changed.
            dtpFecha.Value = CDate(m_ModificaNro)
            dtpFecha.Enabled = False
            ' LoadDatos reads the picker, so the key day must already be set in it.
            LoadDatos()
        End If
    End Sub

    Private Sub LoadDatos()
        Try
            ' The day is the whole key; no company filter applies.
            Dim da As New OracleDataAdapter("SELECT TCA_FECHA,TCA_TIPOCAMBIO_COMPRA,TCA_TIPOCAMBIO_VENTA FROM TCA_TIPOS_CAMBIO WHERE TCA_FECHA=:fecha", cnn)
            da.SelectCommand.Parameters.AddWithValue("fecha", dtpFecha.Value.Date)
            Dim ds As New DataSet
            da.Fill(ds)
            ' The fields are filled only when exactly one row matches.
            If ds.Tables(0).Rows.Count = 1 Then
                txtCompra.Text = NSV(ds.Tables(0).Rows(0)("TCA_TIPOCAMBIO_COMPRA"), "")
                txtVenta.Text = NSV(ds.Tables(0).Rows(0)("TCA_TIPOCAMBIO_VENTA"), "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        If ValidaObligatorio.Valida(Me) = 1 Then
            Msgx.Mensaje("Verifique los Campos con X")
            Exit Sub
        End If
        ' .Date drops the time, so the day compared and stored is the one shown.
        Dim Fecha As Date = dtpFecha.Value.Date
        Try
            ' The choice below ignores m_NuevoModifica: opening in "N" for a day already stored,
            ' such as today, still ends in an UPDATE.
            Dim da As New OracleDataAdapter("SELECT TCA_FECHA FROM TCA_TIPOS_CAMBIO WHERE TCA_FECHA=:fecha", cnn)
            da.SelectCommand.Parameters.AddWithValue("fecha", Fecha)
            Dim ds As New DataSet
            da.Fill(ds)

            Dim sql As String
            ' A day that already has a rate is updated; any other day gets a new row.
            If ds.Tables(0).Rows.Count > 0 Then
                sql = "UPDATE TCA_TIPOS_CAMBIO SET TCA_TIPOCAMBIO_COMPRA=:compra,TCA_TIPOCAMBIO_VENTA=:venta WHERE TCA_FECHA=:fecha"
            Else
                sql = "INSERT INTO TCA_TIPOS_CAMBIO (TCA_FECHA,TCA_TIPOCAMBIO_COMPRA,TCA_TIPOCAMBIO_VENTA) VALUES (:fecha,:compra,:venta)"
            End If
            Dim cmd As New OracleCommand(sql, cnn)
            ' Both statements use :fecha, :compra and :venta, so the same three parameters serve
            ' either one.
            cmd.Parameters.AddWithValue("fecha", Fecha)
            cmd.Parameters.AddWithValue("compra", NZ(txtCompra.Text.Trim, 0))
            cmd.Parameters.AddWithValue("venta", NZ(txtVenta.Text.Trim, 0))
            cnn.Open()
            Dim n As Integer = cmd.ExecuteNonQuery()
            cnn.Close()
            ' Only one affected row counts as success; anything else shows the error and keeps the
            ' form open for another try.
            If n = 1 Then
                If ds.Tables(0).Rows.Count > 0 Then
                    Msgx.Mensaje("Registro Actualizado Exitosamente")
                Else
                    Msgx.Mensaje("Registro Guardado Exitosamente")
                End If
            Else
                Msgx.Mensaje("Error al Guardar el Registro")
                Exit Sub
            End If
            Me.Dispose()
        Catch ex As Exception
            ' An exception from ExecuteNonQuery would otherwise leave the connection open.
            If cnn.State = ConnectionState.Open Then cnn.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub
End Class

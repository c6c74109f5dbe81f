' A month-end closing form moves the company's working period forward by one month. The user picks
' a warehouse from a search dialog and may copy the current period into the month box. After a
' Yes/No confirmation, a parameterized update writes the next period to CIA_COMPANIAS. The
' in-memory period and the main form's status caption then change, and the form closes. The form
' also holds an insert-or-update routine and a loader for FAM_FAMILIAS, both keyed by the month
' box text.
Imports Cdatos.clsAltasBajas
Imports Controles.clsValidaObligatorio
Imports clsOtros.ClassOtros

Public Class frmProCierreMensual
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    Dim objCdatos As New Cdatos.clsAltasBajas
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""


    ''' <summary>
    ''' The property and the public field share one backing value, so callers can set either one.
    ''' Load reads it, so it must be set before the form is shown.
    ''' </summary>
    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property

    ''' <summary>
    ''' Builds all three statements up front and escapes quotes by doubling them. An existence query
    ''' then picks either the update or the insert. Only the insert trims the name text; the update
    ''' does not.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim valor As Integer = 0
        Dim dsSQl As New DataSet
        Dim Sql As String
        Dim SqlActualiza As String
        Dim SelectSql As String

        SqlActualiza = "UPDATE FAM_FAMILIAS SET FAM_NOMBRE='" & txtCodBodega.Text.Replace("'", "''") & "',USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & m_ConeccionNet.CodigoUsuario & "' WHERE FAM_CODIGO='" & txtMesProceso.Text.Trim().Replace("'", "''") & "'"

        Sql = "INSERT INTO FAM_FAMILIAS ( FAM_CODIGO, FAM_NOMBRE, USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) VALUES ('" & txtMesProceso.Text.Trim().Replace("'", "''") & "','" & txtCodBodega.Text.Trim().Replace("'", "''") & "',SYSDATE,'" & m_ConeccionNet.CodigoUsuario & "')"
        SelectSql = "SELECT FAM_CODIGO FROM FAM_FAMILIAS WHERE FAM_CODIGO='" & txtMesProceso.Text.Trim.Replace("'", "''") & "'"

        Try
            dsSQl = objCdatos.Consultar(SelectSql, 4)
            ' Exactly one matching row takes the update path. Zero rows, or more than one, take
            ' the insert path.
            If dsSQl.Tables(0).Rows.Count = 1 Then 'Actualizar
                ' A result of 1 from Valida means a required field failed its check.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    If objCdatos.Actualizar(SqlActualiza, 4) = 1 Then
                        Msgx.Mensaje("Registro Actualizado Exitosamente") : OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If
            Else 'guardar
                ' Here a failed validation returns without a message.
                If ValidaObligatorio.Valida(Me) = 1 Then : Exit Sub : End If
                If objCdatos.Guardar(Sql, 4) = 1 Then
                    Msgx.Mensaje("Registro Guardado Exitosamente") : OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If
            ' This runs only after a successful write; a failed check or write keeps the form open.
            Me.Dispose()
        Catch ex As Exception
            ' Any exception, including one from Consultar, is shown, and the form stays open.
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Dispose()
    End Sub

    Private Sub frmProCierreMensual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "Proceso Cierre Mensual"
        txtCodBodega.Text = String.Empty

        txtNomBodega.Text = String.Empty
        ' Both mode branches are empty, so "N", "E" and any other value load the form the same
        ' way.
        If m_NuevoModifica = "N" Then

        ElseIf m_NuevoModifica = "E" Then

        End If
    End Sub

    Private Sub LoadDatos()
        Dim DS1 As New DataSet
        Try
            ' The form's fields are filled only when exactly one row matches. Otherwise they keep
            ' their current text.
            Dim SQL As String = "SELECT * FROM  FAM_FAMILIAS WHERE FAM_CODIGO='" & txtMesProceso.Text.Trim().Replace("'", "''") & "'"
            DS1 = New DataSet
            DS1 = objCdatos.Consultar(SQL, 4)
            If DS1.Tables(0).Rows.Count = 1 Then
                txtMesProceso.Text = NSV(DS1.Tables(0).Rows(0).Item("FAM_CODIGO"), "")
                txtCodBodega.Text = NSV(DS1.Tables(0).Rows(0).Item("FAM_NOMBRE"), "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
  
    Private Sub btnSalir_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' Codigo and Descripcion are read by position, 0 then 1, and only when the dialog was not
    ''' cancelled. The dialog is disposed in both cases.
    ''' </summary>
    Private Sub btnBodega_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBodega.Click
        Dim Buscar As New clsFind.frmBusqueda
        Buscar.m_Tablas = "BOD_BODEGAS"
        Buscar.m_Condicion = ""
        Buscar.m_Columnas = "BOD_BODEGA AS Codigo,BOD_NOMBRE AS Descripcion"
        Buscar.ShowDialog()
        If Buscar.Cancelo = False Then
            txtCodBodega.Text = Buscar.ObtenerValorRetorno(0)
            txtNomBodega.Text = Buscar.ObtenerValorRetorno(1)
        End If
        Buscar.Dispose()
    
    End Sub

    Private Sub btnGuardar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        ' Only the warehouse code is checked for emptiness. The confirmation shows txtMesProceso,
        ' but the new period is computed from m_CompaniaNet.PeriodoNet, not from that text.
        If txtCodBodega.Text = "" Then
            Msgx.Mensaje(" Debe Escoger la bodega ")
        Else
            If MsgBox("Se realizara el Cierre Mensual para el mes de " & txtMesProceso.Text, MsgBoxStyle.YesNo, "Mensaje") = MsgBoxResult.Yes Then
                ' The company's working month (YYYYMM) moves on to the next month.
                Dim Siguiente As String = Format(DateSerial(Val(Mid(m_CompaniaNet.PeriodoNet, 1, 4)), Val(Mid(m_CompaniaNet.PeriodoNet, 5, 2)) + 1, 1), "yyyyMM")
                Try
                    ' The Using block closes the connection even if Open or ExecuteNonQuery
                    ' throws. The :PERIODO and :CIA_CODIGO placeholders are bound by name.
                    Using cnn As New OracleClient.OracleConnection(New Cdatos.CDatos().cadenaconexion)
                        Dim cmd As New OracleClient.OracleCommand("UPDATE CIA_COMPANIAS SET CIA_PERIODO=:PERIODO WHERE CIA_CODIGO=:CIA_CODIGO", cnn)
                        cmd.Parameters.AddWithValue("PERIODO", Siguiente)
                        cmd.Parameters.AddWithValue("CIA_CODIGO", m_CompaniaNet.Codigo)
                        cnn.Open()
                        cmd.ExecuteNonQuery()
                    End Using
                    ' This is reached only after the update returns without an exception. On
                    ' failure, the stored period and the caption stay as they were and the form
                    ' remains open.
                    m_CompaniaNet.PeriodoNet = Siguiente
                    frmPrincipal.barMes.Caption = String.Format("   Mes Proceso: {0}   ", m_CompaniaNet.PeriodoNet)
                    Me.Close()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies the company's current period into the month box. Closing uses that period, not
    ''' anything typed into the box.
    ''' </summary>
    Private Sub btnMesProceso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMesProceso.Click
        txtMesProceso.Text = m_CompaniaNet.PeriodoNet
    End Sub

End Class

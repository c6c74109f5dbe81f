' Lets the user add a new TIP_MARCA row (code and name) or edit an existing one. Callers set
' NuevoModifica, and ModificaNro when editing, before the form loads. On load, mode "N" proposes
' the next code and mode "E" fills the fields from the stored row. Saving first looks the code up:
' a match runs an UPDATE, otherwise an INSERT. Each statement is stamped with SYSDATE and the
' current user code, and the form disposes itself after a successful save.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Cdatos
Imports Controles
Imports clsOtros
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmAddMarca

    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    Dim objCdatos As New clsAltasBajas

    ''' <summary>
    ''' Mode flag read on load: "N" prepares a new code, "E" loads the row named by ModificaNro, and
    ''' any other value leaves the fields as designed.
    ''' </summary>
    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property
    Public m_NuevoModifica As String = ""
    ''' <summary>
    ''' Code of the row to edit, used only when NuevoModifica is "E".
    ''' </summary>
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property
    Public m_ModificaNro As String = ""

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim Retorno As Integer = 0
        Dim dts As New DataSet
        Dim SQL As String
        Dim SQlU As String


        ' Doubling single quotes keeps the SQL literal intact, so a name typed as O'Neil is sent
        ' as 'O''Neil'.
        SQlU = "UPDATE TIP_MARCA SET MAR_NOMBRE='" & txtNombre.Text.Replace("'", "''") & "'," & _
              "USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & ClassOtros.m_ConeccionNet.CodigoUsuario & "' " & _
              "WHERE MAR_CODIGO='" & txtCodigo.Text.Trim.Replace("'", "''") & "'"

        SQL = "INSERT INTO TIP_MARCA ( MAR_CODIGO, MAR_NOMBRE, USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) " & _
              "VALUES ('" & txtCodigo.Text.Trim.Replace("'", "''") & "','" & txtNombre.Text.Trim.Replace("'", "''") & "',SYSDATE,'" & ClassOtros.m_ConeccionNet.CodigoUsuario & "')"

        Dim STR As String
        ' The update-or-insert choice rests on this lookup, not on NuevoModifica.
        STR = "SELECT MAR_CODIGO FROM TIP_MARCA WHERE MAR_CODIGO='" & txtCodigo.Text.Trim.Replace("'", "''") & "'"
        Try

            dts = objCdatos.Consultar(STR, 4)
            ' Exactly one matching row takes the update branch, and zero rows take the insert
            ' branch.
            If dts.Tables(0).Rows.Count = 1 Then 'actualización
                ' A result of 1 from Valida counts as a failed required-field check.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                End If
                Retorno = objCdatos.Actualizar(SQlU, 4)
                If Retorno = 1 Then
                    Msgx.Mensaje("Registro Actualizado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Actualizar el Registro")
                    Exit Sub
                End If
            Else ' nuevo registro
                ' On this path a failed check exits without showing any message.
                If ValidaObligatorio.Valida(Me) = 1 Then Exit Sub
                Retorno = objCdatos.Guardar(SQL, 4)
                If Retorno = 1 Then
                    Msgx.Mensaje("Registro Guardado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If
            ' Runs only after a successful save. A failed save returns early and an exception
            ' skips it, so the form stays open.
            Me.Dispose()

        Catch ex As Exception : MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub

    Private Sub frmAddMarca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_NuevoModifica = "N" Then
            Dim SQL As String
            ' The next code is one above the current maximum, so a stored maximum of 41 proposes
            ' 42. The code box is then locked.
            SQL = "SELECT MAX(MAR_CODIGO)+1 FROM TIP_MARCA "
            txtCodigo.Text = ProxConsecutivo.generarCOD(SQL)
            txtCodigo.Enabled = False
            dtpFecha.Text = CStr(Date.Now)
        ElseIf m_NuevoModifica = "E" Then
            txtCodigo.Text = ModificaNro
            txtCodigo.Enabled = False
            LoadDatos()
        End If
    End Sub
    ''' <summary>
    ''' Fills the code and name from the row matching txtCodigo. When no row matches, the fields
    ''' stay as they are, and errors are shown in a message box.
    ''' </summary>
    Private Sub LoadDatos()
        Dim Sql As String
        Dim dts As New DataSet
        Try
            Sql = "SELECT * FROM  TIP_MARCA " & _
                 "WHERE MAR_CODIGO='" & txtCodigo.Text.Trim.Replace("'", "''") & "'"

            dts = New DataSet
            dts = objCdatos.Consultar(Sql, 4)
            If dts.Tables(0).Rows.Count = 1 Then
                txtCodigo.Text = NSV(dts.Tables(0).Rows(0).Item("MAR_CODIGO"), "")
                txtNombre.Text = NSV(dts.Tables(0).Rows(0).Item("MAR_NOMBRE"), "")

            End If
        Catch ex As Exception : MsgBox(ex.Message)
        End Try

    End Sub

End Class

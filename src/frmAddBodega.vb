' Adds or edits rows of BOD_BODEGAS for the current company. On load, mode "N" asks the database
' for the next code, and mode "E" takes ModificaNro and fills the name through LoadDatos. Saving
' first checks whether the code exists, then validates required fields, then runs an UPDATE or an
' INSERT. Each statement is built by string concatenation, with single quotes doubled in the typed
' text. NuevoModifica and ModificaNro are read in Load, so they must be set before the form is
' shown.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Cdatos.ClsProxConsecutivo
Imports Controles.clsValidaObligatorio
Imports Cdatos.clsAltasBajas
Public Class frmAddBodega

    Private ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Private ValidaObligatorio As New Controles.clsValidaObligatorio
    Private objCdatos As New Cdatos.clsAltasBajas

    ''' <summary>
    ''' Load compares this with "N" and "E"; any other value leaves the code box empty and editable.
    ''' The NuevoModifica property reads and writes this same field.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    ''' <summary>
    ''' Used only in "E" mode, where it becomes the key that LoadDatos searches for.
    ''' </summary>
    Public m_ModificaNro As String = ""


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
    ''' Whether this inserts or updates depends on whether the code already exists for the current
    ''' company, not on NuevoModifica. The form is disposed only after a successful save; a failed
    ''' one keeps it open with the typed data.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim contador As Integer = 0
        Dim Data As New DataSet
        ' Doubling single quotes keeps an apostrophe in the name inside the SQL literal. SYSDATE
        ' is evaluated by the database server, not the client.
        Dim strActualizar As String = "UPDATE BOD_BODEGAS SET BOD_NOMBRE='" & txtNombre.Text.Replace("'", "''") & "',USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "' WHERE BOD_BODEGA='" & txtCodigo.Text.Trim.Replace("'", "''") & "' AND CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"
        Dim Sql As String = "INSERT INTO BOD_BODEGAS ( BOD_BODEGA, BOD_NOMBRE, USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION,CIA_CODIGO ) VALUES ('" & txtCodigo.Text.Trim.Replace("'", "''") & "','" & txtNombre.Text.Trim.Replace("'", "''") & "',SYSDATE,'" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "','" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "')"
        ' One matching row means update. Zero rows, or more than one, falls through to the insert
        ' branch.
        Dim strSQL As String = "SELECT BOD_BODEGA FROM BOD_BODEGAS WHERE BOD_BODEGA='" & txtCodigo.Text.Trim.Replace("'", "''") & "' AND CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"
        Try
            Data = objCdatos.Consultar(strSQL, 4)
            If Data.Tables(0).Rows.Count = 1 Then
                ' A result of 1 means a required field failed. This branch shows a message, while
                ' the insert branch below returns without one.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    If objCdatos.Actualizar(strActualizar, 4) = 1 Then
                        Msgx.Mensaje("Registro Actualizado Exitosamente")
                        Variables.OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If
            Else
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                Else
                    If objCdatos.Guardar(Sql, 4) = 1 Then
                        Msgx.Mensaje("Registro Guardado Exitosamente")
                        Variables.OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Guardar el Registro")
                        Exit Sub
                    End If
                End If
            End If
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub

    Private Sub frmAddBodega_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If m_NuevoModifica = "N" Then
            ' The database adds 1 to the highest code for this company. If the highest code is 07,
            ' the result is 8, which the padding below turns into 08.
            Dim sql As String = "SELECT MAX(BOD_BODEGA)+1 FROM BOD_BODEGAS WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"
            ' Padding only adds zeros up to two characters. A result of 5 becomes 05, while 123
            ' stays 123.
            txtCodigo.Text = CStr(ProxConsecutivo.generarCOD(sql)).PadLeft(2, "0"c)
            txtCodigo.Enabled = False
            ' Date.Now is assigned to Text through implicit conversion to a string.
            dtpFecha.Text = Date.Now
        ElseIf m_NuevoModifica = "E" Then
            txtCodigo.Text = ModificaNro
            txtCodigo.Enabled = False
            LoadDatos()
        End If

    End Sub

#Region "Cargar Datos"
    Private Sub LoadDatos()
        Dim strSQL As String
        Dim Data As New DataSet
        Try
            strSQL = "SELECT * FROM  BOD_BODEGAS WHERE BOD_BODEGA='" & txtCodigo.Text.Trim.Replace("'", "''") & "' AND CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"
            Data = New DataSet
            Data = objCdatos.Consultar(strSQL, 4)
            ' With no matching row, the code stays as ModificaNro and the name box stays empty.
            If Data.Tables(0).Rows.Count = 1 Then
                txtCodigo.Text = NSV(Data.Tables(0).Rows(0)("BOD_BODEGA"), "")
                txtNombre.Text = NSV(Data.Tables(0).Rows(0)("BOD_NOMBRE"), "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

End Class

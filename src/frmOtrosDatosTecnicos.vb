' Shows and edits the free-text notes of one inventory item for the current company. The caller
' sets ModificaNro, NomProducto and ActivaGuardar before showing the form. On load, the form
' copies them into its boxes, decides whether the save button shows, and LoadDatos reads INV_NOTAS
' for that code. Saving first checks that the code exists for the company, and when it does,
' writes the notes with the current user and the database time.
Imports System.Data.OleDb
Imports clsOtros.ClassOtros
Public Class frmOtrosDatosTecnicos

    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ObtenerValor As New Cdatos.ClsObtenerValor
    Dim objCdatos As New Cdatos.clsAltasBajas
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio

    ''' <summary>
    ''' These backing fields are public, so callers may set them directly or through the properties.
    ''' Either way, they must be set before the form loads, because Load reads them only once.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""
    Public m_NomProducto As String = ""
    Public m_ActivaGuardar As Integer = 0

    Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal Valor As String)
            m_NuevoModifica = Valor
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

    Public Property NomProducto() As String
        Get
            Return m_NomProducto
        End Get

        Set(ByVal Value As String)
            m_NomProducto = Value
        End Set
    End Property

    Public Property ActivaGuardar() As Integer
        Get
            Return m_ActivaGuardar
        End Get

        Set(ByVal Value As Integer)
            m_ActivaGuardar = Value
        End Set
    End Property

    Private Sub frmOtrosDatosTecnicos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Detalle del Producto"
        txtCodigo.Text = m_ModificaNro
        txtNombre.Text = m_NomProducto
        ' A value of 0 shows the save button and 1 hides it; any other value leaves the designer's
        ' visibility as it is.
        Select Case m_ActivaGuardar
            Case 0 'ingresar
                btnGuardar.Visible = True
            Case 1 'modificar
                btnGuardar.Visible = False
        End Select
        ' txtCodigo is filled before this call because the query takes the item code from that box
        ' rather than from m_ModificaNro.
        LoadDatos()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        Dim resp As Integer = 0
        Dim dsR As New DataSet

        ' Single quotes in typed text are doubled so the value stays inside its SQL literal; for
        ' example, O'Hara becomes O''Hara. SYSDATE stamps the change with the database server's
        ' clock.
        Dim Sql As String = "UPDATE INV_INVENTARIO " & _
                            "SET INV_NOTAS='" & memOtrosDatos.Text.Trim.Replace("'", "''") & "'" & _
                            ",USR_FECHA_MODIFICACION=SYSDATE" & _
                            ",USR_USUARIO_MODIFICACION='" & m_ConeccionNet.CodigoUsuario & "'" & _
                            " WHERE INV_CODIGO='" + txtCodigo.Text.Trim.Replace("'", "''") + "'" & _
                            " AND CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"

        Dim sqlI As String = ""

        Dim sqlV As String = "SELECT INV_CODIGO " & _
                            "FROM INV_INVENTARIO " & _
                            "WHERE INV_CODIGO='" + txtCodigo.Text.Trim.Replace("'", "''") + "'" & _
                            " AND CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"

        Try
            dsR = objCdatos.Consultar(sqlV, 4)
            ' Exactly one matching row selects the update; zero or several rows fall to the other
            ' branch.
            If dsR.Tables(0).Rows.Count = 1 Then
                resp = objCdatos.Actualizar(Sql, 4)
                ' A return of exactly 1 counts as success; any other value reports the error and
                ' returns before Dispose.
                If resp = 1 Then
                    Msgx.Mensaje("Registro Actualizado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Actualizar el Registro")
                    Exit Sub
                End If
            Else
                ' When the required-field check returns 1, the save is abandoned with no message
                ' from this method.
                If ValidaObligatorio.Valida(Me) = 1 Then Exit Sub
                resp = objCdatos.Guardar(sqlI, 4)
                If resp = 1 Then
                    Msgx.Mensaje("Registro Guardado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If
            ' The form closes only after a successful save; after a failed one or an exception it
            ' stays open.
            Me.Dispose()
        Catch ex As Exception
            ' Exceptions from the query or the update are shown in a message box and not rethrown.
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LoadDatos()

        Dim ds1 As New DataSet
        Try
            Dim Sql As String = "SELECT * " & _
                                "FROM INV_INVENTARIO" & _
                                " WHERE INV_CODIGO='" + txtCodigo.Text.Trim.Replace("'", "''") + "'" & _
                                " AND CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
            ds1 = New DataSet
            ds1 = objCdatos.Consultar(Sql, 4)
            ' Notes are copied only when the code matches exactly one row; otherwise the memo
            ' keeps whatever it already held.
            If ds1.Tables(0).Rows.Count = 1 Then
                memOtrosDatos.Text = NSV(ds1.Tables(0).Rows(0)("INV_NOTAS"), "")

            End If
        Catch ex As Exception
            ' Load errors are reported but not rethrown, so the form still opens with the memo
            ' unchanged.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class

Imports Cdatos
Imports clsOtros.ClassOtros
''' <summary>
''' Shows the notes column INV_NOTAS of one inventory item of the current company and, when allowed,
''' saves edits to it; callers set the public properties before the form loads.
''' </summary>
Public Class frmOtrosDatosTecnicos1
    Dim ProxConsecutivo As New ClsProxConsecutivo
    Dim ObtenerValor As New ClsObtenerValor
    Dim objCdatos As New clsAltasBajas
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
#Region "Atributos a Pasar al Formulario"
    Public m_NuevoModifica As String = ""
    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal value As String)
            m_NuevoModifica = value
        End Set
    End Property

    ''' <summary>
    ''' Inventory code that Load copies into txtCodigo, so it must be set before the form is shown
    ''' because LoadDatos and the save queries read txtCodigo.
    ''' </summary>
    Public m_ModificaNro As String = ""
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal value As String)
            m_ModificaNro = value
        End Set
    End Property

    Public m_NomProducto As String = ""
    Public Property NomProducto() As String
        Get
            Return m_NomProducto
        End Get
        Set(ByVal value As String)
            m_NomProducto = value
        End Set
    End Property

    ''' <summary>
    ''' Value 0 shows the Save button and 1 hides it, leaving a read-only view; any other value
    ''' keeps the button's designer visibility.
    ''' </summary>
    Public m_ActivaGuardar As Integer = 0
    Public Property ActivaGuardar() As Integer
        Get
            Return m_ActivaGuardar
        End Get
        Set(ByVal value As Integer)
            m_ActivaGuardar = value
        End Set
    End Property
#End Region
    Private Sub frmOtrosDatosTecnicos1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Detalle del Producto"
        txtCodigo.Text = m_ModificaNro
        txtNombre.Text = m_NomProducto

        Select Case m_ActivaGuardar
            Case 0 : btnGuardar.Visible = True
            Case 1 : btnGuardar.Visible = False
        End Select

        ' Runs after txtCodigo is filled above, since its query filters on that text box.
        LoadDatos()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim valida As Integer = 0
        Dim dtsDatos As New DataSet
        Dim Str_Insert As String, Str_Update As String, Str_Select As String
        ' Single quotes in the notes and code are doubled so that typed apostrophes stay inside
        ' the SQL string literals; SYSDATE stamps the modification time on the database side.
        Str_Update = "UPDATE INV_INVENTARIO SET INV_NOTAS='" & Replace(Trim(memOtrosDatos.Text), "'", "''") & "'," & _
                     "USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & m_ConeccionNet.CodigoUsuario & "'" & _
                     " WHERE INV_CODIGO='" & Replace(Trim(txtCodigo.Text), "'", "''") & "' AND CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
        Str_Insert = ""
        'VALIDAR SI EXISTE EL INVENTARIO
        Str_Select = "SELECT INV_CODIGO FROM INV_INVENTARIO WHERE INV_CODIGO='" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                    "' AND CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
        Try
            dtsDatos = objCdatos.Consultar(Str_Select, 4)
            ' Exactly one matching row takes the update branch; zero rows, or more than one, fall
            ' through to the insert branch.
            If dtsDatos.Tables(0).Rows.Count = 1 Then 'ACTUALIZA
                If objCdatos.Actualizar(Str_Update, 4) = 1 Then
                    Msgx.Mensaje("Registro Actualizado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Actualizar el Registro")
                    Exit Sub
                End If
            Else                                             'INSERTA
                ' The mandatory-field check runs only on the insert branch; a result of 1 stops
                ' the save with nothing written.
                If ValidaObligatorio.Valida(Me) = 1 Then Exit Sub
                If objCdatos.Guardar(Str_Insert, 4) = 1 Then
                    Msgx.Mensaje("Registro Guardado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If
            ' Reached only after a successful update or insert, because each failure message exits
            ' first and leaves the form open for another try.
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LoadDatos()
        Dim dtsDatos As New DataSet, Str_Select As String
        Try
            Str_Select = "SELECT * FROM INV_INVENTARIO WHERE INV_CODIGO='" & Replace(Trim(txtCodigo.Text), "'", "''") & "' " & _
                        "AND CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
            dtsDatos = New DataSet
            dtsDatos = objCdatos.Consultar(Str_Select, 4)
            ' The memo is filled only when exactly one row matches; otherwise it keeps whatever
            ' text it already had.
            If dtsDatos.Tables(0).Rows.Count = 1 Then
                memOtrosDatos.Text = NSV(dtsDatos.Tables(0).Rows(0)(("INV_NOTAS")), "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class

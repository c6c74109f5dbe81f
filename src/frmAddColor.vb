' Adds or edits one color record in the TIP_COLOR table. The caller sets NuevoModifica before
' showing the form: "N" makes the load handler fill and lock the next code, and "E" loads the row
' whose code is given in ModificaNro. On save, the click handler builds the update, insert and
' lookup SQL from the code and name. It then queries whether the code exists to choose between
' updating and inserting, and runs the mandatory-field check before either. CodigoNumerico
' normalizes the code text before it is placed into any SQL.
Imports Cdatos
Imports Controles
Imports clsOtros.ClassOtros
Imports System.Globalization

Public Class frmAddColor
    Dim ProxConsecutivo As New ClsProxConsecutivo
    Dim ValidaObligatorio As New clsValidaObligatorio
    Dim objCdatos As New clsAltasBajas
    ''' <summary>
    ''' Both fields default to empty. With any mode other than "N" or "E", the load handler leaves
    ''' the fields untouched, and saving decides only by whether the code already exists.
    ''' </summary>
    Public m_NuevoModifica As String = "", m_ModificaNro As String = ""
    Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property
    Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim Val As Integer = 0
        Dim Ds As New DataSet
        Dim cadena As String
        Dim cadena2 As String
        Dim cadena1 As String

        Try
            If m_NuevoModifica = "N" Then
                ' Taking the next code again at save time overwrites the shown value, so the
                ' insert uses a code that reflects rows added since the form opened.
                txtCodigo.Text = ProxConsecutivo.generarCOD("SELECT MAX(COL_CODIGO)+1 FROM TIP_COLOR ")
            End If
            Dim codigo As String = CodigoNumerico(txtCodigo.Text)

            ' Both statements are built before it is known which one will run. Single quotes in
            ' the name are doubled so they stay inside the SQL literal. The update uses the name
            ' untrimmed, while the insert trims it.
            cadena2 = "UPDATE TIP_COLOR SET COL_NOMBRE='" & txtNombre.Text.Replace("'", "''") & "',USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "' WHERE COL_CODIGO=" & codigo & ""

            cadena = "INSERT INTO TIP_COLOR ( COL_CODIGO, COL_NOMBRE, USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) VALUES (" & codigo & ",'" & txtNombre.Text.Trim.Replace("'", "''") & "',SYSDATE,'" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "')"

            cadena1 = "SELECT COL_CODIGO FROM TIP_COLOR WHERE COL_CODIGO=" & codigo & ""

            Ds = objCdatos.Consultar(cadena1, 4)
            ' An existing row with this code means update, except for a new entry; otherwise a new row is inserted.
            If Ds.Tables(0).Rows.Count = 1 AndAlso m_NuevoModifica <> "N" Then
                ' A result of 1 from Valida means a mandatory field failed the check. The insert
                ' branch below exits on the same result without showing this message.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    ' A return value of 1 counts as success. Any other value keeps the form open
                    ' with an error message.
                    If objCdatos.Actualizar(cadena2, 4) = 1 Then
                        Msgx.Mensaje("Registro Actualizado Exitosamente")
                        OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If
            Else
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                Else
                    If objCdatos.Guardar(cadena, 4) = 1 Then
                        Msgx.Mensaje("Registro Guardado Exitosamente")
                        OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Guardar el Registro")
                        Exit Sub
                    End If
                End If
            End If
            ' The window closes only after a successful save; a failed one keeps it open.
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Function CodigoNumerico(ByVal texto As String) As String
        ' Parsing uses the invariant culture with float style, so " 12 " gives "12" and "1e2"
        ' gives "100". Text that is empty or not numeric throws, and the caller's Catch shows that
        ' as a message box.
        Dim valor As Decimal = Decimal.Parse(texto.Trim(), NumberStyles.Float, CultureInfo.InvariantCulture)
        Return valor.ToString(CultureInfo.InvariantCulture)
    End Function
    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub
    Private Sub frmAddColor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_NuevoModifica = "N" Then
            ' The next code is shown when the window opens and read again when it saves.
            Dim cadena As String = "SELECT MAX(COL_CODIGO)+1 FROM TIP_COLOR "
            txtCodigo.Text = ProxConsecutivo.generarCOD(cadena)
            txtCodigo.Enabled = False
            ' The date picker only displays today's date. The stored timestamps come from SYSDATE
            ' in the SQL.
            dtpFecha.Text = Date.Now
        ElseIf m_NuevoModifica = "E" Then
            txtCodigo.Text = ModificaNro
            txtCodigo.Enabled = False
            LoadDatos()
        End If
    End Sub
    Private Sub LoadDatos()
        Dim Ds As New DataSet
        Try
            Dim Cad = "SELECT * FROM  TIP_COLOR WHERE COL_CODIGO=" & CodigoNumerico(txtCodigo.Text) & ""
            Dim Ct As Integer
            Ds = New DataSet
            Ds = objCdatos.Consultar(Cad, 4)
            Ct = Ds.Tables(0).Rows.Count
            ' If there is not exactly one matching row, the code set by the load handler stays in
            ' place and the name stays empty.
            If Ct = 1 Then
                txtCodigo.Text = NSV(Ds.Tables(0).Rows(0).Item("COL_CODIGO"), "")
                txtNombre.Text = NSV(Ds.Tables(0).Rows(0).Item("COL_NOMBRE"), "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class

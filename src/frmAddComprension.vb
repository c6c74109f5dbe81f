' A Windows form for adding or editing one TIP_OTROS1 row, which holds a code and a name. The
' caller sets NuevoModifica to "N" for a new row, or to "E" with ModificaNro for an edit, before
' the form loads. Load then either proposes the next code or reads the existing row. Guardar
' checks again whether the code exists and then updates or inserts, stamping the current user and
' SYSDATE. CodigoSql turns the code box into the numeric literal that every query uses.
Imports Cdatos.clsAltasBajas
Imports System.Data.OracleClient
Imports System.Data.SqlClient

Public Class frmAddComprension

    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    Dim objCdatos As New Cdatos.clsAltasBajas

    ''' <summary>
    ''' "N" and "E" are the modes Load acts on; with any other value Load does nothing, and saving
    ''' updates if the code exists and inserts otherwise.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""

    Public Property NuevoModifica() As String
        Get
            NuevoModifica = m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property
    Public Property ModificaNro() As String
        Get
            ModificaNro = m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim CONT As Integer = 0

        Dim Datos As New DataSet

        Try
            If m_NuevoModifica = "N" Then
                ' In new mode the code is computed again from the current maximum at save time, so
                ' it can differ from the code shown when the form loaded.
                Me.txtCodigo.Text = ProxConsecutivo.generarCOD("SELECT MAX(OTR_CODIGO)+1 FROM TIP_OTROS1 ")
            End If
            Dim _Codigo As String = CodigoSql()
            ' Single quotes in the name are doubled to keep the SQL literal intact; the update
            ' keeps surrounding spaces, while the insert trims them.
            Dim _Update As String = "UPDATE TIP_OTROS1 SET OTR_NOMBRE='" & Me.txtNombre.Text.Replace("'", "''") & "',USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "' WHERE OTR_CODIGO=" & _Codigo & ""
            Dim _Insert As String = "INSERT INTO TIP_OTROS1 ( OTR_CODIGO, OTR_NOMBRE, USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) " & _
                                    "VALUES (" & _Codigo & ",'" & Me.txtNombre.Text.Trim.Replace("'", "''") & "',SYSDATE,'" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "')"
            Dim _Select As String = "SELECT OTR_CODIGO FROM TIP_OTROS1 WHERE OTR_CODIGO=" & _Codigo & ""

            Datos = objCdatos.Consultar(_Select, 4)
            ' Exactly one row with this code means update, except in new mode. Any other case goes to the insert.
            If Datos.Tables(0).Rows.Count = 1 AndAlso m_NuevoModifica <> "N" Then
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Variables.Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                End If
                CONT = objCdatos.Actualizar(_Update, 4)
                ' Success means exactly one affected row; the fields are cleared, and the form is
                ' disposed after the If block.
                If CONT = 1 Then
                    Variables.Msgx.Mensaje("Registro Actualizado Exitosamente")
                    Variables.OBJ.LIMPIA(Me)
                Else
                    Variables.Msgx.Mensaje("Error al Actualizar el Registro")
                    Exit Sub
                End If
            Else
                ' In the insert branch a failed validation returns without a message, while the
                ' update branch shows one first.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                End If
                CONT = objCdatos.Guardar(_Insert, 4)
                If CONT = 1 Then
                    Variables.Msgx.Mensaje("Registro Guardado Exitosamente")
                    Variables.OBJ.LIMPIA(Me)
                Else
                    Variables.Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If
            ' The form closes only after a successful save. A failed count or an exception leaves
            ' it open.
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Closes without saving anything.
        Me.Dispose()
    End Sub

    Private Sub frmAddComprension_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_NuevoModifica = "N" Then
            Dim _Select As String = "SELECT MAX(OTR_CODIGO)+1 FROM TIP_OTROS1 "
            Me.txtCodigo.Text = ProxConsecutivo.generarCOD(_Select)
            Me.txtCodigo.Enabled = False
            ' The picker is filled from the current date and time as text.
            Me.dtpFecha.Text = CStr(Date.Now)

        ElseIf m_NuevoModifica = "E" Then
            Me.txtCodigo.Text = ModificaNro
            Me.txtCodigo.Enabled = False

            ' Runs after txtCodigo holds ModificaNro, because LoadDatos reads the code back
            ' through CodigoSql.
            LoadDatos()

        End If
    End Sub
    Private Sub LoadDatos()

        Dim Datos As New DataSet
        Try
            ' A code that does not parse throws FormatException, and the catch below shows its
            ' message with the fields left as they were.
            Dim _Select As String = "SELECT * FROM  TIP_OTROS1 WHERE OTR_CODIGO=" & CodigoSql() & ""
            Datos = New DataSet
            Datos = objCdatos.Consultar(_Select, 4)
            ' Only a single matching row fills the fields; with zero rows the name stays blank.
            If Datos.Tables(0).Rows.Count = 1 Then
                Me.txtCodigo.Text = NSV(Datos.Tables(0).Rows(0).Item("OTR_CODIGO"), "")
                Me.txtNombre.Text = NSV(Datos.Tables(0).Rows(0).Item("OTR_NOMBRE"), "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function CodigoSql() As String
        Dim valor As Decimal
        ' The text must be an optional leading sign followed by digits, with outer spaces trimmed.
        ' For example, " 007 " gives "7" and "-3" gives "-3", while "1.5", "1,000" or empty text
        ' throw. The result is always a plain number, never raw text.
        If Not Decimal.TryParse(Me.txtCodigo.Text.Trim, System.Globalization.NumberStyles.AllowLeadingSign, System.Globalization.CultureInfo.InvariantCulture, valor) Then
            Throw New FormatException("Codigo no valido")
        End If
        Return valor.ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    End Class

' Lets the user attach an image file path to an inventory item and preview the image. Callers set
' ModificaNro and NomProducto before showing the form, because Load copies them into the text
' boxes only once. LoadImagen then reads the stored INV_RUTAFOTO for that company and item and
' shows the picture. Choosing a file through the txtRuta button changes both the path text and the
' preview. btnGuardar checks whether the item row exists and validates the required fields, then
' writes the path back with an UPDATE, or takes the Guardar branch when no single row matches.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports clsOtros

Public Class frmAddImgProductos

#Region " Variables "
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""
    Public m_NomProducto As String = ""
    Public m_ActivaGuardar As Integer = 0
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    ''' <summary>
    ''' One data-access object serves both the lookup in LoadImagen and the queries and writes in
    ''' btnGuardar.
    ''' </summary>
    Dim objCdatos As New Cdatos.clsAltasBajas
#End Region

#Region " Propiedades "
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
#End Region

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub frmAddImgProductos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        txtCodigo.Text = m_ModificaNro
        txtNombre.Text = m_NomProducto
        ' Must run after txtCodigo is filled, since the query in LoadImagen filters on
        ' txtCodigo.Text.
        LoadImagen()
    End Sub

    Private Sub txtRuta_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtRuta.ButtonClick
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtRuta.Text = OpenFileDialog1.FileName
            ' The previous image is kept until the new bitmap is assigned and then disposed, so
            ' the picture box never shows a disposed image and the old bitmap's resources are
            ' released.
            Dim imagenAnterior As Image = picImagen.Image
            picImagen.Image = New Bitmap(OpenFileDialog1.FileName)
            If imagenAnterior IsNot Nothing Then imagenAnterior.Dispose()
        End If
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim Msg As Integer
        Dim ds As New DataSet
        Dim strSql, stSqlValida, strbusqueda As String
        msg = 0

        ' Single quotes are doubled so the value stays one SQL literal: a path like C:\O'Hara.jpg
        ' becomes C:\O''Hara.jpg. The row also records the database SYSDATE and the current user's
        ' code as its modification stamp.
        strSql = "UPDATE INV_INVENTARIO SET INV_RUTAFOTO='" & txtRuta.Text.Trim.Replace("'", "''") & "'" & " ," & "USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & m_ConeccionNet.CodigoUsuario & "'" & _
        " " & "WHERE" & " " & "CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND" & " " & "INV_CODIGO='" & txtCodigo.Text.Trim.Replace("'", "''") & "'"
        strbusqueda = ""

        stSqlValida = "SELECT INV_CODIGO FROM INV_INVENTARIO WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND INV_CODIGO='" & txtCodigo.Text.Trim.Replace("'", "''") & "'"

        Try

            ds = objCdatos.Consultar(stSqlValida, 4)
            ' Exactly one matching row selects the update path. Zero rows, or more than one, fall
            ' through to the Guardar branch.
            If ds.Tables(0).Rows.Count = 1 Then
                ' A result of 1 from Valida means a required field failed, so nothing is written.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    msg = objCdatos.Actualizar(strSql, 4)
                    If msg = 1 Then
                        Msgx.Mensaje("Registro Actualizado Exitosamente")
                        OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If
            Else
                ' Unlike the update branch, a failed validation here exits without showing a
                ' message.
                If ValidaObligatorio.Valida(Me) = 1 Then Exit Sub
                msg = objCdatos.Guardar(strbusqueda, 4)
                If msg = 1 Then
                    Msgx.Mensaje("Registro Guardado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If
            ' Reached only after a successful save; a failed validation or save returns early and
            ' keeps the form open.
            Dispose()
        Catch ex As Exception : MsgBox(ex.Message) : End Try
    End Sub
    Private Sub LoadImagen()
        Dim ds As New DataSet
        Dim strBusqueda As String
        strBusqueda = "SELECT INV_RUTAFOTO FROM INV_INVENTARIO WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND INV_CODIGO='" & txtCodigo.Text.Trim.Replace("'", "''") & "'"
        Try
            ds = objCdatos.Consultar(strBusqueda, 4)
            ' The image is shown only for exactly one row with a non-empty path. A null column
            ' becomes an empty string through ToString and is skipped.
            If ds.Tables(0).Rows.Count = 1 Then
                If ds.Tables(0).Rows(0).Item("INV_RUTAFOTO").ToString <> "" Then
                    txtRuta.Text = ds.Tables(0).Rows(0).Item("INV_RUTAFOTO").ToString
                    ' If the stored file is missing or is not an image, the Bitmap constructor
                    ' throws. The catch shows the message, and txtRuta keeps the path that was
                    ' already written.
                    picImagen.Image = New Bitmap(ds.Tables(0).Rows(0).Item("INV_RUTAFOTO").ToString)
                End If
            End If
        Catch ex As Exception : MsgBox(ex.Message) : End Try
    End Sub

    Private Sub txtRuta_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRuta.EditValueChanged

    End Sub
End Class

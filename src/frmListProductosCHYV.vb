' Lists inventory items for the current company from an Oracle table in a DevExpress grid, and the
' form's caption picks which warehouse type is shown. Toolbar buttons and nav-bar links open modal
' forms to add, edit, attach information or images and print labels, then reload the grid. Deletes
' run a parameterized DELETE after the user confirms. CargarDatos records the warehouse type in
' xSumi, so it must run (as it does on Load) before the add dialog reads that value. Moving the
' focus to another row loads that item's photo path and picture.
Imports Cdatos.CDatos
Imports System.Data.OracleClient
Imports Cdatos.clsAltasBajas
Public Class frmListProductosCHYV

    Dim objCdatos1 As New Cdatos.CDatos
    Dim objCdatos As New Cdatos.clsAltasBajas
    ''' <summary>
    ''' Shared by CargarDatos and EliminarDatos; only EliminarDatos opens and closes it explicitly,
    ''' while the adapter's Fill opens and closes a closed connection by itself.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos1.cadenaconexion)

    Dim curFileName As String

    Public m_TipoMenu As Integer = 0

    ''' <summary>
    ''' Warehouse type of the loaded list: 0 for "Suministros", 1 for "Producto Terminado". It holds
    ''' the Integer default 0 until CargarDatos sets it.
    ''' </summary>
    Dim xSumi As Integer


    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click

        frmAddProductos.m_NuevoModifica = "N"
        frmAddProductos.Text = "Adicionar "
        ' Passes the warehouse type set by the last CargarDatos, so the add dialog matches the
        ' list currently shown.
        frmAddProductos.TipoBodega = xSumi
        frmAddProductos.ShowDialog()

        ' Reloads after the modal dialog closes so the grid reflects whatever was saved.
        CargarDatos()

    End Sub
    Private Sub CargarDatos()

        Dim strSql As String

        Dim dts As DataSet
        ' The caption must match exactly; with any other caption strSql stays Nothing and xSumi
        ' keeps its previous value.
        Select Case Me.Text

            Case "Suministros"
                ' Both queries differ only in BOD_TIPO. The inner joins leave out items whose unit
                ' or family has no match, and only the unit join also matches on company.
                strSql = "SELECT A.INV_CODIGO,A.INV_NOMBRE,A.INV_PRECIO,A.INV_DISPONIBLE,B.UNI_NOMBRE,C.FAM_NOMBRE FROM INV_INVENTARIO A INNER JOIN UNI_MEDIDA B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.UNI_CODIGO=B.UNI_CODIGO INNER JOIN FAM_FAMILIAS C ON A.FAM_CODIGO=C.FAM_CODIGO WHERE A.CIA_CODIGO=:cia AND A.BOD_TIPO=0"
            Case "Producto Terminado"
                strSql = "SELECT A.INV_CODIGO,A.INV_NOMBRE,A.INV_PRECIO,A.INV_DISPONIBLE,B.UNI_NOMBRE,C.FAM_NOMBRE FROM INV_INVENTARIO A INNER JOIN UNI_MEDIDA B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.UNI_CODIGO=B.UNI_CODIGO INNER JOIN FAM_FAMILIAS C ON A.FAM_CODIGO=C.FAM_CODIGO WHERE A.CIA_CODIGO=:cia AND A.BOD_TIPO=1"

        End Select

        Dim dta As New OracleDataAdapter(strSql, cnn)
        dta.SelectCommand.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
        dts = New DataSet
        dta.Fill(dts)
        ' The grid follows the SELECT order, so row(0) is INV_CODIGO and row(1) INV_NOMBRE; the
        ' handlers below rely on these positions.
        grd.DataSource = dts.Tables(0)

        If Me.Text = "Suministros" Then
            xSumi = 0
        End If

        If Me.Text = "Producto Terminado" Then
            xSumi = 1
        End If


    End Sub
    Private Sub EliminarDatos(ByVal strCodigo As String)

        Dim strSql As String

        Try
            ' Filters on both code and company, so the same code under another company is
            ' untouched.
            strSql = "DELETE INV_INVENTARIO WHERE INV_CODIGO=:codigo AND CIA_CODIGO=:cia"

            Dim cmd As New OracleCommand(strSql, cnn)
            cmd.Parameters.AddWithValue("codigo", strCodigo)
            cmd.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
            cnn.Open()
            cmd.ExecuteNonQuery()
            ' The Finally block closes again; on an already closed connection that second Close
            ' does nothing.
            cnn.Close()

        Catch ex As Exception
            ' The error is shown, not rethrown, so MensajeEliminar still reloads the grid
            ' afterwards.
            MsgBox(ex.Message)
        Finally
            cnn.Close()
        End Try


    End Sub
    Private Sub frmListProductosCHYV_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub
    Private Sub frmListProductosCHYV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()


    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub
    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked

        ' GetDataRow gives Nothing when no row has focus, for example on an empty grid; the Try
        ' below then falls back to an empty code.
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strNumero As String = ""

        Try
            strNumero = row(0)
        Catch ex As Exception
            strNumero = ""
        End Try

        ' Dispatch is by the link's caption text, so a renamed link no longer matches any case;
        ' "Exportar" does nothing.
        Select Case e.Link.Caption

            Case "Nuevo"

                frmAddProductos.m_NuevoModifica = "N"
                frmAddProductos.Text = "Adiciona "
                frmAddProductos.TipoBodega = xSumi
                frmAddProductos.ShowDialog()
                CargarDatos()

            Case "Editar"
                ' "Nuevo" works without a focused row, "Editar" needs one.
                If row Is Nothing Then Exit Sub

                frmAddProductos.m_NuevoModifica = "E"
                frmAddProductos.m_ModificaNro = strNumero
                frmAddProductos.Text = "Editar "
                ' Unlike "Nuevo", this path does not set TipoBodega before showing the dialog.
                frmAddProductos.ShowDialog()
                CargarDatos()
            Case "Eliminar"
                MensajeEliminar()

            Case "Imprimir"

                Me.grd.ShowPrintPreview()

            Case "Exportar"

            Case "Refrescar"
                CargarDatos()

            Case "Cerrar"


                Me.Close()

        End Select

    End Sub

    Private Sub toolImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        Me.grd.ShowPrintPreview()
    End Sub
    Private Sub toolEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        MensajeEliminar()
    End Sub
    Private Sub MensajeEliminar()

        ' Shared by the toolbar and the nav bar; the row's first column (INV_CODIGO) identifies
        ' the record to delete.
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then Exit Sub

        ' Cancel returns without touching the data or reloading.
        If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then

            EliminarDatos(row(0).ToString)
            CargarDatos()

        Else
            Exit Sub
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolEditar.Click

        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then Exit Sub

        Dim strNumero As String = ""

        Try
            strNumero = row(0)
        Catch ex As Exception
            strNumero = ""
        End Try

        Try


            frmAddProductos.m_NuevoModifica = "E"
            frmAddProductos.m_ModificaNro = strNumero
            frmAddProductos.Text = "Editar "
            frmAddProductos.ShowDialog()
            CargarDatos()


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub toolProductosInformacion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolProductosInformacion.Click

        ' With no focused row the Try falls back, and the dialog opens with an empty code and
        ' name.
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        Dim strNumero As String = ""
        Dim strTodos As String = ""

        Try
            strNumero = row(0)
            strTodos = row(1)
        Catch ex As Exception
            strNumero = ""
            strTodos = ""
        End Try

        Try


            frmAddProductosInformacion.m_NuevoModifica = "N"
            frmAddProductosInformacion.m_ModificaNro = strNumero
            frmAddProductosInformacion.m_NomProducto = strTodos
            frmAddProductosInformacion.Text = "Adiciona Informacion del Producto"
            ' The dialog always opens in "N" mode, even for an item that already exists.
            frmAddProductosInformacion.ShowDialog()
            CargarDatos()


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub toolAdicionarImagen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolAdicionarImagen.Click
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        Dim strNumero As String = ""
        Dim strTodos As String = ""

        Try
            strNumero = row(0)
            strTodos = row(1)
        Catch ex As Exception
            strNumero = ""
            strTodos = ""
        End Try


        Try


            frmAddImgProductos.m_NuevoModifica = "N"
            frmAddImgProductos.m_ModificaNro = strNumero
            frmAddImgProductos.m_NomProducto = strTodos
            frmAddImgProductos.Text = "Adiciona Imagen del Producto"
            ' No reload follows, so picImagen keeps showing the old picture until the focus moves
            ' to another row.
            frmAddImgProductos.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub GridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        ' Runs on each focus change; if no row has focus, reading row(0) throws and is swallowed
        ' silently. Errors inside LoadImagen show their own message.
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        Dim strNumero As String = ""
        Dim strTodos As String = ""

        Try
            strNumero = row(0)
            strTodos = row(1)
            LoadImagen(strNumero)
        Catch ex As Exception
            strNumero = ""
            strTodos = ""
        End Try
    End Sub
    Private Sub LoadImagen(ByVal strCodigo As String)
        Dim dtsProducto As New DataSet
        ' Builds literal SQL, doubling each single quote in the company and item codes so the
        ' values stay inside their quoted literals.
        Dim strSql As String = "SELECT INV_RUTAFOTO FROM INV_INVENTARIO WHERE CIA_CODIGO='" & Replace(clsOtros.ClassOtros.m_CompaniaNet.Codigo, "'", "''") & "' AND INV_CODIGO='" & Replace(strCodigo, "'", "''") & "'"
        Try


            dtsProducto = objCdatos.Consultar(strSql, 4)
            ' Acts only when exactly one row comes back and the path is not empty; otherwise
            ' txtRuta and the picture keep the previous item's values.
            If dtsProducto.Tables(0).Rows.Count = 1 Then
                If dtsProducto.Tables(0).Rows(0).Item("INV_RUTAFOTO").ToString <> "" Then
                    txtRuta.Text = dtsProducto.Tables(0).Rows(0).Item("INV_RUTAFOTO").ToString
                    ' Keeps the old image and disposes it only after the new one is assigned, so
                    ' the picture box never holds a disposed image. Disposing also frees the file
                    ' that a Bitmap built from a path keeps locked.
                    Dim imgAnterior As Image = picImagen.Image
                    picImagen.Image = New Bitmap(dtsProducto.Tables(0).Rows(0).Item("INV_RUTAFOTO").ToString)
                    If imgAnterior IsNot Nothing Then imgAnterior.Dispose()
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub toolImprimirEtiqueta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolImprimirEtiqueta.Click
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        Dim strRuta As String = Application.StartupPath

        Try
            Dim vImp As New frmImpReporte
            vImp.m_NroReporte = 10
            ' With no focused row, row is Nothing and this line throws before the dialog opens;
            ' the message box then shows the error.
            vImp.xnumero = row(0).ToString
            vImp.ShowDialog()
            ' Deletes the report's temporary XML after the dialog closes. If the file is missing,
            ' Kill raises an error, which is shown in a message box.
            Kill("c:\altaroTemp\rptEtiquetas.xml")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class

' Lists the current company's inventory items in a grid, filtered by stock level and by the form
' caption, which selects the warehouse type: "Suministros" maps to BOD_TIPO 0 and "Producto
' Terminado" maps to BOD_TIPO 1. CargarDatos fills the grid and records that type in xSumi, which
' is then handed as TipoBodega to the add, edit, entry and exit dialogs. These dialogs are
' My.Forms default instances, and the grid is reloaded after most of them close. Moving the grid
' focus runs two extra queries that fill the picture and notes panels for the focused item.
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGrid.Views
Imports System.Data.OracleClient
Imports Cdatos
Imports clsOtros

Public Class frmListProductos
    Private objCdatos1 As New CDatos.CDatos
    Private objCdatos As New clsAltasBajas
    ''' <summary>
    ''' Every query here shares this one connection. The data adapters open and close it themselves
    ''' when it is closed, while EliminarDatos opens and closes it explicitly.
    ''' </summary>
    Private cnn As New OracleConnection(objCdatos1.cadenaconexion())
    Private curFileName As String
    Public m_TipoMenu As Integer = 0
    ''' <summary>
    ''' Holds 0 after a "Suministros" load and 1 after a "Producto Terminado" load. It is set only
    ''' inside CargarDatos, so it stays at its default 0 until a matching load has run.
    ''' </summary>
    Private xSumi As Integer
    ''' <summary>
    ''' Opens the product dialog in new mode ("N") for the current warehouse type, then reloads so
    ''' the added item appears in the grid.
    ''' </summary>
    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        My.Forms.frmAddProductos.m_NuevoModifica = "N"
        My.Forms.frmAddProductos.Text = "Adicionar "
        My.Forms.frmAddProductos.TipoBodega = xSumi
        My.Forms.frmAddProductos.ShowDialog()
        CargarDatos()
    End Sub

    ''' <summary>
    ''' Builds the list query from the stock option and the caption, binds the company code, fills a
    ''' new DataSet and binds its first table to the grid.
    ''' </summary>
    Private Sub CargarDatos()
        Dim strCriterio As String
        ' If SelectedIndex is outside 0 to 2 (for example -1), strCriterio stays Nothing, and VB's
        ' & treats that as an empty string, so every item is listed.
        Select Case opcOpciones.SelectedIndex
            Case 0 'Con Stock
                strCriterio = "AND INV_DISPONIBLE>0"
            Case 1 'Sin Stock
                strCriterio = "AND INV_DISPONIBLE=0"
            Case 2 'Todos
                strCriterio = ""
        End Select

        Dim StrSQL As String

        ' The caller must set Text to one of these two exact captions before the form loads,
        ' because both the query and xSumi depend on it.
        Select Case Me.Text
            Case "Suministros"
                ' Left joins keep items whose unit, size, colour, brand, model or other lookup has
                ' no match; those names come back as null. Only warehouse type 0 rows are
                ' selected.
                StrSQL = "SELECT A.INV_CODIGO,A.INV_NOMBRE,A.INV_PRECIO,A.INV_DISPONIBLE," & _
                "B.UNI_NOMBRE,C.TAL_NOMBRE,A.INV_INACTIVO,F.MOD_NOMBRE,C.TAL_NOMBRE,D.COL_NOMBRE,E.MAR_NOMBRE," & _
                "G.OTR_NOMBRE,A.INV_COSTO " & _
                "FROM INV_INVENTARIO A " & _
                "LEFT JOIN UNI_MEDIDA B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.UNI_CODIGO=B.UNI_CODIGO " & _
                "LEFT JOIN TIP_TALLA C ON A.INV_TALLA=C.TAL_CODIGO " & _
                "LEFT JOIN TIP_COLOR D ON A.INV_COLOR=D.COL_CODIGO " & _
                "LEFT JOIN TIP_MARCA E ON A.INV_MARCA=E.MAR_CODIGO " & _
                "LEFT JOIN TIP_MODELO F ON A.INV_MODELO=F.MOD_CODIGO " & _
                "LEFT JOIN TIP_OTROS1 G ON A.INV_OTROS1=G.OTR_CODIGO " & _
                "LEFT JOIN FAM_FAMILIAS H ON A.FAM_CODIGO=H.FAM_CODIGO " & _
                "WHERE A.CIA_CODIGO=:CIA_CODIGO AND A.BOD_TIPO=0 " & strCriterio
            Case "Producto Terminado"
                ' Inner joins drop any item without a matching unit and family. This column set
                ' adds CLI_CLIENTE and CLI_NOMBRE, which toolGenerarOT_Click reads.
                StrSQL = "SELECT A.INV_CODIGO,A.INV_NOMBRE,A.INV_PRECIO,A.INV_DISPONIBLE," & _
                "B.UNI_NOMBRE,C.FAM_NOMBRE,A.INV_COLOR1TIRA,INV_ANCHO,A.CLI_CLIENTE," & _
                "A.CLI_NOMBRE,A.INV_INACTIVO,A.INV_COSTO " & _
                "FROM INV_INVENTARIO A " & _
                "INNER JOIN UNI_MEDIDA B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.UNI_CODIGO=B.UNI_CODIGO " & _
                "INNER JOIN FAM_FAMILIAS C ON A.FAM_CODIGO=C.FAM_CODIGO " & _
                "WHERE A.CIA_CODIGO=:CIA_CODIGO AND A.BOD_TIPO=1 " & strCriterio
        End Select

        Dim dats As New OracleDataAdapter(StrSQL, cnn)
        dats.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", ClassOtros.m_CompaniaNet.Codigo)
        Dim datsDs As New DataSet

        dats.Fill(datsDs)
        ' In both queries column 0 is INV_CODIGO and column 1 is INV_NOMBRE, and the handlers
        ' below rely on this through filaActiva(0) and filaActiva(1).
        grd.DataSource = datsDs.Tables(0)

        ' xSumi is set after the fill so it matches the list now shown.
        If Me.Text = "Suministros" Then
            xSumi = 0
        End If
        If Me.Text = "Producto Terminado" Then
            xSumi = 1
        End If
    End Sub

    ''' <summary>
    ''' Deletes the item that matches both the code and the current company. Any error is only shown
    ''' in a message box, and the Finally block closes the connection whether or not the delete ran.
    ''' </summary>
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Dim StrSQL As String
        Dim cmd As OracleCommand
        Try
            StrSQL = "DELETE INV_INVENTARIO WHERE INV_CODIGO=:INV_CODIGO AND CIA_CODIGO=:CIA_CODIGO"

            cmd = New OracleCommand(StrSQL, cnn)
            cmd.Parameters.AddWithValue("INV_CODIGO", strCodigo)
            cmd.Parameters.AddWithValue("CIA_CODIGO", ClassOtros.m_CompaniaNet.Codigo)
            ' The connection must be opened explicitly here, because ExecuteNonQuery, unlike Fill,
            ' does not open it.
            cnn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cnn.Close()
        End Try
    End Sub

    Private Sub frmListProductos_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmListProductos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    ''' <summary>
    ''' Dispatches on the clicked link's caption text, so these cases must match the nav bar
    ''' captions exactly. A caption with no matching case does nothing.
    ''' </summary>
    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' GetDataRow returns Nothing when no row is focused. Indexing it then throws, and the
        ' catch leaves StrCodigo empty.
        Dim filaActiva As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim StrCodigo As String = ""
        Try
            StrCodigo = filaActiva(0)
        Catch ex As Exception
            StrCodigo = ""
        End Try

        Select Case e.Link.Caption
            Case "Nuevo"
                My.Forms.frmAddProductos.m_NuevoModifica = "N"
                My.Forms.frmAddProductos.Text = "Adiciona "
                My.Forms.frmAddProductos.TipoBodega = xSumi
                My.Forms.frmAddProductos.ShowDialog()
                CargarDatos()
            Case "Editar"
                EditarProducto()
            Case "Eliminar"
                MensajeEliminar()
            Case "Imprimir"
                grd.ShowPrintPreview()
            Case "Exportar"

            Case "Refrescar"
                CargarDatos()
            Case "Cerrar"
                Me.Close()
        End Select
    End Sub

    Private Sub toolImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        grd.ShowPrintPreview()
    End Sub

    Private Sub toolEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        MensajeEliminar()
    End Sub

    ''' <summary>
    ''' Does nothing when no row is focused. After OK, it deletes by column 0 (INV_CODIGO) and
    ''' reloads, so the removed row disappears from the grid.
    ''' </summary>
    Private Sub MensajeEliminar()
        Dim filaActiva As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If filaActiva Is Nothing Then Exit Sub
        Dim Pregunta As Integer = MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje")
        If Pregunta = MsgBoxResult.Ok Then
            EliminarDatos(filaActiva(0).ToString)
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarProducto()
    End Sub

    ''' <summary>
    ''' Passes the focused item's code and name to the technical data dialog, or empty strings when
    ''' no row is focused. The grid reloads after the dialog closes.
    ''' </summary>
    Private Sub toolProductosInformacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolProductosInformacion.Click
        Dim filaActiva As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim StrCodigo As String = ""
        Dim StrNombre As String = ""
        Try
            StrCodigo = filaActiva(0)
            StrNombre = filaActiva(1)
        Catch ex As Exception
            StrCodigo = ""
            StrNombre = ""
        End Try
        Try
            My.Forms.frmOtrosDatosTecnicos.m_NuevoModifica = "N"
            My.Forms.frmOtrosDatosTecnicos.m_ModificaNro = StrCodigo
            My.Forms.frmOtrosDatosTecnicos.m_NomProducto = StrNombre
            My.Forms.frmOtrosDatosTecnicos.Text = "Adiciona Informacion del Producto"
            My.Forms.frmOtrosDatosTecnicos.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same row lookup as the information action, but it opens the image dialog and the grid is not
    ''' reloaded afterwards.
    ''' </summary>
    Private Sub toolAdicionarImagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdicionarImagen.Click
        Dim filaActiva As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim StrCodigo As String = ""
        Dim StrNombre As String = ""
        Try
            StrCodigo = filaActiva(0)
            StrNombre = filaActiva(1)
        Catch ex As Exception
            StrCodigo = ""
            StrNombre = ""
        End Try

        Try
            My.Forms.frmAddImgProductos.m_NuevoModifica = "N"
            My.Forms.frmAddImgProductos.m_ModificaNro = StrCodigo
            My.Forms.frmAddImgProductos.m_NomProducto = StrNombre
            My.Forms.frmAddImgProductos.Text = "Adiciona Imagen del Producto"
            My.Forms.frmAddImgProductos.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the picture and notes panels for the newly focused item. When no row is focused,
    ''' indexing Nothing throws before either load runs, so both panels keep their previous
    ''' contents.
    ''' </summary>
    Private Sub GridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        Dim filaActiva As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim StrCodigo As String = ""
        Dim StrNombre As String = ""
        Try
            StrCodigo = filaActiva(0)
            StrNombre = filaActiva(1)

            LoadImagen(StrCodigo)
            LoadInformacion(StrCodigo)
        Catch ex As Exception
            StrCodigo = ""
            StrNombre = ""
        End Try
    End Sub

    ''' <summary>
    ''' Reads the stored picture path for one item and shows that file in picImagen, with the path
    ''' added to the group caption.
    ''' </summary>
    Private Sub LoadImagen(ByVal strCodigo As String)
        Dim mdataSet1 As DataSet = New DataSet
        Dim strSQL As String
        strSQL = "SELECT INV_RUTAFOTO FROM INV_INVENTARIO WHERE CIA_CODIGO=:CIA_CODIGO AND INV_CODIGO=:INV_CODIGO"
        Try
            ' The previous image is detached and disposed first, so each focus change releases the
            ' old bitmap. A Bitmap built from a file path keeps that file open until it is
            ' disposed.
            Dim imgAnterior As Image = picImagen.Image
            picImagen.Image = Nothing
            If imgAnterior IsNot Nothing Then imgAnterior.Dispose()
            gcImagen.Text = "Imagen del Articulo"
            Dim dats As New OracleDataAdapter(strSQL, cnn)
            dats.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", ClassOtros.m_CompaniaNet.Codigo)
            dats.SelectCommand.Parameters.AddWithValue("INV_CODIGO", strCodigo)
            dats.Fill(mdataSet1)
            ' Code plus company should match a single item, so any other row count leaves the
            ' panel blank with the default caption. An empty path does the same.
            If mdataSet1.Tables(0).Rows.Count = 1 Then
                If Not mdataSet1.Tables(0).Rows(0)("INV_RUTAFOTO").ToString = "" Then
                    gcImagen.Text = "Imagen del Articulo - " & mdataSet1.Tables(0).Rows(0)("INV_RUTAFOTO").ToString
                    ' If the stored path does not point to a readable image file, the Bitmap
                    ' constructor throws and the message box shows the error.
                    picImagen.Image = New Bitmap(mdataSet1.Tables(0).Rows(0)("INV_RUTAFOTO").ToString)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the notes of one item into memOtrosDatos using the same code and company filter as
    ''' LoadImagen.
    ''' </summary>
    Private Sub LoadInformacion(ByVal strCodigo As String)
        Dim mdataSet1 As DataSet = New DataSet
        Dim strSQL As String
        strSQL = "SELECT INV_NOTAS FROM INV_INVENTARIO WHERE CIA_CODIGO=:CIA_CODIGO AND INV_CODIGO=:INV_CODIGO"
        Try
            ' The memo is cleared first so that an item without notes does not keep showing the
            ' previous item's notes.
            memOtrosDatos.Text = ""
            Dim dats As New OracleDataAdapter(strSQL, cnn)
            dats.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", ClassOtros.m_CompaniaNet.Codigo)
            dats.SelectCommand.Parameters.AddWithValue("INV_CODIGO", strCodigo)
            dats.Fill(mdataSet1)
            If mdataSet1.Tables(0).Rows.Count = 1 Then
                If Not mdataSet1.Tables(0).Rows(0)("INV_NOTAS").ToString = "" Then
                    memOtrosDatos.Text = mdataSet1.Tables(0).Rows(0)("INV_NOTAS").ToString
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens report number 10 for the focused item's code. When no row is focused, filaActiva(0)
    ''' throws, and the message box shows the error before any report opens.
    ''' </summary>
    Private Sub toolImprimirEtiqueta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolImprimirEtiqueta.Click
        Dim filaActiva As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim str As String = System.Windows.Forms.Application.StartupPath
        Try
            Dim formaImprimir As New frmImpReporte
            formaImprimir.m_NroReporte = 10
            formaImprimir.xnumero = filaActiva(0).ToString
            formaImprimir.ShowDialog()

            ' Runs only after the report dialog closes. Kill raises an error if the file does not
            ' exist, and that error is caught and shown.
            Kill("c:\altaroTemp\rptEtiquetas.xml")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the quick stock-entry dialog for the focused item, reading code and name by column
    ''' name. The grid is not reloaded afterwards, so INV_DISPONIBLE shows its old value until the
    ''' next refresh.
    ''' </summary>
    Private Sub toolEntrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEntrada.Click
        Dim filaActiva As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If filaActiva Is Nothing Then Exit Sub
        My.Forms.frmAddEntradaRapida.m_NuevoModifica = "N"
        My.Forms.frmAddEntradaRapida.Text = "Adicionar "
        My.Forms.frmAddEntradaRapida.TipoBodega = xSumi
        My.Forms.frmAddEntradaRapida.ModificaNro = filaActiva("INV_CODIGO")
        My.Forms.frmAddEntradaRapida.ModificaNombre = filaActiva("INV_NOMBRE")
        My.Forms.frmAddEntradaRapida.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the product dialog in edit mode ("E") with the focused item's code and the current
    ''' warehouse type, then reloads the grid so the changes show.
    ''' </summary>
    Private Sub EditarProducto()
        Dim filaActiva As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If filaActiva Is Nothing Then Exit Sub
        Dim StrCodigo As String = ""
        Try
            StrCodigo = filaActiva(0)

        Catch ex As Exception
            StrCodigo = ""

        End Try
        Try
            My.Forms.frmAddProductos.m_NuevoModifica = "E"
            My.Forms.frmAddProductos.m_ModificaNro = StrCodigo
            My.Forms.frmAddProductos.TipoBodega = xSumi
            My.Forms.frmAddProductos.Text = "Editar "
            My.Forms.frmAddProductos.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the grid edits the focused item, the same as the Editar button and nav link.
    ''' </summary>
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarProducto()
    End Sub

    ''' <summary>
    ''' Prefills a new work order with the focused item and its client. CLI_CLIENTE and CLI_NOMBRE
    ''' exist only in the "Producto Terminado" query, so on a "Suministros" list, or with no focused
    ''' row, indexing throws and the empty catch ends the handler without opening the dialog.
    ''' </summary>
    Private Sub toolGenerarOT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolGenerarOT.Click
        Dim filaActiva As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Try
            My.Forms.frmAddOrdenTrabajo.m_NuevoModifica = "N"
            My.Forms.frmAddOrdenTrabajo.m_ModiCodCliente = filaActiva("CLI_CLIENTE").ToString
            My.Forms.frmAddOrdenTrabajo.m_ModiNomCliente = filaActiva("CLI_NOMBRE").ToString
            My.Forms.frmAddOrdenTrabajo.m_ModiCodProd = filaActiva("INV_CODIGO").ToString
            My.Forms.frmAddOrdenTrabajo.m_ModiNomProd = filaActiva("INV_NOMBRE").ToString
            My.Forms.frmAddOrdenTrabajo.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the quick stock-exit dialog for the focused item, in the same way as
    ''' toolEntrada_Click, and likewise does not reload the grid afterwards.
    ''' </summary>
    Private Sub toolSalida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolSalida.Click
        Dim filaActiva As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If filaActiva Is Nothing Then Exit Sub
        My.Forms.frmAddSalidaRapida.m_NuevoModifica = "N"
        My.Forms.frmAddSalidaRapida.Text = "Adicionar "
        My.Forms.frmAddSalidaRapida.TipoBodega = xSumi
        My.Forms.frmAddSalidaRapida.ModificaNro = filaActiva("INV_CODIGO")
        My.Forms.frmAddSalidaRapida.ModificaNombre = filaActiva("INV_NOMBRE")
        My.Forms.frmAddSalidaRapida.ShowDialog()
    End Sub
End Class

' Creates or edits one work order (a PRO_PROFORMAS row) for the current company. The caller sets
' NuevoModifica and the other properties before the form loads. On load, "N" takes the next order
' number and fills the preset customer, executive and product, then copies that product's
' technical data from INV_INVENTARIO. "E" reads the saved order through LoadDatos instead. The
' customer and product search buttons refill the same fields, and choosing a product also loads
' its picture and reruns CargarDatosTecnicos, replacing the size and paper values on screen.
Partial Public Class frmAddOrdenTrabajo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Load reads this value only once, so it must be set before the form is shown: "N" starts a
    ''' new order, "E" edits an existing one, and any other value, such as an empty string, leaves
    ''' every field blank.
    ''' </summary>
    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property
    ''' <summary>
    ''' Used only in edit mode, where LoadDatos turns it into a number with CInt. A non-numeric
    ''' value throws there, and the error surfaces as a message box.
    ''' </summary>
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property
    ''' <summary>
    ''' This property and the five after it hold presets that Load copies into the text boxes only
    ''' for a new order.
    ''' </summary>
    Public Property ModiCodCliente() As String
        Get
            Return m_ModiCodCliente
        End Get
        Set(ByVal Value As String)
            m_ModiCodCliente = Value
        End Set
    End Property
    Public Property ModiNomCliente() As String
        Get
            Return m_ModiNomCliente
        End Get
        Set(ByVal Value As String)
            m_ModiNomCliente = Value
        End Set
    End Property
    Public Property ModiCodVen() As String
        Get
            Return m_ModiCodVen
        End Get
        Set(ByVal Value As String)
            m_ModiCodVen = Value
        End Set
    End Property
    Public Property ModiNomVen() As String
        Get
            Return m_ModiNomVen
        End Get
        Set(ByVal Value As String)
            m_ModiNomVen = Value
        End Set
    End Property
    Public Property ModiCodProd() As String
        Get
            Return m_ModiCodProd
        End Get
        Set(ByVal Value As String)
            m_ModiCodProd = Value
        End Set
    End Property
    Public Property ModiNomProd() As String
        Get
            Return m_ModiNomProd
        End Get
        Set(ByVal Value As String)
            m_ModiNomProd = Value
        End Set
    End Property


    Private Sub frmAddOrdenTrabajo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.m_NuevoModifica = "N" Then
            'sACAMOS LOS nuevoS CODIGOS
            Dim strSql As String
            ' The next number is one above the company's highest existing order, for example 41
            ' gives 42.
            strSql = "SELECT MAX(PRO_NUMERO)+1 FROM PRO_PROFORMAS WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"
            lblOrdenTrabajo.Text = ProxConsecutivo.generarCOD(strSql)
            ' The current date and time become text in the user's culture format and are then
            ' parsed by the date control.
            dtpFecha.Text = CStr(System.DateTime.Now)
            txtTC.Text = clsOtros.ClassOtros.m_CompaniaNet.TC_Venta

            ' The preset customer, executive and product are used only for new orders. In edit
            ' mode LoadDatos fills these from the saved row and looks up txtNomEjecutivo.
            txtCodCliente.Text = Me.m_ModiCodCliente
            txtNomCliente.Text = Me.m_ModiNomCliente
            txtCodEjecutivo.Text = Me.m_ModiCodVen
            txtNomEjecutivo.Text = Me.m_ModiNomVen
            txtCodProducto.Text = Me.m_ModiCodProd
            txtNomProducto.Text = Me.m_ModiNomProd
            ' Technical data is read only when a preset product code exists. Otherwise the size
            ' and paper fields stay empty until a product is picked.
            If txtCodProducto.Text <> "" Then
                CargarDatosTecnicos()
            End If

        ElseIf Me.m_NuevoModifica = "E" Then
            lblOrdenTrabajo.Text = Me.ModificaNro
            LoadDatos()
        End If

    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Disposing closes the form without saving anything.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Fills every field from the saved order whose number is in lblOrdenTrabajo. If no row
    ''' matches, the first Rows(0) access throws, the catch shows the message, and the fields keep
    ''' whatever they held before.
    ''' </summary>
    Private Sub LoadDatos()
        Dim DsCab As New DataSet
        Dim StrSql As String
        Try
            StrSql = "SELECT * FROM  PRO_PROFORMAS WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND PRO_NUMERO=" & CInt(lblOrdenTrabajo.Text)
            DsCab = New DataSet
            DsCab = objCdatos.Consultar(StrSql, 4)

            'Cabecera
            txtOC.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("PRO_ORDEN_COMPRA"), "")
            txtCodCliente.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("CLI_CLIENTE"), "")
            txtNomCliente.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("CLI_NOMBRE"), "")
            txtCodEjecutivo.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("VEN_VENDEDOR"), "")
            ' The executive's name does not come from the order row, so it is read with a separate
            ' parameterized query. The Using block closes the connection even if the query throws,
            ' and the outer Catch then reports the error.
            Using cnn As New OracleClient.OracleConnection(New Cdatos.CDatos().cadenaconexion)
                Dim cmd As New OracleClient.OracleCommand("SELECT VEN_NOMBRE FROM VEN_VENDEDORES WHERE VEN_VENDEDOR=:VEN", cnn)
                cmd.Parameters.AddWithValue("VEN", txtCodEjecutivo.Text)
                cnn.Open()
                txtNomEjecutivo.Text = Variables.NSV(cmd.ExecuteScalar(), "")
            End Using
            txtCodProducto.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("INV_CODIGO"), "")
            txtNomProducto.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("INV_NOMBRE"), "")
            ' PRO_FECHA, PRO_FECHAOC, PRO_FENTREGA and PRO_ORDEN_COMPRA are assigned through
            ' NSV, so a NULL in any of them gives an empty text.
            dtpFecha.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("PRO_FECHA"), "")
            dtpFechaOC.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("PRO_FECHAOC"), "")
            txtCantidad.Text = Variables.NZ(DsCab.Tables(0).Rows(0).Item("PRO_CANTIDAD"), 0)
            txtTamanoFinal_L.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("PRO_TAMANOFINAL_L"), "")
            txtTamanoFinal_A.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("PRO_TAMANOFINAL_A"), "")
            txtTamanoFinal_AL.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("PRO_TAMANOFINAL_AL"), "")
            txtTC.Text = Variables.NZ(DsCab.Tables(0).Rows(0).Item("PRO_TIPOCAMBIO"), 0)
            dtpFEntrega.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("PRO_FENTREGA"), "")
            txtObs.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("PRO_OBSERVACION"), "")
            txtPliegoLargo.Text = Variables.NZ(DsCab.Tables(0).Rows(0).Item("PRO_PLIE_LARGO"), 0)
            txtPliegoAncho.Text = Variables.NZ(DsCab.Tables(0).Rows(0).Item("PRO_PLIE_ANCHO"), 0)
            txtPliegos.Text = Variables.NZ(DsCab.Tables(0).Rows(0).Item("PRO_PLIEGOS"), 0)
            ' Because NZ defaults to 0, a NULL flag becomes Unchecked. Stored values 1 and 2 map
            ' to Checked and Indeterminate, following the CheckState enumeration.
            chkTira.CheckState = Variables.NZ(DsCab.Tables(0).Rows(0).Item("PRO_TIRA"), 0)
            txtTira.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("PRO_VALORTIRA"), "")
            chkRetira.CheckState = Variables.NZ(DsCab.Tables(0).Rows(0).Item("PRO_RETIRA"), 0)
            txtRetira.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("PRO_VALORRETIRA"), "")
            chkTiraRetira.CheckState = Variables.NZ(DsCab.Tables(0).Rows(0).Item("PRO_TIRARETIRA"), 0)
            txtTiraRetira.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("PRO_VALORTIRARETIRA"), "")
            chkTirajeNeto.CheckState = Variables.NZ(DsCab.Tables(0).Rows(0).Item("PRO_TIRAJENETO"), 0)
            txtTirajeNeto.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("PRO_VALORTIRAJENETO"), "")


            ' Only 0 and 1 select an option. Any other stored value leaves the radio group on its
            ' previous selection.
            Dim trabajo_similar As Double = Variables.NZ(DsCab.Tables(0).Rows(0).Item("PRO_TRASIMILAR"), 0)
            If trabajo_similar = 0 Then
                opcTrabajoSimilar.SelectedIndex = 0
            ElseIf trabajo_similar = 1 Then
                opcTrabajoSimilar.SelectedIndex = 1
            End If

            ' The values 0 to 4 map straight to the option index, so 3 selects the fourth option.
            ' A value outside that range, or a fraction such as 2.5, changes nothing.
            Dim tipo_trabajo As Double = Variables.NZ(DsCab.Tables(0).Rows(0).Item("PRO_TIPOTRABAJO"), 0)
            If tipo_trabajo = 0 Then
                opcTipoTrabajo.SelectedIndex = 0
            ElseIf tipo_trabajo = 1 Then
                opcTipoTrabajo.SelectedIndex = 1
            ElseIf tipo_trabajo = 2 Then
                opcTipoTrabajo.SelectedIndex = 2
            ElseIf tipo_trabajo = 3 Then
                opcTipoTrabajo.SelectedIndex = 3
            ElseIf tipo_trabajo = 4 Then
                opcTipoTrabajo.SelectedIndex = 4
            End If

            ' The text is built from the two text boxes filled above, width first with spaces, so
            ' 70 and 100 give "70 x 100". CargarDatosTecnicos writes length first with no spaces,
            ' giving "100x70".
            txtMedidaPapel.Text = txtPliegoAncho.Text & " x " & txtPliegoLargo.Text
            txtCantidadPapel.Text = Variables.NZ(DsCab.Tables(0).Rows(0).Item("PRO_CANTIDADPAPEL"), 0)
            txtNomTipoPapel.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("PRO_NOMTIPOPAPEL"), "")
            txtPano.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("PRO_PANO"), "")
            txtNroDivisiones.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("PRO_DIVISIONES"), "")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' The search dialog returns the columns in the order listed in m_Columnas, so indexes 0 to 3
    ''' are the customer code and name, then the vendor code and name. Picking a customer therefore
    ''' also replaces the executive with that customer's assigned vendor.
    ''' </summary>
    Private Sub btnCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCliente.Click
        Dim frmBusqueda As New clsFind.frmBusqueda
        frmBusqueda.m_Tablas = "CLI_CLIENTES A INNER JOIN VEN_VENDEDORES B ON A.VEN_VENDEDOR=B.VEN_VENDEDOR"
        frmBusqueda.m_Condicion = "A.CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"
        frmBusqueda.m_Columnas = "A.CLI_CLIENTE AS Codigo,A.CLI_NOMBRE AS Descripcion,B.VEN_VENDEDOR AS Cod,B.VEN_NOMBRE as Ejecutivo"
        frmBusqueda.ShowDialog()
        ' Results are read only after a confirmed choice, and before Dispose, because the dialog
        ' holds them.
        If frmBusqueda.Cancelo = False Then
            txtCodCliente.Text = frmBusqueda.ObtenerValorRetorno(0)
            txtNomCliente.Text = frmBusqueda.ObtenerValorRetorno(1)
            txtCodEjecutivo.Text = frmBusqueda.ObtenerValorRetorno(2)
            txtNomEjecutivo.Text = frmBusqueda.ObtenerValorRetorno(3)
        End If
        frmBusqueda.Dispose()

    End Sub

    Private Sub btnProducto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProducto.Click
        ' The product search is filtered to the chosen customer's items with BOD_TIPO=1, so a
        ' customer must be chosen first.
        If txtCodCliente.Text <> "" Then
            Dim frmBusqueda As New clsFind.frmBusqueda
            frmBusqueda.m_Tablas = "INV_INVENTARIO"
            frmBusqueda.m_Condicion = "CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND " & _
            "BOD_TIPO=1 AND " & _
            "CLI_CLIENTE='" & Replace(txtCodCliente.Text, "'", "''") & "'"
            frmBusqueda.m_Columnas = "INV_CODIGO AS Codigo,INV_NOMBRE AS Descripcion"
            frmBusqueda.ShowDialog()
            If frmBusqueda.Cancelo = False Then
                txtCodProducto.Text = frmBusqueda.ObtenerValorRetorno(0)
                txtNomProducto.Text = frmBusqueda.ObtenerValorRetorno(1)
                LoadImagen(txtCodProducto.Text.Trim)
                ' This runs only when a product is chosen. It reads that product,
                ' overwrites edited sizes and paper data, and re-checks Tira and Tiraje neto.
                CargarDatosTecnicos()
            End If
            frmBusqueda.Dispose()
        Else
            Variables.Msgx.Mensaje("Debe Ingresar al Cliente")
        End If

    End Sub

    ''' <summary>
    ''' Shows the picture whose file path is stored for the product. The picture changes only when
    ''' exactly one row matches and the path is not empty; otherwise the current image stays.
    ''' </summary>
    Private Sub LoadImagen(ByVal strCodigo As String)
        Dim DsDatos As New DataSet
        Dim StrSql As String = "SELECT INV_RUTAFOTO FROM INV_INVENTARIO WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND " & _
            "INV_CODIGO='" & Replace(strCodigo, "'", "''") & "'"
        Try
            DsDatos = objCdatos.Consultar(StrSql, 4)
            If DsDatos.Tables(0).Rows.Count = 1 Then
                If DsDatos.Tables(0).Rows(0).Item("INV_RUTAFOTO").ToString <> "" Then
                    ' The old image is kept until the new bitmap is assigned, then disposed, so
                    ' the PictureBox never holds a disposed image. If the file cannot be opened,
                    ' the constructor throws before the assignment and the old image remains.
                    Dim imgAnterior As Image = Me.picImagen.Image
                    Me.picImagen.Image = New Bitmap(DsDatos.Tables(0).Rows(0).Item("INV_RUTAFOTO").ToString)
                    If imgAnterior IsNot Nothing Then imgAnterior.Dispose()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the product's sizes, paper data, divisions, pano and inspection value into the form,
    ''' overwriting whatever is there. It only acts when exactly one inventory row matches the
    ''' trimmed code; with zero matches every field keeps its earlier value and no message appears.
    ''' </summary>
    Private Sub CargarDatosTecnicos()
        Dim DsCab As New DataSet
        Dim StrSql As String


        Try
            StrSql = "SELECT * FROM  INV_INVENTARIO WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' " & _
                    "AND INV_CODIGO='" & Replace(txtCodProducto.Text.Trim, "'", "''") & "'"
            DsCab = New DataSet
            DsCab = objCdatos.Consultar(StrSql, 4)
            If DsCab.Tables(0).Rows.Count = 1 Then
                txtTamanoFinal_L.Text = Variables.NZ(DsCab.Tables(0).Rows(0).Item("INV_LARGOFINAL"), 0)
                txtTamanoFinal_A.Text = Variables.NZ(DsCab.Tables(0).Rows(0).Item("INV_ANCHOFINAL"), 0)
                txtTamanoFinal_AL.Text = Variables.NZ(DsCab.Tables(0).Rows(0).Item("INV_ALTOFINAL"), 0)
                txtPliegoAncho.Text = Variables.NZ(DsCab.Tables(0).Rows(0).Item("INV_TRAZOANCHO"), 0)
                txtPliegoLargo.Text = Variables.NZ(DsCab.Tables(0).Rows(0).Item("INV_TRAZOLARGO"), 0)
                txtNomTipoPapel.Text = Variables.NSV(DsCab.Tables(0).Rows(0).Item("INV_NOMPAPEL"), "")
                txtPliegos.Text = Variables.NZ(DsCab.Tables(0).Rows(0).Item("INV_PLIEGOSXHOJA"), 0)
                ' The same two inventory columns as the lines above are reread here, so this text
                ' always agrees with the pliego boxes, for example largo 100 and ancho 70 give
                ' "100x70".
                txtMedidaPapel.Text = Variables.NZ(DsCab.Tables(0).Rows(0).Item("INV_TRAZOLARGO"), 0) & "x" & Variables.NZ(DsCab.Tables(0).Rows(0).Item("INV_TRAZOANCHO"), 0)
                ' The order matters: each later flag overwrites the earlier one, so INSPECCIONN
                ' (0.05) beats INSPECCIONI (0.06), which beats INSPECCIONR (0.07). With no flag
                ' set, strValorInspeccion is 0, not the previous product's value.
                strValorInspeccion = 0
                If Variables.NZ(DsCab.Tables(0).Rows(0).Item("INV_INSPECCIONR"), 0) <> 0 Then
                    strValorInspeccion = 0.07
                End If
                If Variables.NZ(DsCab.Tables(0).Rows(0).Item("INV_INSPECCIONI"), 0) <> 0 Then
                    strValorInspeccion = 0.06
                End If
                If Variables.NZ(DsCab.Tables(0).Rows(0).Item("INV_INSPECCIONN"), 0) <> 0 Then
                    strValorInspeccion = 0.05
                End If
                txtNroDivisiones.Text = Variables.NZ(DsCab.Tables(0).Rows(0).Item("INV_DIVISIONES"), 0)
                txtPano.Text = Variables.NZ(DsCab.Tables(0).Rows(0).Item("INV_PANO"), 0)
                ' Both boxes are forced on after every product load, even if the user had cleared
                ' them or the saved order had them off.
                chkTira.CheckState = CheckState.Checked
                chkTirajeNeto.CheckState = CheckState.Checked
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class

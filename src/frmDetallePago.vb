' Shows the payment detail rows recorded for one document. The caller fills the public properties
' before the form loads. The Load handler copies them into the header text boxes and then calls
' LoadDatos. LoadDatos queries detail rows joined to their receipts for the current company and
' that document number, and binds the result to the grid.
Imports clsOtros
Public Class frmDetallePago
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    Dim objCdatos As New Cdatos.clsAltasBajas
    ''' <summary>
    ''' Public fields back the matching properties, so a caller may set either one and both read the
    ''' same value.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    ''' <summary>
    ''' This number becomes the document filter in LoadDatos, through txtNroDocumento.
    ''' </summary>
    Public m_ModificaNro As String = ""
    Public m_Fecha As String
    Public m_Cliente As String
    Public m_Vendedor As String
    Public m_Total As String
    Public m_Moneda As String
    Public m_CodCliente As String
    Public m_CodVendedor As String
    Public m_TipoDoc As String
#Region "Propiedades"
    Public Property NuevoModifica() As String
        Get
            Return Me.m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            Me.m_NuevoModifica = Value
        End Set
        End Property
    Public Property ModificaNro() As String
        Get
            Return Me.m_ModificaNro
        End Get
        Set(ByVal Value As String)
            Me.m_ModificaNro = Value
        End Set
        End Property
    Public Property Fecha() As String
            Get
                Return Me.m_Fecha
            End Get
            Set(ByVal Value As String)
                Me.m_Fecha = Value
            End Set
        End Property

    Public Property Cliente() As String
            Get
                Return Me.m_Cliente
            End Get
            Set(ByVal Value As String)
                Me.m_Cliente = Value
            End Set
        End Property

    Public Property Vendedor() As String
            Get
                Return Me.m_Vendedor
            End Get
            Set(ByVal Value As String)
                Me.m_Vendedor = Value
            End Set
        End Property
    Public Property Total() As String
            Get
                Return Me.m_Total
            End Get
            Set(ByVal Value As String)
                Me.m_Total = Value
            End Set
        End Property
    Public Property Moneda() As String
            Get
                Return Me.m_Moneda
            End Get
            Set(ByVal Value As String)
                Me.m_Moneda = Value
            End Set
        End Property
    Public Property CodCliente() As String
            Get
                Return Me.m_CodCliente
            End Get
            Set(ByVal Value As String)
                Me.m_CodCliente = Value
            End Set
        End Property
    Public Property CodVendedor() As String
            Get
                Return Me.m_CodVendedor
            End Get
            Set(ByVal Value As String)
                Me.m_CodVendedor = Value
            End Set
        End Property
    Public Property TipoDoc() As String
            Get
                Return Me.m_TipoDoc
            End Get
            Set(ByVal Value As String)
                Me.m_TipoDoc = Value
            End Set
        End Property

#End Region

    ''' <summary>
    ''' The text boxes must be filled before LoadDatos runs, because the query reads its document
    ''' number from txtNroDocumento.Text rather than from the property.
    ''' </summary>
    Private Sub frmDetallePago_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNroDocumento.Text = ModificaNro
        txtFecha.Text = Fecha
        txtCliente.Text = Cliente
        txtCodCliente.Text = CodCliente
        ' VB names are case-insensitive, so codvendedor and tipodoc resolve to the CodVendedor and
        ' TipoDoc properties.
        txtCodVendedor.Text = codvendedor
        txtVendedor.Text = Vendedor
        txttipodoc.Text = tipodoc
        LoadDatos()
    End Sub

    Private Sub LoadDatos()
        Dim strSQL As String
        Dim ds As New DataSet

        Try
            ' Each literal has its single quotes doubled before it is concatenated into the SQL,
            ' so a value such as O'Neil becomes 'O''Neil'. The document number is trimmed first,
            ' so surrounding spaces do not affect the match. The join adds each receipt's
            ' CXC_FECHA to its detail rows.
            strSQL = "SELECT A.*,B.CXC_FECHA " _
                & "FROM CXC_DETALLE A INNER JOIN CXC_RECIBOS B " _
                & "ON A.CIA_CODIGO=B.CIA_CODIGO " _
                & "AND A.CXC_RECIBO=B.CXC_RECIBO " _
                & "WHERE A.CIA_CODIGO='" & Replace(ClassOtros.m_CompaniaNet.Codigo, "'", "''") & "' " _
                & "AND A.FAC_NUMERO='" & Replace(txtNroDocumento.Text.Trim, "'", "''") & "'"
            ds = New DataSet
            ds = objCDatos.Consultar(strSQL, 4)
            ' Only the first table of the returned DataSet is shown.
            grd.DataSource = ds.Tables(0)
        Catch ex As Exception
            ' Any failure in the query or binding is only reported to the user, and the grid keeps
            ' its previous contents.
            MsgBox(ex.Message)
        End Try


    End Sub
End Class

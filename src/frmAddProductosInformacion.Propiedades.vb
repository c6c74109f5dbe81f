' Holds the values a caller sets before showing the product detail form. On load it copies the
' code and name into the text boxes, shows or hides the save button, and then loads the data.
Imports System.Data.OracleClient

Partial Public Class frmAddProductosInformacion
    Inherits DevExpress.XtraEditors.XtraForm

    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal value As String)
            m_NuevoModifica = value
        End Set
    End Property

    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal value As String)
            m_ModificaNro = value
        End Set
    End Property

    Public Property NomProducto() As String
        Get
            Return m_NomProducto
        End Get
        Set(ByVal value As String)
            m_NomProducto = value
        End Set
    End Property

    Public Property ActivaGuardar() As Integer
        Get
            Return m_ActivaGuardar
        End Get
        Set(ByVal value As Integer)
            m_ActivaGuardar = value
        End Set
    End Property

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Disposing closes the form and frees its controls, so this instance cannot be shown
        ' again.
        Dispose()
    End Sub

    Private Sub frmAddProductosInformacion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Detalle del Producto"
        ' The properties must be set before the form loads, since Load copies them into the
        ' controls once.
        txtCodigo.Text = m_ModificaNro
        txtNombre.Text = m_NomProducto
        ' A value of 0 shows btnGuardar and 1 hides it, while any other value leaves its
        ' visibility unchanged.
        Select Case m_ActivaGuardar
            Case 0 : btnGuardar.Visible = True
            Case 1 : btnGuardar.Visible = False
        End Select
        LoadDatos()
    End Sub
End Class

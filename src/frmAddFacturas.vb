' Partial form class, built on a DevExpress XtraForm, that declares its editor, lookup, check box
' and grid-column controls plus working data tables and helper objects. The constructor builds the
' controls through InitializeComponent. Disposal releases the component container and then the
' base form.
Imports Cdatos.clsFunciones
Imports Cdatos.FuncionesGlobales
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAddFacturas
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not during finalization, and only
        ' if the container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed in every case, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls. Each one stays Nothing until
    ''' InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents txtNroGuia As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents colCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCantidad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnidad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescripcion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrecio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescuento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGuia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtOrdenProduccion As Controles.TxtExpress
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOrdenCompra As Controles.TxtExpress
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkIncluyeIGV As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboTipoDoc As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkNoAfectaInventario As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescuentopor As Controles.TxtExpress
    Friend WithEvents cboFormaPago As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblMensajeEmi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboSeries As DevExpress.XtraEditors.LookUpEdit

    ''' <summary>
    ''' These are shared working state for the form's methods. The helper objects and tabla are
    ''' created with the form, while dts, fila, data, TempoFactura and TempColumFactura stay Nothing
    ''' until assigned.
    ''' </summary>
    Dim dts As DataSet
    Dim tabla As New DataTable
    Dim fila As DataRow
    Dim data As DataTable
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ObtenerValor As New Cdatos.ClsObtenerValor
    Dim objCdatos As New Cdatos.clsAltasBajas
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    Dim Letras As New clsOtros.NumeroaLetras
    Dim TempoFactura As DataTable
    Dim TempColumFactura As DataRow

    ''' <summary>
    ''' These are Public, so a caller can set them before the form is shown. They start as empty
    ''' strings rather than Nothing.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""
    Dim intCosecutivoSal As Integer

    ''' <summary>
    ''' InitializeComponent must run before any control field is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class

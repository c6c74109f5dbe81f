' Holds the declarations part of a DevExpress form class. It declares controls for two parallel
' sets of totals, a currency code and name pair with a button, an IGV check box, grid columns and
' two context-menu items, plus form-level data holders and helper objects. The constructor calls
' InitializeComponent, and Dispose releases the component container before the base form's own
' cleanup.
Imports System.Data.OracleClient
Imports Cdatos
Imports Controles
Imports clsLogin
Imports DevExpress.XtraEditors
Imports clsFind
Imports PRD_ORDENTRABAJO.Reportes

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAddGuias
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls with Handles clauses; the totals come
    ''' as an MN set and an ME set, each with subtotal, discount, tax and total boxes.
    ''' </summary>
    Friend WithEvents txtTotalMN As Controles.TxtExpress
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtImpuestoMN As Controles.TxtExpress
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescuentoMN As Controles.TxtExpress
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubTotalMN As Controles.TxtExpress
    Friend WithEvents gpcDolares As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotalME As Controles.TxtExpress
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtImpuestoME As Controles.TxtExpress
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescuentoME As Controles.TxtExpress
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubTotalME As Controles.TxtExpress
    Friend WithEvents bntMoneda As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNomMoneda As Controles.TxtExpress
    Friend WithEvents txtCodMoneda As Controles.TxtExpress
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkIncluyeIGV As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtOrdenProduccion As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents toolEspecificacion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents toolSeleccionaLote As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Only tabla is created up front; dts, fila, data, TempoGuia and TempColumGuia stay Nothing
    ''' until assigned, so code reading them must check first.
    ''' </summary>
    Dim dts As DataSet
    Dim tabla As New DataTable
    Dim fila As DataRow
    Dim data As DataTable
    ''' <summary>
    ''' Each form instance gets its own helper objects, created when the form is constructed.
    ''' </summary>
    Private ProxConsecutivo As New ClsProxConsecutivo
    Private ObtenerValor As New ClsObtenerValor
    Private objCdatos As New clsAltasBajas
    Dim ValidaObligatorio As New clsValidaObligatorio
    Private TempoGuia As DataTable
    Private TempColumGuia As DataRow
    Private intCosecutivoSal As Integer
    ''' <summary>
    ''' Both are public and start as empty strings, so a caller can set them before showing the
    ''' form, and an unset value reads as "" rather than Nothing.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""
    Private ItemsMenores As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When called from a finalizer, disposing is False and the managed components are skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case so the base form always frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class

' Part of a DevExpress form class: it declares designer-bound text and label controls, working
' data holders, helper objects created with the form, and two public string fields that start
' empty. Disposal releases the designer component container and then the base form.
Imports Cdatos.clsTools

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAddOrdenCompra
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtImpuestoME As Controles.TxtExpress
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescuentoME As Controles.TxtExpress
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubTotalME As Controles.TxtExpress
    Friend WithEvents txtMontoEnLetras As Controles.TxtExpress
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Only tabla is created here; dts, fila and data stay Nothing until assigned.
    ''' </summary>
    Dim dts As DataSet
    Dim tabla As New DataTable
    Dim fila As DataRow
    Dim data As DataTable

    ''' <summary>
    ''' These helpers are created during construction, so each form instance gets its own.
    ''' </summary>
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ObtenerValor As New Cdatos.ClsObtenerValor
    Dim objCdatos As New Cdatos.clsAltasBajas
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio

    Dim Letras As New clsOtros.NumeroaLetras

    ''' <summary>
    ''' Declared without New, so both stay Nothing until code assigns them.
    ''' </summary>
    Dim TempoOrden As DataTable
    Dim TempColumOrden As DataRow

    ''' <summary>
    ''' Initialized to empty strings, so reading them before assignment gives an empty string rather
    ''' than Nothing.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""

    ''' <summary>
    ''' Field initializers have already run by the time InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, and it may be Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class

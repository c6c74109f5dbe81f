' Declares a DevExpress form's grid columns, editors and private working fields, plus its
' constructor and disposal. The constructor runs InitializeComponent to build the controls, and
' Dispose releases the components container before calling the base form.
Option Explicit On
Imports System.Data.SqlClient
Imports System.Windows.Forms.Form
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports Cdatos.AccesoDatos
Imports System.Data.OracleClient


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAddProforma
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents colDescripcion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrecio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescuento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGuia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkIncluyeIGV As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescuentopor As Controles.TxtExpress

    Private dts As DataSet
    ''' <summary>
    ''' Only tabla is created up front; dts, fila and data stay Nothing until assigned.
    ''' </summary>
    Private tabla As New DataTable
    Private fila As DataRow
    Private data As DataTable
    Private ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Private ObtenerValor As New Cdatos.ClsObtenerValor
    Private objCdatos As New Cdatos.clsAltasBajas
    Private ValidaObligatorio As New Controles.clsValidaObligatorio
    Private Letras As New clsOtros.NumeroaLetras
    ''' <summary>
    ''' Public and set to empty strings, so callers can read or set them without a Nothing check.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""


#Region "variables"
    Private TempoFactura As DataTable
    Private TempColumFactura As DataRow
    ''' <summary>
    ''' Starts at zero, just as the invoice table and row above start as Nothing.
    ''' </summary>
    Private intCosecutivoSal As Integer

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True and the container exists;
        ' the base Dispose runs in every case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class

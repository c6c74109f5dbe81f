' Partial DevExpress XtraForm declaring designer controls, helper objects and public state fields,
' plus its disposal and constructor. Dispose releases the designer component container before base
' cleanup. The constructor runs InitializeComponent so the WithEvents control fields are assigned
' before use.
#Region "Imports"
Imports Cdatos
Imports Cdatos.clsConsult
Imports Cdatos.clsAltasBajas
Imports Cdatos.ClsClientes
Imports clsOtros
Imports clsOtros.ClassOtros
Imports Cdatos.ClsProxConsecutivo
Imports Controles
Imports DevExpress.Utils

Imports System.Data.SqlClient
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAddOrdenTrabajo
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, and components stays Nothing when
        ' the designer added no components, so both checks are needed to avoid a null reference.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both the explicit and finalizer paths, so the base form always performs its own
        ' cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods handle these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TxtExpress1 As TxtExpress
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TxtExpress2 As TxtExpress
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TxtExpress3 As TxtExpress
    Friend WithEvents TxtExpress4 As TxtExpress
    Friend WithEvents TxtExpress5 As TxtExpress
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents picImagen As DevExpress.XtraEditors.PictureEdit

#Region "privados"

    Private data As DataTable
    ''' <summary>
    ''' Despite the str prefix this holds a Double, starting at 0.
    ''' </summary>
    Private strValorInspeccion As Double
    ''' <summary>
    ''' Each helper is created once per form instance, when the form is constructed.
    ''' </summary>
    Private ProxConsecutivo As New ClsProxConsecutivo
    Private ValidaObligatorio As New Controles.clsValidaObligatorio
    Private objCdatos As New clsAltasBajas
    Private m_var As New ClassOtros

#End Region

#Region "Publicas"
    ''' <summary>
    ''' These public fields start as empty strings, so reading one that was never assigned gives ""
    ''' rather than Nothing.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""
    Public m_ModiCodCliente As String = ""
    Public m_ModiNomCliente As String = ""
    Public m_ModiCodVen As String = ""
    Public m_ModiNomVen As String = ""
    Public m_ModiCodProd As String = ""
    Public m_ModiNomProd As String = ""
#End Region

    Public Sub New()
        'Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
    End Sub

End Class

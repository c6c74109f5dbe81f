' A partial form class built on the DevExpress XtraForm holds the controls for entering product
' information: text boxes, check boxes, labels, group panels and a button editor. The controls are
' declared here and created by InitializeComponent when the form is constructed. The form also
' keeps its own instances of several data helper classes and a few public fields that calling code
' can set or read. Dispose tears down the designer's component container along with the form.
Imports System.Data.OracleClient
Imports Cdatos
Imports Controles
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAddProductosInformacion
    Inherits DevExpress.XtraEditors.XtraForm

    'Form se reemplaza para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, not during finalization, and is
        ' skipped when no designer component was added to it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the XtraForm still frees its window handle and
        ' child controls even when there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses, and Friend
    ''' makes them reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents txtColor1 As Controles.TxtExpress
    Friend WithEvents chkColor2Retira As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkColor1Retira As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkColor2Tira As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkColor1Tira As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Cachedrpt120191 As Cachedrpt12019
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtNroDivisiones As Controles.TxtExpress
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPano As Controles.TxtExpress
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTamanoFinal_AL As Controles.TxtExpress
    Friend WithEvents txtTamanoFinal_A As Controles.TxtExpress
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTamanoFinal_L As Controles.TxtExpress
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Unlike the neighbouring text boxes, this is a ButtonEdit, which draws embedded buttons
    ''' inside the editor and raises a click event for them.
    ''' </summary>
    Friend WithEvents txtCodTipoPapel As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPliegoAncho As Controles.TxtExpress
    Friend WithEvents txtPliegoLargo As Controles.TxtExpress
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkCarpetadeColor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtNomTipoPapel As Controles.TxtExpress
    Friend WithEvents txtPliegoxHoja As Controles.TxtExpress
    Friend WithEvents chkAcabado2Retira As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAcabado2Tira As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAcabado1Retira As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAcabado1Tira As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtAcabados2 As Controles.TxtExpress
    Friend WithEvents txtAcabados1 As Controles.TxtExpress
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents txtSecu1 As Controles.TxtExpress
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtImpPliegoAncho As Controles.TxtExpress
    Friend WithEvents txtImpPliegoLargo As Controles.TxtExpress
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl

#Region " Clases "

    ''' <summary>
    ''' Each form instance gets its own helper objects, created by field initializers that run
    ''' before the body of New, so they already exist when InitializeComponent is called.
    ''' </summary>
    Dim ProxConsecutivo As New ClsProxConsecutivo
    Dim ObtenerValor As New ClsObtenerValor
    Dim objCdatos As New clsAltasBajas
    Dim ValidaObligatorio As New clsValidaObligatorio

#End Region

#Region " Variables Form "
    ''' <summary>
    ''' These public fields start as empty strings and zero, and stay at those values until code
    ''' outside the form assigns them.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""
    Public m_NomProducto As String = ""
    Public m_ActivaGuardar As Integer = 0
#End Region

    ''' <summary>
    ''' InitializeComponent has to run in the constructor, because every control field above stays
    ''' Nothing until it is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class

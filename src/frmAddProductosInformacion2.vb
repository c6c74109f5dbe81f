' Shows a product's code and name in text boxes and decides whether the save button is visible.
' The caller sets the public fields or their matching properties, and the Load handler then copies
' them onto the controls once.
Option Explicit On
Imports System.Data.OleDb


Imports DevExpress.XtraGrid.Columns
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frmAddProductosInformacion2
	Public m_NuevoModifica As String = ""
	Public m_ModificaNro As String = ""
	Public m_NomProducto As String = ""
	''' <summary>
	''' The value 0 shows the save button and 1 hides it. Any other value leaves the button as the
	''' designer set it.
	''' </summary>
	Public m_ActivaGuardar As Integer = 0


	Public Property NuevoModifica() As String
		Get
			Return m_NuevoModifica
		End Get
		Set(ByVal Value As String)
			m_NuevoModifica = Value
		End Set
	End Property

	Public Property ModificaNro() As String
		Get
			Return m_ModificaNro
		End Get
		Set(ByVal Value As String)
			m_ModificaNro = Value
		End Set
	End Property


	Public Property NomProducto() As String
		Get
			Return m_NomProducto
		End Get
		Set(ByVal Value As String)
			m_NomProducto = Value
		End Set
	End Property

	Public Property ActivaGuardar() As Integer
		Get
			Return m_ActivaGuardar
		End Get
		Set(ByVal Value As Integer)
			m_ActivaGuardar = Value
		End Set
	End Property


	Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
		' Exiting disposes the form outright rather than calling Close.
		Me.Dispose()
	End Sub

	Private Sub frmAddProductosInformacion2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' These values are read only at load time, so changing a property afterwards does not
		' update the text boxes.
		txtCodigo.Text = m_ModificaNro
		txtNombre.Text = m_NomProducto

		Select Case m_ActivaGuardar
			Case 0	'esta para activar el botton guardar
				btnGuardar.Visible = True
			Case 1  'esta para quitar guardar al boton
				btnGuardar.Visible = False
		End Select

	End Sub
End Class

' Stand-in for the DevExpress WinForms control suite (namespace DevExpress.LookAndFeel), written for PRDORDENTRABAJO
' from how the program calls it. Skins are kept by name and not drawn.
Imports System.ComponentModel

Namespace DevExpress.LookAndFeel

    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
    End Class

    Public Class DefaultLookAndFeel
        Inherits Component

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
    End Class

End Namespace

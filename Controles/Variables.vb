''' <summary>Helpers the program's forms call through their OBJ variable.</summary>
Public Class Variables

    ''' <summary>Empties every text editor of the form, within its containers too.</summary>
    Public Sub LIMPIA(ByVal forma As Control)
        For Each c As Control In forma.Controls
            If TypeOf c Is TextBoxBase Then
                c.Text = ""
            ElseIf c.HasChildren Then
                LIMPIA(c)
            End If
        Next
    End Sub
End Class

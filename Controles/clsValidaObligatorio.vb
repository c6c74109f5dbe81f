''' <summary>
''' Checks the required fields of a form: every TxtExpress with Obligatorio left empty gets a red "X" beside it.
''' </summary>
Public Class clsValidaObligatorio

    Private Const MARCA As String = "X"

    ''' <summary>Returns 1 when some required field is empty (each one marked with an X), 0 otherwise.</summary>
    Public Function Valida(ByVal forma As Form) As Integer
        Dim vacios As New List(Of TxtExpress)
        Recorrer(forma, vacios)
        For Each campo In vacios
            Dim x As New Label With {.Name = MARCA & "_" & campo.Name, .Text = MARCA, .Tag = MARCA, .AutoSize = True,
                                     .ForeColor = Color.Red, .Font = New Font(campo.Font, FontStyle.Bold),
                                     .Left = campo.Right + 2, .Top = campo.Top}
            campo.Parent.Controls.Add(x)
            x.BringToFront()
        Next
        If vacios.Count = 0 Then Return 0
        vacios(0).Focus()
        Return 1
    End Function

    ''' <summary>Takes away the marks of an earlier check and gathers the empty required fields.</summary>
    Private Sub Recorrer(ByVal padre As Control, ByVal vacios As List(Of TxtExpress))
        For Each c In padre.Controls.Cast(Of Control).ToList
            If TypeOf c Is Label AndAlso MARCA.Equals(c.Tag) Then
                padre.Controls.Remove(c)
                c.Dispose()
                Continue For
            End If
            Dim campo = TryCast(c, TxtExpress)
            If campo IsNot Nothing AndAlso campo.Obligatorio AndAlso campo.Text.Trim = "" Then vacios.Add(campo)
            If campo Is Nothing AndAlso c.HasChildren Then Recorrer(c, vacios)
        Next
    End Sub
End Class

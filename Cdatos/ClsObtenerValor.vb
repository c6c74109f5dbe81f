''' <summary>
''' Valor de una columna de la primera fila que cumple la condicion; "" si no hay ninguna.
''' </summary>
Public Class ClsObtenerValor

    Private objCDatos As New CDatos

    Public Function ObtenerValor(ByVal Tabla As String, ByVal Columna As String, ByVal Condicion As String) As String
        Dim ds As DataSet = objCDatos.Consultar("SELECT " & Columna & " FROM " & Tabla & " WHERE " & Condicion, 4)
        If ds.Tables(0).Rows.Count = 0 Then Return ""
        Return ds.Tables(0).Rows(0)(0).ToString()
    End Function

End Class

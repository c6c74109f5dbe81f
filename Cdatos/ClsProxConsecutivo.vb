''' <summary>
''' Siguiente numero de una tabla a partir de un SELECT MAX(...)+1: sin filas previas es "1".
''' </summary>
Public Class ClsProxConsecutivo

    Private objCDatos As New CDatos

    Public Function generarCOD(ByVal Sql As String) As String
        Dim ds As DataSet = objCDatos.Consultar(Sql, 4)
        If ds.Tables(0).Rows.Count = 0 OrElse IsDBNull(ds.Tables(0).Rows(0)(0)) Then Return "1"
        Return Decimal.Truncate(CDec(ds.Tables(0).Rows(0)(0))).ToString()
    End Function

End Class

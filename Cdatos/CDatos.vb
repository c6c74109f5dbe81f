Imports System.Configuration
Imports System.Data.OracleClient

''' <summary>
''' Acceso a la base de datos Oracle: cadena de conexion, consultas y procedimientos de paquete.
''' </summary>
Public Class CDatos

    Public Function cadenaconexion() As String
        Return ConfigurationManager.ConnectionStrings("Oracle").ConnectionString
    End Function

    Public Function Consultar(ByVal Sql As String, ByVal BaseDatos As Integer, ByVal ParamArray Parametros() As OracleParameter) As DataSet
        Dim ds As New DataSet
        Using cnn As New OracleConnection(cadenaconexion())
            Dim da As New OracleDataAdapter(Sql, cnn)
            da.SelectCommand.Parameters.AddRange(Parametros)
            da.Fill(ds)
        End Using
        Return ds
    End Function

    'Ejecuta PAQUETE.PROCEDIMIENTO; Valores son los parametros de entrada en su orden
    Public Function TraerDataset(ByVal Procedimiento As String, ByVal Cursores As Integer, ByVal ParamArray Valores() As Object) As DataSet
        Dim ds As New DataSet
        Using cnn As New OracleConnection(cadenaconexion())
            Dim cmd As New OracleCommand(Procedimiento, cnn)
            cmd.CommandType = CommandType.StoredProcedure
            For Each Valor As Object In Valores
                cmd.Parameters.Add(New OracleParameter With {.Value = Valor})
            Next
            Dim da As New OracleDataAdapter(cmd)
            da.Fill(ds)
        End Using
        Return ds
    End Function

End Class

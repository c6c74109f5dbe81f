Imports System.Configuration

''' <summary>
''' Cadena de conexion a SQL Server.
''' </summary>
Public Class CDatosSS

    Public Function CadenaConexionSQL() As String
        Return ConfigurationManager.ConnectionStrings("SqlServer").ConnectionString
    End Function

End Class

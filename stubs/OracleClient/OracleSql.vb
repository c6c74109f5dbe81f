' Stand-in for Oracle's client (System.Data.OracleClient), part of the stand-in that hands the program's Oracle
' SQL to PostgreSQL through Npgsql. This file holds the few rewrites PostgreSQL's syntax cannot take through the
' functions and operators of db/compat.sql: :NAME placeholders, SYSDATE, DELETE without FROM and the empty
' literal '' (which Oracle takes for NULL).
Imports System.Text

Namespace System.Data.OracleClient

    Friend Module OracleSql

        ' Placeholder k of the rewritten statement is named "ora" & k.
        Friend Const Prefijo As String = "ora"

        ' Returns the statement for PostgreSQL; nombres receives the :NAME placeholders in order of first use.
        Friend Function Traducir(ByVal sql As String, ByVal nombres As List(Of String)) As String
            Dim sb As New StringBuilder(sql.Length + 16)
            Dim i As Integer = 0
            Dim anterior As String = ""
            While i < sql.Length
                Dim c As Char = sql(i)
                Dim j As Integer
                If c = "'"c Then
                    j = i + 1
                    Do While j < sql.Length
                        If sql(j) = "'"c Then
                            If j + 1 < sql.Length AndAlso sql(j + 1) = "'"c Then j += 2 : Continue Do
                            Exit Do
                        End If
                        j += 1
                    Loop
                    If j = i + 1 Then sb.Append(" NULL ") Else sb.Append(sql, i, Math.Min(j + 1, sql.Length) - i)
                    i = j + 1
                ElseIf c = """"c Then
                    ' Quoted names pass through as written; Oracle folds unquoted names to upper
                    ' case and PostgreSQL folds them to lower case, so a quoted name can match a
                    ' table in one database and not in the other.
                    j = sql.IndexOf(""""c, i + 1)
                    If j < 0 Then j = sql.Length - 1
                    sb.Append(sql, i, j + 1 - i)
                    i = j + 1
                ElseIf c = "-"c AndAlso Siguiente(sql, i) = "-"c Then
                    j = sql.IndexOf(ControlChars.Lf, i)
                    If j < 0 Then j = sql.Length - 1
                    sb.Append(sql, i, j + 1 - i)
                    i = j + 1
                ElseIf c = "/"c AndAlso Siguiente(sql, i) = "*"c Then
                    j = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                    j = If(j < 0, sql.Length - 1, j + 1)
                    sb.Append(sql, i, j + 1 - i)
                    i = j + 1
                ElseIf c = ":"c AndAlso EsLetra(Siguiente(sql, i)) AndAlso (i = 0 OrElse sql(i - 1) <> ":"c) Then
                    j = FinPalabra(sql, i + 1)
                    Dim nombre As String = sql.Substring(i + 1, j - i - 1)
                    Dim k As Integer = nombres.FindIndex(Function(n) String.Equals(n, nombre, StringComparison.OrdinalIgnoreCase))
                    If k < 0 Then nombres.Add(nombre) : k = nombres.Count - 1
                    sb.Append("@").Append(Prefijo).Append(k)
                    i = j
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    j = FinPalabra(sql, i)
                    Dim palabra As String = sql.Substring(i, j - i)
                    Dim calificada As Boolean = UltimoNoBlanco(sb) = "."c
                    If Not calificada AndAlso palabra.Equals("SYSDATE", StringComparison.OrdinalIgnoreCase) Then
                        ' Oracle's SYSDATE is the database server's clock; LOCALTIMESTAMP(0) is
                        ' the time in the PostgreSQL session's time zone, to whole seconds.
                        sb.Append("LOCALTIMESTAMP(0)")
                    Else
                        sb.Append(palabra)
                    End If
                    If palabra.Equals("DELETE", StringComparison.OrdinalIgnoreCase) AndAlso anterior <> "ON" Then
                        Dim k As Integer = j
                        While k < sql.Length AndAlso Char.IsWhiteSpace(sql(k))
                            k += 1
                        End While
                        If Not sql.Substring(k, FinPalabra(sql, k) - k).Equals("FROM", StringComparison.OrdinalIgnoreCase) Then sb.Append(" FROM")
                    End If
                    anterior = palabra.ToUpperInvariant()
                    i = j
                ElseIf Char.IsDigit(c) Then
                    j = FinPalabra(sql, i)
                    sb.Append(sql, i, j - i)
                    i = j
                Else
                    sb.Append(c)
                    i += 1
                End If
            End While
            Return sb.ToString()
        End Function

        Private Function Siguiente(ByVal sql As String, ByVal i As Integer) As Char
            Return If(i + 1 < sql.Length, sql(i + 1), ControlChars.NullChar)
        End Function

        Private Function UltimoNoBlanco(ByVal sb As StringBuilder) As Char
            For k As Integer = sb.Length - 1 To 0 Step -1
                If Not Char.IsWhiteSpace(sb(k)) Then Return sb(k)
            Next
            Return ControlChars.NullChar
        End Function

        Private Function EsLetra(ByVal c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c
        End Function

        Private Function FinPalabra(ByVal sql As String, ByVal i As Integer) As Integer
            While i < sql.Length AndAlso (EsLetra(sql(i)) OrElse sql(i) = "$"c OrElse sql(i) = "#"c)
                i += 1
            End While
            Return i
        End Function

    End Module

End Namespace

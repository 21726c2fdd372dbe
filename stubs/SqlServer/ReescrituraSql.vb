' Part of the stand-in for SQL Server: turns the T-SQL that SQL Server's EF provider writes for
' this library's queries into PostgreSQL. It rewrites only what those queries produce.
Imports System.Text

Public Module ReescrituraSql

    Private Enum Clase
        Texto      ' 'literal', N'literal'
        Nombre     ' [identifier]
        Palabra
        Espacio
        Simbolo
    End Enum

    Private Structure Pieza
        Public Tipo As Clase
        Public Valor As String
        Public Sub New(t As Clase, v As String)
            Tipo = t
            Valor = v
        End Sub
        Public Function Es(palabra As String) As Boolean
            Return Tipo = Clase.Palabra AndAlso String.Equals(Valor, palabra, StringComparison.OrdinalIgnoreCase)
        End Function
    End Structure

    Private ReadOnly TiposPostgres As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"bit", "boolean"}, {"nvarchar", "text"}, {"varchar", "text"}, {"nchar", "text"}, {"char", "text"},
        {"datetime", "timestamp"}, {"datetime2", "timestamp"}, {"smalldatetime", "timestamp"},
        {"float", "double precision"}, {"tinyint", "smallint"}, {"varbinary", "bytea"}, {"binary", "bytea"},
        {"uniqueidentifier", "uuid"}}

    Public Function Reescribe(sql As String) As String
        Dim p = Trocea(sql)
        Dim r As New StringBuilder()
        ' Open SELECT TOP (n): paren depth at which it stands, and its n.
        Dim limites As New Stack(Of KeyValuePair(Of Integer, String))
        Dim nivel As Integer = 0
        Dim i As Integer = 0
        While i < p.Count
            Dim t = p(i)
            Select Case t.Tipo
                Case Clase.Nombre
                    r.Append(""""c).Append(t.Valor.Substring(1, t.Valor.Length - 2).Replace("]]", "]").Replace("""", """""")).Append(""""c)
                Case Clase.Texto
                    r.Append(If(t.Valor.StartsWith("N", StringComparison.OrdinalIgnoreCase), t.Valor.Substring(1), t.Valor))
                Case Clase.Simbolo
                    Dim a = Anterior(p, i), s = Siguiente(p, i)
                    If t.Valor = "+" AndAlso (a >= 0 AndAlso p(a).Tipo = Clase.Texto OrElse s >= 0 AndAlso p(s).Tipo = Clase.Texto) Then
                        ' String concatenation next to a literal.
                        r.Append("||")
                        i += 1
                        Continue While
                    End If
                    If t.Valor = "(" Then nivel += 1
                    If t.Valor = ")" Then
                        CierraLimites(r, limites, nivel)
                        nivel -= 1
                    End If
                    r.Append(t.Valor)
                Case Clase.Palabra
                    Dim s = Siguiente(p, i)
                    If t.Es("CHARINDEX") AndAlso s >= 0 AndAlso p(s).Valor = "(" Then
                        ' CHARINDEX(x, y), without regard to case as SQL Server's usual collation.
                        Dim args As New List(Of StringBuilder) From {New StringBuilder()}
                        Dim prof = 0, j = s
                        Do
                            If p(j).Valor = "(" Then prof += 1
                            If p(j).Valor = ")" Then prof -= 1
                            If prof = 0 Then Exit Do
                            If prof = 1 AndAlso p(j).Valor = "," Then
                                args.Add(New StringBuilder())
                            ElseIf j > s Then
                                args(args.Count - 1).Append(p(j).Valor)
                            End If
                            j += 1
                        Loop
                        ' Only the first two CHARINDEX arguments are used. A third one, which is
                        ' SQL Server's start position, is dropped, so this search always begins at
                        ' the first character. strpos, like CHARINDEX, gives 0 when nothing is
                        ' found.
                        r.Append("strpos(lower(").Append(Reescribe(args(1).ToString())).Append("), lower(").Append(Reescribe(args(0).ToString())).Append("))")
                        i = j
                    ElseIf t.Es("LIKE") Then
                        r.Append("ILIKE")
                        ' PostgreSQL's LIKE escapes with a backslash unless told otherwise; T-SQL has no
                        ' escape character where it names none.
                        Dim patron = Siguiente(p, i)
                        If patron >= 0 Then
                            Dim tras = Siguiente(p, patron)
                            If tras < 0 OrElse Not p(tras).Es("ESCAPE") Then
                                p.Insert(patron + 1, New Pieza(Clase.Palabra, " ESCAPE ''"))
                            End If
                        End If
                    ElseIf t.Es("ASC") Then
                        r.Append("ASC NULLS FIRST")
                    ElseIf t.Es("DESC") Then
                        r.Append("DESC NULLS LAST")
                    ElseIf t.Es("DELETE") AndAlso Not (s >= 0 AndAlso p(s).Es("FROM")) Then
                        r.Append("DELETE FROM")
                    ElseIf t.Es("INSERT") AndAlso Not (s >= 0 AndAlso p(s).Es("INTO")) Then
                        r.Append("INSERT INTO")
                    ElseIf t.Es("SELECT") AndAlso nivel = 0 AndAlso EsInsercion(p) AndAlso i > Primera(p, "VALUES") Then
                        ' INSERT ... SELECT key FROM table WHERE @@ROWCOUNT > 0 AND key = scope_identity()
                        Dim lista As New StringBuilder()
                        Dim j = i + 1
                        While j < p.Count AndAlso Not p(j).Es("FROM")
                            lista.Append(If(p(j).Tipo = Clase.Nombre, """" & p(j).Valor.Substring(1, p(j).Valor.Length - 2) & """", p(j).Valor))
                            j += 1
                        End While
                        r.Append("RETURNING ").Append(lista.ToString().Trim())
                        Exit While
                    ElseIf t.Es("SELECT") Then
                        r.Append(t.Valor)
                        Dim d = Siguiente(p, i)
                        If d >= 0 AndAlso p(d).Es("DISTINCT") Then
                            r.Append(" DISTINCT")
                            i = d
                            d = Siguiente(p, i)
                        End If
                        If d >= 0 AndAlso p(d).Es("TOP") Then
                            ' SELECT TOP (n) ...  becomes  SELECT ... LIMIT n at the end of that select.
                            Dim a = Siguiente(p, d), n = Siguiente(p, a), c = Siguiente(p, n)
                            limites.Push(New KeyValuePair(Of Integer, String)(nivel, p(n).Valor))
                            i = c
                        End If
                    ElseIf t.Es("AS") AndAlso s >= 0 AndAlso p(s).Tipo = Clase.Palabra AndAlso TiposPostgres.ContainsKey(p(s).Valor) Then
                        ' CAST(x AS type): the type's PostgreSQL name, without its length.
                        r.Append("AS ").Append(TiposPostgres(p(s).Valor))
                        i = s
                        Dim a = Siguiente(p, i)
                        If a >= 0 AndAlso p(a).Valor = "(" Then
                            While p(i).Valor <> ")"
                                i += 1
                            End While
                        End If
                    Else
                        r.Append(t.Valor)
                    End If
                Case Else
                    r.Append(t.Valor)
            End Select
            i += 1
        End While
        CierraLimites(r, limites, nivel)
        Return r.ToString()
    End Function

    Private Sub CierraLimites(r As StringBuilder, limites As Stack(Of KeyValuePair(Of Integer, String)), nivel As Integer)
        While limites.Count > 0 AndAlso limites.Peek().Key >= nivel
            r.Append(" LIMIT ").Append(limites.Pop().Value)
        End While
    End Sub

    Private Function EsInsercion(p As List(Of Pieza)) As Boolean
        Return p.Exists(Function(x) x.Es("INSERT")) AndAlso p.Exists(Function(x) x.Es("scope_identity"))
    End Function

    Private Function Primera(p As List(Of Pieza), palabra As String) As Integer
        Return p.FindIndex(Function(x) x.Es(palabra))
    End Function

    ''' <summary>Index of the next piece that is not white space after i, or -1.</summary>
    Private Function Siguiente(p As List(Of Pieza), i As Integer) As Integer
        If i < 0 Then Return -1
        For j = i + 1 To p.Count - 1
            If p(j).Tipo <> Clase.Espacio Then Return j
        Next
        Return -1
    End Function

    ''' <summary>Index of the last piece that is not white space before i, or -1.</summary>
    Private Function Anterior(p As List(Of Pieza), i As Integer) As Integer
        For j = i - 1 To 0 Step -1
            If p(j).Tipo <> Clase.Espacio Then Return j
        Next
        Return -1
    End Function

    Private Function Trocea(sql As String) As List(Of Pieza)
        Dim p As New List(Of Pieza)
        Dim i As Integer = 0
        While i < sql.Length
            Dim c = sql(i)
            Dim ini = i
            If c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "'"c) Then
                i = sql.IndexOf("'"c, i) + 1
                Do
                    Dim fin = sql.IndexOf("'"c, i)
                    If fin < 0 Then i = sql.Length : Exit Do
                    i = fin + 1
                    If i < sql.Length AndAlso sql(i) = "'"c Then i += 1 Else Exit Do
                Loop
                p.Add(New Pieza(Clase.Texto, sql.Substring(ini, i - ini)))
            ElseIf c = "["c Then
                Do
                    Dim fin = sql.IndexOf("]"c, i + 1)
                    If fin < 0 Then i = sql.Length : Exit Do
                    i = fin + 1
                    If i < sql.Length AndAlso sql(i) = "]"c Then i += 1 Else Exit Do
                Loop
                p.Add(New Pieza(Clase.Nombre, sql.Substring(ini, i - ini)))
            ElseIf Char.IsWhiteSpace(c) Then
                While i < sql.Length AndAlso Char.IsWhiteSpace(sql(i))
                    i += 1
                End While
                p.Add(New Pieza(Clase.Espacio, sql.Substring(ini, i - ini)))
            ElseIf Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "@"c Then
                While i < sql.Length AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c OrElse sql(i) = "@"c OrElse sql(i) = "."c AndAlso Char.IsDigit(c))
                    i += 1
                End While
                p.Add(New Pieza(Clase.Palabra, sql.Substring(ini, i - ini)))
            Else
                i += 1
                p.Add(New Pieza(Clase.Simbolo, c.ToString()))
            End If
        End While
        Return p
    End Function
End Module

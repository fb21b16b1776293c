' Stand-in for SQL Server Compact's System.Data.SqlServerCe, handing on to SQLite through Mono.Data.Sqlite.
Namespace System.Data.SqlServerCe

    ''' <summary>
    ''' Rewrites the SQL Server Compact forms SQLite does not take:
    ''' - "?" markers become @__p0, @__p1 ... (bound by position); "@name" markers are kept.
    ''' - "+" becomes "||" in a chain of "+" operands when one of them is a string literal (or a
    '''   parenthesised group or function call holding such a chain): "a + ' - ' + b" is text,
    '''   "count + 1" stays numeric. "a + b" with two text columns and no literal is NOT rewritten.
    '''   As in SQL Server Compact, NULL concatenated with text gives NULL in SQLite too.
    ''' - "INSERT INTO t (cols) (SELECT ...)": the parentheses around the SELECT are dropped.
    ''' Quoted strings, quoted names and comments are left alone.
    ''' </summary>
    Friend Module SqlText

        Private Enum Kind
            Space
            Str
            Name
            Word
            Param
            Punct
        End Enum

        Private Class Token
            Public Kind As Kind
            Public Text As String
            Public Sub New(k As Kind, t As String)
                Kind = k
                Text = t
            End Sub
        End Class

        ''' <summary>Returns the SQLite text; fills names with the parameter markers, in order, each once.</summary>
        Public Function ForSqlite(sql As String, names As List(Of String)) As String
            Dim tokens = Tokenize(sql)
            UnwrapInsertSelect(tokens)
            Concatenation(tokens, 0, tokens.Count)
            Dim position = 0
            Dim sb As New StringBuilder()
            For Each t In tokens
                If t.Kind = Kind.Param Then
                    If t.Text = "?" Then
                        t.Text = "@__p" & position
                        position += 1
                    End If
                    If Not names.Exists(Function(n) String.Equals(n, t.Text, StringComparison.OrdinalIgnoreCase)) Then names.Add(t.Text)
                End If
                sb.Append(t.Text)
            Next
            Return sb.ToString()
        End Function

        Private Function IsWordChar(c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "."c OrElse c = "$"c OrElse c = "#"c
        End Function

        Private Function Tokenize(sql As String) As List(Of Token)
            Dim list As New List(Of Token)
            Dim i = 0
            Dim n = sql.Length
            While i < n
                Dim c = sql(i)
                Dim start = i
                Dim k As Kind
                If Char.IsWhiteSpace(c) Then
                    While i < n AndAlso Char.IsWhiteSpace(sql(i)) : i += 1 : End While
                    k = Kind.Space
                ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                    While i < n AndAlso sql(i) <> ControlChars.Lf : i += 1 : End While
                    k = Kind.Space
                ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                    Dim e = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                    i = If(e < 0, n, e + 2)
                    k = Kind.Space
                ElseIf c = "'"c OrElse c = """"c OrElse c = "["c OrElse c = "`"c Then
                    Dim close = If(c = "["c, "]"c, c)
                    i += 1
                    While i < n
                        If sql(i) = close Then
                            If close <> "]"c AndAlso i + 1 < n AndAlso sql(i + 1) = close Then
                                i += 2
                                Continue While
                            End If
                            i += 1
                            Exit While
                        End If
                        i += 1
                    End While
                    k = If(c = "'"c, Kind.Str, Kind.Name)
                ElseIf c = "?"c Then
                    i += 1
                    k = Kind.Param
                ElseIf c = "@"c AndAlso i + 1 < n AndAlso IsWordChar(sql(i + 1)) Then
                    i += 1
                    While i < n AndAlso IsWordChar(sql(i)) : i += 1 : End While
                    k = Kind.Param
                ElseIf IsWordChar(c) Then
                    While i < n AndAlso IsWordChar(sql(i)) : i += 1 : End While
                    k = Kind.Word
                Else
                    i += 1
                    k = Kind.Punct
                End If
                list.Add(New Token(k, sql.Substring(start, i - start)))
            End While
            Return list
        End Function

        Private Function NextSolid(tokens As List(Of Token), i As Integer, last As Integer) As Integer
            While i < last AndAlso tokens(i).Kind = Kind.Space : i += 1 : End While
            Return i
        End Function

        ''' <summary>Index of the ")" matching the "(" at open, or last when it is missing.</summary>
        Private Function Matching(tokens As List(Of Token), open As Integer, last As Integer) As Integer
            Dim depth = 0
            For i = open To last - 1
                If tokens(i).Kind <> Kind.Punct Then Continue For
                If tokens(i).Text = "(" Then depth += 1
                If tokens(i).Text = ")" Then
                    depth -= 1
                    If depth = 0 Then Return i
                End If
            Next
            Return last
        End Function

        Private Function IsPunct(t As Token, text As String) As Boolean
            Return t.Kind = Kind.Punct AndAlso t.Text = text
        End Function

        Private Sub UnwrapInsertSelect(tokens As List(Of Token))
            Dim i = NextSolid(tokens, 0, tokens.Count)
            If i >= tokens.Count OrElse Not String.Equals(tokens(i).Text, "INSERT", StringComparison.OrdinalIgnoreCase) Then Return
            While i < tokens.Count
                If IsPunct(tokens(i), "(") Then
                    Dim close = Matching(tokens, i, tokens.Count)
                    Dim inner = NextSolid(tokens, i + 1, tokens.Count)
                    If close < tokens.Count AndAlso inner < close AndAlso String.Equals(tokens(inner).Text, "SELECT", StringComparison.OrdinalIgnoreCase) Then
                        Dim after = NextSolid(tokens, close + 1, tokens.Count)
                        If after = tokens.Count OrElse (IsPunct(tokens(after), ";") AndAlso NextSolid(tokens, after + 1, tokens.Count) = tokens.Count) Then
                            tokens(i) = New Token(Kind.Space, " ")
                            tokens(close) = New Token(Kind.Space, " ")
                            Return
                        End If
                    End If
                    i = close
                End If
                i += 1
            End While
        End Sub

        ''' <summary>
        ''' Turns "+" into "||" in string chains between first and last (exclusive), recursing into
        ''' brackets. Returns True when the range is text: one string operand, or holds a string chain.
        ''' </summary>
        Private Function Concatenation(tokens As List(Of Token), first As Integer, last As Integer) As Boolean
            ' Each item: -1 = "+" (with its token index in plusAt), 0 = other, 1 = operand, 2 = text operand.
            Dim items As New List(Of Integer)
            Dim plusAt As New List(Of Integer)
            Dim i = first
            While i < last
                Dim t = tokens(i)
                If t.Kind = Kind.Space Then
                    i += 1
                    Continue While
                End If
                Dim item = 0
                Dim tokenIndex = i
                If IsPunct(t, "(") Then
                    Dim close = Matching(tokens, i, last)
                    item = If(Concatenation(tokens, i + 1, close), 2, 1)
                    i = close
                ElseIf t.Kind = Kind.Word AndAlso NextSolid(tokens, i + 1, last) < last AndAlso IsPunct(tokens(NextSolid(tokens, i + 1, last)), "(") Then
                    Dim open = NextSolid(tokens, i + 1, last)
                    Dim close = Matching(tokens, open, last)
                    item = If(Concatenation(tokens, open + 1, close), 2, 1)
                    i = close
                ElseIf t.Kind = Kind.Str Then
                    item = 2
                ElseIf t.Kind = Kind.Word OrElse t.Kind = Kind.Name OrElse t.Kind = Kind.Param Then
                    item = 1
                ElseIf IsPunct(t, "+") Then
                    item = -1
                End If
                items.Add(item)
                plusAt.Add(tokenIndex)
                i += 1
            End While

            Dim anyText = items.Count = 1 AndAlso items(0) = 2
            Dim k = 0
            While k < items.Count
                ' A chain: operand (+ operand)+
                If items(k) > 0 AndAlso k + 2 < items.Count AndAlso items(k + 1) = -1 AndAlso items(k + 2) > 0 Then
                    Dim chainEnd = k
                    Dim isText = items(k) = 2
                    While chainEnd + 2 < items.Count AndAlso items(chainEnd + 1) = -1 AndAlso items(chainEnd + 2) > 0
                        chainEnd += 2
                        If items(chainEnd) = 2 Then isText = True
                    End While
                    If isText Then
                        anyText = True
                        For p = k + 1 To chainEnd - 1 Step 2
                            tokens(plusAt(p)).Text = "||"
                        Next
                    End If
                    k = chainEnd + 1
                Else
                    k += 1
                End If
            End While
            Return anyText
        End Function

    End Module

End Namespace

Option Strict On

' Part of the OleDb stand-in (stubs/OleDb/OleDb.vb): translates the Access (Jet / ACE) SQL the programs
' send into SQLite SQL with Jet's results: [T]![C] and bracketed names, True/False as -1/0, "&" joining
' text with Null as "", "/" dividing as Double, constants in GROUP BY, DELETE T.col FROM(T), qualified
' SET targets applied in order, UPDATE A INNER JOIN B ON ... SET ... (either table updated), and values
' stored into Long/Integer/Yes-No columns converted as Access does (JetFunctions); text is stored without trailing
' spaces, which Access's comparisons ignore.

Imports System.Text

Namespace Global.System.Data.OleDb

    Friend Module AccessSql

        Private Enum K
            Word
            Name
            Str
            Num
            Op
        End Enum

        Private Class Tok
            Public Kind As K
            Public Text As String
            Public Sub New(kind As K, text As String)
                Me.Kind = kind
                Me.Text = text
            End Sub
            Public Function IsWord(ParamArray words As String()) As Boolean
                If Kind <> K.Word Then Return False
                For Each w As String In words
                    If String.Equals(Text, w, StringComparison.OrdinalIgnoreCase) Then Return True
                Next
                Return False
            End Function
            Public Function IsOp(op As String) As Boolean
                Return Kind = K.Op AndAlso Text = op
            End Function
            Public ReadOnly Property IsIdent As Boolean
                Get
                    Return Kind = K.Name OrElse (Kind = K.Word AndAlso Not Reserved.Contains(Text))
                End Get
            End Property
        End Class

        ''' <summary>Words that end an operand of "&amp;" and that never name a table or column.</summary>
        Private ReadOnly Reserved As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "AS", "ON", "SET", "GROUP", "BY", "ORDER", "HAVING",
            "LIKE", "IS", "IN", "BETWEEN", "JOIN", "INNER", "LEFT", "RIGHT", "OUTER", "VALUES", "INTO", "UNION",
            "ALL", "DISTINCT", "DISTINCTROW", "THEN", "ELSE", "WHEN", "CASE", "END", "DESC", "ASC", "INSERT",
            "UPDATE", "DELETE", "EXISTS", "TOP"}

        Public Function Translate(sql As String, conn As OleDbConnection) As String
            Dim toks As List(Of Tok) = Tokenize(sql)
            ' Trailing ";"
            While toks.Count > 0 AndAlso toks(toks.Count - 1).IsOp(";")
                toks.RemoveAt(toks.Count - 1)
            End While
            If conn.Kind <> OleDbSourceKind.Access Then
                FileTables.Prepare(sql, conn)
                If conn.Kind = OleDbSourceKind.TextFolder Then
                    ' Jet's text driver takes the file name, dots and all, as the table name.
                    For i As Integer = toks.Count - 1 To 0 Step -1
                        If toks(i).IsWord("FROM") Then
                            Dim j As Integer = i + 1
                            Dim name As New StringBuilder()
                            While j < toks.Count AndAlso Not toks(j).IsOp(",") AndAlso Not toks(j).IsWord("WHERE", "ORDER", "GROUP")
                                name.Append(toks(j).Text)
                                j += 1
                            End While
                            toks.RemoveRange(i + 1, j - i - 1)
                            toks.Insert(i + 1, New Tok(K.Name, name.ToString()))
                        End If
                    Next
                End If
            End If
            For i As Integer = 0 To toks.Count - 1
                Dim t As Tok = toks(i)
                ' [T]![C] and T!C are T.C
                If t.IsOp("!") AndAlso i > 0 AndAlso i + 1 < toks.Count AndAlso toks(i - 1).IsIdent AndAlso toks(i + 1).IsIdent Then t.Text = "."
            Next
            For i As Integer = 0 To toks.Count - 1
                Dim t As Tok = toks(i)
                If t.Kind = K.Word AndAlso i > 0 AndAlso toks(i - 1).IsOp(".") Then
                    t.Kind = K.Name ' T.Update, T.Rank
                ElseIf t.IsWord("True") AndAlso Not NextIsDot(toks, i) Then
                    t.Kind = K.Num : t.Text = "-1"
                ElseIf t.IsWord("False") AndAlso Not NextIsDot(toks, i) Then
                    t.Kind = K.Num : t.Text = "0"
                ElseIf t.IsOp("/") Then
                    ' Access divides as Double.
                    t.Text = "* 1.0 /"
                End If
            Next
            toks = Expressions(toks)
            If toks.Count > 0 Then
                If toks(0).IsWord("DELETE") Then
                    toks = DeleteStatement(toks)
                ElseIf toks(0).IsWord("UPDATE") Then
                    toks = UpdateStatement(toks, conn)
                ElseIf toks(0).IsWord("INSERT") Then
                    toks = InsertStatement(toks, conn)
                End If
            End If
            Return Render(toks)
        End Function

        Private Function NextIsDot(toks As List(Of Tok), i As Integer) As Boolean
            Return i + 1 < toks.Count AndAlso toks(i + 1).IsOp(".")
        End Function

        Private Function Tokenize(sql As String) As List(Of Tok)
            Dim toks As New List(Of Tok)
            Dim i As Integer = 0
            Dim n As Integer = sql.Length
            While i < n
                Dim c As Char = sql(i)
                If Char.IsWhiteSpace(c) Then
                    i += 1
                ElseIf c = "'"c OrElse c = """"c Then
                    ' Jet takes both '...' and "..." as text.
                    Dim sb As New StringBuilder()
                    ' A string whose closing quote is missing takes the rest of the SQL as its
                    ' text. Jet instead rejects the statement with a syntax error.
                    Dim j As Integer = i + 1
                    While j < n
                        If sql(j) = c Then
                            If j + 1 < n AndAlso sql(j + 1) = c Then
                                sb.Append(c)
                                j += 2
                                Continue While
                            End If
                            Exit While
                        End If
                        sb.Append(sql(j))
                        j += 1
                    End While
                    toks.Add(New Tok(K.Str, sb.ToString()))
                    i = j + 1
                ElseIf c = "["c OrElse c = "`"c Then
                    Dim close As Char = If(c = "["c, "]"c, "`"c)
                    Dim j As Integer = sql.IndexOf(close, i + 1)
                    ' A "[" with no closing bracket likewise takes the rest of the SQL as one
                    ' name, where Jet raises a syntax error.
                    If j < 0 Then j = n
                    toks.Add(New Tok(K.Name, sql.Substring(i + 1, j - i - 1)))
                    i = j + 1
                ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1)) AndAlso (toks.Count = 0 OrElse toks(toks.Count - 1).Kind = K.Op)) Then
                    Dim j As Integer = i
                    While j < n AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c)
                        j += 1
                    End While
                    If j < n AndAlso (sql(j) = "e"c OrElse sql(j) = "E"c) AndAlso j + 1 < n AndAlso (Char.IsDigit(sql(j + 1)) OrElse ((sql(j + 1) = "-"c OrElse sql(j + 1) = "+"c) AndAlso j + 2 < n AndAlso Char.IsDigit(sql(j + 2)))) Then
                        j += 2
                        While j < n AndAlso Char.IsDigit(sql(j))
                            j += 1
                        End While
                    End If
                    If j < n AndAlso IsWordChar(sql(j)) Then
                        ' A name starting with a digit
                        While j < n AndAlso IsWordChar(sql(j))
                            j += 1
                        End While
                        toks.Add(New Tok(K.Name, sql.Substring(i, j - i)))
                    Else
                        toks.Add(New Tok(K.Num, sql.Substring(i, j - i)))
                    End If
                    i = j
                ElseIf IsWordChar(c) Then
                    Dim j As Integer = i
                    While j < n AndAlso IsWordChar(sql(j))
                        j += 1
                    End While
                    toks.Add(New Tok(K.Word, sql.Substring(i, j - i)))
                    i = j
                Else
                    Dim two As String = If(i + 1 < n, sql.Substring(i, 2), "")
                    If two = "<>" OrElse two = "<=" OrElse two = ">=" OrElse two = "||" Then
                        toks.Add(New Tok(K.Op, two))
                        i += 2
                    Else
                        toks.Add(New Tok(K.Op, c.ToString()))
                        i += 1
                    End If
                End If
            End While
            Return toks
        End Function

        Private Function IsWordChar(c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "$"c OrElse (AscW(c) > 127 AndAlso Not Char.IsWhiteSpace(c) AndAlso Not Char.IsPunctuation(c))
        End Function

        Private Function Render(toks As List(Of Tok)) As String
            Dim sb As New StringBuilder()
            For Each t As Tok In toks
                If sb.Length > 0 Then sb.Append(" "c)
                Select Case t.Kind
                    Case K.Str : sb.Append("'"c).Append(t.Text.Replace("'", "''")).Append("'"c)
                    Case K.Name : sb.Append(""""c).Append(t.Text.Replace("""", """""")).Append(""""c)
                    Case Else : sb.Append(t.Text)
                End Select
            Next
            Return sb.ToString()
        End Function

        ' ---- expressions: "&" and GROUP BY constants, level by level of parentheses ----

        Private Function Expressions(toks As List(Of Tok)) As List(Of Tok)
            ' Split into this level's items: plain tokens, and parenthesised groups as one item each.
            Dim items As New List(Of List(Of Tok))
            Dim i As Integer = 0
            While i < toks.Count
                If toks(i).IsOp("(") Then
                    Dim close As Integer = Matching(toks, i)
                    Dim inner As List(Of Tok) = Expressions(toks.GetRange(i + 1, close - i - 1))
                    Dim group As New List(Of Tok)
                    group.Add(toks(i))
                    group.AddRange(inner)
                    If close < toks.Count Then group.Add(toks(close))
                    items.Add(group)
                    i = close + 1
                Else
                    items.Add(New List(Of Tok) From {toks(i)})
                    i += 1
                End If
            End While
            items = GroupByConstants(items)
            ' Runs between boundaries that hold "&" become JETCAT(a, b, ...).
            Dim result As New List(Of Tok)
            Dim run As New List(Of List(Of Tok))
            For Each it As List(Of Tok) In items
                If it.Count = 1 AndAlso IsBoundary(it(0)) Then
                    FlushRun(run, result)
                    result.Add(it(0))
                Else
                    run.Add(it)
                End If
            Next
            FlushRun(run, result)
            Return result
        End Function

        Private Function IsBoundary(t As Tok) As Boolean
            If t.Kind = K.Word Then Return Reserved.Contains(t.Text)
            If t.Kind = K.Op Then Return t.Text = "," OrElse t.Text = "=" OrElse t.Text = "<>" OrElse t.Text = "<" OrElse t.Text = ">" OrElse t.Text = "<=" OrElse t.Text = ">=" OrElse t.Text = ";"
            Return False
        End Function

        Private Sub FlushRun(run As List(Of List(Of Tok)), result As List(Of Tok))
            If run.Exists(Function(it) it.Count = 1 AndAlso it(0).IsOp("&")) Then
                result.Add(New Tok(K.Word, "JETCAT"))
                result.Add(New Tok(K.Op, "("))
                For Each it As List(Of Tok) In run
                    If it.Count = 1 AndAlso it(0).IsOp("&") Then
                        result.Add(New Tok(K.Op, ","))
                    Else
                        result.AddRange(it)
                    End If
                Next
                result.Add(New Tok(K.Op, ")"))
            Else
                For Each it As List(Of Tok) In run
                    result.AddRange(it)
                Next
            End If
            run.Clear()
        End Sub

        ''' <summary>Drops constant terms from GROUP BY: grouping by a constant changes nothing, and SQLite reads a number there as a column position.</summary>
        Private Function GroupByConstants(items As List(Of List(Of Tok))) As List(Of List(Of Tok))
            Dim result As New List(Of List(Of Tok))
            Dim i As Integer = 0
            While i < items.Count
                result.Add(items(i))
                If i + 1 < items.Count AndAlso Single1(items(i)).IsWord("GROUP") AndAlso Single1(items(i + 1)).IsWord("BY") Then
                    result.Add(items(i + 1))
                    i += 2
                    Dim terms As New List(Of List(Of List(Of Tok)))
                    Dim term As New List(Of List(Of Tok))
                    While i < items.Count
                        Dim t As Tok = Single1(items(i))
                        If t.IsWord("HAVING", "ORDER", "UNION") OrElse t.IsOp(";") Then Exit While
                        If t.IsOp(",") Then
                            terms.Add(term)
                            term = New List(Of List(Of Tok))
                        Else
                            term.Add(items(i))
                        End If
                        i += 1
                    End While
                    terms.Add(term)
                    Dim kept As List(Of List(Of List(Of Tok))) = terms.FindAll(Function(tm) Not IsConstant(tm))
                    If kept.Count = 0 Then kept.Add(terms(0))
                    For ix As Integer = 0 To kept.Count - 1
                        If ix > 0 Then result.Add(New List(Of Tok) From {New Tok(K.Op, ",")})
                        result.AddRange(kept(ix))
                    Next
                    Continue While
                End If
                i += 1
            End While
            Return result
        End Function

        Private ReadOnly NoTok As New Tok(K.Op, "")

        Private Function Single1(item As List(Of Tok)) As Tok
            Return If(item.Count = 1, item(0), NoTok)
        End Function

        Private Function IsConstant(term As List(Of List(Of Tok))) As Boolean
            If term.Count = 0 Then Return False
            For Each it As List(Of Tok) In term
                For Each t As Tok In it
                    If Not (t.Kind = K.Num OrElse t.Kind = K.Str OrElse t.IsOp("-") OrElse t.IsOp("+") OrElse t.IsOp("(") OrElse t.IsOp(")")) Then Return False
                Next
            Next
            Return True
        End Function

        Private Function Matching(toks As List(Of Tok), open As Integer) As Integer
            Dim depth As Integer = 0
            For i As Integer = open To toks.Count - 1
                If toks(i).IsOp("(") Then depth += 1
                If toks(i).IsOp(")") Then
                    depth -= 1
                    If depth = 0 Then Return i
                End If
            Next
            Return toks.Count
        End Function

        ''' <summary>Index of the first token at parenthesis depth 0 from start that matches, or -1.</summary>
        Private Function FindTop(toks As List(Of Tok), start As Integer, match As Func(Of Tok, Boolean)) As Integer
            Dim depth As Integer = 0
            For i As Integer = start To toks.Count - 1
                If toks(i).IsOp("(") Then depth += 1
                If toks(i).IsOp(")") Then depth -= 1
                If depth = 0 AndAlso match(toks(i)) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>Splits toks(start..endExcl-1) at depth-0 commas.</summary>
        Private Function SplitTop(toks As List(Of Tok), start As Integer, endExcl As Integer) As List(Of List(Of Tok))
            Dim parts As New List(Of List(Of Tok))
            Dim cur As New List(Of Tok)
            Dim depth As Integer = 0
            For i As Integer = start To endExcl - 1
                Dim t As Tok = toks(i)
                If t.IsOp("(") Then depth += 1
                If t.IsOp(")") Then depth -= 1
                If depth = 0 AndAlso t.IsOp(",") Then
                    parts.Add(cur)
                    cur = New List(Of Tok)
                Else
                    cur.Add(t)
                End If
            Next
            parts.Add(cur)
            Return parts
        End Function

        ''' <summary>The lone table a FROM(T) / (T) / T names, or Nothing for a join.</summary>
        Private Function SingleTable(part As List(Of Tok)) As Tok
            Dim p As List(Of Tok) = part
            While p.Count >= 2 AndAlso p(0).IsOp("(") AndAlso Matching(p, 0) = p.Count - 1
                p = p.GetRange(1, p.Count - 2)
            End While
            If p.Count = 1 AndAlso p(0).IsIdent Then Return p(0)
            Return Nothing
        End Function

        ' ---- statements ----

        Private Function DeleteStatement(toks As List(Of Tok)) As List(Of Tok)
            ' DELETE [T.col | * | T.*] FROM(T) [WHERE ...]
            Dim from As Integer = FindTop(toks, 1, Function(t) t.IsWord("FROM"))
            If from < 0 Then Return toks
            Dim where As Integer = FindTop(toks, from + 1, Function(t) t.IsWord("WHERE"))
            Dim tableEnd As Integer = If(where < 0, toks.Count, where)
            Dim tableExpr As List(Of Tok) = toks.GetRange(from + 1, tableEnd - from - 1)
            Dim result As New List(Of Tok) From {toks(0), toks(from)}
            Dim lone As Tok = SingleTable(tableExpr)
            If lone IsNot Nothing Then
                result.Add(lone)
                If where >= 0 Then result.AddRange(toks.GetRange(where, toks.Count - where))
                Return result
            End If
            ' DELETE T.* FROM T INNER JOIN ... : the rows of the named table that the join keeps.
            Dim target As Tok = Nothing
            If from > 1 AndAlso toks(1).IsIdent Then target = toks(1)
            If target Is Nothing Then target = tableExpr.Find(Function(t) t.IsIdent)
            result.Add(New Tok(K.Name, target.Text))
            result.Add(New Tok(K.Word, "WHERE"))
            result.Add(New Tok(K.Word, "rowid"))
            result.Add(New Tok(K.Word, "IN"))
            result.Add(New Tok(K.Op, "("))
            result.Add(New Tok(K.Word, "SELECT"))
            result.Add(New Tok(K.Name, target.Text))
            result.Add(New Tok(K.Op, "."))
            result.Add(New Tok(K.Word, "rowid"))
            result.AddRange(toks.GetRange(from, toks.Count - from))
            result.Add(New Tok(K.Op, ")"))
            Return result
        End Function

        Private Function UpdateStatement(toks As List(Of Tok), conn As OleDbConnection) As List(Of Tok)
            Dim setAt As Integer = FindTop(toks, 1, Function(t) t.IsWord("SET"))
            If setAt < 0 Then Return toks
            Dim where As Integer = FindTop(toks, setAt + 1, Function(t) t.IsWord("WHERE"))
            Dim setEnd As Integer = If(where < 0, toks.Count, where)
            Dim tableExpr As List(Of Tok) = toks.GetRange(1, setAt - 1)
            Dim assigns As List(Of List(Of Tok)) = SplitTop(toks, setAt + 1, setEnd)
            Dim lone As Tok = SingleTable(tableExpr)
            Dim target As String
            If lone IsNot Nothing Then
                target = lone.Text
            ElseIf assigns(0).Count > 2 AndAlso assigns(0)(1).IsOp(".") Then
                target = assigns(0)(0).Text
            Else
                target = tableExpr.Find(Function(t) t.IsIdent).Text
            End If
            Dim types As List(Of String()) = conn.ColumnsOf(target)
            Dim result As New List(Of Tok) From {toks(0), New Tok(K.Name, target), toks(setAt)}
            ' Access applies the SET items in order: an item reads the value an earlier one set.
            Dim setValues As New Dictionary(Of String, List(Of Tok))(StringComparer.OrdinalIgnoreCase)
            For a As Integer = 0 To assigns.Count - 1
                Dim asg As List(Of Tok) = assigns(a)
                Dim eq As Integer = asg.FindIndex(Function(t) t.IsOp("="))
                Dim column As Tok = asg(eq - 1)
                If eq > 2 AndAlso asg(eq - 2).IsOp(".") AndAlso Not String.Equals(asg(eq - 3).Text, target, StringComparison.OrdinalIgnoreCase) Then
                    Throw New NotSupportedException("an UPDATE that sets columns of two tables")
                End If
                If a > 0 Then result.Add(New Tok(K.Op, ","))
                result.Add(New Tok(K.Name, column.Text))
                result.Add(asg(eq))
                Dim value As List(Of Tok) = Stored(WithSetValues(asg.GetRange(eq + 1, asg.Count - eq - 1), target, setValues), TypeOf1(types, column.Text))
                setValues(column.Text) = value
                result.AddRange(value)
            Next
            If lone IsNot Nothing Then
                If where >= 0 Then result.AddRange(toks.GetRange(where, toks.Count - where))
                Return result
            End If
            ' UPDATE A INNER JOIN B ON c ... : SQLite's UPDATE T ... FROM (the other tables) WHERE c AND ...
            Dim tables As New List(Of Tok)
            Dim conditions As New List(Of List(Of Tok))
            Dim depth As Integer = 0
            Dim cond As List(Of Tok) = Nothing
            Dim condDepth As Integer = 0
            For i As Integer = 0 To tableExpr.Count - 1
                Dim t As Tok = tableExpr(i)
                If t.IsOp("(") Then depth += 1
                If t.IsOp(")") Then
                    depth -= 1
                    If cond IsNot Nothing AndAlso depth < condDepth Then cond = Nothing
                End If
                If cond IsNot Nothing AndAlso depth = condDepth AndAlso t.IsWord("INNER", "LEFT", "RIGHT", "JOIN") Then cond = Nothing
                ' Access accepts UPDATE over a LEFT or RIGHT JOIN and updates the rows the join
                ' yields. Here any LEFT, RIGHT or OUTER word in the table part makes the statement
                ' throw instead.
                If t.IsWord("LEFT", "RIGHT", "OUTER") Then Throw New NotSupportedException("an UPDATE over an outer join")
                If cond IsNot Nothing Then
                    cond.Add(t)
                ElseIf t.IsWord("ON") Then
                    cond = New List(Of Tok)
                    conditions.Add(cond)
                    condDepth = depth
                ElseIf t.IsIdent AndAlso (i = 0 OrElse tableExpr(i - 1).IsOp("(") OrElse tableExpr(i - 1).IsWord("JOIN")) Then
                    tables.Add(t)
                End If
            Next
            Dim others As List(Of Tok) = tables.FindAll(Function(t) Not String.Equals(t.Text, target, StringComparison.OrdinalIgnoreCase))
            result.Add(New Tok(K.Word, "FROM"))
            For i As Integer = 0 To others.Count - 1
                If i > 0 Then result.Add(New Tok(K.Op, ","))
                result.Add(others(i))
            Next
            result.Add(New Tok(K.Word, "WHERE"))
            For i As Integer = 0 To conditions.Count - 1
                If i > 0 Then result.Add(New Tok(K.Word, "AND"))
                result.Add(New Tok(K.Op, "("))
                result.AddRange(conditions(i))
                result.Add(New Tok(K.Op, ")"))
            Next
            If where >= 0 Then
                result.Add(New Tok(K.Word, "AND"))
                result.Add(New Tok(K.Op, "("))
                result.AddRange(toks.GetRange(where + 1, toks.Count - where - 1))
                result.Add(New Tok(K.Op, ")"))
            End If
            Return result
        End Function

        ''' <summary>expr with each reference to a column of target that an earlier SET item set replaced by that item's value.</summary>
        Private Function WithSetValues(expr As List(Of Tok), target As String, setValues As Dictionary(Of String, List(Of Tok))) As List(Of Tok)
            Dim result As New List(Of Tok)
            Dim i As Integer = 0
            While i < expr.Count
                Dim t As Tok = expr(i)
                Dim qualified As Boolean = t.IsIdent AndAlso i + 2 < expr.Count AndAlso expr(i + 1).IsOp(".") AndAlso String.Equals(t.Text, target, StringComparison.OrdinalIgnoreCase)
                Dim column As Tok = If(qualified, expr(i + 2), t)
                Dim bare As Boolean = Not qualified AndAlso t.IsIdent AndAlso Not (i > 0 AndAlso expr(i - 1).IsOp(".")) AndAlso Not NextIsDot(expr, i) AndAlso Not (i + 1 < expr.Count AndAlso expr(i + 1).IsOp("("))
                If (qualified OrElse bare) AndAlso column.IsIdent AndAlso setValues.ContainsKey(column.Text) Then
                    result.Add(New Tok(K.Op, "("))
                    result.AddRange(setValues(column.Text))
                    result.Add(New Tok(K.Op, ")"))
                    i += If(qualified, 3, 1)
                Else
                    result.Add(t)
                    i += 1
                End If
            End While
            Return result
        End Function

        Private Function InsertStatement(toks As List(Of Tok), conn As OleDbConnection) As List(Of Tok)
            ' INSERT INTO T [(c1, c2, ...)] VALUES (...) | SELECT ...
            If toks.Count < 3 OrElse Not toks(1).IsWord("INTO") Then Return toks
            Dim target As String = toks(2).Text
            Dim types As List(Of String()) = conn.ColumnsOf(target)
            Dim columns As New List(Of String)
            Dim pos As Integer = 3
            If pos < toks.Count AndAlso toks(pos).IsOp("(") Then
                Dim close As Integer = Matching(toks, pos)
                For Each part As List(Of Tok) In SplitTop(toks, pos + 1, close)
                    columns.Add(part(part.Count - 1).Text)
                Next
                pos = close + 1
            Else
                For Each c As String() In types
                    columns.Add(c(0))
                Next
            End If
            Dim result As New List(Of Tok)(toks.GetRange(0, pos))
            Dim values As List(Of List(Of Tok))
            Dim tail As List(Of Tok)
            If pos < toks.Count AndAlso toks(pos).IsWord("VALUES") Then
                Dim open As Integer = pos + 1
                Dim close As Integer = Matching(toks, open)
                values = SplitTop(toks, open + 1, close)
                result.Add(toks(pos))
                result.Add(toks(open))
                tail = toks.GetRange(close, toks.Count - close)
            ElseIf pos < toks.Count AndAlso toks(pos).IsWord("SELECT") Then
                Dim first As Integer = pos + 1
                While first < toks.Count AndAlso toks(first).IsWord("DISTINCT", "ALL", "DISTINCTROW")
                    first += 1
                End While
                ' In Access, DISTINCTROW drops rows that repeat whole underlying records, not only
                ' the selected fields. Rewriting it as DISTINCT compares just the selected values,
                ' so an INSERT ... SELECT DISTINCTROW can insert fewer rows here than under
                ' Access.
                If toks(first - 1).IsWord("DISTINCTROW") Then toks(first - 1).Text = "DISTINCT"
                Dim from As Integer = FindTop(toks, first, Function(t) t.IsWord("FROM"))
                Dim listEnd As Integer = If(from < 0, toks.Count, from)
                values = SplitTop(toks, first, listEnd)
                result.AddRange(toks.GetRange(pos, first - pos))
                tail = toks.GetRange(listEnd, toks.Count - listEnd)
            Else
                Return toks
            End If
            For v As Integer = 0 To values.Count - 1
                If v > 0 Then result.Add(New Tok(K.Op, ","))
                Dim value As List(Of Tok) = values(v)
                Dim asAt As Integer = value.FindLastIndex(Function(t) t.IsWord("AS"))
                Dim expr As List(Of Tok) = If(asAt > 0, value.GetRange(0, asAt), value)
                Dim type As String = If(v < columns.Count, TypeOf1(types, columns(v)), "")
                result.AddRange(Stored(expr, type))
                If asAt > 0 Then result.AddRange(value.GetRange(asAt, value.Count - asAt))
            Next
            result.AddRange(tail)
            Return result
        End Function

        Private Function TypeOf1(types As List(Of String()), column As String) As String
            Dim c As String() = types.Find(Function(x) String.Equals(x(0), column, StringComparison.OrdinalIgnoreCase))
            Return If(c Is Nothing, "", c(1))
        End Function

        ''' <summary>A value stored into a column of the given type, converted as Access stores it.</summary>
        Private Function Stored(expr As List(Of Tok), type As String) As List(Of Tok)
            Dim fn As String
            If type.StartsWith("TEXT") Then
                ' Stored without trailing spaces: Access compares text ignoring them, and SQLite's joins
                ' (automatic index with Bloom filter) would not match them under a collation that does.
                Dim t As New List(Of Tok) From {New Tok(K.Word, "rtrim"), New Tok(K.Op, "(")}
                t.AddRange(expr)
                t.Add(New Tok(K.Op, ","))
                t.Add(New Tok(K.Str, " "))
                t.Add(New Tok(K.Op, ")"))
                Return t
            ElseIf type = "INT" OrElse type = "SMALLINT" Then
                fn = "JETLONG"
            ElseIf type = "YESNO" Then
                fn = "JETBOOL"
            Else
                Return expr
            End If
            Dim r As New List(Of Tok) From {New Tok(K.Word, fn), New Tok(K.Op, "(")}
            r.AddRange(expr)
            r.Add(New Tok(K.Op, ")"))
            Return r
        End Function

    End Module

End Namespace

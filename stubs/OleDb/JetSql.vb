' Stand-in for the Jet OLE DB provider on SQLite: the translator from the Jet SQL the programs send
' to SQLite SQL. It knows only the constructs the code sends: & and
' text + with Jet's precedence, \, MOD, IIF, SWITCH, IsNull, LEFT, MONTH, CStr, TOP n,
' True/False, Yes/No ORDER BY keys (True first), text against a list of numbers, and saved queries
' (Q_…) expanded from Z_保存クエリ with their parameters taking the first positions.
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Friend Class JetSql
        Private Shared ReadOnly TokenRe As New Regex("'(?:[^']|'')*'|\[[^\]]*\]|\d+(?:\.\d+)?(?!\w)|[@\w]+(?:\.(?:\w+|\[[^\]]*\]))*|<=|>=|<>|\|\||\S")
        Private Shared ReadOnly Keywords As New HashSet(Of String) From {
            "SELECT", "DISTINCT", "FROM", "WHERE", "GROUP", "BY", "ORDER", "HAVING", "UNION", "ALL", "AS", "ON", "JOIN",
            "INNER", "LEFT", "OUTER", "INSERT", "INTO", "VALUES", "UPDATE", "SET", "DELETE", "ASC", "DESC", ","}
        ' Jet's operator precedence, loosest first; & binds looser than + and MOD (SQLite's || binds tightest).
        Private Shared ReadOnly Prec As New Dictionary(Of String, Integer) From {
            {"OR", 1}, {"AND", 2}, {"NOT", 4}, {"=", 4}, {"<>", 4}, {"<", 4}, {">", 4}, {"<=", 4}, {">=", 4}, {"LIKE", 4}, {"IN", 4},
            {"&", 5}, {"+", 6}, {"-", 6}, {"MOD", 7}, {"\", 8}, {"*", 9}, {"/", 9}}

        Private ReadOnly saved As Dictionary(Of String, String())
        ''' <summary>Parameter names in binding order; slot i is bound as @p{i}.</summary>
        Friend ReadOnly Slots As New List(Of String)
        Private t As List(Of String)
        Private p As Integer

        Friend Sub New(ByVal savedQueries As Dictionary(Of String, String()))
            saved = savedQueries
        End Sub

        Private Shared Function Tokens(ByVal sql As String) As List(Of String)
            Return TokenRe.Matches(sql).Cast(Of Match).Select(Function(m) m.Value).ToList
        End Function

        Friend Function Translate(ByVal sql As String) As String
            t = Tokens(sql)
            For Each x As String In t.Where(Function(s) saved.ContainsKey(s)).ToList
                Expand(x)
            Next
            t.Add(")")
            p = 0
            Return Seq(Nothing)
        End Function

        ''' <summary>`?` takes a new slot each time; a name takes one slot however often it appears.</summary>
        Private Function Slot(ByVal name As String) As String
            Dim i As Integer = If(name = "?", -1, Slots.FindIndex(Function(s) s.Equals(name, StringComparison.OrdinalIgnoreCase)))
            If i < 0 Then Slots.Add(name) : i = Slots.Count - 1
            Return "@p" & i
        End Function

        ''' <summary>A saved query's SQLite text, its own parameters registered in their declared order.</summary>
        Private Function Expand(ByVal name As String) As String
            Dim q As String() = saved(name)
            For Each n As String In q(0).Split(","c)
                Slot(n.Trim)
            Next
            Return "(" & String.Join(" ", Tokens(q(1)).Select(Function(x) If(x.StartsWith("@"), Slot(x), If(saved.ContainsKey(x), Expand(x), x)))) & ") AS " & name
        End Function

        ''' <summary>Clauses, commas and expressions up to the closing bracket; kind is that of a lone expression.</summary>
        Private Function Seq(ByRef kind As String) As String
            Dim out As New List(Of String), items As Integer = 0, orderBy As Boolean = False, limit As String = ""
            kind = "e"
            Do While t(p) <> ")"
                Dim u As String = t(p).ToUpperInvariant
                If u = "TOP" Then
                    limit = " LIMIT " & t(p + 1)
                    p += 2
                ElseIf Keywords.Contains(u) AndAlso Not (u = "LEFT" AndAlso t(p + 1) = "(") Then
                    orderBy = (u = "BY" AndAlso t(p - 1).ToUpperInvariant = "ORDER") OrElse (orderBy AndAlso (u = "," OrElse u = "ASC" OrElse u = "DESC"))
                    out.Add(t(p))
                    p += 1
                    items += 2
                Else
                    Dim e As String = Expr(0, kind)
                    ' Jet's True is -1 and sorts before False; SQLite's is 1.
                    out.Add(If(orderBy AndAlso kind = "b", "-(" & e & ")", e))
                    items += 1
                End If
            Loop
            If items <> 1 Then kind = "e"
            Return String.Join(" ", out) & limit
        End Function

        ''' <summary>kind: b Yes/No, c column, n number, s text literal, p parameter, e anything else.</summary>
        Private Function Expr(ByVal min As Integer, ByRef kind As String) As String
            Dim a As String = Unary(kind)
            Dim pr As Integer
            Do While Prec.TryGetValue(t(p).ToUpperInvariant, pr) AndAlso pr >= min
                Dim op As String = t(p).ToUpperInvariant, k As String = Nothing
                p += 1
                If op = "NOT" Then op = "NOT " & t(p).ToUpperInvariant : p += 1
                If op.EndsWith("IN") Then
                    Dim list As String = Atom(k)
                    ' Text against numbers compares as numbers in Jet; a text column does so in SQLite too.
                    If Regex.IsMatch(list, "^\([-\d\s,.]+\)$") AndAlso "cnp".IndexOf(kind) < 0 Then a = "CAST(" & a & " AS NUMERIC)"
                    a = a & " " & op & " " & list
                    kind = "b"
                    Continue Do
                End If
                Dim b As String = Expr(pr + 1, k)
                Select Case op
                    Case "&" : a = "(" & a & " || " & b & ")"
                    Case "+" : a = "jet_add(" & a & ", " & b & ")"
                    Case "MOD" : a = "(" & a & " % " & b & ")"
                    Case "\" : a = "(CAST(" & a & " AS INTEGER) / CAST(" & b & " AS INTEGER))"
                    Case "-", "*", "/" : a = "(" & a & " " & op & " " & b & ")"
                    Case Else : a = a & " " & op & " " & b : kind = "b" : Continue Do
                End Select
                kind = "e"
            Loop
            Return a
        End Function

        Private Function Unary(ByRef kind As String) As String
            Select Case t(p).ToUpperInvariant
                Case "NOT"
                    p += 1
                    Dim e As String = Expr(3, kind)
                    kind = "b"
                    Return "NOT " & e
                Case "-"
                    p += 1
                    Dim e As String = Unary(kind)
                    kind = "e"
                    Return "-" & e
            End Select
            Return Atom(kind)
        End Function

        Private Function Atom(ByRef kind As String) As String
            Dim x As String = t(p), u As String = x.ToUpperInvariant
            p += 1
            kind = "e"
            If x = "(" Then
                Dim s As String = Seq(kind)
                p += 1
                Return "(" & s & ")"
            ElseIf x.StartsWith("'") Then
                kind = "s"
                Return x
            ElseIf Char.IsDigit(x(0)) OrElse u = "TRUE" OrElse u = "FALSE" Then
                kind = "n"
                Return If(u = "TRUE", "-1", If(u = "FALSE", "0", x))
            ElseIf x = "?" OrElse x.StartsWith("@") Then
                kind = "p"
                Return Slot(x)
            ElseIf t(p) = "(" Then
                Return Func(u, x, kind)
            ElseIf saved.ContainsKey(x) Then
                Return Expand(x)
            End If
            kind = "c"
            Return x
        End Function

        Private Function Func(ByVal u As String, ByVal name As String, ByRef kind As String) As String
            Dim a As New List(Of String), k As String = Nothing
            p += 1
            Do While t(p) <> ")"
                a.Add(Expr(0, k))
                If t(p) = "," Then p += 1
            Loop
            p += 1
            Select Case u
                Case "IIF" : Return "CASE WHEN " & a(0) & " THEN " & a(1) & If(a.Count > 2, " ELSE " & a(2), "") & " END"
                Case "SWITCH" : Return "CASE" & String.Concat(Enumerable.Range(0, a.Count \ 2).Select(Function(i) " WHEN " & a(2 * i) & " THEN " & a(2 * i + 1))) & " END"
                Case "ISNULL"
                    kind = "b"
                    Return "(" & a(0) & " IS NULL)"
                Case "LEFT" : Return "substr(" & a(0) & ", 1, " & a(1) & ")"
                Case "MONTH" : Return "CAST(strftime('%m', " & a(0) & ") AS INTEGER)"
                Case "CSTR" : Return "CAST(" & a(0) & " AS TEXT)"
            End Select
            Return name & "(" & String.Join(", ", a) & ")"
        End Function

    End Class

End Namespace

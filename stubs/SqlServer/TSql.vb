' Stands in for SQL Server: turns the T-SQL that this code base sends (LINQ to SQL, SqlCommands, the schema files) into
' MariaDB SQL. Not a T-SQL grammar: statements are split on their first keywords, expressions rewritten token by token.
Imports System.Text
Imports MySqlConnector

''' <summary>A token: W word, Q quoted identifier, S string, N number, V @variable, O operator.</summary>
Public Class Tok
    Public K As Char, T As String
    Sub New(k As Char, t As String)
        Me.K = k : Me.T = t
    End Sub
    ReadOnly Property U As String
        Get
            Return If(K = "W"c, T.ToUpperInvariant(), T)
        End Get
    End Property
    Function Out() As String
        If K = "Q"c Then Return "`" & T.Replace("`", "``") & "`"
        If K = "S"c Then Return "'" & T.Replace("'", "''") & "'"
        Return T
    End Function
End Class

Public Class TSql
    Shared ReadOnly StartWords As New HashSet(Of String) From {"SELECT", "INSERT", "UPDATE", "DELETE", "SET", "DECLARE", "IF", "WHILE", "BEGIN", "END", "ELSE", "RETURN", "EXEC", "EXECUTE", "PRINT", "RAISERROR", "THROW", "CREATE", "ALTER", "DROP", "TRUNCATE", "COMMIT", "ROLLBACK", "GO", "USE"}
    Shared ReadOnly NotPrim As New HashSet(Of String) From {"SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "AS", "ON", "THEN", "ELSE", "WHEN", "END", "IS", "IN", "LIKE", "BETWEEN", "SET", "VALUES", "BY", "HAVING", "JOIN", "UNION", "ALL", "DISTINCT", "TOP", "INTO", "EXISTS", "ESCAPE", "RETURN", "LIMIT", "DEFAULT"}
    Shared ReadOnly StrFns As New HashSet(Of String) From {"CONCAT", "SUBSTRING", "UPPER", "LOWER", "LTRIM", "RTRIM", "TRIM", "LEFT", "RIGHT", "REPLACE", "REPEAT", "SPACE", "REVERSE", "INSERT", "CHAR", "LPAD", "RPAD", "DATE_FORMAT", "UUID"}
    Shared ReadOnly Hints As New HashSet(Of String) From {"NOLOCK", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "READPAST", "TABLOCK", "TABLOCKX", "XLOCK", "PAGLOCK", "READUNCOMMITTED", "READCOMMITTED", "NOWAIT", "INDEX", "SERIALIZABLE", "REPEATABLEREAD"}
    Shared ReadOnly Renames As New Dictionary(Of String, String) From {{"ISNULL", "IFNULL"}, {"IIF", "IF"}, {"NEWID", "UUID"}, {"CHARINDEX", "LOCATE"}, {"DATALENGTH", "OCTET_LENGTH"}, {"REPLICATE", "REPEAT"}, {"STUFF", "INSERT"}, {"ATN2", "ATAN2"}, {"NCHAR", "CHAR"}, {"SCOPE_IDENTITY", "LAST_INSERT_ID"}}
    Shared strCache As HashSet(Of String)
    ReadOnly db As MySqlConnection
    Dim InProc, Compound As Boolean, StrVars As HashSet(Of String), Decls As New List(Of String)

    Sub New(db As MySqlConnection)
        Me.db = db
    End Sub

    ''' <summary>One T-SQL batch as MariaDB statements, run one by one. A batch with IF/WHILE/BEGIN runs as one compound statement.</summary>
    Public Function Translate(sql As String, vars As HashSet(Of String)) As List(Of String)
        Dim ts = Lex(sql), r As New List(Of String)
        For pass = 0 To 1
            InProc = pass = 1 : Compound = False : Decls.Clear() : StrVars = New HashSet(Of String)(vars, StringComparer.OrdinalIgnoreCase)
            r.Clear()
            Dim i = 0
            While i < ts.Count
                Dim s = Stmt(ts, i)
                If s <> "" Then r.Add(s)
            End While
            If Not Compound Then Return r
        Next
        Return New List(Of String) From {"BEGIN NOT ATOMIC " & String.Join("; ", Decls.Concat(r)) & "; END"}
    End Function

    Public Shared Function Lex(s As String) As List(Of Tok)
        Dim r As New List(Of Tok), i = 0
        While i < s.Length
            Dim c = s(i), j = i + 1
            If Char.IsWhiteSpace(c) Then
            ElseIf c = "-"c AndAlso At(s, j) = "-"c Then
                j = s.IndexOf(ChrW(10), i) : If j < 0 Then j = s.Length
            ElseIf c = "/"c AndAlso At(s, j) = "*"c Then
                j = s.IndexOf("*/", i + 2) : j = If(j < 0, s.Length, j + 2)
            ElseIf c = "'"c OrElse (Char.ToUpper(c) = "N"c AndAlso At(s, j) = "'"c) Then
                If c <> "'"c Then j += 1
                Dim sb As New StringBuilder
                While j < s.Length AndAlso Not (s(j) = "'"c AndAlso At(s, j + 1) <> "'"c)
                    sb.Append(s(j)) : j += If(s(j) = "'"c, 2, 1)
                End While
                r.Add(New Tok("S"c, sb.ToString())) : j += 1
            ElseIf c = "["c OrElse c = """"c OrElse c = "`"c Then
                Dim e = If(c = "["c, "]"c, c), sb As New StringBuilder
                While j < s.Length AndAlso Not (s(j) = e AndAlso At(s, j + 1) <> e)
                    sb.Append(s(j)) : j += If(s(j) = e, 2, 1)
                End While
                r.Add(New Tok("Q"c, sb.ToString())) : j += 1
            ElseIf c = "@"c OrElse Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "#"c OrElse (c = "."c AndAlso Char.IsDigit(At(s, j))) Then
                While j < s.Length AndAlso (Char.IsLetterOrDigit(s(j)) OrElse "_#$@".Contains(s(j)) OrElse (s(j) = "."c AndAlso (Char.IsDigit(c) OrElse c = "."c)))
                    j += 1
                End While
                r.Add(New Tok(If(c = "@"c, "V"c, If(Char.IsDigit(c) OrElse c = "."c, "N"c, "W"c)), s.Substring(i, j - i)))
            ElseIf "<>!".Contains(c) AndAlso "=>".Contains(At(s, j)) Then
                j += 1 : r.Add(New Tok("O"c, s.Substring(i, 2)))
            Else
                r.Add(New Tok("O"c, c.ToString()))
            End If
            i = j
        End While
        Return r
    End Function

    Shared Function At(s As String, i As Integer) As Char
        Return If(i < s.Length, s(i), ChrW(0))
    End Function
    Shared Function Op(t As Tok, s As String) As Boolean
        Return t.K = "O"c AndAlso t.T = s
    End Function
    Shared Function Close(ts As List(Of Tok), i As Integer) As Integer
        Dim d = 0
        For j = i To ts.Count - 1
            If Op(ts(j), "(") Then d += 1
            If Op(ts(j), ")") Then d -= 1 : If d = 0 Then Return j
        Next
        Throw New FormatException("unbalanced parentheses")
    End Function
    ''' <summary>Index of the word at parenthesis depth 0 from start on, or -1.</summary>
    Shared Function FindW(ts As List(Of Tok), word As String, start As Integer) As Integer
        Dim d = 0
        For j = start To ts.Count - 1
            If Op(ts(j), "(") Then d += 1
            If Op(ts(j), ")") Then d -= 1
            If d = 0 AndAlso ts(j).U = word Then Return j
        Next
        Return -1
    End Function
    Shared Function Split(ts As List(Of Tok)) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok)) From {New List(Of Tok)}, d = 0
        For Each t In ts
            If Op(t, "(") Then d += 1
            If Op(t, ")") Then d -= 1
            If d = 0 AndAlso Op(t, ",") Then r.Add(New List(Of Tok)) Else r.Last().Add(t)
        Next
        Return r
    End Function
    Shared Function Sq(ts As IEnumerable(Of Tok)) As String
        Dim sb As New StringBuilder, p As Tok = Nothing
        For Each t In ts
            If p IsNot Nothing AndAlso Not (Op(t, ".") OrElse Op(t, ",") OrElse Op(t, ")") OrElse Op(p, ".") OrElse Op(p, "(") OrElse (Op(t, "(") AndAlso (p.K = "W"c OrElse p.K = "Q"c))) Then sb.Append(" "c)
            sb.Append(t.Out()) : p = t
        Next
        Return sb.ToString()
    End Function
    Public Shared Function QName(parts As List(Of String)) As String
        Return String.Join(".", parts.Select(Function(p) "`" & p & "`"))
    End Function

    Function Query(sql As String, ParamArray args As Object()) As List(Of Object())
        Dim r As New List(Of Object())
        Using c As New MySqlCommand(sql, db)
            For k = 0 To args.Length - 1
                c.Parameters.AddWithValue("@a" & k, args(k))
            Next
            Using rd = c.ExecuteReader()
                While rd.Read()
                    Dim row(rd.FieldCount - 1) As Object
                    rd.GetValues(row) : r.Add(row)
                End While
            End Using
        End Using
        Return r
    End Function

    ''' <summary>A procedure's parameters in order: {name, IN/OUT/INOUT}; the translated procedures end with OUT @RETURN_VALUE.</summary>
    Public Function ProcParams(parts As List(Of String)) As List(Of String())
        Return Query("SELECT PARAMETER_NAME, PARAMETER_MODE FROM information_schema.PARAMETERS WHERE SPECIFIC_SCHEMA = IFNULL(@a0, DATABASE()) AND SPECIFIC_NAME = @a1 AND ROUTINE_TYPE = 'PROCEDURE' ORDER BY ORDINAL_POSITION",
                     If(parts.Count > 1, parts(parts.Count - 2), Nothing), parts.Last()).Select(Function(r) New String() {CStr(r(0)), CStr(r(1))}).ToList()
    End Function

    ''' <summary>Names of the character columns of every table and view: a + next to one of them is a string concatenation.</summary>
    Function StrCols() As HashSet(Of String)
        SyncLock GetType(TSql)
            If strCache Is Nothing Then
                strCache = New HashSet(Of String)(Query("SELECT DISTINCT COLUMN_NAME FROM information_schema.COLUMNS WHERE TABLE_SCHEMA NOT IN ('mysql','sys','information_schema','performance_schema') AND DATA_TYPE IN ('char','varchar','tinytext','text','mediumtext','longtext')").Select(Function(r) CStr(r(0))), StringComparer.OrdinalIgnoreCase)
            End If
            Return strCache
        End SyncLock
    End Function

    ' ---- statements ----

    ''' <summary>The tokens of one simple statement from ts(i): up to a ; or the keyword that starts the next statement.</summary>
    Shared Function Until(ts As List(Of Tok), ByRef i As Integer) As List(Of Tok)
        Dim st = i, d = 0, cases = 0, kind = ts(i).U, sawSet = False, body = False, r As New List(Of Tok)
        While i < ts.Count
            Dim t = ts(i), u = t.U
            If Op(t, "(") Then d += 1
            If Op(t, ")") Then d -= 1
            If d = 0 Then
                If Op(t, ";") Then i += 1 : Exit While
                If u = "CASE" Then
                    cases += 1
                ElseIf cases > 0 AndAlso u = "END" Then
                    cases -= 1
                ElseIf i > st AndAlso t.K = "W"c AndAlso StartWords.Contains(u) AndAlso Not (cases > 0 AndAlso u = "ELSE") Then
                    Dim p = ts(i - 1).U
                    If u = "SELECT" AndAlso ({"UNION", "ALL", "EXCEPT", "INTERSECT", "AS"}.Contains(p) OrElse (kind = "INSERT" AndAlso Not body)) Then
                    ElseIf u = "SET" AndAlso kind = "UPDATE" AndAlso Not sawSet Then
                        sawSet = True
                    ElseIf u = "IF" AndAlso {"TABLE", "VIEW", "PROCEDURE", "PROC", "INDEX", "DATABASE"}.Contains(p) Then
                    ElseIf (u = "DELETE" OrElse u = "UPDATE") AndAlso p = "ON" Then
                    Else
                        Exit While
                    End If
                End If
                If u = "VALUES" OrElse u = "SELECT" Then body = True
            End If
            r.Add(t) : i += 1
        End While
        Return r
    End Function

    Function Stmt(ts As List(Of Tok), ByRef i As Integer) As String
        Dim u = ts(i).U, nx = If(i + 1 < ts.Count, ts(i + 1).U, "")
        Select Case u
            Case ";" : i += 1 : Return ""
            Case "BEGIN"
                ' BEGIN TRAN becomes START TRANSACTION, which in MariaDB commits any open
                ' transaction, so a nested BEGIN TRAN does not nest as it does in SQL Server.
                If nx = "TRAN" OrElse nx = "TRANSACTION" Then Until(ts, i) : Return "START TRANSACTION"
                If Not InProc Then Compound = True
                i += 1
                Dim parts As New List(Of String)
                While i < ts.Count AndAlso ts(i).U <> "END"
                    Dim x = Stmt(ts, i)
                    If x <> "" Then parts.Add(x)
                End While
                i += 1
                Return "BEGIN " & String.Join("", parts.Select(Function(p) p & "; ")) & "END"
            Case "IF", "WHILE"
                If Not InProc Then Compound = True
                Dim c = Until(ts, i) : c.RemoveAt(0)
                Dim s = $"{u} {Sq(X(c))} {If(u = "IF", "THEN", "DO")} {One(ts, i)}; "
                If u = "WHILE" Then Return s & "END WHILE"
                If i < ts.Count AndAlso ts(i).U = "ELSE" Then i += 1 : s &= $"ELSE {One(ts, i)}; "
                Return s & "END IF"
            Case "RETURN"
                Dim e = Until(ts, i) : e.RemoveAt(0)
                ' In a batch with no IF, WHILE or BEGIN, RETURN is dropped and the rest of the
                ' batch still runs, whereas SQL Server's RETURN leaves the batch there.
                If Not InProc Then Return ""
                Return If(e.Count > 0, $"BEGIN SET `@RETURN_VALUE` = {Sq(X(e))}; LEAVE `proc`; END", "LEAVE `proc`")
            Case "CREATE", "ALTER"
                Dim k = If(nx = "OR", i + 3, i + 1)
                If k < ts.Count AndAlso {"PROC", "PROCEDURE", "VIEW"}.Contains(ts(k).U) Then
                    Dim e = ts.GetRange(i, ts.Count - i) : i = ts.Count : Return Create(e)
                End If
                Return Create(Until(ts, i))
        End Select
        Return Simple(Until(ts, i))
    End Function

    Function One(ts As List(Of Tok), ByRef i As Integer) As String
        While i < ts.Count AndAlso Op(ts(i), ";")
            i += 1
        End While
        Dim s = Stmt(ts, i)
        Return If(s = "", "DO 0", s)
    End Function

    Function Simple(e As List(Of Tok)) As String
        Select Case e(0).U
            Case "SET"
                ' SET options other than SET TRANSACTION, such as NOCOUNT or IDENTITY_INSERT, are
                ' dropped and have no effect here.
                If e.Count > 1 AndAlso e(1).K = "W"c Then Return If(e(1).U = "TRANSACTION", Sq(e), "") ' SET NOCOUNT ON, SET IDENTITY_INSERT t ON, ...
            Case "DECLARE" : Return [Declare](e)
            Case "SELECT"
                Dim k = If(e.Count > 2 AndAlso e(1).U = "TOP", If(Op(e(2), "("), Close(e, 2) + 1, 3), 1)
                If e.Count > k + 1 AndAlso e(k).K = "V"c AndAlso Op(e(k + 1), "=") Then Return SelectInto(e, k)
            Case "EXEC", "EXECUTE" : Return Exec(e)
            ' PRINT yields nothing, so no message reaches the client as it does from SQL Server.
            Case "PRINT", "GO", "USE" : Return ""
            Case "RAISERROR", "THROW"
                Dim a = If(Op(e(1), "("), Split(e.GetRange(2, Close(e, 1) - 2))(0), Split(e.GetRange(1, e.Count - 1))(1))
                ' Only the message argument is kept; severity and state are dropped, so every
                ' RAISERROR or THROW becomes an error with SQLSTATE 45000, even a RAISERROR of
                ' severity 10 or less, which SQL Server treats as information only.
                Return $"SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = {Sq(X(a))}"
            Case "COMMIT", "ROLLBACK" : Return e(0).U
            Case "DROP" : If e.Count > 1 AndAlso e(1).U = "PROC" Then e(1) = New Tok("W"c, "PROCEDURE")
        End Select
        Return Sq(X(e))
    End Function

    ''' <summary>DECLARE @a int = 1, @b varchar(9): in a procedure hoisted to the top (MariaDB wants DECLARE first), else user variables.</summary>
    Function [Declare](e As List(Of Tok)) As String
        Dim sets As New List(Of String)
        For Each d In Split(e.GetRange(1, e.Count - 1))
            Dim v = d(0).T, eq = d.FindIndex(Function(t) Op(t, "=")), ty = d.GetRange(1, If(eq < 0, d.Count, eq) - 1)
            If ty(0).U = "AS" Then ty.RemoveAt(0)
            Dim mt = DdlType(ty)
            If mt.Contains("CHAR") OrElse mt.Contains("TEXT") Then StrVars.Add(v)
            If InProc Then Decls.Add($"DECLARE `{v}` {mt}")
            If InProc AndAlso eq < 0 Then Continue For
            ' In a batch with no IF, WHILE or BEGIN the variable becomes a MariaDB user variable,
            ' which lasts for the whole session rather than ending with the batch as a SQL Server
            ' local variable does.
            sets.Add($"{If(InProc, "`" & v & "`", v)} = {If(eq < 0, "NULL", Sq(X(d.GetRange(eq + 1, d.Count - eq - 1))))}")
        Next
        Return If(sets.Count = 0, "", "SET " & String.Join(", ", sets))
    End Function

    ''' <summary>SELECT [TOP n] @a = x, @b = y FROM ... → SELECT x, y INTO @a, @b FROM ... [LIMIT n]</summary>
    Function SelectInto(e As List(Of Tok), k As Integer) As String
        Dim f = FindW(e, "FROM", k), items = Split(e.GetRange(k, If(f < 0, e.Count, f) - k))
        If f < 0 Then Return "SET " & String.Join(", ", items.Select(Function(a) Sq(X(a.GetRange(0, 1))) & " = " & Sq(X(a.GetRange(2, a.Count - 2)))))
        Dim q = e.GetRange(0, k)
        For Each a In items
            If q.Count > k Then q.Add(New Tok("O"c, ","))
            q.AddRange(a.GetRange(2, a.Count - 2))
        Next
        q.Add(New Tok("W"c, "INTO"))
        For Each a In items
            If q.Last().U <> "INTO" Then q.Add(New Tok("O"c, ","))
            q.Add(a(0))
        Next
        q.AddRange(e.GetRange(f, e.Count - f))
        Return Sq(X(q))
    End Function

    ''' <summary>EXEC [@r =] proc @a = x, y OUTPUT → CALL proc(...) in the order MariaDB knows; the return value is the last (OUT) argument.</summary>
    Function Exec(e As List(Of Tok)) As String
        Dim j = 1, ret = "@_rv"
        If e.Count > 2 AndAlso e(1).K = "V"c AndAlso Op(e(2), "=") Then ret = Sq(X(e.GetRange(1, 1))) : j = 3
        Dim k = j + 1
        While k + 1 < e.Count AndAlso Op(e(k), ".")
            k += 2
        End While
        Dim name = e.GetRange(j, k - j).Where(Function(t) Not Op(t, ".")).Select(Function(t) t.T).ToList()
        Dim args = If(k < e.Count, Split(e.GetRange(k, e.Count - k)), New List(Of List(Of Tok)))
        Dim named = Function(a As List(Of Tok)) a.Count > 2 AndAlso a(0).K = "V"c AndAlso Op(a(1), "=")
        Dim pre As New List(Of String), vals As New List(Of String)
        For Each p In ProcParams(name)
            If p(0) = "@RETURN_VALUE" Then vals.Add(ret) : Continue For
            Dim n = vals.Count, a = args.FirstOrDefault(Function(x) named(x) AndAlso x(0).T.Equals(p(0), StringComparison.OrdinalIgnoreCase))
            If a IsNot Nothing Then a = a.GetRange(2, a.Count - 2) Else If n < args.Count AndAlso Not named(args(n)) Then a = args(n)
            If a IsNot Nothing AndAlso a.Count > 0 AndAlso (a.Last().U = "OUTPUT" OrElse a.Last().U = "OUT") Then a = a.GetRange(0, a.Count - 1)
            Dim v = If(a Is Nothing OrElse a.Count = 0, "NULL", Sq(X(a)))
            If p(1) <> "IN" AndAlso Not (a IsNot Nothing AndAlso a.Count = 1 AndAlso a(0).K = "V"c) Then pre.Add($"SET @_a{n} = {v}") : v = "@_a" & n
            vals.Add(v)
        Next
        pre.Add($"CALL {QName(name)}({String.Join(", ", vals)})")
        Return String.Join("; ", pre)
    End Function

    Function Create(e As List(Of Tok)) As String
        strCache = Nothing
        Dim j = If(e(1).U = "OR", 3, 1), orAlter = e(0).U = "ALTER" OrElse j = 3
        Select Case e(j).U
            Case "PROC", "PROCEDURE" : Return Proc(e, j + 1, orAlter)
            Case "VIEW"
                Dim a = FindW(e, "AS", j)
                Return $"CREATE {If(orAlter, "OR REPLACE ", "")}VIEW {Sq(X(e.GetRange(j + 1, a - j - 1)))} AS {Sq(X(e.GetRange(a + 1, e.Count - a - 1)))}"
            Case "TABLE" : If e(0).U = "CREATE" Then Return Table(e, j + 1)
        End Select
        Return Sq(X(e))
    End Function

    ''' <summary>CREATE TABLE with SQL Server column types; IDENTITY becomes AUTO_INCREMENT (with a key when it is not the primary key).</summary>
    Function Table(e As List(Of Tok), j As Integer) As String
        Dim p = e.FindIndex(j, Function(t) Op(t, "(")), c = Close(e, p), defs As New List(Of String), ident As String = Nothing, pk As String = Nothing, seed = "1"
        For Each d In Split(e.GetRange(p + 1, c - p - 1))
            If {"CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX", "KEY"}.Contains(d(0).U) Then
                Dim k = FindW(d, "PRIMARY", 0)
                If k >= 0 Then pk = d(d.FindIndex(k, Function(t) Op(t, "(")) + 1).T
                defs.Add(Sq(X(d))) : Continue For
            End If
            Dim tyEnd = If(d.Count > 2 AndAlso Op(d(2), "("), Close(d, 2) + 1, 2), q As New List(Of Tok) From {d(0)}
            q.AddRange(Lex(DdlType(d.GetRange(1, tyEnd - 1))))
            Dim i = tyEnd
            While i < d.Count
                Select Case d(i).U
                    Case "IDENTITY"
                        ident = d(0).T : q.Add(New Tok("W"c, "AUTO_INCREMENT"))
                        ' Only the seed of IDENTITY(seed, increment) is kept, as the table's
                        ' AUTO_INCREMENT start; the increment is dropped, so the column counts up
                        ' by MariaDB's auto_increment_increment instead.
                        If i + 1 < d.Count AndAlso Op(d(i + 1), "(") Then seed = d(i + 2).T : i = Close(d, i + 1)
                    Case "CONSTRAINT" : i += 1 ' a named column constraint: MariaDB takes it unnamed
                    Case "PRIMARY" : pk = d(0).T : q.Add(d(i))
                    Case Else : q.Add(d(i))
                End Select
                i += 1
            End While
            defs.Add(Sq(X(q)))
        Next
        If ident IsNot Nothing AndAlso Not String.Equals(ident, pk, StringComparison.OrdinalIgnoreCase) Then defs.Add($"KEY (`{ident}`)")
        Return $"CREATE TABLE {Sq(X(e.GetRange(j, p - j)))} ({String.Join(", ", defs)}) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4{If(seed <> "1", " AUTO_INCREMENT=" & seed, "")}"
    End Function

    ''' <summary>CREATE PROCEDURE: @params become `@name` locals (no clash with columns), OUTPUT becomes INOUT, and
    ''' RETURN n sets the added last parameter OUT `@RETURN_VALUE` and leaves the body.</summary>
    Function Proc(e As List(Of Tok), j As Integer, orAlter As Boolean) As String
        Dim k = j + 1
        While k + 1 < e.Count AndAlso Op(e(k), ".")
            k += 2
        End While
        Dim name = Sq(X(e.GetRange(j, k - j))), a = FindW(e, "AS", k), ps = e.GetRange(k, a - k)
        If ps.Count > 0 AndAlso Op(ps(0), "(") Then ps = ps.GetRange(1, Close(ps, 0) - 1)
        InProc = True : Decls.Clear()
        Dim heads As New List(Of String), defaults As New List(Of String)
        For Each p In If(ps.Count > 0, Split(ps), New List(Of List(Of Tok)))
            Dim v = p(0).T, eq = p.FindIndex(Function(t) Op(t, "=")), te = If(p(1).U = "AS", 2, 1)
            Dim tEnd = If(p.Count > te + 1 AndAlso Op(p(te + 1), "("), Close(p, te + 1) + 1, te + 1), mt = DdlType(p.GetRange(te, tEnd - te))
            If mt.Contains("CHAR") OrElse mt.Contains("TEXT") Then StrVars.Add(v)
            heads.Add($"{If(p.Any(Function(t) t.U = "OUTPUT" OrElse t.U = "OUT"), "INOUT", "IN")} `{v}` {mt}")
            ' The default is applied whenever the parameter is NULL, so an explicit NULL argument
            ' also gets the default, unlike SQL Server.
            If eq >= 0 AndAlso p(eq + 1).U <> "NULL" Then defaults.Add($"IF `{v}` IS NULL THEN SET `{v}` = {Sq(X(p.GetRange(eq + 1, p.Count - eq - 1).Where(Function(t) t.U <> "OUTPUT" AndAlso t.U <> "OUT" AndAlso t.U <> "READONLY").ToList()))}; END IF")
        Next
        heads.Add("OUT `@RETURN_VALUE` INT")
        Dim body = e.GetRange(a + 1, e.Count - a - 1), stmts As New List(Of String), i = 0
        While i < body.Count
            Dim s = Stmt(body, i)
            If s <> "" Then stmts.Add(s)
        End While
        Dim all = Decls.Concat({"SET `@RETURN_VALUE` = 0"}).Concat(defaults).Concat(stmts)
        Return If(orAlter, $"DROP PROCEDURE IF EXISTS {name}; ", "") & $"CREATE PROCEDURE {name}({String.Join(", ", heads)}) `proc`: BEGIN {String.Join("; ", all)}; END"
    End Function

    Shared Function DdlType(ty As List(Of Tok)) As String
        Dim n = ty(0).T.ToUpperInvariant(), a = If(ty.Count > 2, Sq(ty.GetRange(2, ty.Count - 3)), "")
        Dim m = If(IsNumeric(a), CInt(a), If(a.ToUpperInvariant() = "MAX", Integer.MaxValue, 0))
        Select Case n
            Case "INT", "INTEGER" : Return "INT"
            Case "BIGINT", "SMALLINT", "DATE" : Return n
            Case "TINYINT" : Return "TINYINT UNSIGNED"
            Case "BIT" : Return "BIT(1)"
            Case "DECIMAL", "NUMERIC" : Return $"DECIMAL({If(a = "", "18,0", a)})"
            Case "MONEY" : Return "DECIMAL(19,4)"
            Case "SMALLMONEY" : Return "DECIMAL(10,4)"
            Case "FLOAT" : Return If(m > 0 AndAlso m <= 24, "FLOAT", "DOUBLE")
            Case "REAL" : Return "FLOAT"
            Case "DATETIME" : Return "DATETIME(3)"
            Case "SMALLDATETIME" : Return "DATETIME"
            ' DATETIME2, DATETIMEOFFSET and TIME get at most 6 fractional digits, and 6 when none
            ' are given, where SQL Server allows and defaults to 7; DATETIMEOFFSET also loses its
            ' offset.
            Case "DATETIME2", "DATETIMEOFFSET", "TIME" : Return $"{If(n = "TIME", "TIME", "DATETIME")}({If(a = "", 6, Math.Min(m, 6))})"
            Case "CHAR", "NCHAR" : Return $"CHAR({Math.Max(m, 1)})"
            ' Above 1000 characters the column becomes MEDIUMTEXT, and MAX becomes LONGTEXT, so
            ' the declared length is no longer enforced as SQL Server enforces it.
            Case "VARCHAR", "NVARCHAR" : Return If(m = Integer.MaxValue, "LONGTEXT", If(m > 1000, "MEDIUMTEXT", $"VARCHAR({Math.Max(m, 1)})"))
            Case "TEXT", "NTEXT", "XML", "SQL_VARIANT" : Return "LONGTEXT"
            Case "SYSNAME" : Return "VARCHAR(128)"
            Case "BINARY", "TIMESTAMP", "ROWVERSION" : Return $"BINARY({If(m = 0, 8, m)})"
            Case "VARBINARY" : Return If(m > 8000, "LONGBLOB", $"VARBINARY({Math.Max(m, 1)})")
            Case "IMAGE" : Return "LONGBLOB"
            Case "UNIQUEIDENTIFIER" : Return "UUID"
        End Select
        Throw New NotSupportedException("type " & n)
    End Function

    ' ---- expressions ----

    ''' <summary>Rewrites the tokens of one statement or parenthesised level: calls, names, variables, hints, TOP, string +.</summary>
    Function X(ts As List(Of Tok)) As List(Of Tok)
        Dim r As New List(Of Tok), i = 0
        While i < ts.Count
            Dim t = ts(i), u = t.U, nx = If(i + 1 < ts.Count, ts(i + 1), New Tok("O"c, ""))
            If t.K = "W"c AndAlso Op(nx, "(") AndAlso u <> "WITH" AndAlso u <> "CLUSTERED" AndAlso u <> "NONCLUSTERED" Then
                Dim e = Close(ts, i + 1)
                r.AddRange(CallOf(u, ts.GetRange(i + 2, e - i - 2), t)) : i = e
            ElseIf Op(t, "(") Then
                Dim e = Close(ts, i)
                r.Add(t) : r.AddRange(X(ts.GetRange(i + 1, e - i - 1))) : r.Add(ts(e)) : i = e
            ElseIf (t.K = "W"c OrElse t.K = "Q"c) AndAlso i + 4 < ts.Count AndAlso Op(nx, ".") AndAlso Op(ts(i + 3), ".") AndAlso ts(i + 2).T.Equals("dbo", StringComparison.OrdinalIgnoreCase) Then
                i += 1 ' catalog.dbo.object → dbo.object
            ElseIf t.K = "V"c Then
                Select Case t.T.ToUpperInvariant()
                    ' MariaDB's ROW_COUNT() is -1 after a SELECT, whereas @@ROWCOUNT after a
                    ' SELECT gives the number of rows it returned.
                    Case "@@ROWCOUNT" : r.AddRange(Lex("ROW_COUNT()"))
                    ' After a multi-row INSERT, LAST_INSERT_ID() gives the first generated value,
                    ' whereas @@IDENTITY gives the last.
                    Case "@@IDENTITY" : r.AddRange(Lex("LAST_INSERT_ID()"))
                    ' @@in_transaction is only 0 or 1, so nested transactions are not counted as
                    ' @@TRANCOUNT counts them.
                    Case "@@TRANCOUNT" : r.AddRange(Lex("@@in_transaction"))
                    Case Else : r.Add(If(InProc AndAlso Not t.T.StartsWith("@@"), New Tok("Q"c, t.T), t))
                End Select
            ElseIf u = "WITH" AndAlso Op(nx, "(") AndAlso i + 3 < ts.Count AndAlso (Hints.Contains(ts(i + 2).U) OrElse Op(ts(i + 3), "=")) Then
                ' Table hints and index options are dropped, so locking hints such as NOLOCK or
                ' UPDLOCK change nothing here.
                i = Close(ts, i + 1) ' table hints, index options
            ElseIf u = "WITH" AndAlso {"CHECK", "NOCHECK", "SCHEMABINDING", "RECOMPILE", "ENCRYPTION"}.Contains(nx.U) OrElse u = "COLLATE" OrElse u = "TEXTIMAGE_ON" OrElse (u = "ON" AndAlso nx.T.ToUpperInvariant() = "PRIMARY" AndAlso (i + 2 >= ts.Count OrElse ts(i + 2).U <> "KEY")) Then
                i += 1
            ElseIf u = "CURRENT_TIMESTAMP" Then
                r.AddRange(Lex(Snap("NOW(3)")))
            ElseIf u <> "CLUSTERED" AndAlso u <> "NONCLUSTERED" AndAlso u <> "ROWGUIDCOL" Then
                r.Add(t)
            End If
            i += 1
        End While
        Top(r) : Concat(r)
        Return r
    End Function

    Function CallOf(n As String, inner As List(Of Tok), nt As Tok) As List(Of Tok)
        Dim a = Split(inner), s = Function(k As Integer) Sq(X(a(k))), q As String
        Select Case n
            Case "LEN" : q = $"CHAR_LENGTH(RTRIM({s(0)}))"
            Case "COUNT_BIG" : q = $"CAST(COUNT({s(0)}) AS DECIMAL(20,0))"
            Case "GETDATE", "SYSDATETIME" : q = Snap("NOW(3)")
            Case "GETUTCDATE", "SYSUTCDATETIME" : q = Snap("UTC_TIMESTAMP(3)")
            Case "DATEPART"
                Dim u = Unit(a(0)(0).T)
                ' DAYOFWEEK counts from Sunday = 1 whatever SET DATEFIRST says, and WEEK() puts
                ' days before the year's first Sunday in week 0, whereas SQL Server's week of 1
                ' January is always 1.
                q = If(u = "MILLISECOND", $"(MICROSECOND({s(1)}) DIV 1000)", $"{If(u = "DAY", "DAYOFMONTH", If(u = "WEEKDAY", "DAYOFWEEK", u))}({s(1)})")
            Case "DATEADD"
                Dim u = Unit(a(0)(0).T)
                q = If(u = "MILLISECOND", $"TIMESTAMPADD(MICROSECOND, TRUNCATE({s(1)}, 0) * 1000, {s(2)})", $"TIMESTAMPADD({If(u = "DAYOFYEAR" OrElse u = "WEEKDAY", "DAY", u)}, TRUNCATE({s(1)}, 0), {s(2)})") ' DATEADD truncates its number
            Case "DATEDIFF"
                Select Case Unit(a(0)(0).T)
                    Case "DAY", "DAYOFYEAR", "WEEKDAY" : q = $"DATEDIFF({s(2)}, {s(1)})"
                    Case "YEAR" : q = $"(YEAR({s(2)}) - YEAR({s(1)}))"
                    Case "MONTH" : q = $"PERIOD_DIFF(DATE_FORMAT({s(2)}, '%Y%m'), DATE_FORMAT({s(1)}, '%Y%m'))"
                    Case "MILLISECOND" : q = $"(TIMESTAMPDIFF(MICROSECOND, {s(1)}, {s(2)}) DIV 1000)"
                    ' TIMESTAMPDIFF counts whole units elapsed, whereas SQL Server's DATEDIFF
                    ' counts boundaries crossed: from 10:59 to 11:00, DATEDIFF(hour) is 1 in SQL
                    ' Server and 0 here.
                    Case Else : q = $"TIMESTAMPDIFF({Unit(a(0)(0).T)}, {s(1)}, {s(2)})"
                End Select
            Case "CONVERT", "TRY_CONVERT"
                Dim f = If(a.Count > 2, DateStyle(a(2)(0).T), Nothing) ' CONVERT(varchar, date, 101) and other date styles
                q = If(f Is Nothing, Cast(s(1), a(0)), $"DATE_FORMAT({s(1)}, '{f}')")
            Case "CAST", "TRY_CAST"
                Dim k = inner.FindLastIndex(Function(t) t.U = "AS")
                q = Cast(Sq(X(inner.GetRange(0, k))), inner.GetRange(k + 1, inner.Count - k - 1))
            Case "SQUARE" : q = $"POW({s(0)}, 2)"
            Case Else
                Dim r As New List(Of Tok) From {New Tok("W"c, If(Renames.ContainsKey(n), Renames(n), nt.T)), New Tok("O"c, "(")}
                r.AddRange(X(inner)) : r.Add(New Tok("O"c, ")"))
                Return r
        End Select
        Return Lex(q)
    End Function

    Shared Function DateStyle(style As String) As String
        Select Case style
            Case "101" : Return "%m/%d/%Y"
            Case "103" : Return "%d/%m/%Y"
            Case "108" : Return "%H:%i:%s"
            Case "111" : Return "%Y/%m/%d"
            Case "112" : Return "%Y%m%d"
            Case "120" : Return "%Y-%m-%d %H:%i:%s"
            Case "121", "126" : Return "%Y-%m-%d %H:%i:%s.%f"
        End Select
        ' A style not listed here gives Nothing, and CONVERT then ignores the style and only casts
        ' the value.
        Return Nothing
    End Function

    ''' <summary>A time on SQL Server's datetime grid (1/300 s), held as whole milliseconds like the parameters.</summary>
    Shared Function Snap(now As String) As String
        Return $"TIMESTAMPADD(MICROSECOND, ROUND(ROUND(MICROSECOND({now}) * 0.0003) * 10 / 3) * 1000 - MICROSECOND({now}), {now})"
    End Function

    Shared Function Unit(p As String) As String
        Select Case p.ToUpperInvariant()
            Case "YEAR", "YY", "YYYY" : Return "YEAR"
            Case "QUARTER", "QQ", "Q" : Return "QUARTER"
            Case "MONTH", "MM", "M" : Return "MONTH"
            Case "DAYOFYEAR", "DY", "Y" : Return "DAYOFYEAR"
            Case "DAY", "DD", "D" : Return "DAY"
            Case "WEEK", "WK", "WW" : Return "WEEK"
            Case "WEEKDAY", "DW" : Return "WEEKDAY"
            Case "HOUR", "HH" : Return "HOUR"
            Case "MINUTE", "MI", "N" : Return "MINUTE"
            Case "SECOND", "SS", "S" : Return "SECOND"
            Case "MILLISECOND", "MS" : Return "MILLISECOND"
        End Select
        Throw New NotSupportedException("date part " & p)
    End Function

    ''' <summary>CONVERT/CAST to a SQL Server type. int comes back as int (see TdsType.ForColumn); bigint and bit as marker decimals.</summary>
    Shared Function Cast(x As String, ty As List(Of Tok)) As String
        Dim a = If(ty.Count > 2, Sq(ty.GetRange(2, ty.Count - 3)), "")
        Select Case ty(0).T.ToUpperInvariant()
            ' SIGNED is a 64-bit integer, so a value beyond int's range gives no overflow error as
            ' it would in SQL Server.
            Case "INT", "INTEGER", "SMALLINT", "TINYINT" : Return $"CAST({x} AS SIGNED)"
            Case "BIGINT" : Return $"CAST({x} AS DECIMAL(20,0))"
            Case "BIT" : Return $"CAST({x} AS DECIMAL(1,0))"
            Case "DECIMAL", "NUMERIC" : Return $"CAST({x} AS DECIMAL({If(a = "", "18,0", a)}))"
            Case "MONEY", "SMALLMONEY" : Return $"CAST({x} AS DECIMAL(19,4))"
            Case "FLOAT", "REAL" : Return $"CAST({x} AS DOUBLE)"
            Case "DATE", "TIME" : Return $"CAST({x} AS {ty(0).T})"
            Case "DATETIME", "SMALLDATETIME", "DATETIME2" : Return $"CAST({x} AS DATETIME(3))"
            Case "UNIQUEIDENTIFIER" : Return $"CAST({x} AS CHAR(36))"
            Case "BINARY", "VARBINARY", "IMAGE" : Return $"CAST({x} AS BINARY{If(a = "" OrElse a.ToUpperInvariant() = "MAX", "", "(" & a & ")")})"
        End Select
        ' Without a length the cast keeps the whole value, whereas SQL Server's CAST to char or
        ' varchar without a length cuts it to 30 characters.
        Return $"CAST({x} AS CHAR{If(a = "" OrElse a.ToUpperInvariant() = "MAX", "", "(" & a & ")")})"
    End Function

    ''' <summary>SELECT TOP (n) ... → SELECT ... LIMIT n, at this nesting level.</summary>
    Shared Sub Top(r As List(Of Tok))
        Dim i = FindW(r, "SELECT", 0)
        If i < 0 Then Return
        If i + 1 < r.Count AndAlso (r(i + 1).U = "DISTINCT" OrElse r(i + 1).U = "ALL") Then i += 1
        If i + 2 >= r.Count OrElse r(i + 1).U <> "TOP" Then Return
        Dim e = If(Op(r(i + 2), "("), Close(r, i + 2), i + 2), n = r.GetRange(i + 2, e - i - 1).Where(Function(t) Not Op(t, "(") AndAlso Not Op(t, ")")).ToList()
        Dim pct = e + 1 < r.Count AndAlso r(e + 1).U = "PERCENT"
        r.RemoveRange(i + 1, e - i + If(pct, 1, 0))
        ' With TOP n PERCENT the TOP is removed and no LIMIT is added, so every row comes back.
        If Not pct Then r.Add(New Tok("W"c, "LIMIT")) : r.AddRange(n)
    End Sub

    ''' <summary>a + b + c where one operand is a string → CONCAT(a, b, c) (MariaDB's + is numeric only).</summary>
    Sub Concat(r As List(Of Tok))
        Dim arith = Function(t As Tok) t.K = "O"c AndAlso (t.T = "*" OrElse t.T = "/" OrElse t.T = "%" OrElse t.T = "-")
        Dim i = 0
        While i < r.Count
            Dim e = Prim(r, i)
            If e < 0 Then i += 1 : Continue While
            Dim parts As New List(Of Integer()) From {New Integer() {i, e}}
            While e < r.Count - 1 AndAlso Op(r(e), "+")
                Dim e2 = Prim(r, e + 1)
                If e2 < 0 Then Exit While
                parts.Add({e + 1, e2}) : e = e2
            End While
            If parts.Count > 1 AndAlso Not (i > 0 AndAlso arith(r(i - 1))) AndAlso Not (e < r.Count AndAlso arith(r(e))) AndAlso parts.Any(Function(p) Stringish(r, p(0), p(1))) Then
                Dim q As New List(Of Tok) From {New Tok("W"c, "CONCAT"), New Tok("O"c, "(")}
                For Each p In parts
                    If q.Count > 2 Then q.Add(New Tok("O"c, ","))
                    q.AddRange(r.GetRange(p(0), p(1) - p(0)))
                Next
                q.Add(New Tok("O"c, ")"))
                r.RemoveRange(i, e - i) : r.InsertRange(i, q) : i += q.Count
            Else
                i = e
            End If
        End While
    End Sub

    ''' <summary>End (exclusive) of the operand starting at r(i), or -1.</summary>
    Shared Function Prim(r As List(Of Tok), i As Integer) As Integer
        Dim t = r(i)
        If Op(t, "(") Then Return Close(r, i) + 1
        If t.K = "S"c OrElse t.K = "N"c OrElse t.K = "V"c Then Return i + 1
        If t.U = "CASE" Then
            Dim d = 0
            For j = i To r.Count - 1
                If r(j).U = "CASE" Then d += 1
                If r(j).U = "END" Then d -= 1 : If d = 0 Then Return j + 1
            Next
            Return -1
        End If
        If t.K = "O"c OrElse (t.K = "W"c AndAlso NotPrim.Contains(t.U)) Then Return -1
        If i + 1 < r.Count AndAlso Op(r(i + 1), "(") Then Return Close(r, i + 1) + 1
        Dim k = i + 1
        While k + 1 < r.Count AndAlso Op(r(k), ".") AndAlso (r(k + 1).K = "W"c OrElse r(k + 1).K = "Q"c)
            k += 2
        End While
        Return k
    End Function

    Function Stringish(r As List(Of Tok), s As Integer, e As Integer) As Boolean
        Dim t = r(s)
        If t.K = "S"c Then Return True
        If t.K = "V"c OrElse (t.K = "Q"c AndAlso t.T.StartsWith("@")) Then Return StrVars.Contains(t.T)
        If Op(t, "(") Then Return e - s > 2 AndAlso Prim(r, s + 1) = e - 1 AndAlso Stringish(r, s + 1, e - 1)
        If t.U = "CASE" Then Return Enumerable.Range(s + 1, e - s - 1).Any(Function(j) r(j).K = "S"c AndAlso (r(j - 1).U = "THEN" OrElse r(j - 1).U = "ELSE"))
        If e > s + 1 AndAlso Op(r(s + 1), "(") Then
            Select Case t.U
                Case "CAST" : Return r(e - 2).U = "CHAR" OrElse (e - 5 > s AndAlso r(e - 5).U = "CHAR")
                Case "IFNULL", "COALESCE", "IF", "NULLIF" : Return Split(r.GetRange(s + 2, e - s - 3)).Any(Function(a) a.Count > 0 AndAlso Prim(a, 0) = a.Count AndAlso Stringish(a, 0, a.Count))
            End Select
            Return StrFns.Contains(t.U)
        End If
        Return (t.K = "W"c OrElse t.K = "Q"c) AndAlso StrCols().Contains(r(e - 1).T)
    End Function
End Class

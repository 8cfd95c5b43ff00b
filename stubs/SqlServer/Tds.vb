' Stands in for SQL Server: one client connection spoken to in TDS 7.4; every statement runs on MariaDB.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports MySqlConnector

''' <summary>Reads the little-endian fields of a TDS message.</summary>
Public Class Rd
    Public B As Byte(), Pos As Integer
    Sub New(b As Byte())
        Me.B = b : Pos = BitConverter.ToInt32(b, 0) ' past ALL_HEADERS
    End Sub
    Function U8() As Byte
        Pos += 1 : Return B(Pos - 1)
    End Function
    Function U16() As Integer
        Pos += 2 : Return BitConverter.ToUInt16(B, Pos - 2)
    End Function
    Function I32() As Integer
        Pos += 4 : Return BitConverter.ToInt32(B, Pos - 4)
    End Function
    Function Bytes(n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(B, Pos, r, 0, n) : Pos += n : Return r
    End Function
    Function UStr(n As Integer) As String
        Return Encoding.Unicode.GetString(Bytes(n * 2))
    End Function
End Class

''' <summary>A TDS TYPE_INFO: reads parameter values, writes column metadata and values.</summary>
Public Class TdsType
    Public Shared ReadOnly Coll As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Public T As Byte, Len As Integer, Prec As Byte, Scale As Byte, Name As String, Nullable As Boolean = True

    Shared Function FixedSize(t As Byte) As Integer
        Select Case t
            Case &H1F : Return 0
            Case &H30, &H32 : Return 1
            Case &H34 : Return 2
            Case &H38, &H3A, &H3B, &H7A : Return 4
            Case &H3C, &H3D, &H3E, &H7F : Return 8
        End Select
        Return -1
    End Function
    Function Chars() As Boolean
        Return T = &HE7 OrElse T = &HEF OrElse T = &HA7 OrElse T = &HAF OrElse T = &H23 OrElse T = &H63
    End Function
    Function UShortLen() As Boolean
        Return T = &HA5 OrElse T = &HAD OrElse T = &HA7 OrElse T = &HAF OrElse T = &HE7 OrElse T = &HEF
    End Function

    Shared Function Read(r As Rd) As TdsType
        Dim x As New TdsType With {.T = r.U8()}
        Select Case x.T
            Case &H24, &H26, &H68, &H6D, &H6E, &H6F : x.Len = r.U8()
            Case &H6A, &H6C : x.Len = r.U8() : x.Prec = r.U8() : x.Scale = r.U8()
            Case &HA5, &HAD : x.Len = r.U16()
            ' The 5 collation bytes of a character parameter are skipped. Decode then reads narrow
            ' types as code page 1252 whatever collation was sent, unlike SQL Server, which uses
            ' the collation's code page.
            Case &HA7, &HAF, &HE7, &HEF : x.Len = r.U16() : r.Bytes(5)
            Case &H22 : x.Len = r.I32()
            Case &H23, &H63 : x.Len = r.I32() : r.Bytes(5)
            Case Else : If FixedSize(x.T) < 0 Then Throw New NotSupportedException($"TDS type 0x{x.T:X2}")
        End Select
        Return x
    End Function

    Sub WriteInfo(w As BinaryWriter)
        w.Write(T)
        Select Case T
            Case &H24, &H26, &H68, &H6D, &H6E, &H6F : w.Write(CByte(Len))
            Case &H6A, &H6C : w.Write(CByte(Len)) : w.Write(Prec) : w.Write(Scale)
            Case &HA5, &HAD : w.Write(CUShort(Len))
            Case &HA7, &HAF, &HE7, &HEF : w.Write(CUShort(Len)) : w.Write(Coll)
        End Select
    End Sub

    Function ReadValue(r As Rd) As Object
        Dim n = FixedSize(T)
        If UShortLen() AndAlso Len = &HFFFF Then ' PLP
            Dim total = BitConverter.ToInt64(r.Bytes(8), 0)
            If total = -1 Then Return DBNull.Value
            Dim ms As New MemoryStream
            Do
                Dim c = r.I32() : If c = 0 Then Exit Do
                ms.Write(r.Bytes(c), 0, c)
            Loop
            Return Decode(ms.ToArray())
        ElseIf UShortLen() Then
            n = r.U16() : If n = &HFFFF Then Return DBNull.Value
        ElseIf T = &H22 OrElse T = &H23 OrElse T = &H63 Then
            n = r.I32() : If n = -1 Then Return DBNull.Value
        ElseIf n < 0 Then
            n = r.U8() : If n = 0 Then Return DBNull.Value
        End If
        Return Decode(r.Bytes(n))
    End Function

    Function Decode(b As Byte()) As Object
        Select Case T
            Case &H30 : Return b(0)
            Case &H32, &H68 : Return b(0) <> 0
            Case &H34 : Return BitConverter.ToInt16(b, 0)
            Case &H38 : Return BitConverter.ToInt32(b, 0)
            Case &H7F : Return BitConverter.ToInt64(b, 0)
            Case &H26 : Return If(b.Length = 1, CObj(b(0)), If(b.Length = 2, BitConverter.ToInt16(b, 0), If(b.Length = 4, CObj(BitConverter.ToInt32(b, 0)), BitConverter.ToInt64(b, 0))))
            Case &H3B, &H3E, &H6D : Return If(b.Length = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
            Case &H3C, &H7A, &H6E : Return If(b.Length = 4, BitConverter.ToInt32(b, 0), (CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D
            Case &H3A, &H3D, &H6F
                If b.Length = 4 Then Return New Date(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                ' 1/300-second ticks to whole milliseconds, rounded, so that the value MariaDB keeps in DATETIME(3) reads back as the same ticks
                Return New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddTicks(((BitConverter.ToInt32(b, 4) * 10L + 1) \ 3) * 10000L)
            Case &H6A, &H6C : Return New Decimal(BitConverter.ToInt32(b, 1), If(b.Length > 5, BitConverter.ToInt32(b, 5), 0), If(b.Length > 9, BitConverter.ToInt32(b, 9), 0), b(0) = 0, Scale)
            Case &H24 : Return New Guid(b)
            Case &HE7, &HEF, &H63 : Return Encoding.Unicode.GetString(b)
            Case &HA7, &HAF, &H23 : Return Encoding.GetEncoding(1252).GetString(b)
        End Select
        Return b
    End Function

    Sub WriteValue(w As BinaryWriter, v As Object)
        Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
        If UShortLen() AndAlso Len = &HFFFF Then ' PLP
            If isNull Then w.Write(-1L) : Return
            Dim p = Encode(v)
            w.Write(CLng(p.Length))
            If p.Length > 0 Then w.Write(p.Length) : w.Write(p)
            w.Write(0) : Return
        End If
        If FixedSize(T) >= 0 Then w.Write(Encode(v)) : Return
        If isNull Then
            If UShortLen() Then w.Write(UShort.MaxValue) Else w.Write(CByte(0))
            Return
        End If
        Dim b = Encode(v)
        If UShortLen() Then w.Write(CUShort(b.Length)) Else w.Write(CByte(b.Length))
        w.Write(b)
    End Sub

    Function Encode(v As Object) As Byte()
        Select Case T
            Case &H30 : Return {Convert.ToByte(v)}
            Case &H32, &H68 : Return {CByte(If(Convert.ToBoolean(v), 1, 0))}
            Case &H34 : Return BitConverter.GetBytes(Convert.ToInt16(v))
            Case &H38 : Return BitConverter.GetBytes(Convert.ToInt32(v))
            Case &H7F : Return BitConverter.GetBytes(Convert.ToInt64(v))
            Case &H26 : Return If(Len = 1, {Convert.ToByte(v)}, If(Len = 2, BitConverter.GetBytes(Convert.ToInt16(v)), If(Len = 4, BitConverter.GetBytes(Convert.ToInt32(v)), BitConverter.GetBytes(Convert.ToInt64(v)))))
            Case &H3B : Return BitConverter.GetBytes(Convert.ToSingle(v))
            Case &H3E : Return BitConverter.GetBytes(Convert.ToDouble(v))
            Case &H6D : Return If(Len = 4, BitConverter.GetBytes(Convert.ToSingle(v)), BitConverter.GetBytes(Convert.ToDouble(v)))
            Case &H3C, &H6E, &H7A
                Dim m = CLng(Decimal.Round(Convert.ToDecimal(v) * 10000D))
                If T = &H7A OrElse Len = 4 Then Return BitConverter.GetBytes(CInt(m))
                Return BitConverter.GetBytes(CInt(m >> 32)).Concat(BitConverter.GetBytes(CUInt(m And &HFFFFFFFFL))).ToArray()
            Case &H3D, &H6F
                Dim d = Convert.ToDateTime(v), days = (d.Date - New Date(1900, 1, 1)).Days, ticks = CInt((d.TimeOfDay.Ticks * 3 + 50000) \ 100000)
                If ticks = 25920000 Then days += 1 : ticks = 0
                Return BitConverter.GetBytes(days).Concat(BitConverter.GetBytes(ticks)).ToArray()
            Case &H6A, &H6C
                Dim m = Decimal.Truncate(Decimal.Round(Convert.ToDecimal(v), Scale) * CDec(Math.Pow(10, Scale)))
                Dim bits = Decimal.GetBits(Math.Abs(m))
                Return {CByte(If(m < 0, 0, 1))}.Concat(BitConverter.GetBytes(bits(0))).Concat(BitConverter.GetBytes(bits(1))).Concat(BitConverter.GetBytes(bits(2))).Concat(BitConverter.GetBytes(0)).ToArray()
            Case &H24 : Return If(TypeOf v Is Guid, DirectCast(v, Guid), New Guid(Text(v))).ToByteArray()
            Case &HE7, &HEF : Return Encoding.Unicode.GetBytes(Text(v))
            Case &HA7, &HAF : Return Encoding.GetEncoding(1252).GetBytes(Text(v))
        End Select
        Return If(TryCast(v, Byte()), Encoding.UTF8.GetBytes(Text(v)))
    End Function

    Shared Function Text(v As Object) As String
        If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(DirectCast(v, Byte()))
        If TypeOf v Is Date Then Return DirectCast(v, Date).ToString("yyyy-MM-dd HH:mm:ss.fff")
        Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
    End Function

    Sub Fix(fixedT As Byte, nT As Byte, n As Integer)
        If Nullable Then T = nT : Len = n Else T = fixedT
    End Sub

    ''' <summary>The TDS type for a MariaDB result column. Expressions (no base table) that MariaDB widens to BIGINT come back
    ''' as SQL Server's int, as do SUMs of integers; DECIMAL(20,0) and DECIMAL(1,0) expressions are the translator's bigint and bit casts.</summary>
    Shared Function ForColumn(c As DataRow) As TdsType
        Dim dt = CType(c("DataType"), Type), pt = CType(CInt(c("ProviderType")), MySqlDbType)
        Dim computed = String.IsNullOrEmpty(TryCast(c("BaseTableName"), String))
        Dim size = If(TypeOf c("ColumnSize") Is DBNull, -1L, Convert.ToInt64(c("ColumnSize")))
        Dim x As New TdsType With {.Name = CStr(c("ColumnName")), .Nullable = computed OrElse CBool(c("AllowDBNull"))}
        If dt Is GetType(Decimal) Then
            x.Prec = CByte(Math.Min(38, Convert.ToInt32(c("NumericPrecision")))) : x.Scale = CByte(Math.Min(38, Convert.ToInt32(c("NumericScale"))))
            If computed AndAlso x.Scale = 0 AndAlso (x.Prec = 1 OrElse x.Prec >= 20) Then ' SUM(int) is DECIMAL(25..33,0), SUM(bigint) DECIMAL(41,0)
                dt = If(x.Prec = 1, GetType(Boolean), If(x.Prec = 20 OrElse x.Prec >= 40, GetType(ULong), GetType(Integer)))
            Else
                x.T = &H6A : x.Len = 17 : Return x
            End If
        End If
        If pt = MySqlDbType.Bit OrElse dt Is GetType(Boolean) Then
            x.Fix(&H32, &H68, 1)
        ElseIf dt Is GetType(Byte) Then
            x.Fix(&H30, &H26, 1)
        ElseIf dt Is GetType(SByte) OrElse dt Is GetType(Short) Then
            x.Fix(&H34, &H26, 2)
        ElseIf dt Is GetType(Integer) OrElse dt Is GetType(UShort) OrElse (computed AndAlso dt Is GetType(Long)) Then
            x.Fix(&H38, &H26, 4)
        ElseIf dt Is GetType(Long) OrElse dt Is GetType(UInteger) OrElse dt Is GetType(ULong) Then
            x.Fix(&H7F, &H26, 8)
        ElseIf dt Is GetType(Single) Then
            x.Fix(&H3B, &H6D, 4)
        ElseIf dt Is GetType(Double) Then
            x.Fix(&H3E, &H6D, 8)
        ElseIf dt Is GetType(Date) Then
            x.Fix(&H3D, &H6F, 8)
        ElseIf dt Is GetType(Guid) Then
            x.T = &H24 : x.Len = 16
        ElseIf dt Is GetType(Byte()) Then
            x.T = &HA5 : x.Len = If(size > 0 AndAlso size <= 8000, CInt(size), &HFFFF)
        Else
            x.T = &HE7 : x.Len = If(size > 0 AndAlso size <= 4000, CInt(size * 2), &HFFFF)
        End If
        Return x
    End Function
End Class

Public Class RpcParam
    Public Name As String, Status As Byte, Type As TdsType, Value As Object, Ordinal As Integer
End Class

Public Class TdsSession
    ReadOnly client As TcpClient, s As NetworkStream, o As New MemoryStream, w As BinaryWriter
    Dim db As MySqlConnection, tr As TSql, packetId As Byte = 1, txn As Long

    Sub New(c As TcpClient)
        client = c : s = c.GetStream() : w = New BinaryWriter(o)
    End Sub

    Sub Run()
        Try
            Do
                Dim typ As Byte, status As Byte, body = ReadMessage(typ, status)
                If body Is Nothing Then Exit Do
                Try
                    ' Only an open transaction is rolled back here, and that is skipped when the
                    ' keep-transaction bit 0x10 is set. SQL Server's connection reset also
                    ' restores session state such as SET options and temporary tables, while this
                    ' stub leaves them as they are on the MariaDB connection.
                    If (status And &H18) <> 0 AndAlso db IsNot Nothing Then ' reset connection (pooled connection reused)
                        If (status And &H10) = 0 Then Exec("ROLLBACK")
                        Env(18, {}, {})
                    End If
                    Select Case typ
                        Case &H12 : w.Write(New Byte() {0, 0, 16, 0, 6, 1, 0, 22, 0, 1, 4, 0, 23, 0, 1, &HFF, 10, 50, 6, &H40, 0, 0, 2, 0}) ' PRELOGIN: 10.50.1600, encryption not supported, no MARS
                        ' The LOGIN7 body is never read, so any user name and password are
                        ' accepted and the requested database and packet size are ignored. SQL
                        ' Server instead authenticates the login and rejects wrong credentials
                        ' with an error.
                        Case &H10 : Login()
                        Case &H1 : Dim r As New Rd(body) : RunSql(r.UStr((body.Length - r.Pos) \ 2), New List(Of RpcParam), &HFD) : Done(&HFD, 0, 0)
                        Case &H3 : Rpc(body)
                        Case &HE : Tm(body)
                        ' Attention only gets an acknowledging DONE with the attention bit set.
                        ' Requests are handled one at a time, so the earlier batch has already
                        ' finished and sent its results by then, whereas SQL Server cancels a
                        ' batch that is still running.
                        Case &H6 : Done(&HFD, &H20, 0)
                    End Select
                Catch ex As Exception
                    Program.Log("ERROR " & ex.Message)
                    Dim m = TryCast(ex, MySqlException)
                    Err(If(m Is Nothing, 50000, SqlNumber(m.Number)), ex.Message)
                    Done(CByte(If(typ = 3, &HFE, &HFD)), 2, 0)
                End Try
                Flush()
            Loop
        Catch ex As IOException
        Finally
            client.Close()
            If db IsNot Nothing Then db.Dispose()
        End Try
    End Sub

    Shared Function SqlNumber(n As Integer) As Integer
        Select Case n
            Case 1062 : Return 2627 ' duplicate key
            Case 1451, 1452 : Return 547 ' foreign key
            Case 1048, 1364 : Return 515 ' NULL into NOT NULL
            Case 1406 : Return 8152 ' string would be truncated
            Case 1146 : Return 208 ' invalid object name
            Case 1054 : Return 207 ' invalid column name
            Case 1064 : Return 102 ' syntax
            Case 1213 : Return 1205 ' deadlock
            Case 1205 : Return 1222 ' lock timeout
        End Select
        Return 50000
    End Function

    Function ReadMessage(ByRef typ As Byte, ByRef status As Byte) As Byte()
        Dim ms As New MemoryStream, h(7) As Byte, first = True
        Do
            If Not Fill(h) Then Return Nothing
            If first Then typ = h(0) : status = h(1) : first = False
            Dim b((CInt(h(2)) << 8 Or h(3)) - 9) As Byte
            If Not Fill(b) Then Return Nothing
            ms.Write(b, 0, b.Length)
            If (h(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Function Fill(b As Byte()) As Boolean
        Dim p = 0
        While p < b.Length
            Dim k = s.Read(b, p, b.Length - p)
            If k <= 0 Then Return False
            p += k
        End While
        Return True
    End Function

    ''' <summary>Sends what is buffered as 4096-byte packets; unless last, keeps the tail for more.</summary>
    Sub Flush(Optional last As Boolean = True)
        Dim data = o.ToArray(), p = 0
        ' Packets always hold at most 4088 bytes of data behind the 8-byte header, so they are
        ' 4096 bytes at most whatever size the client asked for. SQL Server uses the packet size
        ' agreed at login.
        Do While data.Length - p > 4088 OrElse (last AndAlso p < data.Length)
            Dim n = Math.Min(4088, data.Length - p)
            s.Write(New Byte() {4, CByte(If(last AndAlso p + n = data.Length, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 51, packetId, 0}, 0, 8)
            s.Write(data, p, n) : p += n : packetId = CByte((packetId + 1) And 255)
        Loop
        o.SetLength(0) : o.Write(data, p, data.Length - p)
    End Sub

    Sub Done(tok As Byte, status As Integer, count As Long)
        w.Write(tok) : w.Write(CUShort(status)) : w.Write(CUShort(0)) : w.Write(count)
    End Sub

    Sub Env(type As Byte, newV As Byte(), oldV As Byte())
        w.Write(CByte(&HE3)) : w.Write(CUShort(3 + newV.Length + oldV.Length)) : w.Write(type)
        w.Write(CByte(newV.Length)) : w.Write(newV) : w.Write(CByte(oldV.Length)) : w.Write(oldV)
    End Sub

    Sub Err(number As Integer, msg As String)
        Dim b = BitConverter.GetBytes(number).Concat({CByte(1), CByte(16)}).Concat(BitConverter.GetBytes(CUShort(msg.Length))).Concat(Encoding.Unicode.GetBytes(msg)).Concat({CByte(0), CByte(0), CByte(1), CByte(0), CByte(0), CByte(0)}).ToArray()
        w.Write(CByte(&HAA)) : w.Write(CUShort(b.Length)) : w.Write(b)
    End Sub

    Sub BStr(t As String)
        w.Write(CByte(t.Length)) : w.Write(Encoding.Unicode.GetBytes(t))
    End Sub

    Sub Login()
        Dim cs As New MySqlConnectionStringBuilder(Program.MariaDb) With {.AllowUserVariables = True, .UseAffectedRows = False, .ConvertZeroDateTime = True, .NoBackslashEscapes = True, .GuidFormat = MySqlGuidFormat.None}
        db = New MySqlConnection(cs.ConnectionString)
        db.Open()
        Exec("SET SESSION sql_mode = 'STRICT_ALL_TABLES,NO_BACKSLASH_ESCAPES,PIPES_AS_CONCAT,NO_ENGINE_SUBSTITUTION,NO_AUTO_VALUE_ON_ZERO'")
        tr = New TSql(db)
        Env(7, TdsType.Coll, {})
        Dim name = Encoding.Unicode.GetBytes("Microsoft SQL Server")
        w.Write(CByte(&HAD)) : w.Write(CUShort(10 + name.Length)) : w.Write(New Byte() {1, &H74, 0, 0, 4, CByte(name.Length \ 2)})
        w.Write(name) : w.Write(New Byte() {10, 50, 6, &H40})
        Done(&HFD, 0, 0)
    End Sub

    Sub Exec(sql As String)
        Program.Log("  SQL> " & sql)
        Using c As New MySqlCommand(sql, db)
            c.ExecuteNonQuery()
        End Using
    End Sub

    Sub RunSql(sql As String, ps As List(Of RpcParam), doneTok As Byte)
        Program.Log("T-SQL> " & sql.Replace(vbCrLf, " ").Replace(vbLf, " ") & If(ps.Count = 0, "", "  -- " & Shown(ps)))
        Dim strVars As New HashSet(Of String)(ps.Where(Function(p) p.Type.Chars()).Select(Function(p) p.Name), StringComparer.OrdinalIgnoreCase)
        For Each st In tr.Translate(sql, strVars)
            Run1(st, ps.Where(Function(p) (p.Status And 1) = 0), doneTok)
        Next
    End Sub

    Shared Function Shown(ps As List(Of RpcParam)) As String
        Return String.Join(", ", ps.Select(Function(p) p.Name & "=" & Left(TdsType.Text(p.Value), 80)))
    End Function

    ''' <summary>Runs one MariaDB statement, sending its result sets and, for DML, its row count (matched rows).</summary>
    Sub Run1(sql As String, ps As IEnumerable(Of RpcParam), doneTok As Byte)
        Program.Log("  SQL> " & sql)
        Using cmd As New MySqlCommand(sql, db)
            For Each p In ps
                cmd.Parameters.AddWithValue(p.Name, p.Value)
            Next
            Using rd = cmd.ExecuteReader()
                Do
                    If rd.FieldCount > 0 Then Rows(rd, doneTok)
                Loop While rd.NextResult()
                If {"INSERT", "UPDATE", "DELETE", "CALL"}.Contains(sql.Split(" "c)(0).ToUpperInvariant()) Then Done(doneTok, &H11, Math.Max(0, rd.RecordsAffected))
            End Using
        End Using
    End Sub

    Sub Rows(rd As MySqlDataReader, doneTok As Byte)
        Dim cols = rd.GetSchemaTable().Rows.Cast(Of DataRow)().Select(Function(c) TdsType.ForColumn(c)).ToList(), n = 0L
        w.Write(CByte(&H81)) : w.Write(CUShort(cols.Count))
        For Each c In cols
            w.Write(0) : w.Write(CUShort(If(c.Nullable, 1, 0))) : c.WriteInfo(w) : BStr(c.Name)
        Next
        While rd.Read()
            w.Write(CByte(&HD1))
            For i = 0 To cols.Count - 1
                cols(i).WriteValue(w, rd.GetValue(i))
            Next
            n += 1
            If o.Length > 65536 Then Flush(False)
        End While
        Done(doneTok, &H11, n)
    End Sub

    ''' <summary>RPC: sp_executesql (id 10), or a stored procedure by name (CommandType.StoredProcedure).</summary>
    Sub Rpc(body As Byte())
        Dim r As New Rd(body), nl = r.U16(), proc = If(nl = &HFFFF, "#" & r.U16(), r.UStr(nl)), rv As Object = 0
        r.U16()
        Dim ps As New List(Of RpcParam), outs As New List(Of KeyValuePair(Of RpcParam, String))
        While r.Pos < body.Length AndAlso body(r.Pos) < &H80
            Dim p As New RpcParam With {.Name = r.UStr(r.U8()), .Status = r.U8(), .Type = TdsType.Read(r), .Ordinal = ps.Count}
            p.Value = p.Type.ReadValue(r) : ps.Add(p)
        End While
        If proc = "#10" Then ' sp_executesql @stmt, @params, @p0 ...; output parameters become MariaDB user variables
            Dim args = ps.Skip(2).ToList()
            outs = args.Where(Function(p) (p.Status And 1) <> 0).Select(Function(p) New KeyValuePair(Of RpcParam, String)(p, p.Name)).ToList()
            SetVars(outs)
            RunSql(CStr(ps(0).Value), args, &HFF)
        ElseIf proc.StartsWith("#") Then
            ' Only sp_executesql (id 10) is served by id. SQL Server also accepts the other
            ' well-known ids, such as sp_prepare, sp_execute and the cursor procedures, which fail
            ' here with NotSupportedException.
            Throw New NotSupportedException("RPC procedure id " & proc)
        Else
            Program.Log("RPC> " & proc & "  -- " & Shown(ps))
            Dim parts = TSql.Lex(proc).Where(Function(t) t.T <> ".").Select(Function(t) t.T).ToList(), vals As New List(Of String), ins As New List(Of RpcParam)
            For Each pp In tr.ProcParams(parts)
                Dim k = vals.Count, p = ps.FirstOrDefault(Function(x) String.Equals(x.Name, pp(0), StringComparison.OrdinalIgnoreCase))
                If pp(0) = "@RETURN_VALUE" Then
                    vals.Add("@_rv")
                ElseIf pp(1) = "IN" Then
                    vals.Add(If(p Is Nothing, "NULL", "@_i" & k))
                    If p IsNot Nothing Then ins.Add(New RpcParam With {.Name = "@_i" & k, .Value = p.Value})
                Else
                    vals.Add("@_o" & k)
                    outs.Add(New KeyValuePair(Of RpcParam, String)(If(p, New RpcParam), "@_o" & k))
                End If
            Next
            outs.Add(New KeyValuePair(Of RpcParam, String)(New RpcParam With {.Name = Nothing}, "@_rv"))
            SetVars(outs)
            Run1($"CALL {TSql.QName(parts)}({String.Join(", ", vals)})", ins, &HFF)
        End If
        If outs.Count > 0 Then
            Using c As New MySqlCommand("SELECT " & String.Join(", ", outs.Select(Function(x) x.Value)), db), rd = c.ExecuteReader()
                rd.Read()
                For i = 0 To outs.Count - 1
                    Dim p = outs(i).Key
                    If p.Name Is Nothing Then
                        rv = If(rd.IsDBNull(i), 0, rd.GetValue(i))
                    ElseIf p.Type IsNot Nothing AndAlso (p.Status And 1) <> 0 Then ' RETURNVALUE, in the type the client declared
                        w.Write(CByte(&HAC)) : w.Write(CUShort(p.Ordinal)) : BStr(p.Name) : w.Write(CByte(1)) : w.Write(0) : w.Write(CUShort(0))
                        p.Type.WriteInfo(w) : p.Type.WriteValue(w, rd.GetValue(i))
                    End If
                Next
            End Using
        End If
        w.Write(CByte(&H79)) : w.Write(Convert.ToInt32(rv))
        Done(&HFE, 0, 0)
    End Sub

    Sub SetVars(vars As List(Of KeyValuePair(Of RpcParam, String)))
        If vars.Count = 0 Then Return
        Dim ps = vars.Select(Function(x, i) New RpcParam With {.Name = "@_v" & i, .Value = x.Key.Value}).ToList()
        Run1("SET " & String.Join(", ", vars.Select(Function(x, i) $"{x.Value} = @_v{i}")), ps, &HFF)
    End Sub

    ''' <summary>Transaction manager request: begin (5), commit (7), rollback (8).</summary>
    Sub Tm(body As Byte())
        Dim r As New Rd(body)
        Select Case r.U16()
            Case 5
                Dim iso = r.U8()
                ' An isolation byte of 0 leaves the level unchanged, and 5 (snapshot, which SQL
                ' Server supports) is likewise not applied. Transaction name bytes after this byte
                ' are not read.
                If iso > 0 AndAlso iso < 5 Then Exec("SET TRANSACTION ISOLATION LEVEL " & {"", "READ UNCOMMITTED", "READ COMMITTED", "REPEATABLE READ", "SERIALIZABLE"}(iso))
                Exec("START TRANSACTION") : txn += 1 : Env(8, BitConverter.GetBytes(txn), {})
            ' Commit and rollback ignore any begin-new-transaction flag and name the client sends
            ' with them. Request types other than 5, 7 and 8, such as a savepoint, fall through to
            ' a bare DONE and nothing is done on MariaDB.
            Case 7 : Exec("COMMIT") : Env(9, {}, BitConverter.GetBytes(txn))
            Case 8 : Exec("ROLLBACK") : Env(10, {}, BitConverter.GetBytes(txn))
        End Select
        Done(&HFD, 0, 0)
    End Sub
End Class

' Stands in for SQL Server: listens for TDS on 127.0.0.1 and hands every statement on to MariaDB (Tds.vb, TSql.vb).
' Usage: SqlServer.exe [--port 1433] [--mariadb "<MySqlConnector connection string>"] [--log <file> | --log -]
'        SqlServer.exe --apply <file.sql> [--port 1433 | --connect "<SqlClient connection string>"]
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading

Module Program
    Public MariaDb As String = "Server=127.0.0.1;Port=3307;User ID=root;Database=dbo"
    Private logWriter As IO.TextWriter

    Function Main(args As String()) As Integer
        Dim port = 1433, apply As String = Nothing, connect As String = Nothing
        For i = 0 To args.Length - 2 Step 2
            Select Case args(i)
                Case "--port" : port = CInt(args(i + 1))
                Case "--mariadb" : MariaDb = args(i + 1)
                Case "--log" : logWriter = If(args(i + 1) = "-", Console.Error, IO.TextWriter.Synchronized(New IO.StreamWriter(args(i + 1), True) With {.AutoFlush = True}))
                Case "--apply" : apply = args(i + 1)
                Case "--connect" : connect = args(i + 1)
            End Select
        Next
        If apply IsNot Nothing Then Return ApplyFile(apply, If(connect, $"Data Source=127.0.0.1,{port};User ID=sa;Password=sa;Initial Catalog=dbo;Pooling=false"))
        ' Listens on the loopback address only and serves each connection on its own background
        ' thread, whereas SQL Server can also take connections from other hosts.
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine($"SQL Server stand-in on 127.0.0.1:{port}, handing on to MariaDB")
        Do
            Dim client = listener.AcceptTcpClient()
            Dim t As New Thread(AddressOf New TdsSession(client).Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ''' <summary>Runs each GO-separated batch of a T-SQL file through the stand-in with System.Data.SqlClient.</summary>
    Function ApplyFile(file As String, connect As String) As Integer
        Using con As New SqlClient.SqlConnection(connect)
            For tries = 1 To 50 ' the stand-in may still be starting
                Try
                    con.Open() : Exit For
                Catch ex As SqlClient.SqlException When tries < 50
                    Thread.Sleep(200)
                End Try
            Next
            For Each batch In Regex.Split(IO.File.ReadAllText(file), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                If batch.Trim() = "" Then Continue For
                Try
                    Using cmd As New SqlClient.SqlCommand(batch, con)
                        cmd.ExecuteNonQuery()
                    End Using
                Catch ex As SqlClient.SqlException
                    Console.Error.WriteLine($"{file}: {ex.Message}{vbLf}in batch:{batch}")
                    Return 1
                End Try
            Next
        End Using
        Return 0
    End Function

    Sub Log(s As String)
        If logWriter IsNot Nothing Then logWriter.WriteLine(Date.Now.ToString("HH:mm:ss.fff ") & s)
    End Sub
End Module

Imports System.Data.SqlClient
Imports System.ServiceModel

''' <summary>
''' What every test of a job shares: a WCF channel to CC_V1 as start.sh hosts it (basicHttpBinding, the ICC_V1
''' contract), and SQL run through the SQL Server stand-in for the test's own rows.
''' </summary>
Public Module Service
    Public Const Address As String = "http://127.0.0.1:8080/CC_V1.svc"
    Public Const ConnectionString As String = "Data Source=127.0.0.1,1433;Initial Catalog=BrivaNo;User ID=sa;Password=StandIn1"

    Public Function Client() As MIROREL.ICC_V1
        Dim objBinding As New BasicHttpBinding With {.MaxReceivedMessageSize = 104857600, .SendTimeout = TimeSpan.FromMinutes(2)}
        Return New ChannelFactory(Of MIROREL.ICC_V1)(objBinding, New EndpointAddress(Address)).CreateChannel()
    End Function

    ''' <summary>Runs one statement with @p0, @p1, ... bound to the values; returns the first column of the first row.</summary>
    Public Function Sql(strSql As String, ParamArray values() As Object) As Object
        Using objConnection As New SqlConnection(ConnectionString)
            objConnection.Open()
            Using objCommand As New SqlCommand(strSql, objConnection)
                For i = 0 To values.Length - 1
                    objCommand.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
                Next
                Return objCommand.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Seeds an enabled user pintID (user type 13) of company and location pintID, and returns its token (see Token).
    ''' </summary>
    Public Function SignIn(pintID As Integer, pstrLoginID As String, pstrRoles As String, pintCompanyTypeID As Integer) As String
        Sql("INSERT INTO dbo.tblUsers (lUsersID, lOCID, lOLID, lCompanyID, lCompanyLocationID, lUserTypeID, szLoginID, szFirstName, szLastName, dtLastLoginDate, bytUserDisabled) " &
            "VALUES (@p0, @p0, @p0, @p0, @p0, 13, @p1, 'Test', 'User', @p2, 0)", pintID, pstrLoginID, Now)
        Return Token(pintID, pintID, pstrLoginID, pstrRoles, pintCompanyTypeID)
    End Function

    ''' <summary>
    ''' A Contract Comply token of user and company pintID at the location, made as Logic_Authentication writes it
    ''' (the fields Logic_VerifyAuthenticationToken reads, then the time).
    ''' </summary>
    Public Function Token(pintID As Integer, pintLocationID As Integer, pstrLoginID As String, pstrRoles As String, pintCompanyTypeID As Integer) As String
        Return HelperLibrary.Helper_EncryptDecrypt.EncryptString(String.Join(";", pintID, pintLocationID, pintID, pstrLoginID, "", 13, pstrRoles, pintCompanyTypeID, 0, False, True,
                                                                             CInt(Common.Enums_SoltaZo.Modules.CC), False, False) & ";;" & Now.ToUniversalTime.ToString)
    End Function

    ''' <summary>All that the mail server start.sh started has logged: $RUN_DIR/mail.log.</summary>
    Public Function MailLog() As String
        Return IO.File.ReadAllText(IO.Path.Combine(If(Environment.GetEnvironmentVariable("RUN_DIR"), "/tmp/backend-run"), "mail.log"))
    End Function
End Module

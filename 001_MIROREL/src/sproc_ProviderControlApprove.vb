' Runs the ProviderControlApprove stored procedure through two separate paths. Insert hands the
' procedure name, a token and parameter/value pairs to a Common.DataFunctions helper, which the
' parameterless constructor builds from the CONNECTION_STRING setting. Update runs a SqlCommand
' built once by the connection constructors and reuses its typed parameter fields on every call,
' while the caller keeps ownership of the connection and of any transaction. Each object therefore
' supports only the path its constructor prepared. Both paths report success only when execution
' completes and the procedure leaves no message in @szMsgText.
Imports System.Configuration
Imports System.Data.SqlDbType

Public Class sproc_ProviderControlApprove
    Implements IDisposable
    Private disposed As Boolean = False
    ' CONSTANTS *********************************************************************************************************************
    Public Const sprocName = "ProviderControlApprove"
    ' INPUT NAMES *******************************************************************************************************************
    Public Const OCID = "@lOCID"
    Public Const Range = "@Range"
    Public Const UsersID = "@lUsersID"
    Public Const LiteralName = "@szName"
    Public Const Mode = "@bytMode"
    ' OUTPUT NAMES ******************************************************************************************************************
    Public Const MsgText = "@szMsgText"
    ' INSTANCE VARIABLES ************************************************************************************************************
    Private m_data As Common.DataFunctions
    ''' <summary>
    ''' The connection, command and p_ parameter fields are set only by the connection constructors,
    ''' and Update uses them.
    ''' </summary>
    Private m_connection As SqlClient.SqlConnection
    Private m_command As SqlClient.SqlCommand
    Private m_transaction As SqlClient.SqlTransaction
    ' SPROC PARAMETERS **************************************************************************************************************
    Private p_lOCID As SqlClient.SqlParameter
    Private p_Range As SqlClient.SqlParameter
    Private p_lUsersID As SqlClient.SqlParameter
    Private p_szName As SqlClient.SqlParameter

    Private p_bytMode As SqlClient.SqlParameter

    Private p_szMsgText As SqlClient.SqlParameter
    ' PROPERTIES ********************************************************************************************************************
    ' CONSTRUCTOR *******************************************************************************************************************
    Public Sub New()
        MyBase.New()
        ' If the config has no CONNECTION_STRING entry, the indexer returns Nothing and reading
        ' ConnectionString throws, so construction fails.
        m_data = New Common.DataFunctions(ConfigurationManager.ConnectionStrings("CONNECTION_STRING").ConnectionString)
    End Sub
    Public Sub New(connection As SqlClient.SqlConnection)
        MyBase.New()
        m_connection = connection
        ' The command and its parameters are created once here and reused by every Update call on
        ' this object.
        m_command = New SqlClient.SqlCommand(sprocName, m_connection)
        m_command.CommandType = CommandType.StoredProcedure
        ' INPUT *********************************************************************************************************************
        p_lOCID = m_command.Parameters.Add(OCID, SqlDbType.Int)
        p_Range = m_command.Parameters.Add(Range, SqlDbType.VarChar, 50)
        p_lUsersID = m_command.Parameters.Add(UsersID, SqlDbType.Int)
        p_szName = m_command.Parameters.Add(LiteralName, SqlDbType.VarChar, 500)

        ' TinyInt holds 0 to 255, so the Integer bytMode must fit that range.
        p_bytMode = m_command.Parameters.Add(Mode, SqlDbType.TinyInt)
        ' OUTPUT ********************************************************************************************************************
        p_szMsgText = m_command.Parameters.Add(MsgText, SqlDbType.VarChar, 1000)
        ' A variable-length output parameter needs a size, and 1000 caps the message text that is
        ' read back.
        p_szMsgText.Direction = ParameterDirection.Output
    End Sub
    Public Sub New(connection As SqlClient.SqlConnection, transaction As SqlClient.SqlTransaction)
        ' The base constructor runs first so that m_command exists before its Transaction is set.
        ' SqlClient refuses to run a command on a connection with a pending local transaction
        ' unless the command carries that transaction.
        MyClass.New(connection)
        m_transaction = transaction
        m_command.Transaction = m_transaction
    End Sub
    Protected Overrides Sub Finalize()
        ' When the finalizer runs, it passes False, which here only marks the object as disposed.
        Dispose(False)
        MyBase.Finalize()
    End Sub
    ' PUBLIC METHODS ****************************************************************************************************************
    Public Function Insert(token As String, lOCID As Integer, Range As String, lUsersID As Integer, szName As String, bytMode As Integer) As Boolean
        Dim msg As String = Nothing
        Dim result As Boolean = m_data.ExecuteNonQuery(sprocName, token, p_lOCID, lOCID, p_Range, Range, p_lUsersID, lUsersID, p_szName, szName, p_bytMode, bytMode, p_szMsgText, msg)


        ' Trace: if the helper returns True and msg has text, the result is False. If it returns
        ' True and msg is Nothing or empty, the result stays True. A False result stays False.
        If result = True Then
            If Not (String.IsNullOrEmpty(msg)) Then
                result = False
            End If
        End If

        Return result
    End Function
    'PROCEDURES ********************************************************************************************************************

    Public Function Update(lOCID As Integer, Range As String, lUsersID As Integer, szName As String, bytMode As Integer) As Boolean
        Dim result As Boolean = False
        Dim msg As String = Nothing
        Try
            ' This block runs when at least one of m_connection and m_transaction is set. After
            ' the parameterless constructor both are Nothing, so Update returns False without
            ' touching the p_ fields, which are also Nothing then.
            If Not ((m_connection Is Nothing) And (m_transaction Is Nothing)) Then

                p_lOCID.Value = lOCID
                p_Range.Value = Range
                p_lUsersID.Value = lUsersID
                p_szName.Value = szName

                p_bytMode.Value = bytMode
                ' The output value is cleared before each run because the same command and
                ' parameters are reused between calls.
                p_szMsgText.Value = ""

                m_command.ExecuteNonQuery()

                ' A non-empty output message carries the procedure's error, so it turns a
                ' completed execution into False.
                msg = Convert.ToString(p_szMsgText.Value)
                ' Convert.ToString turns a DBNull output into an empty string. A NULL @szMsgText
                ' therefore gives True, while any text gives False.
                result = String.IsNullOrEmpty(msg)
            End If
        Catch ex As Exception
            ' Any exception from the execution, such as a server error raised by the procedure or
            ' a closed connection, makes Update return False.
            result = False
            msg = "CCMAIN.dbo.lCCAppInsUpd: " & ex.Message.ToString
        End Try

        Return result
    End Function

#Region "IDisposable Members"

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' After an explicit Dispose, the finalizer has nothing further to do, so it is suppressed.
        GC.SuppressFinalize(Me)
    End Sub

    Private Overloads Sub Dispose(disposing As Boolean)
        ' Check to see if Dispose has already been called. 
        If Not (Me.disposed) Then
            ' If disposing equals true, dispose all managed 
            ' and unmanaged resources. 
            If disposing Then
                ' Dispose managed resources.
                p_lOCID = Nothing
                p_Range = Nothing
                p_lUsersID = Nothing
                p_szName = Nothing

                p_bytMode = Nothing
                p_szMsgText = Nothing
                ' Only references are dropped here. m_command, m_connection and m_transaction are
                ' not closed or disposed, so the connection and transaction remain with whoever
                ' supplied them.
                m_data = Nothing

            End If
            ' Note disposing has been done.
            disposed = True
        End If
    End Sub
#End Region
End Class

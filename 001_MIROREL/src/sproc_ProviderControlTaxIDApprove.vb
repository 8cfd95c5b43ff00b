' Runs the ProviderControlTaxIDApprove stored procedure with @lOCID, @Range, @lUsersID and
' @bytMode as inputs and @szMsgText as output. Insert passes these values and a token to a
' Common.DataFunctions helper, which only the parameterless constructor creates. Update runs a
' SqlCommand whose parameters the connection constructors create once, assigning new values on
' each call. Either way, success needs a completed execution and no message text left by the
' procedure.
Imports System.Configuration
Imports System.Data.SqlDbType

Public Class sproc_ProviderControlTaxIDApprove
    Implements IDisposable
    Private disposed As Boolean = False
    ' CONSTANTS *********************************************************************************************************************
    Public Const sprocName = "ProviderControlTaxIDApprove"
    ' INPUT NAMES *******************************************************************************************************************
    Public Const OCID = "@lOCID"
    Public Const Range = "@Range"
    Public Const UsersID = "@lUsersID"
    Public Const Mode = "@bytMode"

    ' OUTPUT NAMES ******************************************************************************************************************
    Public Const MsgText = "@szMsgText"
    ' INSTANCE VARIABLES ************************************************************************************************************
    Private m_data As Common.DataFunctions
    Private m_connection As SqlClient.SqlConnection
    Private m_command As SqlClient.SqlCommand
    Private m_transaction As SqlClient.SqlTransaction
    ' SPROC PARAMETERS **************************************************************************************************************
    Private p_lOCID As SqlClient.SqlParameter
    Private p_Range As SqlClient.SqlParameter
    Private p_lUsersID As SqlClient.SqlParameter

    Private p_bytMode As SqlClient.SqlParameter

    Private p_szMsgText As SqlClient.SqlParameter
    ' PROPERTIES ********************************************************************************************************************
    ' CONSTRUCTOR *******************************************************************************************************************
    Public Sub New()
        MyBase.New()
        ' A missing CONNECTION_STRING entry makes the indexer return Nothing, so reading
        ' ConnectionString throws here.
        m_data = New Common.DataFunctions(ConfigurationManager.ConnectionStrings("CONNECTION_STRING").ConnectionString)
    End Sub
    Public Sub New(connection As SqlClient.SqlConnection)
        MyBase.New()
        m_connection = connection
        ' The command is bound to the caller's connection, and its parameter objects are kept in
        ' the p_ fields for reuse.
        m_command = New SqlClient.SqlCommand(sprocName, m_connection)
        m_command.CommandType = CommandType.StoredProcedure
        ' INPUT *********************************************************************************************************************
        p_lOCID = m_command.Parameters.Add(OCID, SqlDbType.Int)
        p_Range = m_command.Parameters.Add(Range, SqlDbType.VarChar, 50)
        p_lUsersID = m_command.Parameters.Add(UsersID, SqlDbType.Int)


        p_bytMode = m_command.Parameters.Add(Mode, SqlDbType.TinyInt)
        ' OUTPUT ********************************************************************************************************************
        p_szMsgText = m_command.Parameters.Add(MsgText, SqlDbType.VarChar, 1000)
        ' The size of 1000 is required for a variable-length output and bounds the message
        ' returned.
        p_szMsgText.Direction = ParameterDirection.Output
    End Sub
    Public Sub New(connection As SqlClient.SqlConnection, transaction As SqlClient.SqlTransaction)
        ' The command must exist before its Transaction is assigned. A command on a connection
        ' with an open local transaction must carry that transaction before it can execute.
        MyClass.New(connection)
        m_transaction = transaction
        m_command.Transaction = m_transaction
    End Sub
    Protected Overrides Sub Finalize()
        Dispose(False)
        MyBase.Finalize()
    End Sub
    ' PUBLIC METHODS ****************************************************************************************************************
    Public Function Insert(token As String, lOCID As Integer, Range As String, lUsersID As Integer, bytMode As Integer) As Boolean
        Dim msg As String = Nothing
        ' The token and each parameter/value pair are handed to the helper. The helper's Boolean
        ' becomes the starting result, and msg is checked afterwards.
        Dim result As Boolean = m_data.ExecuteNonQuery(sprocName, token, p_lOCID, lOCID, p_Range, Range, p_lUsersID, lUsersID, p_bytMode, bytMode, p_szMsgText, msg)


        ' If the helper reports True but msg holds text, the result is False. A True result with
        ' Nothing or an empty msg stays True.
        If result = True Then
            If Not (String.IsNullOrEmpty(msg)) Then
                result = False
            End If
        End If

        Return result
    End Function
    'PROCEDURES ********************************************************************************************************************

    Public Function Update(lOCID As Integer, Range As String, lUsersID As Integer, bytMode As Integer) As Boolean
        Dim result As Boolean = False
        Dim msg As String = Nothing
        Try
            ' This block runs if either the connection or the transaction is set. After the
            ' parameterless constructor neither is set, and the method returns False.
            If Not ((m_connection Is Nothing) And (m_transaction Is Nothing)) Then

                p_lOCID.Value = lOCID
                p_Range.Value = Range
                p_lUsersID.Value = lUsersID

                p_bytMode.Value = bytMode
                ' The output is reset because the parameter objects persist from one call to the
                ' next.
                p_szMsgText.Value = ""

                m_command.ExecuteNonQuery()

                ' Success requires a completed execution and an empty or Nothing message afterwards.
                msg = Convert.ToString(p_szMsgText.Value)
                ' A DBNull output converts to an empty string, so a NULL message still counts as
                ' success.
                result = String.IsNullOrEmpty(msg)
            End If
        Catch ex As Exception
            ' Exceptions raised while executing, including procedure errors surfaced by SqlClient,
            ' yield False instead of propagating.
            result = False
            msg = "CCMAIN.dbo.lCCAppInsUpd: " & ex.Message.ToString
        End Try

        Return result
    End Function

#Region "IDisposable Members"

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Once Dispose has run explicitly, the finalizer is suppressed.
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

                p_bytMode = Nothing
                p_szMsgText = Nothing
                ' Only field references are cleared. The command, connection and transaction are
                ' left open for their owner.
                m_data = Nothing

            End If
            ' Note disposing has been done.
            disposed = True
        End If
    End Sub
#End Region
End Class

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Activation
Imports Common
Imports System.Web
Imports System.Drawing
Imports System.Data.Linq
Imports System.Data.Linq.SqlClient
Imports System.Data.SqlClient
Imports System.Collections.ObjectModel
Imports HelperLibrary
Imports MIROREL.TwilioAPI
Imports Twilio

''' <summary>
''' Stores exceptions reported by mobile clients in an exception table and reads back the exceptions
''' stored under a given login ID, using LINQ to SQL data contexts built from the connection string
''' given to the constructor. Each public function hands its request to a private worker. If the
''' worker throws, the caller gets status 999 with the exception text, and an error event log entry
''' is written. On success the status is 1. Logging first looks up the reporting user by login ID,
''' and that user's location and login IDs fill the new row.
''' </summary>
Public Class Logic_MobileCenter_ErrorLogging

    ''' <summary>
    ''' Set once by the constructor; every data context in the class is opened with this string.
    ''' </summary>
    Protected mstrConnectionString As String

    ''' <summary>
    ''' Both context fields are replaced with new instances on every fn_AddErrorToLog call, so all
    ''' calls on one object share them; the read path uses a local context instead.
    ''' </summary>
    Dim Users_DC As Users_DCDataContext
    Dim RCExceptions_DC As RCExceptions_DCDataContext

#Region "Constructor..."
    Public Sub New(ByVal pstrConnectionString As String)
        mstrConnectionString = pstrConnectionString
    End Sub
#End Region
    Public Class Request_MobileCenter_LogError
        <DataMember> Public Property LoginID As String
        <DataMember> Public Property Password As String
        <DataMember> Public Property ExceptionName As String
        <DataMember> Public Property StackTrace As String
        <DataMember> Public Property isHandledException As Boolean
        <DataMember> Public Property PlatformID As Integer
        <DataMember> Public Property Device As String
        <DataMember> Public Property ClientVersion As String
        <DataMember> Public Property OperatingSystem As String
    End Class
    Public Class Result_LogRCException
        <DataMember> Public Property StatusCode As Integer
        <DataMember> Public Property StatusMessage As String
        <DataMember> Public Property DataType As Logic_MobileCenter_ErrorLogging.ExceptionDataType
    End Class
    Public Class Request_MobileCenter_LogData
        <DataMember> Public Property AuthenticationToken As String

        <DataMember> Public Property ExceptionDataType As Logic_MobileCenter_ErrorLogging.ExceptionDataType
        <DataMember> Public Property UsersLoginID As String

    End Class
    Public Class Result_MobileCenter_LogData
        <DataMember> Public Property StatusCode As Integer
        <DataMember> Public Property StatusMessage As String
        ''' <summary>
        ''' Left Nothing when the user has no exceptions, so callers must check for Nothing before
        ''' using it.
        ''' </summary>
        <DataMember> Public Property ExceptionsUserOverview As ObservableCollection(Of viewRCExceptionsUser_All)

    End Class
    Public Function fn_LogError(ByVal pobjRequest_MobileCenter_LogError As Logic_MobileCenter_ErrorLogging.Request_MobileCenter_LogError) As Logic_MobileCenter_ErrorLogging.Result_LogRCException
        'Create our Result Object
        Dim objResult_MobileCenter_LogError As New Logic_MobileCenter_ErrorLogging.Result_LogRCException

        Try
            ' On success the worker's object replaces the one created above; on failure the
            ' pre-created object keeps its defaults apart from the two status fields set below.
            objResult_MobileCenter_LogError = fn_AddErrorToLog(pobjRequest_MobileCenter_LogError)
        Catch ex As Exception
            objResult_MobileCenter_LogError.StatusCode = 999
            objResult_MobileCenter_LogError.StatusMessage = ex.ToString
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, Reflection.MethodBase.GetCurrentMethod().Name, "Logic_MobileCenter_ErrorLogging", ex.StackTrace.ToString(), ex.Message.ToString(), EventLogEntryType.Error)
        End Try

        Return objResult_MobileCenter_LogError
    End Function
    Public Function fn_GetExceptionLogData(ByVal pobjRequest_LogData As Logic_MobileCenter_ErrorLogging.Request_MobileCenter_LogData) As Logic_MobileCenter_ErrorLogging.Result_MobileCenter_LogData
        'Create our Result Object
        Dim objResult_MobileCenter_LogData As New Logic_MobileCenter_ErrorLogging.Result_MobileCenter_LogData

        Try
            'Get one of threee Datatype
            objResult_MobileCenter_LogData = fn_GetExceptionData(pobjRequest_LogData)

        Catch ex As Exception
            ' Same failure contract as fn_LogError: status 999 and the full exception text, and
            ' ExceptionsUserOverview stays Nothing.
            objResult_MobileCenter_LogData.StatusCode = 999
            objResult_MobileCenter_LogData.StatusMessage = ex.ToString
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, Reflection.MethodBase.GetCurrentMethod().Name, "Logic_MobileCenter_ErrorLogging", ex.StackTrace.ToString(), ex.Message.ToString(), EventLogEntryType.Error)
        End Try

        Return objResult_MobileCenter_LogData
    End Function
    Private Function fn_AddErrorToLog(ByVal pobjRequest_MobileCenter_LogError As Logic_MobileCenter_ErrorLogging.Request_MobileCenter_LogError) As Logic_MobileCenter_ErrorLogging.Result_LogRCException
        'Create our Result Object
        Dim objResult_LogRCException As New Logic_MobileCenter_ErrorLogging.Result_LogRCException

        'setup our DataContext
        Users_DC = New Users_DCDataContext(mstrConnectionString)
        RCExceptions_DC = New RCExceptions_DCDataContext(mstrConnectionString)

        '1) Get the UserID with locations
        Dim colUsers = From User In Users_DC.tblUsers_Alls
                       Where User.szLoginID = pobjRequest_MobileCenter_LogError.LoginID
                       Select User
        ' This new instance is overwritten in both branches below, so objUser ends up either the
        ' single matched user or Nothing.
        Dim objUser As New tblUsers_All
        ' Count runs one query and FirstOrDefault runs a second. Only an exact single match is
        ' used; zero matches or a duplicated login ID both count as an unknown user.
        If colUsers.Count = 1 Then
            objUser = colUsers.FirstOrDefault
        Else
            objUser = Nothing
        End If

        '2)Add error to log
        Dim objRCException As New tblRCException_All

        With objRCException
            ' The key is a fresh GUID string, so repeated reports of the same exception each add a
            ' new row.
            .sRCExceptionID = Guid.NewGuid.ToString
            ' The Boolean flag is stored as a byte, 1 for handled and 0 for unhandled.
            .bytHandledException = (If(pobjRequest_MobileCenter_LogError.isHandledException, 1, 0))


            ' Now is read three times, so the three timestamps can differ by a few ticks.
            .dtInsertDate = Now.ToUniversalTime()
            .dtLastSyncDate = Now.ToUniversalTime()
            .dtLastUpdateDate = Now.ToUniversalTime()


            If objUser IsNot Nothing Then
                .lOCID = objUser.lOCID
                .lOLID = objUser.lOLID
                .szInsertID = objUser.szLoginID
                .szLastUpdateID = objUser.szLoginID
            Else
                ' For an unknown user both location IDs are 0, and the insert and update login IDs
                ' stay unset. Such rows never match the login ID filter in fn_GetExceptionData.
                .lOCID = 0
                .lOLID = 0
            End If


            .lPlatformID = pobjRequest_MobileCenter_LogError.PlatformID
            .szClientVersion = pobjRequest_MobileCenter_LogError.ClientVersion
            .szDevice = pobjRequest_MobileCenter_LogError.Device
            .szExceptionName = pobjRequest_MobileCenter_LogError.ExceptionName
            .szOperatingSystem = pobjRequest_MobileCenter_LogError.OperatingSystem
            .szStackTrace = pobjRequest_MobileCenter_LogError.StackTrace


            ' New rows start with concurrency ID 1.
            .iConcurrencyID = 1
        End With


        'add non query
        RCExceptions_DC.tblRCException_Alls.InsertOnSubmit(objRCException)
        'rock it
        RCExceptions_DC.SubmitChanges()

        ' Only reached after SubmitChanges returns; a database failure throws instead and surfaces
        ' through fn_LogError as status 999.
        objResult_LogRCException.StatusCode = 1
        objResult_LogRCException.StatusMessage = "Error Logged"

        Return objResult_LogRCException
    End Function

    Private Function fn_GetExceptionData(ByVal pobjRequest_LogData As Logic_MobileCenter_ErrorLogging.Request_MobileCenter_LogData) As Logic_MobileCenter_ErrorLogging.Result_MobileCenter_LogData
        'Create our Result Object
        Dim objResult_MobileCenter_LogData As New Logic_MobileCenter_ErrorLogging.Result_MobileCenter_LogData


        'setup our DataContext
        Dim vwExceptions_DC As New viewRCExceptionsUserDataContext(mstrConnectionString)
        'Get the Exceptions
        Dim ColvwExceptionsUser_All = From viewUserExceptions In vwExceptions_DC.viewRCExceptionsUser_Alls
                                            Where viewUserExceptions.szInsertID = pobjRequest_LogData.UsersLoginID
                                            Select viewUserExceptions

        ' Count sends one query, and building the collection below enumerates the query again, so
        ' there are two database round trips.
        If ColvwExceptionsUser_All.Count = 0 Then
            objResult_MobileCenter_LogData.StatusCode = 1
            objResult_MobileCenter_LogData.StatusMessage = "No exceptions found for user"
            Return objResult_MobileCenter_LogData
        Else
            objResult_MobileCenter_LogData.ExceptionsUserOverview = New ObservableCollection(Of viewRCExceptionsUser_All)(ColvwExceptionsUser_All)
            ' Both branches return status 1, so callers tell an empty result from a filled one by
            ' the message or by a Nothing collection.
            objResult_MobileCenter_LogData.StatusCode = 1
            objResult_MobileCenter_LogData.StatusMessage = "Success"
            Return objResult_MobileCenter_LogData
        End If

    End Function

#Region "Enums"
    Public Enum ExceptionDataType As Integer
        ''' <summary>
        ''' The only member; a request's ExceptionDataType is not read anywhere in the class.
        ''' </summary>
        ExceptionsForUser = 1
    End Enum
#End Region

End Class

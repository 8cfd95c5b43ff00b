''' <summary>
''' Writes error entries to the Application event log under the source MIROREL; on Mono that is
''' its own store (MONO_EVENTLOG_TYPE=local:folder). A Module, so callers that import only
''' HelperLibrary reach CreateErrorLogEntry unqualified. A write that fails is dropped: logging
''' never throws into its caller.
''' </summary>
Public Module Helper_EventLogger
    Private Const SOURCE As String = "MIROREL"

    Public Sub CreateErrorLogEntry(ByVal pstrClassName As String, ByVal pstrMethodName As String, ByVal pstrTitle As String, ByVal pstrStackTrace As String, ByVal pstrMessage As String, ByVal pType As EventLogEntryType)
        Try
            If Not EventLog.SourceExists(SOURCE) Then EventLog.CreateEventSource(SOURCE, "Application")
            EventLog.WriteEntry(SOURCE, pstrTitle & vbCrLf & pstrClassName & "." & pstrMethodName & vbCrLf & pstrMessage & vbCrLf & pstrStackTrace, pType)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub CreateErrorLogEntry(ByVal pintCompanyID As Integer, ByVal pstrLoginID As String, ByVal pintModuleID As Integer, ByVal pstrTitle As String, ByVal pstrClassName As String, ByVal pstrMethodName As String, ByVal pstrDetail As String, ByVal pex As Exception, ByVal pType As EventLogEntryType)
        CreateErrorLogEntry(pstrClassName, pstrMethodName, pstrTitle, pex.StackTrace,
                            "Company " & pintCompanyID & ", login " & pstrLoginID & ", module " & pintModuleID & ": " & pstrDetail & vbCrLf & pex.Message, pType)
    End Sub
End Module

Imports System.ServiceModel
''' <summary>
''' Cannot be created directly; every subclass is IDisposable.
''' </summary>
Public MustInherit Class BaseClient
    Implements IDisposable


    ''' <summary>
    ''' Defaults to Nothing until a caller assigns a worker.
    ''' </summary>
    Public Property CallingChannel As ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Drops the reference to the worker. The worker belongs to the caller that assigned it, so it
    ''' is not disposed here.
    ''' </summary>
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        CallingChannel = Nothing
        GC.SuppressFinalize(Me)
    End Sub

End Class

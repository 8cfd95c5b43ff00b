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

End Class

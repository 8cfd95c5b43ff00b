Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads and writes dbo.tblValidPasswordOptions, through the existing tblValidPasswordOption_All1.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class ValidPasswordOption_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' One AttributeMappingSource is shared by every instance of this context, so the Table and
    ''' Column attributes on the mapped classes are turned into a model once, not each time a
    ''' context is made.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New(ByVal connection As String)
        ' The string goes straight to DataContext, which opens and closes its own connection
        ' around each query or submit.
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property tblValidPasswordOption_All1s() As Table(Of tblValidPasswordOption_All1)
        Get
            ' Each call asks the context for its table of this type; no query runs until the
            ' result is enumerated.
            Return Me.GetTable(Of tblValidPasswordOption_All1)
        End Get
    End Property
End Class

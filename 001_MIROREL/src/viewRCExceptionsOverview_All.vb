''' <summary>
''' Maps each row of the dbo.viewRCExceptionsOverview database view to an object through LINQ to SQL
''' attributes. Every property reads and writes a private backing field that its Column attribute
''' names as Storage, so materialized values go straight into those fields. Setters store a value
''' only when it differs from the current one and raise no change notifications.
''' </summary>
<System.Data.Linq.Mapping.Table(Name:="dbo.viewRCExceptionsOverview")>
Public Class viewRCExceptionsOverview_All
    Private _Instances As System.Nullable(Of Integer)

    Private _szExceptionName As String

    Private _szStackTrace As String

    Private _szPlatformName As String

    Private _szClientVersion As String

    Private _LastOccurance As System.Nullable(Of Date)

    ''' <summary>
    ''' LINQ to SQL calls this parameterless constructor when it materializes rows from the view.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The Int column has no NOT NULL, so a row may leave Instances without a value.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_Instances", DbType:="Int")> _
    Public Property Instances() As System.Nullable(Of Integer)
        Get
            Return Me._Instances
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Nullable.Equals treats two empty values as equal, so setting Nothing over Nothing
            ' skips the assignment, while Nothing versus 5 differs and stores it.
            If (Me._Instances.Equals(value) = False) Then
                Me._Instances = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull False matches the NOT NULL column type, so values read from the view should not be
    ''' Nothing.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_szExceptionName", DbType:="VarChar(100) NOT NULL", CanBeNull:=False)> _
    Public Property szExceptionName() As String
        Get
            Return Me._szExceptionName
        End Get
        Set(value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally and
            ' case-sensitively, so "Err" replaces "err".
            If (String.Equals(Me._szExceptionName, value) = False) Then
                Me._szExceptionName = value
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.Column(Storage:="_szStackTrace", DbType:="VarChar(2048) NOT NULL", CanBeNull:=False)> _
    Public Property szStackTrace() As String
        Get
            Return Me._szStackTrace
        End Get
        Set(value As String)
            If (String.Equals(Me._szStackTrace, value) = False) Then
                Me._szStackTrace = value
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.Column(Storage:="_szPlatformName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szPlatformName() As String
        Get
            Return Me._szPlatformName
        End Get
        Set(value As String)
            If (String.Equals(Me._szPlatformName, value) = False) Then
                Me._szPlatformName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This VarChar(30) column is nullable, unlike the three string columns above.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_szClientVersion", DbType:="VarChar(30)")> _
    Public Property szClientVersion() As String
        Get
            Return Me._szClientVersion
        End Get
        Set(value As String)
            If (String.Equals(Me._szClientVersion, value) = False) Then
                Me._szClientVersion = value
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.Column(Storage:="_LastOccurance", DbType:="DateTime")> _
    Public Property LastOccurance() As System.Nullable(Of Date)
        Get
            Return Me._LastOccurance
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._LastOccurance.Equals(value) = False) Then
                Me._LastOccurance = value
            End If
        End Set
    End Property

End Class

Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads dbo.viewPlatePurchaseValidAssignmentType.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class ViewPlatePurchaseValidAssignmentType_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' Shared by all instances, so the attribute model is built once.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property viewPlatePurchaseValidAssignmentType_Alls() As Table(Of viewPlatePurchaseValidAssignmentType_All)
        Get
            ' These rows have no primary key mapped, so this context can query the view but cannot
            ' submit inserts, updates or deletes through it.
            Return Me.GetTable(Of viewPlatePurchaseValidAssignmentType_All)
        End Get
    End Property
End Class

''' <summary>
''' The assignment types a plate purchase can be enabled for.
''' </summary>
<Table(Name:="dbo.viewPlatePurchaseValidAssignmentType")>
Public Class viewPlatePurchaseValidAssignmentType_All
    ''' <summary>
    ''' This is a plain Integer because the column is NOT NULL, so every row has a type ID.
    ''' </summary>
    Private _lAssignmentTypeID As Integer

    ''' <summary>
    ''' Names are VarChar(50) and may be Nothing, since the column allows NULL. The setter does not
    ''' check the length.
    ''' </summary>
    Private _szAssignmentTypeName As String

    <Column(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL")>
    Public Property lAssignmentTypeID() As Integer
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set(value As Integer)
            ' The field is written only when the value differs, so setting 7 over 7 leaves it
            ' alone. The class raises no change events, so nothing else is told of a set.
            If ((Me._lAssignmentTypeID = value) = False) Then
                Me._lAssignmentTypeID = value
            End If
        End Set
    End Property

    <Column(Storage:="_szAssignmentTypeName", DbType:="VarChar(50)")>
    Public Property szAssignmentTypeName() As String
        Get
            Return Me._szAssignmentTypeName
        End Get
        Set(value As String)
            ' String.Equals on two strings is an ordinal, case-sensitive compare that accepts
            ' Nothing on either side. For example, "Tow" and "tow" differ, while Nothing and
            ' Nothing are equal.
            If (String.Equals(Me._szAssignmentTypeName, value) = False) Then
                Me._szAssignmentTypeName = value
            End If
        End Set
    End Property
End Class

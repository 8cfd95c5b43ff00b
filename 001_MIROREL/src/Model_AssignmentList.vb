' Carries one row of an assignment listing as a serialisable data contract: two integer keys and
' text fields for the identifier, type, status, insert date, debtor name, city and zip, client and
' asset. Each property reads and writes its private field directly, with no checks, so whatever a
' caller or deserializer supplies is stored as it is. The class carries DataContract, so only
' members marked DataMember are serialized, and all eleven public properties are marked.
Imports System.Runtime.Serialization

<DataContract()> _
Public Class Model_AssignmentList

    ''' <summary>
    ''' Integer key held apart from the text AssignmentID below; it reads 0 until set, and 0 cannot
    ''' be told apart from a real key of 0.
    ''' </summary>
    Private mintAssignmentIdentity As Integer
    <DataMember()> _
    Public Property AssignmentIdentity() As Integer
        Get
            Return mintAssignmentIdentity
        End Get
        Set(ByVal value As Integer)
            mintAssignmentIdentity = value
        End Set
    End Property

    Private mstrAssignmentID As String
    <DataMember()> _
    Public Property AssignmentID() As String
        Get
            Return mstrAssignmentID
        End Get
        Set(ByVal value As String)
            mstrAssignmentID = value
        End Set
    End Property

    Private mintAssignmentTypeID As Integer
    <DataMember()> _
    Public Property AssignmentTypeID() As Integer
        Get
            Return mintAssignmentTypeID
        End Get
        Set(ByVal value As Integer)
            mintAssignmentTypeID = value
        End Set
    End Property

    Private mstrAssignmentType As String
    <DataMember()> _
    Public Property AssignmentType() As String
        Get
            Return mstrAssignmentType
        End Get
        Set(ByVal value As String)
            mstrAssignmentType = value
        End Set
    End Property

    ''' <summary>
    ''' The insert date is held as text, so its format is whatever the sender used, and comparing
    ''' two values orders them by characters, not by time.
    ''' </summary>
    Private mstrInsertDate As String
    <DataMember()> _
    Public Property InsertDate() As String
        Get
            Return mstrInsertDate
        End Get
        Set(ByVal value As String)
            mstrInsertDate = value
        End Set
    End Property

    Private mstrDebtor As String
    <DataMember()> _
    Public Property Debtor() As String
        Get
            Return mstrDebtor
        End Get
        Set(ByVal value As String)
            mstrDebtor = value
        End Set
    End Property

    Private mstrDebtorCity As String
    <DataMember()> _
    Public Property DebtorCity() As String
        Get
            Return mstrDebtorCity
        End Get
        Set(ByVal value As String)
            mstrDebtorCity = value
        End Set
    End Property

    ''' <summary>
    ''' The zip is text, so leading zeros and any letters are kept as sent; an Integer would drop
    ''' the zeros.
    ''' </summary>
    Private mstrDebtorZip As String
    <DataMember()> _
    Public Property DebtorZip() As String
        Get
            Return mstrDebtorZip
        End Get
        Set(ByVal value As String)
            mstrDebtorZip = value
        End Set
    End Property

    Private mstrClient As String
    <DataMember()> _
    Public Property Client() As String
        Get
            Return mstrClient
        End Get
        Set(ByVal value As String)
            mstrClient = value
        End Set
    End Property

    Private mstrAsset As String
    <DataMember()> _
    Public Property Asset() As String
        Get
            Return mstrAsset
        End Get
        Set(ByVal value As String)
            mstrAsset = value
        End Set
    End Property

    Private mstrAssignmentStatus As String
    <DataMember()> _
    Public Property AssignmentStatus() As String
        Get
            Return mstrAssignmentStatus
        End Get
        Set(ByVal value As String)
            mstrAssignmentStatus = value
        End Set
    End Property

End Class

' Holds one company–vendor record as a data contract that DataContractSerializer can serialize,
' for example across a WCF service boundary. Each property reads and writes its own private field
' without validation or side effects, so strings accept Nothing and unset numbers stay 0.
Imports System.Runtime.Serialization

''' <summary>
''' With DataContract, only members marked DataMember are serialized; the private fields travel only
''' through their properties, and all ten properties are marked.
''' </summary>
<DataContract()>
Public Class Model_CompanyVendorList
    Private mstrOutsourceDoNotUseListID As String
    Private mintRelatedOutsourceUsersID As Integer
    Private intCompanyID As Integer
    Private mstrCompanyName As String
    Private mstrLocationName As String
    Private mstrVendor As String
    Private mstrLastUpdateID As String
    ''' <summary>
    ''' The update date is kept as a String, so no parsing or date validation happens here; callers
    ''' choose the format.
    ''' </summary>
    Private mdtLastUpdateDate As String
    Private mstrNote As String
    ''' <summary>
    ''' Disabled is a 16-bit integer flag, not a Boolean, so any Int16 value passes through
    ''' unchanged.
    ''' </summary>
    Private msrtDisabled As Int16

    <DataMember()>
    Public Property OutsourceDoNotUseListID As String
        Get
            Return mstrOutsourceDoNotUseListID
        End Get
        Set(value As String)
            mstrOutsourceDoNotUseListID = value
        End Set
    End Property

    <DataMember()>
    Public Property RelatedOutsourceUsersID As Integer
        Get
            Return mintRelatedOutsourceUsersID
        End Get
        Set(value As Integer)
            mintRelatedOutsourceUsersID = value
        End Set
    End Property

    ''' <summary>
    ''' The serialized member name comes from the property name, CompanyID, not from the backing
    ''' field's name.
    ''' </summary>
    <DataMember()>
    Public Property CompanyID As Integer
        Get
            Return intCompanyID
        End Get
        Set(value As Integer)
            intCompanyID = value
        End Set
    End Property

    <DataMember()>
    Public Property CompanyName As String
        Get
            Return mstrCompanyName
        End Get
        Set(value As String)
            mstrCompanyName = value
        End Set
    End Property

    <DataMember()>
    Public Property LocationName As String
        Get
            Return mstrLocationName
        End Get
        Set(value As String)
            mstrLocationName = value
        End Set
    End Property

    <DataMember()>
    Public Property Vendor As String
        Get
            Return mstrVendor
        End Get
        Set(value As String)
            mstrVendor = value
        End Set
    End Property

    <DataMember()>
    Public Property LastUpdateID As String
        Get
            Return mstrLastUpdateID
        End Get
        Set(value As String)
            mstrLastUpdateID = value
        End Set
    End Property

    <DataMember()>
    Public Property LastUpdateDate As String
        Get
            Return mdtLastUpdateDate
        End Get
        Set(value As String)
            mdtLastUpdateDate = value
        End Set
    End Property

    <DataMember()>
    Public Property Note As String
        Get
            Return mstrNote
        End Get
        Set(value As String)
            mstrNote = value
        End Set
    End Property

    ''' <summary>
    ''' A serialized record that omits Disabled deserializes with 0, the Int16 default.
    ''' </summary>
    <DataMember()>
    Public Property Disabled As Int16
        Get
            Return msrtDisabled
        End Get
        Set(value As Int16)
            msrtDisabled = value
        End Set
    End Property
End Class

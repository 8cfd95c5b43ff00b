' Carries one police agency for display. fn_Load in Logic_Police fills these properties from the
' police view and adds a distance computed from the request zip. It also uses an otherwise empty
' instance as a "Select a Police Agency" prompt. Every property is a plain get/set over a private
' field with no checks, so values arrive exactly as the view returns them.
Imports System.Runtime.Serialization
Public Class Model_Police
#Region "Variables"
    ''' <summary>
    ''' The backing fields keep their types' default values until set, so the prompt item has
    ''' Nothing strings and zero numbers apart from its display text.
    ''' </summary>
    Private strDisplay As String
    ''' <summary>
    ''' Holds the Decimal distance that fn_Load uses to order and cut off the list.
    ''' </summary>
    Private strDistance As Decimal
    Private intPoliceID As Integer
    Private strRecordID As String
    Private strDepartmentType As String
    Private strFirstName As String
    Private strLastName As String
    Private strTitle As String
    Private strDepartmentName As String
    Private strAddress1 As String
    Private strAddress2 As String
    Private strCity As String
    Private strStateCode As String
    Private strZip As String
    Private strPhoneNumber As String
    Private strFaxNumber As String
    Private strCounty As String
    Private intStateID As Integer
    Private intDepartmentTypeID As Integer
    ''' <summary>
    ''' fn_Load never sets DMVInfo, so it stays Nothing in every agency that fn_Load returns.
    ''' </summary>
    Private strDMVInfo As String


#End Region
#Region "Properties"

    ''' <summary>
    ''' szDisplay is filled from the view's szDisplay column, or with the prompt text for the first
    ''' item when the module ID is 1.
    ''' </summary>
    <DataMember()>
    Public Property szDisplay As String
        Get
            Return strDisplay
        End Get
        Set(ByVal value As String)
            strDisplay = value
        End Set
    End Property

    ''' <summary>
    ''' Distance comes from fn_HA_ComputeDistance; fn_Load sorts on it in ascending order and keeps
    ''' only items whose value is at most the request's Take.
    ''' </summary>
    <DataMember()>
    Public Property Distance As Decimal
        Get
            Return strDistance
        End Get
        Set(ByVal value As Decimal)
            strDistance = value
        End Set
    End Property

    ''' <summary>
    ''' PoliceID is the view's numeric key, while RecordID below is a separate string identifier;
    ''' the prompt item has PoliceID 0.
    ''' </summary>
    <DataMember()>
    Public Property PoliceID As Integer
        Get
            Return intPoliceID
        End Get
        Set(ByVal value As Integer)
            intPoliceID = value
        End Set
    End Property

    <DataMember()>
    Public Property RecordID As String
        Get
            Return strRecordID
        End Get

        Set(ByVal value As String)
            strRecordID = value
        End Set
    End Property

    <DataMember()>
    Public Property DepartmentType As String
        Get
            Return strDepartmentType
        End Get
        Set(ByVal value As String)
            strDepartmentType = value
        End Set
    End Property


    <DataMember()>
    Public Property FirstName As String
        Get
            Return strFirstName
        End Get
        Set(ByVal value As String)
            strFirstName = value
        End Set
    End Property

    <DataMember()>
    Public Property LastName As String
        Get
            Return strLastName
        End Get
        Set(ByVal value As String)
            strLastName = value
        End Set
    End Property

    ''' <summary>
    ''' Title is filled from the view column szTitile.
    ''' </summary>
    <DataMember()>
    Public Property Title As String
        Get
            Return strTitle
        End Get
        Set(ByVal value As String)
            strTitle = value
        End Set
    End Property

    <DataMember()>
    Public Property DepartmentName As String
        Get
            Return strDepartmentName
        End Get
        Set(ByVal value As String)
            strDepartmentName = value
        End Set
    End Property

    <DataMember()>
    Public Property Address1 As String
        Get
            Return strAddress1
        End Get
        Set(ByVal value As String)
            strAddress1 = value
        End Set
    End Property
    <DataMember()>
    Public Property Address2 As String
        Get
            Return strAddress2
        End Get
        Set(ByVal value As String)
            strAddress2 = value
        End Set
    End Property
    <DataMember()>
    Public Property City As String
        Get
            Return strCity
        End Get
        Set(ByVal value As String)
            strCity = value
        End Set
    End Property
    ''' <summary>
    ''' StateCode holds the numeric state ID converted to text, so state ID 12 gives "12", not a
    ''' letter code.
    ''' </summary>
    <DataMember()>
    Public Property StateCode As String
        Get
            Return strStateCode
        End Get
        Set(ByVal value As String)
            strStateCode = value
        End Set
    End Property
    <DataMember()>
    Public Property Zip As String
        Get
            Return strZip
        End Get
        Set(ByVal value As String)
            strZip = value
        End Set
    End Property

    <DataMember()>
    Public Property PhoneNumber As String
        Get
            Return strPhoneNumber
        End Get
        Set(ByVal value As String)
            strPhoneNumber = value
        End Set
    End Property

    <DataMember()>
    Public Property FaxNumber As String
        Get
            Return strFaxNumber
        End Get
        Set(ByVal value As String)
            strFaxNumber = value
        End Set
    End Property
    <DataMember()>
    Public Property County As String
        Get
            Return strCounty
        End Get
        Set(ByVal value As String)
            strCounty = value
        End Set
    End Property
    ''' <summary>
    ''' Every agency that fn_Load returns has the same StateID, the one looked up from the request
    ''' zip; only the prompt item has 0.
    ''' </summary>
    <DataMember()>
    Public Property StateID As Integer
        Get
            Return intStateID
        End Get
        Set(ByVal value As Integer)
            intStateID = value
        End Set
    End Property
    ''' <summary>
    ''' DepartmentTypeID and DepartmentType are copied from separate view columns, and nothing here
    ''' keeps them consistent with each other.
    ''' </summary>
    <DataMember()>
    Public Property DepartmentTypeID As Integer
        Get
            Return intDepartmentTypeID
        End Get
        Set(ByVal value As Integer)
            intDepartmentTypeID = value
        End Set
    End Property

    <DataMember()>
    Public Property DMVInfo As String
        Get
            Return strDMVInfo
        End Get
        Set(ByVal value As String)
            strDMVInfo = value
        End Set
    End Property

#End Region
#Region "Constructors"

#End Region

End Class

' Data contract returned for one saved view preference. It carries the row identity, the
' preference name, the type ID and type name, the raw serialized XML and the default flag. It also
' carries seven integer filter values, which sb_BuildViewPreferenceValues fills by reading the XML
' elements of the same names. All thirteen properties are marked as data members, so all of them
' cross the service boundary.
Imports System.Runtime.Serialization

<DataContract()>
Public Class Model_ViewPreference
    Private intDefaultViewPreferenceID As Integer
    Private intDefaultViewPreferenceTypeID As Integer
    Private strDefaultViewPreferenceTypeName As String
    Private strDefaultViewPreferenceName As String
    ''' <summary>
    ''' Holds the XML text exactly as stored. The expanded integer properties below are derived from
    ''' this text when the preference is loaded.
    ''' </summary>
    Private strDefaultViewPreferences As String
    ''' <summary>
    ''' True when this row is the user's default for its view type.
    ''' </summary>
    Private boolDefaultView As Boolean
    ''' <summary>
    ''' These filter values stay 0 when the stored XML lacks the matching element or the element is
    ''' empty. Assets-in-storage rows fill client, location, lot location and lot status, while
    ''' assignment-overview rows fill client, location, user, assignment type and assignment status.
    ''' </summary>
    Private intClientID As Integer
    Private intLocationID As Integer
    Private intCompanyLotLocationID As Integer
    Private intLotStatusID As Integer
    Private intUserID As Integer
    Private intAssignmentTypeID As Integer
    Private intAssignmentStatusID As Integer

    <DataMember()>
    Public Property DefaultViewPreferenceID() As Integer
        Get
            Return intDefaultViewPreferenceID
        End Get
        Set(value As Integer)
            intDefaultViewPreferenceID = value
        End Set
    End Property



    <DataMember()>
    Public Property DefaultViewPreferenceTypeID() As Integer
        Get
            Return intDefaultViewPreferenceTypeID
        End Get
        Set(value As Integer)
            intDefaultViewPreferenceTypeID = value
        End Set
    End Property

    <DataMember()>
    Public Property DefaultViewPreferenceTypeName() As String
        Get
            Return strDefaultViewPreferenceTypeName
        End Get
        Set(value As String)
            strDefaultViewPreferenceTypeName = value
        End Set
    End Property

    <DataMember()>
    Public Property DefaultViewPreferenceName() As String
        Get
            Return strDefaultViewPreferenceName
        End Get
        Set(value As String)
            strDefaultViewPreferenceName = value
        End Set
    End Property



    <DataMember()>
    Public Property DefaultViewPreferences() As String
        Get
            Return strDefaultViewPreferences
        End Get
        Set(value As String)
            strDefaultViewPreferences = value
        End Set
    End Property

    <DataMember()>
    Public Property DefaultView() As Boolean
        Get
            Return boolDefaultView
        End Get
        Set(value As Boolean)
            boolDefaultView = value
        End Set
    End Property

    <DataMember()>
    Public Property ClientID() As Integer
        Get
            Return intClientID
        End Get
        Set(value As Integer)
            intClientID = value
        End Set
    End Property

    <DataMember()>
    Public Property LocationID() As Integer
        Get
            Return intLocationID
        End Get
        Set(value As Integer)
            intLocationID = value
        End Set
    End Property

    <DataMember()>
    Public Property CompanyLotLocationID() As Integer
        Get
            Return intCompanyLotLocationID
        End Get
        Set(value As Integer)
            intCompanyLotLocationID = value
        End Set
    End Property

    <DataMember()>
    Public Property LotStatusID() As Integer
        Get
            Return intLotStatusID
        End Get
        Set(value As Integer)
            intLotStatusID = value
        End Set
    End Property

    <DataMember()>
    Public Property UserID() As Integer
        Get
            Return intUserID
        End Get
        Set(value As Integer)
            intUserID = value
        End Set
    End Property

    <DataMember()>
    Public Property AssignmentTypeID() As Integer
        Get
            Return intAssignmentTypeID
        End Get
        Set(value As Integer)
            intAssignmentTypeID = value
        End Set
    End Property

    <DataMember()>
    Public Property AssignmentStatusID() As Integer
        Get
            Return intAssignmentStatusID
        End Get
        Set(value As Integer)
            intAssignmentStatusID = value
        End Set
    End Property


End Class

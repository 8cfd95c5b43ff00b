Imports System
Imports HL = HelperLibrary

''' <summary>
''' Company name and postal address as separate strings. Marked DataContract, so only DataMember
''' properties are serialized, and every property here has it.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute()>
Public Class Result_CompanyAddress_Load

#Region "Class Level Variables"

    ''' <summary>
    ''' StatusCode is an Integer, so it reads 0 until set, and nothing in this class gives any code
    ''' a meaning or limits its range, negatives included.
    ''' </summary>
    Private intStatusCode As Integer
    ''' <summary>
    ''' The string fields start as Nothing, not as empty strings, until a setter runs, so readers
    ''' should test for Nothing before using them.
    ''' </summary>
    Private strStatusMessage As String
    Private strCompanyName As String
    Private strAddress As String
    Private strCity As String
    ''' <summary>
    ''' State and ZipCode are strings, so leading zeros and letters survive. Nothing here checks
    ''' their format or length.
    ''' </summary>
    Private strState As String
    Private strZipCode As String

#End Region

#Region "Class Properties"

    ''' <summary>
    ''' Each property only passes its value to and from its backing field, with no trimming or
    ''' checks, so the value set is exactly what gets serialized.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property StatusCode() As Integer
        Get
            Return intStatusCode
        End Get
        Set(ByVal value As Integer)
            intStatusCode = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property StatusMessage() As String
        Get
            Return strStatusMessage
        End Get
        Set(ByVal value As String)
            strStatusMessage = value
        End Set
    End Property

    ''' <summary>
    ''' No Name is given to any DataMember, so each serialized member takes the property name, and
    ''' renaming a property changes the serialized data.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CompanyName() As String
        Get
            Return strCompanyName
        End Get
        Set(ByVal value As String)
            strCompanyName = value
        End Set
    End Property

    ''' <summary>
    ''' Street, city, state and zip are kept as separate strings, and this class never joins them
    ''' into one address line.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Address() As String
        Get
            Return strAddress
        End Get
        Set(ByVal value As String)
            strAddress = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property City() As String
        Get
            Return strCity
        End Get
        Set(ByVal value As String)
            strCity = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property State() As String
        Get
            Return strState
        End Get
        Set(ByVal value As String)
            strState = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ZipCode() As String
        Get
            Return strZipCode
        End Get
        Set(ByVal value As String)
            strZipCode = value
        End Set
    End Property

#End Region

#Region "Class Methods"

#End Region

End Class

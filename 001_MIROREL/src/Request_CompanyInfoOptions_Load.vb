' Carries a token, a company ID and a company type ID for loading company options.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Public Class Request_CompanyInfoOptions_Load

    Private strAuthenticationToken As String
    <DataMember()>
    Public Property AuthenticationToken() As String
        Get
            Return Me.strAuthenticationToken
        End Get
        Set(ByVal value As String)
            Me.strAuthenticationToken = value
        End Set
    End Property

    Private intCompanyID As Integer
    <DataMember()>
    Public Property CompanyID() As Integer
        Get
            Return intCompanyID
        End Get
        Set(ByVal value As Integer)
            intCompanyID = value
        End Set
    End Property

    ''' <summary>
    ''' The type ID is a Short (-32768 to 32767), narrower than the Integer CompanyTypeID of
    ''' Model_RequestingUser. Moving an Integer above 32767 into it overflows.
    ''' </summary>
    Private intCompanyTypeID As Short
    <DataMember()>
    Public Property CompanyTypeID() As Short
        Get
            Return intCompanyTypeID
        End Get
        Set(ByVal value As Short)
            intCompanyTypeID = value
        End Set
    End Property

End Class

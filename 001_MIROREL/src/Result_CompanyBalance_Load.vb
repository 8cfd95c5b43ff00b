' Returns a company balance with a status code and message. Because the class is a data contract,
' only these three DataMember-marked properties are serialized.
Imports System
Imports HL = HelperLibrary

<System.Runtime.Serialization.DataContractAttribute()>
Public Class Result_CompanyBalance_Load

#Region "Class Level Variables"

    Private intStatusCode As Integer
    Private strStatusMessage As String
    ''' <summary>
    ''' The balance is text, not a number. No rounding or formatting happens here, and a consumer
    ''' doing arithmetic must parse it first, handling Nothing when the producer left it unset.
    ''' </summary>
    Private strBalance As String

#End Region

#Region "Class Properties"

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

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Balance() As String
        Get
            Return strBalance
        End Get
        Set(ByVal value As String)
            strBalance = value
        End Set
    End Property

#End Region

#Region "Class Methods"

#End Region

End Class

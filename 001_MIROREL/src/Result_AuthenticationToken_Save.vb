' Reports a save outcome as a status code and message only. The class is marked as a data
' contract, so a data-contract serializer writes only members that carry DataMemberAttribute. Both
' properties do, and any property added later needs the attribute too, or it will not be
' serialized.
Imports System
Imports HL = HelperLibrary

<System.Runtime.Serialization.DataContractAttribute()>
Public Class Result_AuthenticationToken_Save

#Region "Class Level Variables"

    Private intStatusCode As Integer
    Private strStatusMessage As String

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

#End Region

#Region "Class Methods"

#End Region

End Class

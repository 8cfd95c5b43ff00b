' Data contract carrying an address to verify. fn_HA_AddressCheck reads Address1, Address2, City,
' StateCode and ZipCode, but neither StateID nor AuthenticationToken.
Imports System.Runtime.Serialization

<DataContract()>
Public Class Request_AddressCheck
    <DataMember()>
    Public Property AuthenticationToken() As String
    <DataMember()>
    Public Property Address1() As String
    <DataMember()>
    Public Property Address2() As String
    <DataMember()>
    Public Property City() As String
    <DataMember()>
    Public Property StateID() As Integer
    <DataMember()>
    Public Property StateCode() As String
    <DataMember()>
    Public Property ZipCode() As String
End Class

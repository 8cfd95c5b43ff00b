' Data contract for the address-check outcome: StatusCode 1 with the corrected address on success,
' or 0 with a message.
Imports System.Runtime.Serialization
Imports Common.Enums_SoltaZo

<DataContract()>
Public Class Result_AddressCheck
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
    ''' <summary>
    ''' fn_HA_AddressCheck never sets Latitude, Longitude or County, so on that path they stay
    ''' Nothing.
    ''' </summary>
    <DataMember()>
    Public Property Latitude As String
    <DataMember()>
    Public Property Longitude As String
    <DataMember()>
    Public Property Address1() As String
    <DataMember()>
    Public Property Address2() As String
    <DataMember()>
    Public Property City() As String
    <DataMember()>
    Public Property StateCode() As String
    <DataMember()>
    Public Property ZipCode() As String
    <DataMember()>
    Public Property County() As String
End Class

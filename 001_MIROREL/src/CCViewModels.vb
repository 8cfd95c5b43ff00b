Imports System.Runtime.Serialization

''' <summary>
''' Each property is marked DataMember, so all four IDs are serialized; being Integer, any that is
''' not set serializes as 0.
''' </summary>
<DataContract>
Public Class Model_ViewPreferenceForAssetsInStorage

    <DataMember> Public Property ClientID As Integer
    <DataMember> Public Property LocationID As Integer
    <DataMember> Public Property CompanyLotLocationID As Integer
    <DataMember> Public Property LotStatusID As Integer

End Class


''' <summary>
''' Same pattern as above with five integer IDs, each serialized and 0 when unset.
''' </summary>
<DataContract>
Public Class Model_ViewPreferenceForAssignmentOverview

    <DataMember> Public Property ClientID As Integer
    <DataMember> Public Property LocationID As Integer
    <DataMember> Public Property UserID As Integer
    <DataMember> Public Property AssignmentTypeID As Integer
    <DataMember> Public Property AssignmentStatusID As Integer

End Class

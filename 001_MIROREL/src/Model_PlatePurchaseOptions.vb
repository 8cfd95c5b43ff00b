Imports System.Runtime.Serialization

''' <summary>
''' Serializable option pairing an assignment type's ID and name with whether it is enabled.
''' </summary>
<DataContract()> _
Public Class Model_PlatePurchaseOptions
    <DataMember()> _
    Public Property AssignmentTypeID() As Integer
    <DataMember()> _
    Public Property AssignmentTypeName() As String
    <DataMember()> _
    Public Property Enabled() As Boolean

End Class

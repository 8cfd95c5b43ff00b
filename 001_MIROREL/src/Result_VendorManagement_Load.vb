Imports System.Runtime.Serialization

''' <summary>
''' Vendor management load result: the vendor rows and the lists behind the page's filters. Marked
''' DataContract like its base Result_Status, so only DataMember properties are serialized; their
''' names are the ones the client's proxy expects.
''' </summary>
<DataContract()>
Public Class Result_VendorManagement_Load
    Inherits Result_Status
    <DataMember()>
    Public Property Col_Cities() As ObjectModel.ObservableCollection(Of Model_ListBoxItem)
    <DataMember()>
    Public Property Col_LotInspections() As ObjectModel.ObservableCollection(Of Model_ListBoxItem)
    <DataMember()>
    Public Property Col_RCM() As ObjectModel.ObservableCollection(Of Model_ListBoxItem)
    <DataMember()>
    Public Property Col_RCO() As ObjectModel.ObservableCollection(Of Model_ListBoxItem)
    <DataMember()>
    Public Property Col_ViewCCVendorManagement() As ObjectModel.ObservableCollection(Of ViewCCVendorManagement)
End Class

Imports System.Data.SqlClient
Imports System.Collections.ObjectModel

''' <summary>
''' Builds the vendor list and the filter choice lists for a vendor management load request.
''' </summary>
Public Class Logic_VendorManagement

    'Database connection propertiy
    Protected mstrConnectionString As String
    'If token validation is turned on this logic object will be used to verify authentication tokens...if it is set to nothing then token validation is turned off
    Protected mobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken


    'Constructor
    'Creates a connection class by passing in the connection string form Web.Config
    Public Sub New(ByVal pstrConnectionString As String, Optional ByVal pAuthenticationToken As Logic_VerifyAuthenticationToken = Nothing)
        'CONSTRUCTOR
        mstrConnectionString = pstrConnectionString
        mobjLogic_VerifyAuthenticationToken = pAuthenticationToken
    End Sub

    ''' <summary>
    ''' Fills the caller's result object in place and returns that same instance, so the caller must
    ''' pass a non-null result; only rows whose VendorCompanyID equals the request's CompanyID are
    ''' kept.
    ''' </summary>
    Public Function fn_VendorManagement_Load(ByVal pRequest_VendorManagementLoad As Request_VendorManagement_Load, ByVal pResult_VendorManagementLoad As Result_VendorManagement_Load) As Result_VendorManagement_Load

        Dim dcViewCCVendorManagement As New ViewCCVendorManagement_DCDataContext(mstrConnectionString)

        ' ToList runs the query once; the city list below is derived from this in-memory list
        ' without a second database trip.
        Dim colViewCCVendorManagements = (From v In dcViewCCVendorManagement.ViewCCVendorManagements
                                 Where v.VendorCompanyID = pRequest_VendorManagementLoad.CompanyID
                                 Select v).OrderBy(Function(v) v.AgentCompanyName).ToList

        pResult_VendorManagementLoad.Col_ViewCCVendorManagement = New ObservableCollection(Of ViewCCVendorManagement)(colViewCCVendorManagements)

        ' Sorting before Distinct gives alphabetical, duplicate-free cities, since Distinct keeps
        ' first occurrences in order: Austin, Boston, Austin becomes Austin, Austin, Boston, then
        ' Austin, Boston.
        Dim collCities = colViewCCVendorManagements.OrderBy(Function(l) l.AgentCity).Select(Function(l) l.AgentCity).Distinct.ToList

        pResult_VendorManagementLoad.Col_Cities = New ObservableCollection(Of Model_ListBoxItem)

        ' City IDs start at 1 and follow alphabetical order, leaving -1 free for the Any entry:
        ' Austin gets 1, Boston 2.
        Dim intCityItemID = 1
        For Each strCityName In collCities

            Dim objModel_ListBoxItem As New Model_ListBoxItem
            objModel_ListBoxItem.ItemID = intCityItemID
            objModel_ListBoxItem.ItemName = strCityName

            pResult_VendorManagementLoad.Col_Cities.Add(objModel_ListBoxItem)

            intCityItemID += 1
        Next

        ' Any is added after the loop and inserted at index 0, giving Any(-1), Austin(1),
        ' Boston(2); with no matching vendors the list holds only Any.
        Dim objModel_ListBoxItem_All_Cities As New Model_ListBoxItem
        objModel_ListBoxItem_All_Cities.ItemName = "Any"
        objModel_ListBoxItem_All_Cities.ItemID = -1

        'Insert the any at the top
        pResult_VendorManagementLoad.Col_Cities.Insert(0, objModel_ListBoxItem_All_Cities)

        ' Each of the three passes builds the same Any(-1), No(0), Yes(1) list with fresh items,
        ' so the three result collections share no item objects.
        For intListBoxCounter = 1 To 3
            Dim collModel_ListBoxItems = New ObservableCollection(Of Model_ListBoxItem)
            Dim objModel_ListBoxItem As New Model_ListBoxItem

            objModel_ListBoxItem = New Model_ListBoxItem
            objModel_ListBoxItem.ItemID = -1
            objModel_ListBoxItem.ItemName = "Any"
            collModel_ListBoxItems.Add(objModel_ListBoxItem)

            objModel_ListBoxItem = New Model_ListBoxItem
            objModel_ListBoxItem.ItemID = 0
            objModel_ListBoxItem.ItemName = "No"
            collModel_ListBoxItems.Add(objModel_ListBoxItem)

            objModel_ListBoxItem = New Model_ListBoxItem
            objModel_ListBoxItem.ItemID = 1
            objModel_ListBoxItem.ItemName = "Yes"
            collModel_ListBoxItems.Add(objModel_ListBoxItem)


            ' The counter only chooses which result property receives that pass's copy.
            Select Case intListBoxCounter
                Case 1
                    pResult_VendorManagementLoad.Col_RCO = New ObservableCollection(Of Model_ListBoxItem)(collModel_ListBoxItems)
                Case 2
                    pResult_VendorManagementLoad.Col_RCM = New ObservableCollection(Of Model_ListBoxItem)(collModel_ListBoxItems)
                Case 3
                    pResult_VendorManagementLoad.Col_LotInspections = New ObservableCollection(Of Model_ListBoxItem)(collModel_ListBoxItems)
            End Select

        Next

        Return pResult_VendorManagementLoad

    End Function

End Class

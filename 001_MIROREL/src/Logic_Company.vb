Imports System.Collections.ObjectModel
Imports Common.Enums_SoltaZo
Imports HelperLibrary
Imports System.Data.Linq
Imports System.Data.Linq.SqlClient
''' <summary>
''' Business logic for companies: each public method builds its own LINQ to SQL data context from
''' the stored connection string, queries or saves company data, and returns either a plain
''' collection or a Result object whose StatusCode is 1 on success, 0 or another code on a handled
''' failure, and 999 when an exception was caught and logged.
''' </summary>
Public Class Logic_Company
    ''' <summary>
    ''' Set only by the constructor; every data context in this class is pointed at this string, so
    ''' all queries and saves in one instance go to the same database.
    ''' </summary>
    Protected mstrConnectionString As String 'local variable(s) to hold property value(s)

    Sub New(ByVal pstrConnectionString As String) 'New is called when Logic_Company is initialized

        ' No validation happens here, so a bad string only surfaces later, when the first query
        ' runs and throws.
        mstrConnectionString = pstrConnectionString

    End Sub


#Region "Database Retrieval"
    ''' <summary>
    ''' Returns every tblCompany_ALL row with the given ID; an unknown ID gives an empty collection,
    ''' not Nothing. There is no Try, so database errors reach the caller.
    ''' </summary>
    Public Function fn_Co_Load(ByVal pintCompanyID As Integer) As ObservableCollection(Of tblCompany_ALL)
        Dim rcb As New Company_DCDataContext
        ' The context is built with its default constructor, so the connection string must be
        ' replaced here, before the query below is enumerated, or the query would use the
        ' context's built-in connection.
        rcb.Connection.ConnectionString = mstrConnectionString

        Dim compQuery = From Company In rcb.tblCompany_ALLs
                        Where Company.lCompanyID = pintCompanyID
                        Select Company

        ' The LINQ query is deferred; the SQL only runs when the ObservableCollection constructor
        ' enumerates it here, copying the rows into a detached list.
        Dim objColl_Companys As New ObservableCollection(Of tblCompany_ALL)(compQuery)

        Return objColl_Companys
    End Function

    ''' <summary>
    ''' Lists the list-box rows whose lOCID matches; the company type is not filtered in this
    ''' overload.
    ''' </summary>
    Public Function fn_Co_List_OCID(ByVal pintOCID As Integer,
                                    ByVal pboolAllSelection As Boolean) As ObservableCollection(Of tblCompany_ListBox)
        Dim rcb As New Company_DCDataContext
        rcb.Connection.ConnectionString = mstrConnectionString

        Dim compQuery = From Company In rcb.tblCompany_ListBoxes
                        Where Company.lOCID = pintOCID
                        Select Company

        Dim objColl_Companys As New ObservableCollection(Of tblCompany_ListBox)(compQuery)
        Return objColl_Companys

    End Function
    ''' <summary>
    ''' Same as the overload above but also keeps only rows whose type ID, turned into a string by
    ''' CStr, appears in the array, which LINQ to SQL sends as an IN list. Example: {"2","6"} with
    ''' OCID 10 keeps rows of OCID 10 with type 2 or 6; an empty array matches no rows.
    ''' </summary>
    Public Function fn_Co_List_OCID(ByVal pintOCID As Integer, ByVal strQueryCompanyTypeID As String(),
                                    ByVal pboolAllSelection As Boolean) As ObservableCollection(Of tblCompany_ListBox)
        Dim rcb As New Company_DCDataContext
        rcb.Connection.ConnectionString = mstrConnectionString

        Dim compQuery = From Company In rcb.tblCompany_ListBoxes
                        Where (Company.lOCID = pintOCID) And (strQueryCompanyTypeID.Contains(CStr(Company.lCompanyTypeID)))
                        Select Company

        Dim objColl_Companys As New ObservableCollection(Of tblCompany_ListBox)(compQuery)
        Return objColl_Companys

    End Function
    ''' <summary>
    ''' Filters by the company's own ID instead of lOCID, so at most the rows for that one company
    ''' come back, and only when its type ID string is in the array.
    ''' </summary>
    Public Function fn_Co_List_CompanyID(ByVal pintCompanyID As Integer, ByVal strQueryCompanyTypeID As String(),
                                    ByVal pboolAllSelection As Boolean) As ObservableCollection(Of tblCompany_ListBox)
        Dim rcb As New Company_DCDataContext
        rcb.Connection.ConnectionString = mstrConnectionString

        Dim compQuery = From Company In rcb.tblCompany_ListBoxes
                        Where (Company.lCompanyID = pintCompanyID) And (strQueryCompanyTypeID.Contains(Company.lCompanyTypeID.ToString))
                        Select Company

        Dim objColl_Companys As New ObservableCollection(Of tblCompany_ListBox)(compQuery)
        Return objColl_Companys

    End Function
    ''' <summary>
    ''' Gives the name only when exactly one row matches; zero rows, or more than one, give an empty
    ''' string. Count and ToList each send their own SQL query.
    ''' </summary>
    Public Function fn_Co_GetCompanyName(ByVal pintCompanyID As Integer) As String
        Dim rcb As New Company_DCDataContext
        rcb.Connection.ConnectionString = mstrConnectionString

        Dim compQuery = From Company In rcb.tblCompany_ALLs
                        Where Company.lCompanyID = pintCompanyID
                        Select Company


        If compQuery.Count = 1 Then
            Dim objCompany As tblCompany_ALL = compQuery.ToList()(0)

            Return objCompany.szCompanyName
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Returns the type ID of the first matching row; no match ends in 0 either directly or through
    ''' the Catch, and any database error also returns 0, so callers can't tell the cases apart.
    ''' </summary>
    Public Function fn_Co_GetCompanyType(ByVal pintCompanyID As Integer) As Integer
        Try
            Dim rcb As New Company_DCDataContext
            rcb.Connection.ConnectionString = mstrConnectionString

            Dim compQuery = (From Company In rcb.tblCompany_ALLs
                             Where Company.lCompanyID = pintCompanyID
                             Select Company.lCompanyTypeID).FirstOrDefault

            Return compQuery
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' The restriction column is compared with Nothing below, so it is nullable: no matching row
    ''' and a NULL value both return 0, as does any exception.
    ''' </summary>
    Public Function fn_Co_GetCompanyRestriction(ByVal pintCompanyID As Integer) As Integer
        Try
            Dim rcb As New Company_DCDataContext
            rcb.Connection.ConnectionString = mstrConnectionString

            Dim compQuery = (From Company In rcb.tblCompany_ALLs
                             Where Company.lCompanyID = pintCompanyID
                       Select Company.lCompanyRestrictionTypeID).FirstOrDefault

            If compQuery Is Nothing Then
                Return 0
            End If

            Return compQuery
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Looks up the billing balance row whose lOCID equals the given company ID and formats it as
    ''' money. Status 13 means no row or a balance below -100, 1 means a formatted balance, 999
    ''' means an exception. Example: -150 gives "N/A" and 13; -100 is not below -100, so it is
    ''' formatted with status 1.
    ''' </summary>
    Public Function fn_Co_CompanyBalance_Load(pintCompanyID As Integer) As Result_CompanyBalance_Load
        Dim objResult As New Result_CompanyBalance_Load
        Try
            ' This context takes the connection string through its constructor, so no later
            ' Connection assignment is needed.
            Dim rcb_TB As New TransactionBillingCompany_DCDataContext(mstrConnectionString)

            Dim objQuery = (From TransactionBillingCompany In rcb_TB.tblTransactionBillingCompany_Balances
                Where TransactionBillingCompany.lOCID = pintCompanyID
                Select TransactionBillingCompany.cBillingBalance).FirstOrDefault()

            ' FirstOrDefault on the nullable balance gives Nothing when no row exists; checking it
            ' first keeps the numeric comparison below from running on Nothing.
            If objQuery Is Nothing Then
                With objResult
                    .Balance = "N/A"
                    .StatusCode = 13
                    .StatusMessage = "No Balance"
                End With
                Return objResult
            End If
            If objQuery < -100 Then
                With objResult
                    .Balance = "N/A"
                    .StatusCode = 13
                    .StatusMessage = "No Balance"
                End With
                Return objResult
            End If

            With objResult
                ' The formatting helper works on the value's string form, so the displayed text
                ' depends on ToString of the stored number and on the helper's money rules.
                .Balance = Helper_SharedFunctions.fn_HSF_FormatString(objQuery.ToString, Helper_SharedFunctions.StringFormat.StringToMoney, "")
                .StatusCode = 1
                .StatusMessage = "Success"
            End With
        Catch ex As Exception
            ' The full exception text, stack trace included, goes back to the caller in
            ' StatusMessage, and the same error is written to the event log with the class name,
            ' method name and a fixed label.
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString()
            HelperLibrary.Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Logic_Company_CompanyBalance_Load", ex.StackTrace.ToString(), ex.Message.ToString(), EventLogEntryType.Error)
        End Try
        Return objResult
    End Function
#End Region

#Region "MIROREL Calls"
    ''' <summary>
    ''' Wraps fn_LoadCompanyInfo: if it throws, the assignment never happens, so the caller gets the
    ''' empty result created above with only status 999 and the exception text filled in.
    ''' </summary>
    Public Function fn_Co_CompanyInfo_Load(ByVal objAuthenticationToken As Logic_VerifyAuthenticationToken, ByVal pobjRequest_CompanyInfo_Load As Request_Company) As Result_CompanyInfo_Load
        Dim objResult As New Result_CompanyInfo_Load
        Try
            objResult = fn_LoadCompanyInfo(objAuthenticationToken, pobjRequest_CompanyInfo_Load)
        Catch ex As Exception
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            HelperLibrary.Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Logic_Company_CompanyInfo_Load", ex.StackTrace.ToString(), ex.Message.ToString(), EventLogEntryType.Error)
        End Try

        Return objResult
    End Function
    ''' <summary>
    ''' Wraps fn_LoadCompanyInfoOptions the same way; an exception inside any of its four loaders
    ''' ends here as status 999, while loaders that report failure through a status come back as
    ''' status 0.
    ''' </summary>
    Public Function fn_Co_CompanyInfoOptions_Load(ByVal objAuthenticationToken As Logic_VerifyAuthenticationToken, ByVal pobjRequest_CompanyInfoOptions_Load As Request_CompanyInfoOptions_Load) As Result_CompanyInfoOptions_Load
        Dim objResult As New Result_CompanyInfoOptions_Load
        Try
            objResult = fn_LoadCompanyInfoOptions(objAuthenticationToken, pobjRequest_CompanyInfoOptions_Load)
        Catch ex As Exception
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            HelperLibrary.Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Logic_Company_CompanyInfoOptions_Load", ex.StackTrace.ToString(), ex.Message.ToString(), EventLogEntryType.Error)
        End Try

        Return objResult
    End Function
    ''' <summary>
    ''' Builds the company list result inline instead of through a wrapper. The type list is only
    ''' filled when no type filter is set, and CompanyOptions is only set to True, never cleared,
    ''' when the caller's roles contain the service-location-prices permission.
    ''' </summary>
    Public Function fn_Co_Companies_Load(ByVal pobjAuthenticationToken As Logic_VerifyAuthenticationToken, ByVal pobjRequest_Company_Load As Request_Company_Load) As Result_Company_Load
        Dim objResult As New Result_Company_Load
        Try
            With objResult
                ' Any failure while loading the list jumps to the Catch, so the type list and
                ' options flag are not set on that path.
                .Col_Companies = fn_LoadCompanies(pobjRequest_Company_Load)
                If pobjRequest_Company_Load.CompanyTypeFilter = 0 Then
                    'Show Non RC Company Types
                    .Col_CompanyTypes = fn_LoadCompanyTypes(True)
                End If
                If pobjAuthenticationToken.strRolesID.Contains(Helper_Permissions.CanManageServiceLocationPrices) Then
                    .CompanyOptions = True
                End If
                .StatusCode = 1
                .StatusMessage = "Success"
            End With
        Catch ex As Exception
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            HelperLibrary.Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Logic_Company_Company_Load", ex.StackTrace.ToString(), ex.Message.ToString(), EventLogEntryType.Error)
        End Try
        Return objResult
    End Function
    ''' <summary>
    ''' Wraps fn_SaveCompany; an exception partway through a save returns 999, but any rows that
    ''' fn_SaveCompany already submitted stay in the database.
    ''' </summary>
    Public Function fn_Co_Company_Save(ByVal pobjAuthenticationToken As Logic_VerifyAuthenticationToken, ByVal pobjRequest_Company_Save As Request_Company_Save) As Result_Company_Save
        Dim objResult As New Result_Company_Save
        Try
            objResult = fn_SaveCompany(pobjAuthenticationToken, pobjRequest_Company_Save)
        Catch ex As Exception
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            HelperLibrary.Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Logic_Company_Company_Save", ex.StackTrace.ToString(), ex.Message.ToString(), EventLogEntryType.Error)
        End Try
        Return objResult
    End Function
    ''' <summary>
    ''' Reads the company's name and address from the view; a missing company makes First throw,
    ''' which becomes status 999 with the exception text. Each First call runs the query again, so
    ''' five lookups are sent.
    ''' </summary>
    Public Function fn_Co_CompanyAddress_Load(ByVal pintCompanyID As Integer) As Result_CompanyAddress_Load
        Dim objResult As New Result_CompanyAddress_Load
        Try
            Dim rcb As New ViewCompany_RC_DCDataContext(mstrConnectionString)
            Dim compQuery = From Company In rcb.ViewCompany_RC_ALLs
                     Where Company.lCompanyID = pintCompanyID
                     Select Company

            objResult.CompanyName = compQuery.First.szCompanyName
            ' The two address lines are joined with one space; VB string concatenation treats a
            ' Nothing line as empty, so an empty second line leaves a trailing space, e.g. "12
            ' Main St ".
            objResult.Address = compQuery.First.szAddress1 + " " + compQuery.First.szAddress2
            objResult.City = compQuery.First.szCity
            objResult.State = compQuery.First.sStateCode
            objResult.ZipCode = compQuery.First.szZipcode

            objResult.StatusCode = 1
            objResult.StatusMessage = "Success"
        Catch ex As Exception
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            HelperLibrary.Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Logic_Company_CompanyInfo_Load", ex.StackTrace.ToString(), ex.Message.ToString(), EventLogEntryType.Error)
        End Try
        Return objResult
    End Function
#End Region

#Region "Permissions/Authentication"
    ''' <summary>
    ''' Returns True when the company has an enabled user option of type 31. When
    ''' pboolCheckVendorWebService is True, it must also have a relationship row with the vendor web
    ''' services partner. Any exception returns False.
    ''' </summary>
    Public Function fn_Co_Forwarder(ByVal pintCompanyID As Integer, Optional ByVal pboolCheckVendorWebService As Boolean = False) As Boolean
        Dim boolHaveIntegrationPartnerID As Boolean = False

        Try

            Dim dcUser As New UserOptionsDetail_DCDataContext(Me.mstrConnectionString)
            Dim rcbUserOptionsDetail = (From Options In dcUser.tblUserOptionsDetail_Options
                   Where
                       ' The option row must be enabled (1), of type 31 and belong to the company
                       ' through lOCID; FirstOrDefault only checks whether at least one such row
                       ' exists.
                       Options.bytOptionEnabled = 1 _
                       And Options.lUserOptionsTypeID = 31 _
                       And Options.lOCID = pintCompanyID).FirstOrDefault

            If Not rcbUserOptionsDetail Is Nothing Then
                boolHaveIntegrationPartnerID = True
            Else
                boolHaveIntegrationPartnerID = False
            End If

            ' The relationship query runs only when the option was found; if it finds nothing, the
            ' result is turned back to False, so both conditions must hold.
            If pboolCheckVendorWebService And boolHaveIntegrationPartnerID = True Then
                Dim dcRelationship As New CompanyRelationship_DCDataContext(Me.mstrConnectionString)
                ' This query matches the company through lOCID, while fn_Co_IntegrationPartner
                ' below matches through lCompanyID.
                Dim rcbRelationship = (From Relationship In dcRelationship.tblCompanyRelationship_Alls
                                      Where _
                                             Relationship.lOCID = pintCompanyID _
                                             And Relationship.lIntegrationPartnerID = IntegrationPartner.VendorWebServices).FirstOrDefault

                If Not rcbRelationship Is Nothing Then
                    boolHaveIntegrationPartnerID = True
                Else
                    boolHaveIntegrationPartnerID = False
                End If
            End If

        Catch ex As Exception
            Return False
        End Try

        Return boolHaveIntegrationPartnerID
    End Function
    ''' <summary>
    ''' True when at least one relationship row links this lCompanyID to the given partner; no row
    ''' or any exception gives False.
    ''' </summary>
    Public Function fn_Co_IntegrationPartner(pintCompanyID As Integer, pIntegrationPartnerID As Common.Enums_SoltaZo.IntegrationPartner) As Boolean
        Try
            Dim rcb As New CompanyRelationship_DCDataContext(mstrConnectionString)
            Dim rcbQuery As tblCompanyRelationship_All

            rcbQuery = (From Relation In rcb.tblCompanyRelationship_Alls Where _
                                  Relation.lCompanyID = pintCompanyID And Relation.lIntegrationPartnerID = pIntegrationPartnerID).FirstOrDefault

            If rcbQuery IsNot Nothing Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

#Region "Private Load Functions"
    ''' <summary>
    ''' Fills the company info screen data: the tooltips are always set, the contact row and
    ''' location list only for a nonzero CompanyID, then company types and the options flag. Errors
    ''' are not caught here; they reach fn_Co_CompanyInfo_Load.
    ''' </summary>
    Private Function fn_LoadCompanyInfo(ByVal pobjAuthenticationToken As Logic_VerifyAuthenticationToken, ByVal pobjRequest_CompanyInfo_load As Request_Company) As Result_CompanyInfo_Load
        Dim objResult As New Result_CompanyInfo_Load
        With objResult
            .CompanyNameTooltip = "The company's legal name (50 characters max)"
            .AddressTooltip = "Your company's address"
            .CompanyPhoneTooltip = "Main Company Phone Number"
            ' First and last name share the same enum description, so both tooltips show the same
            ' text.
            .FirstNameTooltip = Helper_SharedFunctions.fn_HSF_GetEnumDescription(RC_ToolTip.Name)
            .LastNameTooltip = Helper_SharedFunctions.fn_HSF_GetEnumDescription(RC_ToolTip.Name)
            .PhoneTypeTooltip = Helper_SharedFunctions.fn_HSF_GetEnumDescription(RC_ToolTip.PhoneType)
            .ContactPhoneTooltip = Helper_SharedFunctions.fn_HSF_GetEnumDescription(RC_ToolTip.Phone)
            .EmailTooltip = Helper_SharedFunctions.fn_HSF_GetEnumDescription(RC_ToolTip.Email)
        End With

        ' With CompanyID 0, CompanyContact and Col_CompanyLocations are left unset, while
        ' tooltips, types and the options flag are still returned with status 1.
        If pobjRequest_CompanyInfo_load.CompanyID <> 0 Then

            Dim rcbPerson As New ViewCompany_RC_DCDataContext(mstrConnectionString)
            'Company 
            Dim rcbQueryPerson = From CompanyContact In rcbPerson.ViewCompany_RC_ALLs
                                    Where CompanyContact.lCompanyID = pobjRequest_CompanyInfo_load.CompanyID
                                    Select CompanyContact

            ' First throws when the view has no row for the ID, so an unknown nonzero ID ends as
            ' status 999 in the wrapper rather than an empty contact.
            objResult.CompanyContact = rcbQueryPerson.First()

            'Location List
            Dim objLogic_CompanyLocation As New Logic_Location(Me.mstrConnectionString)
            ' The True argument is passed through to Logic_Location.fn_CL_List unchanged.
            objResult.Col_CompanyLocations = objLogic_CompanyLocation.fn_CL_List(pobjRequest_CompanyInfo_load.CompanyID, True)
        End If

        ' False leaves out the "All Types" entry, so only the stored types are offered here.
        objResult.Col_CompanyTypes = fn_LoadCompanyTypes(False)

        If pobjAuthenticationToken.strRolesID.Contains(Helper_Permissions.CanManageServiceLocationPrices) Then
            objResult.CompanyOptions = True
        End If

        objResult.StatusCode = 1
        objResult.StatusMessage = "Success"

        Return objResult
    End Function
    ''' <summary>
    ''' Runs four loaders in a fixed order (notifications, services, maintenance options, do-not-use
    ''' list), each sharing the same request. The first one that does not return StatusCode 1 stops
    ''' the method with status 0 and a message naming that step; later loaders are never called.
    ''' </summary>
    Private Function fn_LoadCompanyInfoOptions(ByVal pobjAuthenticationToken As Logic_VerifyAuthenticationToken, ByVal pobjRequest_CompanyInfoOptions_Load As Request_CompanyInfoOptions_Load) As Result_CompanyInfoOptions_Load
        Dim objResult As New Result_CompanyInfoOptions_Load

        Dim rcbNotifications As New Logic_CompanyNotifications(Me.mstrConnectionString)
        Dim Result_Load_Notifications As New Result_CompanyNotifications_Load
        ' The New result created above is replaced by the loader's returned object, so only that
        ' returned object's fields matter.
        Result_Load_Notifications = rcbNotifications.fn_CN_CompanyNotifications_Load(pobjRequest_CompanyInfoOptions_Load)

        If Result_Load_Notifications.StatusCode = 1 Then
            objResult.Col_CompanyNotificationSettings = Result_Load_Notifications.Col_CompanyNotificationSettings
        Else
            With objResult
                .Col_Vendors = Nothing
                .Col_DoNotUseVendors = Nothing
                .Col_CompanyNotificationSettings = Nothing
                .StatusCode = 0
                .StatusMessage = "Failed to gather Company Notifications"
            End With
            Return objResult
        End If
        Dim rcbServices As New Logic_CompanyServices(Me.mstrConnectionString)
        Dim Result_Load_Services As New Result_CompanyServices_Load
        Result_Load_Services = rcbServices.fn_CS_CompanyServices_Load(pobjRequest_CompanyInfoOptions_Load)
        If Result_Load_Services.StatusCode = 1 Then
            objResult.ServicesOptions = Result_Load_Services.CompanyServices
        Else
            With objResult
                .Col_Vendors = Nothing
                .Col_DoNotUseVendors = Nothing
                .Col_CompanyNotificationSettings = Nothing
                .StatusCode = 0
                .StatusMessage = "Failed to gather Company Services"
            End With
            Return objResult
        End If

        Dim rcbOptions As New Logic_CompanyMaintenanceOptions(Me.mstrConnectionString)
        Dim Result_Load_Options As New Result_CompanyMaintenanceOptions_Load
        Result_Load_Options = rcbOptions.fn_Co_CompanyMaintenanceOptions_Load(pobjRequest_CompanyInfoOptions_Load)
        If Result_Load_Options.StatusCode = 1 Then
            objResult.Col_CompanyOptions = Result_Load_Options.Col_CompanyMaintenanceOptions
            ' Type ID 6 gets the title "Client Options"; every other type ID gets "Outsource
            ' Options".
            If pobjRequest_CompanyInfoOptions_Load.CompanyTypeID = 6 Then
                objResult.OptionsTitle = "Client Options"
            Else
                objResult.OptionsTitle = "Outsource Options"
            End If

        Else
            With objResult
                .Col_Vendors = Nothing
                .Col_DoNotUseVendors = Nothing
                .Col_CompanyNotificationSettings = Nothing
                .StatusCode = 0
                .StatusMessage = "Failed to gather Company Options"
            End With
            Return objResult
        End If

        Dim rcbDNUL As New Logic_CompanyDNUL(Me.mstrConnectionString)
        Dim rcsDNUL As New Result_CompanyDNUL_Load
        ' This is the only loader that also receives the authentication token.
        rcsDNUL = rcbDNUL.fn_CDNUL_CompanyDNUL_Load(pobjAuthenticationToken, pobjRequest_CompanyInfoOptions_Load)
        If rcsDNUL.StatusCode = 1 Then
            objResult.Col_Vendors = rcsDNUL.Col_Vendors
            objResult.Col_DoNotUseVendors = rcsDNUL.Col_DoNotUseVendors
        Else
            With objResult
                .Col_Vendors = Nothing
                .Col_DoNotUseVendors = Nothing
                .Col_CompanyNotificationSettings = Nothing
                .Col_CompanyOptions = Nothing
                .ServicesOptions = Nothing
                .StatusCode = 0
                .StatusMessage = "Failed to gather Do Not Use List Items"
            End With
            Return objResult
        End If


        ' Status 1 is set only after all four loaders succeeded.
        With objResult
            .StatusCode = 1
            .StatusMessage = "Success"
        End With


        Return objResult
    End Function
    ''' <summary>
    ''' Builds one composed query: companies whose lOCID is the request's CompanyID, an optional
    ''' name range, an optional type filter, then sorting by name. It all runs as one SQL statement
    ''' when the collection is built.
    ''' </summary>
    Private Function fn_LoadCompanies(ByVal pobjRequest_Companies_Load As Request_Company_Load) As ObservableCollection(Of ViewCompany_RC_List)
        Dim rcbCompanyList As New ViewCompany_RC_DCDataContext(mstrConnectionString)
        Dim rcbQuery = From Company In rcbCompanyList.ViewCompany_RC_Lists
                     Where Company.lOCID = pobjRequest_Companies_Load.CompanyID

        ' Selections 1 to 5 add an alphabetical range; any other value, 0 included, adds no name
        ' filter. The comparisons run in SQL, so ordering follows the database collation. Example:
        ' with selection 2, "Globe" is above "F" and below "K" and is kept; "Fox" is also above
        ' "F", so it is listed under selection 2, not 1.
        Select Case pobjRequest_Companies_Load.FilterSelection
            Case 1
                rcbQuery = From Company In rcbQuery
                           Where Company.szCompanyName > "A" And Company.szCompanyName < "F"
            Case 2
                rcbQuery = From Company In rcbQuery
                       Where Company.szCompanyName > "F" And Company.szCompanyName < "K"
            Case 3
                rcbQuery = From Company In rcbQuery
                       Where Company.szCompanyName > "K" And Company.szCompanyName < "P"
            Case 4
                rcbQuery = From Company In rcbQuery
                       Where Company.szCompanyName > "P" And Company.szCompanyName < "U"
            Case 5
                rcbQuery = From Company In rcbQuery
                       Where Company.szCompanyName > "U" And Company.szCompanyName < "Z"
        End Select

        ' A type filter of 0 means all types, which matches the ID 0 given to the "All Types"
        ' entry by fn_LoadCompanyTypes.
        If pobjRequest_Companies_Load.CompanyTypeFilter <> 0 And pobjRequest_Companies_Load.CompanyTypeFilter <> 0 Then
            rcbQuery = From Company In rcbQuery
                       Where Company.lCompanyTypeID = pobjRequest_Companies_Load.CompanyTypeFilter
        End If
        ' The sort is applied last, so it orders whatever the earlier filters left.
        rcbQuery = From Company In rcbQuery
                   Order By Company.szCompanyName

        Dim objColl_Companys As New ObservableCollection(Of ViewCompany_RC_List)(rcbQuery)
        Return objColl_Companys
    End Function
    ''' <summary>
    ''' Saves a company with its contact person, phone number and image, in Add or Update mode,
    ''' after an optional address check. Each table has its own data context and SubmitChanges call;
    ''' no shared transaction is opened, so rows submitted before a later failure stay saved.
    ''' </summary>
    Private Function fn_SaveCompany(ByVal pobjLogic_VerifyAuthentication As Logic_VerifyAuthenticationToken, ByVal pobjRequest_Company_Save As Request_Company_Save) As Result_Company_Save
        Dim objResult As New Result_Company_Save
        Dim objCompany As tblCompany_ALL
        Dim objCompanyLocation As tblCompanyLocation_All
        Dim objPerson As tblPerson_ALL
        Dim objPersonPhoneNumber As tblPersonPhoneNumber_ALL
        ' Created up front so the image fields can be set further down even when no image row is
        ' loaded; in Update mode without an image this object is never attached to a context, so
        ' those settings are not saved.
        Dim objCompanyImage As New tblCompanyImage

        Dim dcCompany As New Company_DCDataContext(mstrConnectionString)
        Dim dcPerson As New Person_DCDataContext(mstrConnectionString)
        Dim dcPersonPhoneNumber As New PersonPhoneNumber_DCDataContext(mstrConnectionString)
        Dim dcCompanyImage As New CompanyImageDataContext(mstrConnectionString)
        ' Only procPDSANextID is called through this context; it hands out the next key for the
        ' table name it is given, and every new row in this method gets its key from it.
        Dim dcPDSASQL As New PDSA_DCDataContext(mstrConnectionString)

        ' When AddressCheck is set, the address must pass the helper's check before anything is
        ' loaded or written. Any status other than 1 is copied into the result and the method
        ' returns with nothing saved.
        If pobjRequest_Company_Save.AddressCheck Then
            Dim objAddressRequest As New HelperLibrary.Request_AddressCheck
            Dim objAddressResult As New HelperLibrary.Result_AddressCheck
            Dim dcValidState As New ValidState_DCDataContext(mstrConnectionString)

            ' First throws if the state ID is unknown; that exception ends as status 999 in
            ' fn_Co_Company_Save.
            Dim objstateQuery = (From State In dcValidState.tblValidState_ListBoxes
                                 Where State.lStateID = pobjRequest_Company_Save.Company.lStateID
                                 Select State.sStateCode).First

            With objAddressRequest
                .Address1 = pobjRequest_Company_Save.Company.szAddress1
                .Address2 = pobjRequest_Company_Save.Company.szAddress2
                .City = pobjRequest_Company_Save.Company.szCity
                .StateCode = objstateQuery
                .ZipCode = pobjRequest_Company_Save.Company.szZipcode
            End With

            ' The key is read with FirstOrDefault, so a missing key row passes Nothing to the
            ' address helper instead of throwing here.
            Dim strMelissaKey As String = (From key In New SoftwareKey_DCDataContext(mstrConnectionString).tblSoftwareKey_Lists
                                           Where key.lSoftwareKeyID = SoftwareKey.MelissaData
                                           Select key.szKey).FirstOrDefault
            objAddressResult = New HelperLibrary.Helper_Address(mstrConnectionString, strMelissaKey, enumAddress.addresscheck).fn_HA_AddressCheck(objAddressRequest)

            If objAddressResult.StatusCode = 1 Then
                'Apply Address 
            Else
                With objResult
                    .StatusCode = objAddressResult.StatusCode
                    .StatusMessage = objAddressResult.StatusMessage
                End With
                Return objResult
            End If
        End If

        ' One variable is reused for every generated key, so each value must be copied into its
        ' row before the next procPDSANextID call overwrites it.
        Dim intNewID As Integer
        Select Case pobjRequest_Company_Save.EditMode
            ' Add mode only creates empty objects here; their keys and insert fields are filled
            ' after the shared field copy below, because the person and phone keys depend on the
            ' company key.
            Case EditMode.Add
                objCompany = New tblCompany_ALL
                objCompanyLocation = New tblCompanyLocation_All
                objPerson = New tblPerson_ALL
                objPersonPhoneNumber = New tblPersonPhoneNumber_ALL
                objCompanyImage = New tblCompanyImage
            Case EditMode.Update
                ' Update mode loads the existing company; if the ID does not exist, the method
                ' stops with status 0 and "Company Not Found" before changing anything.
                Dim ObjCompanyQuery = (From Company In dcCompany.tblCompany_ALLs
                          Where Company.lCompanyID = pobjRequest_Company_Save.Company.lCompanyID
                          Select Company).FirstOrDefault

                objCompany = ObjCompanyQuery
                If objCompany Is Nothing Then
                    With objResult
                        .StatusCode = 0
                        .StatusMessage = "Company Not Found"
                    End With
                    Return objResult
                End If

                Dim ObjQueryPerson = (From Person In dcPerson.tblPerson_ALLs
                        Where Person.lPersonID = pobjRequest_Company_Save.Person.lPersonID
                        Select Person).FirstOrDefault

                objPerson = ObjQueryPerson
                ' A person ID of 0, or one that matches no row, makes a new person linked to this
                ' company; it is queued on dcPerson and written when dcPerson is submitted at the
                ' end.
                If objPerson Is Nothing Or pobjRequest_Company_Save.Person.lPersonID = 0 Then
                    'Creating Object if doesn't exist

                    objPerson = New tblPerson_ALL
                    intNewID = dcPDSASQL.procPDSANextID("tblPerson")

                    With objPerson
                        .lPersonID = intNewID
                        .lCompanyID = objCompany.lCompanyID
                        .lOCID = pobjLogic_VerifyAuthentication.intCompanyID
                        .lOLID = pobjLogic_VerifyAuthentication.intLocationID
                        .bytCompanyPerson = 1
                        .szInsertID = pobjLogic_VerifyAuthentication.strLoginID
                        .dtInsertDate = Now.ToUniversalTime()
                        .iConcurrencyID = 1
                    End With
                    dcPerson.tblPerson_ALLs.InsertOnSubmit(objPerson)
                End If

                Dim ObjQueryPersonPhoneNumber = (From PersonPhoneNumber In dcPersonPhoneNumber.tblPersonPhoneNumber_ALLs
                        Where PersonPhoneNumber.lPersonPhoneNumberID = pobjRequest_Company_Save.PersonPhoneNumber.lPersonPhoneNumberID
                        Select PersonPhoneNumber).FirstOrDefault

                objPersonPhoneNumber = ObjQueryPersonPhoneNumber

                ' The same rule applies to the phone number; the new phone is linked to
                ' objPerson's ID, which is either the loaded person or the one just created.
                If objPersonPhoneNumber Is Nothing Or pobjRequest_Company_Save.PersonPhoneNumber.lPersonPhoneNumberID = 0 Then
                    'Creating Object if doesn't exist
                    objPersonPhoneNumber = New tblPersonPhoneNumber_ALL
                    intNewID = dcPDSASQL.procPDSANextID("tblPersonPhoneNumber")

                    With objPersonPhoneNumber
                        .lPersonPhoneNumberID = intNewID
                        .lPersonID = objPerson.lPersonID
                        .lOCID = pobjLogic_VerifyAuthentication.intCompanyID
                        .lOLID = pobjLogic_VerifyAuthentication.intLocationID
                        .szInsertID = pobjLogic_VerifyAuthentication.strLoginID
                        .dtInsertDate = Now.ToUniversalTime()
                        .iConcurrencyID = 1
                    End With

                    dcPersonPhoneNumber.tblPersonPhoneNumber_ALLs.InsertOnSubmit(objPersonPhoneNumber)
                End If
                ' The image row is only touched in Update mode when the request carries an image;
                ' First throws when the company has none, and the Catch creates and queues a new
                ' logo row with an upper-case GUID key.
                If Not pobjRequest_Company_Save.CompanyImage Is Nothing Then
                    Try
                        objCompanyImage = (From CompanyImage In dcCompanyImage.tblCompanyImages
                                           Where CompanyImage.lOCID = pobjRequest_Company_Save.Company.lCompanyID).First
                    Catch
                        objCompanyImage = New tblCompanyImage
                        With objCompanyImage
                            .sCompanyImageID = Guid.NewGuid.ToString.ToUpper
                            .lOCID = objCompany.lCompanyID
                            .lOLID = pobjLogic_VerifyAuthentication.intLocationID
                            .lCompanyImageTypeID = 1 'Logo
                            .szInsertID = pobjLogic_VerifyAuthentication.strLoginID
                            .dtInsertDate = Now.ToUniversalTime()
                            .iConcurrencyID = 1
                        End With

                        dcCompanyImage.tblCompanyImages.InsertOnSubmit(objCompanyImage)
                    End Try
                End If


            ' Any edit mode other than Add or Update is rejected before any row is created or
            ' changed.
            Case Else
                With objResult
                    .CompanyID = Nothing
                    .StatusCode = 0
                    .StatusMessage = "Edit mode was not valid"
                End With
                Return objResult
        End Select

        'Make changes
        With pobjRequest_Company_Save.Company
            ' The request's company values overwrite the row field by field; szCompanyName is not
            ' in this list and is only set in Add mode, so an Update keeps the stored name.
            objCompany.lCompanyTypeID = .lCompanyTypeID
            objCompany.lPrimaryLocationID = .lPrimaryLocationID
            objCompany.szURLName = .szURLName
            objCompany.szAddress1 = .szAddress1
            objCompany.szAddress2 = .szAddress2
            objCompany.szCity = .szCity
            objCompany.lStateID = .lStateID
            objCompany.szZipcode = .szZipcode
            objCompany.szCounty = .szCounty
            objCompany.lCountryID = .lCountryID
            objCompany.sMainCountryCode = .sMainCountryCode
            objCompany.sMainAreaCode = .sMainAreaCode
            objCompany.sMainPhoneNumber = .sMainPhoneNumber
            objCompany.sFaxCountryCode = .sFaxCountryCode
            objCompany.sFaxAreaCode = .sFaxAreaCode
            objCompany.sFaxPhoneNumber = .sFaxPhoneNumber
            objCompany.iDataEntryGuarantee = .iDataEntryGuarantee
            objCompany.iDispatchGuarantee = .iDispatchGuarantee
            objCompany.iInitialUpdateGuarantee = .iInitialUpdateGuarantee
            objCompany.iUpdateGuarantee = .iUpdateGuarantee
            objCompany.iRecoveryNotificationGuarantee = .iRecoveryNotificationGuarantee
            objCompany.iReportCompletionGuarantee = .iReportCompletionGuarantee
            objCompany.iLocksmithServiceGuarantee = .iLocksmithServiceGuarantee
            objCompany.iAuctionDeliveryGuarantee = .iAuctionDeliveryGuarantee
            objCompany.iStorageNotificationGuarantee = .iStorageNotificationGuarantee
            objCompany.iDeliveryNotificationGuarantee = .iDeliveryNotificationGuarantee
            objCompany.lInvoiceTerms = .lInvoiceTerms
            objCompany.lIntDefaultCR = .lIntDefaultCR
            objCompany.byt3rdPartyUpdates = .byt3rdPartyUpdates
            objCompany.byt3rdPartyAR = .byt3rdPartyAR
            objCompany.byt3rdPartyCR = .byt3rdPartyCR
            objCompany.byt3rdPartyInv = .byt3rdPartyInv
            objCompany.bytCreditInvoice = .bytCreditInvoice
            objCompany.szInvoiceText = .szInvoiceText
            objCompany.iDRNStatus = .iDRNStatus
            objCompany.byt3rdPartyAD = .byt3rdPartyAD
            objCompany.lMaxDays = .lMaxDays
            objCompany.szRISCAllianceID = .szRISCAllianceID
            objCompany.bytLPRExclusion = .bytLPRExclusion
            objCompany.bytShowInvoiceNoteOnPrintedForm = .bytShowInvoiceNoteOnPrintedForm
            objCompany.bytBlackBook = .bytBlackBook
            objCompany.bytContractedFee = .bytContractedFee

            ' Sync and update times are stored in UTC, and the last-update ID is the caller's
            ' login ID; the person and phone blocks below follow the same rule.
            objCompany.dtLastSyncDate = Now.ToUniversalTime()
            objCompany.dtLastUpdateDate = Now.ToUniversalTime()
            objCompany.szLastUpdateID = pobjLogic_VerifyAuthentication.strLoginID
        End With

        With pobjRequest_Company_Save.Person
            objPerson.szFirstName = .szFirstName
            objPerson.szLastName = .szLastName
            objPerson.szEmailAddress = .szEmailAddress

            objPerson.dtLastSyncDate = Now.ToUniversalTime()
            objPerson.dtLastUpdateDate = Now.ToUniversalTime()
            objPerson.szLastUpdateID = pobjLogic_VerifyAuthentication.strLoginID
        End With

        With pobjRequest_Company_Save.PersonPhoneNumber
            objPersonPhoneNumber.lPhoneNumberTypeID = .lPhoneNumberTypeID
            objPersonPhoneNumber.sCountryCode = .sCountryCode
            objPersonPhoneNumber.sAreaCode = .sAreaCode
            objPersonPhoneNumber.sPhoneNumber = .sPhoneNumber
            objPersonPhoneNumber.szExtension = .szExtension

            objPersonPhoneNumber.dtLastSyncDate = Now.ToUniversalTime()
            objPersonPhoneNumber.dtLastUpdateDate = Now.ToUniversalTime()
            objPersonPhoneNumber.szLastUpdateID = pobjLogic_VerifyAuthentication.strLoginID
        End With

        With objCompanyImage
            ' The stored image is replaced by whatever the request holds, including Nothing when
            ' no image was sent.
            .imgCompanyImageObject = pobjRequest_Company_Save.CompanyImage
            .dtLastSyncDate = Now.ToUniversalTime()
            .szLastUpdateID = pobjLogic_VerifyAuthentication.strLoginID
            .dtLastUpdateDate = Now.ToUniversalTime()
        End With

        Select Case pobjRequest_Company_Save.EditMode
            Case EditMode.Add
                ' The company is inserted and submitted first so its new key is in the database
                ' before the person, phone, role and image rows that point to it are written.
                intNewID = dcPDSASQL.procPDSANextID("tblCompany")

                With objCompany
                    .szCompanyName = pobjRequest_Company_Save.Company.szCompanyName
                    .lCompanyID = intNewID
                    .lOCID = pobjLogic_VerifyAuthentication.intCompanyID
                    .lOLID = pobjLogic_VerifyAuthentication.intLocationID
                    .szInsertID = pobjLogic_VerifyAuthentication.strLoginID
                    .dtInsertDate = Now.ToUniversalTime()
                    .iConcurrencyID = 1
                End With

                dcCompany.tblCompany_ALLs.InsertOnSubmit(objCompany)
                dcCompany.SubmitChanges()

                ' A new person key is assigned here because the object from the Add branch above
                ' has none yet; the phone below reads objPerson.lPersonID, so the person must get
                ' its key first.
                intNewID = dcPDSASQL.procPDSANextID("tblPerson")
                With objPerson
                    .lPersonID = intNewID
                    .lCompanyID = objCompany.lCompanyID
                    .lOCID = pobjLogic_VerifyAuthentication.intCompanyID
                    .lOLID = pobjLogic_VerifyAuthentication.intLocationID
                    .bytCompanyPerson = 1
                    .szInsertID = pobjLogic_VerifyAuthentication.strLoginID
                    .dtInsertDate = Now.ToUniversalTime()
                    .iConcurrencyID = 1
                End With
                dcPerson.tblPerson_ALLs.InsertOnSubmit(objPerson)
                dcPerson.SubmitChanges()

                intNewID = dcPDSASQL.procPDSANextID("tblPersonPhoneNumber")
                With objPersonPhoneNumber
                    .lPersonPhoneNumberID = intNewID
                    .lPersonID = objPerson.lPersonID
                    .lOCID = pobjLogic_VerifyAuthentication.intCompanyID
                    .lOLID = pobjLogic_VerifyAuthentication.intLocationID
                    .szInsertID = pobjLogic_VerifyAuthentication.strLoginID
                    .dtInsertDate = Now.ToUniversalTime()
                    .iConcurrencyID = 1
                End With

                dcPersonPhoneNumber.tblPersonPhoneNumber_ALLs.InsertOnSubmit(objPersonPhoneNumber)
                dcPersonPhoneNumber.SubmitChanges()

                ' Every added company gets one role named "Limited User", owned by the new company
                ' both through lOCID and lCompanyID.
                Dim dcRole As New Roles_DCDataContext(mstrConnectionString)

                Dim objRole As New tblRole_All

                intNewID = dcPDSASQL.procPDSANextID("tblRoles")
                With objRole
                    .lRolesID = intNewID
                    .lOCID = objCompany.lCompanyID
                    .lCompanyID = objCompany.lCompanyID
                    .szRolesName = "Limited User"
                    .szDescription = "Limited User"
                    .lRoleTypeID = 1
                    .bytAutoAddCompany = 1
                    .bytAutoAddWebListbar = 1
                    .bytAutoAddWebMenu = 1
                    .bytAutoAddWinListbar = 1
                    .szInsertID = "RCDesktop"
                    .szLastUpdateID = "RCDesktop"
                    .dtInsertDate = Now.ToUniversalTime()
                    .dtLastSyncDate = Now.ToUniversalTime()
                    .dtLastUpdateDate = Now.ToUniversalTime()
                    .iConcurrencyID = 1
                End With
                dcRole.tblRole_Alls.InsertOnSubmit(objRole)
                dcRole.SubmitChanges()

                Dim dcRolesPermissionsDefault As New RolesPermissionsDefault_DCDataContext(mstrConnectionString)
                Dim dcRolePermissions As New RolePermissions_DCDataContext(mstrConnectionString)
                ' The default permissions are the rows with user type 13; ToList reads them all
                ' before the loop, so the loop does not read from this query while it inserts
                ' through other contexts.
                Dim rcbQuery = From RolesPermissions In dcRolesPermissionsDefault.tblRolesPermissionsDefault_Alls
                                      Where RolesPermissions.lUserTypeID = 13
                Dim RolesPermissionDefaults = New ObservableCollection(Of tblRolesPermissionsDefault_All)(rcbQuery.ToList)

                ' Each default row becomes one role permission with its own key and its own
                ' SubmitChanges. Example: 20 default rows lead to 20 key requests and 20 separate
                ' inserts.
                For Each RolesPermissionDefault In RolesPermissionDefaults
                    Dim objRolePermissions As New tblRolePermission_All

                    intNewID = dcPDSASQL.procPDSANextID("tblRolePermissions")
                    With objRolePermissions
                        .lRolePermissionsID = intNewID
                        .lRolesID = objRole.lRolesID
                        .lPermissionsID = RolesPermissionDefault.lPermisionsID
                        .lPermissionTypeID = RolesPermissionDefault.lPermisionTypeID
                        .szInsertID = "RCDesktop"
                        .szLastUpdateID = "RCDesktop"
                        .dtInsertDate = Now.ToUniversalTime()
                        .dtLastSyncDate = Now.ToUniversalTime()
                        .dtLastUpdateDate = Now.ToUniversalTime()
                        .iConcurrencyID = 1
                    End With
                    dcRolePermissions.tblRolePermission_Alls.InsertOnSubmit(objRolePermissions)
                    dcRolePermissions.SubmitChanges()
                Next

                ' In Add mode an image row is inserted whether or not the request carried an
                ' image; its GUID key is written with plain ToString, while the Update branch
                ' writes it in upper case.
                With objCompanyImage
                    .sCompanyImageID = Guid.NewGuid().ToString
                    .lOCID = objCompany.lCompanyID
                    .lOLID = pobjLogic_VerifyAuthentication.intLocationID
                    .lCompanyImageTypeID = 1 'Logo
                    .szInsertID = pobjLogic_VerifyAuthentication.strLoginID
                    .dtInsertDate = Now.ToUniversalTime()
                    .iConcurrencyID = 1
                End With

                dcCompanyImage.tblCompanyImages.InsertOnSubmit(objCompanyImage)
                dcCompanyImage.SubmitChanges()

                ' With AddAsLocation set, a first location is built from the saved company's
                ' phone, fax and address, named company name plus a space and the city, e.g. "Acme
                ' Dallas", with every flag set to 0.
                If pobjRequest_Company_Save.AddAsLocation Then
                    Dim objLocationRequest As New MIROREL.Request_CompanyLocation_Save
                    Dim objLocationResult As New Result_CompanyLocation_Save
                    Dim objLogic_CompanyLocation As New Logic_Location(mstrConnectionString)

                    objLocationRequest.CompanyLocation = New tblCompanyLocation_All
                    objLocationRequest.EditMode = EditMode.Add
                    objLocationRequest.CompanyID = objCompany.lCompanyID
                    With objLocationRequest.CompanyLocation
                        .szLocationName = objCompany.szCompanyName + " " + objCompany.szCity
                        .sBusinessPhoneCountryCode = objCompany.sMainCountryCode
                        .sBusinessPhoneAreaCode = objCompany.sMainAreaCode
                        .sBusinessPhone = objCompany.sMainPhoneNumber
                        .sBusinessFAXCountryCode = objCompany.sFaxCountryCode
                        .sBusinessFAXAreaCode = objCompany.sFaxAreaCode
                        .sBusinessFAX = objCompany.sFaxPhoneNumber
                        .szBillAddress1 = objCompany.szAddress1
                        .szBillAddress2 = objCompany.szAddress2
                        .szBillCity = objCompany.szCity
                        .szBillZipcode = objCompany.szZipcode
                        .lBillStateID = objCompany.lStateID
                        .szBillCounty = objCompany.szCounty
                        .lBillCountryID = objCompany.lCountryID
                        .lTimeZone = 0
                        .boolShipSameAsBill = False
                        .bytDisabled = 0
                        .bytDisabledLocation = 0
                        .iPastDue = 0
                        .bytContingent = 0
                        .bytAssetDeliveryInstructions = 0
                        .bytAutoSyncAR = 0
                        .bytDisplayLocationInfo = 0
                        .bytRemitInvoiceToLocation = 0
                        .bytPlatePurchase = 0
                        .bytCalmeTecPlatePurchase = 0
                        .bytNoInternalNotification = 0
                        .bytPlacementAce = 0
                        .bytAutoOutsource = 0
                    End With

                    objLocationResult = objLogic_CompanyLocation.fn_CL_CompanyLocation_Save(pobjLogic_VerifyAuthentication, objLocationRequest)
                    ' If the location save reports status 0, the result gets status 0 and
                    ' CompanyID 0, but the company, person, phone, role, permissions and image
                    ' written above remain in the database.
                    If objLocationResult.StatusCode = 0 Then
                        objResult.StatusCode = 0
                        objResult.StatusMessage = objLocationResult.StatusMessage
                        objResult.CompanyID = 0
                        Return objResult

                    End If
                End If
            Case EditMode.Update
                ' Update mode submits company, person, phone and image in that order; new person
                ' or phone rows queued earlier with InsertOnSubmit are written by these calls.
                dcCompany.SubmitChanges()
                dcPerson.SubmitChanges()
                dcPersonPhoneNumber.SubmitChanges()
                dcCompanyImage.SubmitChanges()
        End Select

        With objResult
            ' In both modes the result carries the keys actually used, including any person or
            ' phone key created during an Update.
            .CompanyID = objCompany.lCompanyID
            .PersonID = objPerson.lPersonID
            .PersonPhoneNumberID = objPersonPhoneNumber.lPersonPhoneNumberID
            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        Return objResult
    End Function
    ''' <summary>
    ''' Returns every stored company type; when pboolInsertAllTypesText is True, an extra "All
    ''' Types" entry with ID 0 is put at index 0. That entry exists only in the returned collection
    ''' and is never written to the database.
    ''' </summary>
    Private Function fn_LoadCompanyTypes(pboolInsertAllTypesText As Boolean) As ObservableCollection(Of tblValidCompanyType_List)
        Dim dcCompanyType As New ValidCompanyType_DCDataContext(mstrConnectionString)
        Dim rcbQueryType = From Type In dcCompanyType.tblValidCompanyType_Lists
                           Select Type

        Dim objColl_CompanyTypes = New ObservableCollection(Of tblValidCompanyType_List)(rcbQueryType)

        If pboolInsertAllTypesText Then
            Dim objCoType As New tblValidCompanyType_List
            objCoType.szCompanyTypeName = "All Types"
            objCoType.lCompanyTypeID = 0
            objColl_CompanyTypes.Insert(0, objCoType)
        End If
        Return objColl_CompanyTypes
    End Function
#End Region

End Class

Imports System.Collections.ObjectModel
Imports Common.Enums_SoltaZo

''' <summary>
''' Company locations: the lists a company's locations are chosen from, and adding a location.
''' </summary>
Public Class Logic_Location
    ''' <summary>
    ''' Set once at construction; each method opens its own data contexts from it.
    ''' </summary>
    Protected mstrConnectionString As String

    Public Sub New(ByVal pstrConnectionString As String)
        mstrConnectionString = pstrConnectionString
    End Sub

#Region "Load"
    ''' <summary>
    ''' The locations of the request's (parent) company, by name. ExcludeDisable leaves out disabled
    ''' locations; DropDownFilter.All puts an "All Locations" entry (ID 0) first.
    ''' </summary>
    Public Function fn_CL_ListWithAddress(ByVal pobjRequest_CompanyLocation_Load As Request_CompanyLocation_Load) As ObservableCollection(Of ViewCompanyLocation_RC_List)
        Dim dcViewCompanyLocation As New ViewCompanyLocation_RC_DCDataContext(mstrConnectionString)

        ' Deferred query: the optional filter below is composed onto it, and the whole thing runs
        ' as one SQL statement when the collection is built.
        Dim rcbQuery = From CompanyLocation In dcViewCompanyLocation.ViewCompanyLocation_RC_Lists
                       Where CompanyLocation.lCompanyID = pobjRequest_CompanyLocation_Load.CompanyID
        If pobjRequest_CompanyLocation_Load.ExcludeDisable = True Then
            ' A null bytDisabledLocation counts as enabled, e.g. rows holding Nothing or 0 stay
            ' and a row holding 1 is dropped.
            rcbQuery = From CompanyLocation In rcbQuery
                       Where CompanyLocation.bytDisabledLocation = 0 Or CompanyLocation.bytDisabledLocation Is Nothing
        End If

        ' The query runs here, sorted by location name.
        Dim objColl_Locations As New ObservableCollection(Of ViewCompanyLocation_RC_List)(From CompanyLocation In rcbQuery Order By CompanyLocation.szLocationName)
        ' The "All Locations" entry goes in after sorting, so it stays first whatever names the
        ' company's locations have.
        If pobjRequest_CompanyLocation_Load.DropDownFilter = DropDownFilter.All Then
            objColl_Locations.Insert(0, New ViewCompanyLocation_RC_List With {.lCompanyLocationID = 0, .szLocationName = "All Locations"})
        End If
        Return objColl_Locations
    End Function

    ''' <summary>
    ''' The company's locations for a list box, by name; pboolAllSelection puts an "All Locations"
    ''' entry (ID 0) first.
    ''' </summary>
    Public Function fn_CL_List(ByVal pintCompanyID As Integer, ByVal pboolAllSelection As Boolean) As ObservableCollection(Of tblCompanyLocation_ListBox)
        Dim dcCompanyLocation As New CompanyLocation_DCDataContext(mstrConnectionString)

        ' Unlike fn_CL_ListWithAddress, this applies no disabled filter and reads the list-box
        ' table, not the view.
        Dim objColl_Locations As New ObservableCollection(Of tblCompanyLocation_ListBox)(From CompanyLocation In dcCompanyLocation.tblCompanyLocation_ListBoxes
                                                                                        Where CompanyLocation.lCompanyID = pintCompanyID
                                                                                        Order By CompanyLocation.szLocationName)
        If pboolAllSelection = True Then
            objColl_Locations.Insert(0, New tblCompanyLocation_ListBox With {.lCompanyLocationID = 0, .szLocationName = "All Locations"})
        End If
        Return objColl_Locations
    End Function
#End Region

#Region "Save"
    ''' <summary>
    ''' EditMode 1 adds the request's location to the company under the next tblCompanyLocation ID;
    ''' the result carries that ID and the company's locations. Other edit modes are refused. Any
    ''' failure answers StatusCode 0, the code Company_Save checks for.
    ''' </summary>
    Public Function fn_CL_CompanyLocation_Save(ByVal pobjLogic_VerifyAuthentication As Logic_VerifyAuthenticationToken, ByVal pobjRequest_CompanyLocation_Save As Request_CompanyLocation_Save) As Result_CompanyLocation_Save
        Dim objResult As New Result_CompanyLocation_Save
        Try
            ' Refused before any database work, with the same StatusCode 0 that a failure gives.
            If pobjRequest_CompanyLocation_Save.EditMode <> EditMode.Add Then
                With objResult
                    .StatusCode = 0
                    .StatusMessage = "Edit mode was not valid"
                End With
                Return objResult
            End If

            Dim dcCompanyLocation As New CompanyLocation_DCDataContext(mstrConnectionString)
            Dim dcPDSASQL As New PDSA_DCDataContext(mstrConnectionString)
            ' The caller's object itself is inserted; the fields set below replace whatever the
            ' caller sent for them.
            Dim objCompanyLocation As tblCompanyLocation_All = pobjRequest_CompanyLocation_Save.CompanyLocation

            With objCompanyLocation
                ' The new ID comes from procPDSANextID for the name "tblCompanyLocation" and is
                ' set before the insert, so CompanyLocationID in the result is this value.
                .lCompanyLocationID = dcPDSASQL.procPDSANextID("tblCompanyLocation")
                ' lCompanyID is the request's company that owns the location; lOCID and lOLID
                ' record the token's company and location.
                .lCompanyID = pobjRequest_CompanyLocation_Save.CompanyID
                .lOCID = pobjLogic_VerifyAuthentication.intCompanyID
                .lOLID = pobjLogic_VerifyAuthentication.intLocationID
                .szInsertID = pobjLogic_VerifyAuthentication.strLoginID
                .szLastUpdateID = pobjLogic_VerifyAuthentication.strLoginID
                .dtInsertDate = Now.ToUniversalTime()
                .dtLastSyncDate = Now.ToUniversalTime()
                .dtLastUpdateDate = Now.ToUniversalTime()
                .iConcurrencyID = 1
            End With
            dcCompanyLocation.tblCompanyLocation_Alls.InsertOnSubmit(objCompanyLocation)
            dcCompanyLocation.SubmitChanges()

            With objResult
                .CompanyLocationID = objCompanyLocation.lCompanyLocationID
                ' The reload request sets only CompanyID, so ExcludeDisable is False and disabled
                ' locations are included.
                .Col_CompanyLocations = fn_CL_ListWithAddress(New Request_CompanyLocation_Load With {.CompanyID = pobjRequest_CompanyLocation_Save.CompanyID})
                .StatusCode = 1
                .StatusMessage = "Success"
            End With
        Catch ex As Exception
            ' Any failure reports 0, the same as a refused edit mode, with only ex.Message as its
            ' text.
            objResult.StatusCode = 0
            objResult.StatusMessage = ex.Message
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod.Name, "Company Location Save", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return objResult
    End Function
#End Region

End Class

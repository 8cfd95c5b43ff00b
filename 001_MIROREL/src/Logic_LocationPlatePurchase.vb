Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports Infragistics.Documents.Excel
Imports HelperLibrary.Helper_EventLogger
Imports HelperLibrary.Constants.Constants_Logic
Imports HelperLibrary.Constants.Constants_User

Public Class Logic_LocationPlatePurchase
    ''' <summary>
    ''' Connection string used to open a fresh data context in every method below; each method
    ''' creates its own context and does not share tracked entities with any other.
    ''' </summary>
    Protected mstrConnectionString As String
    ''' <summary>
    ''' Folder prefix for the temporary workbook file. Only the two-argument constructor sets it,
    ''' and it is joined to the file name with no separator. For example, "C:\temp\" gives
    ''' "C:\temp\ZC_&lt;guid&gt;.xls". If it is left unset, the file lands in the process's current
    ''' directory.
    ''' </summary>
    Protected mstrExcelPath As String

    ''' <summary>
    ''' Column indexes for the exported sheet. The Description text of each member is written as
    ''' that column's header cell.
    ''' </summary>
    Private Enum PPColumns As Integer
        <Description("Zipcodes")> Zipcodes = 0
    End Enum

    Public Sub New(pstrConnectionString As String)
        mstrConnectionString = pstrConnectionString
    End Sub

    ''' <summary>
    ''' Use this constructor when the zipcode download will be called, because fn_ExcelCreator needs
    ''' the Excel path.
    ''' </summary>
    Public Sub New(pstrConnectionString As String, pstrExcelpath As String)
        mstrConnectionString = pstrConnectionString
        mstrExcelPath = pstrExcelpath
    End Sub

    'Loads the Plate Purchase Options grid, the Client Excluded List grid, and the zipcode count information
    Public Function fn_CLPP_PlatePurchase_Load(pobjAuthenticationToken As Logic_VerifyAuthenticationToken, pobjRequest_LocationPlatePuchase_Load As Request_LocationPlatePurchase_Load) As Result_LocationPlatePurchase_Load
        Dim objResult As New Result_LocationPlatePurchase_Load

        Try
            Dim objCalmeTecPlatePurchaseZipcodeDC As New CalmeTecPlatePurchaseZipcode_DCDataContext(mstrConnectionString)

            With objResult
                ' Counts the zipcode rows stored for the caller's company (from the token) and the
                ' requested location. The count is run in the database, and the rows themselves
                ' are not loaded.
                .ZipcodeCount = ((From Zipcode In objCalmeTecPlatePurchaseZipcodeDC.tblCalmeTecPlatePurchaseZipcode_ALLs
                                  Where Zipcode.lOCID = pobjAuthenticationToken.intCompanyID _
                                      And Zipcode.lOLID = pobjRequest_LocationPlatePuchase_Load.ClientCompanyLocationID
                                  Select Zipcode.sZipcode).Count)
            End With

            With objResult
                ' The options grid is filled from the location's stored assignment-type list. The
                ' excluded-client grid is filled from the exclusion rows that are still active
                ' (lDisable = 1).
                .Col_PlatePurchaseOptions = fn_LoadPlatePurchaseTypes(pobjRequest_LocationPlatePuchase_Load.ClientCompanyLocationID)
                .Col_ClientExcludedList = fn_LoadPlatePurchaseOptions(pobjAuthenticationToken, pobjRequest_LocationPlatePuchase_Load)
                .StatusCode = 1
                .StatusMessage = "Success"
            End With

        Catch ex As Exception
            ' Any exception from the count or either loader makes the whole load fail with status
            ' 999. The full exception text goes back in StatusMessage, and the error is also
            ' written to the event log.
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodInfo.GetCurrentMethod.Name, "Logic_Location_PlatePurchase_Load", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try

        Return objResult

    End Function

    'checks the zipcode to see if it already exists
    Public Function fn_CLPP_ZipcodeSearch_Load(pobjAuthenticationToken As Logic_VerifyAuthenticationToken, pobjRequest_LocationPPZipcode_Load As Request_LocationPPZipcode_Load) As Result_LocationPPZipcode_Load
        Dim objResult As New Result_LocationPPZipcode_Load
        Try
            ' The helper's result replaces the one created above. The caller gets status 1 both
            ' when the zipcode exists and when it does not, so the two cases can only be told
            ' apart by StatusMessage.
            objResult = fn_ZipcodeSearch(pobjAuthenticationToken, pobjRequest_LocationPPZipcode_Load)
        Catch ex As Exception
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodInfo.GetCurrentMethod.Name, "Logic_Location_PlatePurchase_ZipcodeSearch_Load", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return objResult
    End Function

    'Builds the excel file to be returned to the application.
    Public Function fn_CLPP_ZipcodesDownload_Load(pobjAuthenticationToken As Logic_VerifyAuthenticationToken, pobjRequest_LocationPPZipcode_Load As Request_LocationPPZipcode_Load) As Result_LocationPPZipcode_Load
        Dim objResult As New Result_LocationPPZipcode_Load
        Try
            ' Status 1 comes with the workbook bytes. Status 0 means the location has no zipcodes.
            ' Status 999 means an exception, for example a zipcode that CInt cannot convert while
            ' the sheet is built.
            objResult = fn_DownloadZipcodes(pobjAuthenticationToken, pobjRequest_LocationPPZipcode_Load)
        Catch ex As Exception
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodInfo.GetCurrentMethod.Name, "Logic_Location_PlatePurchase_DownloadZipcodes_Load", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return objResult
    End Function

    ''' <summary>
    ''' Entry point for the save button. Failures raised as exceptions inside the save helpers, such
    ''' as the exclusion update, come back as status 999. Helpers that return False come back as
    ''' status 0 with a step-specific message.
    ''' </summary>
    Public Function fn_CLPP_PlatePurchase_Save(pobjAuthenticationToken As Logic_VerifyAuthenticationToken, pobjRequest_LocationPlatePurchase_Save As Request_LocationPlatePurchase_Save) As Result_LocationPlatePurchase_Save
        Dim objResult As New Result_LocationPlatePurchase_Save
        Try
            objResult = fn_SavePlatePurchaseOptions(pobjAuthenticationToken, pobjRequest_LocationPlatePurchase_Save)
        Catch ex As Exception
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodInfo.GetCurrentMethod.Name, "Logic_Location_PlatePurchase_Save", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return objResult
    End Function

    Public Function fn_CLPP_Zipcodes_Delete(pobjAuthenticationToken As Logic_VerifyAuthenticationToken, pobjRequest_LocationPPZipcodes_Delete As Request_LocationPPZipcodes_Delete) As Result_LocationPPZipcodes_Delete
        Dim objResult As New Result_LocationPPZipcodes_Delete

        Try
            Dim objCalmeTecPlatePurchaseZipcodeDC As CalmeTecPlatePurchaseZipcode_DCDataContext = New CalmeTecPlatePurchaseZipcode_DCDataContext(mstrConnectionString)
            Dim objtblCalmeTecPlatePurchaseZipcode_Coll As New ObservableCollection(Of tblCalmeTecPlatePurchaseZipcode_ALL)

            ' Loads every zipcode row for the company and location into memory first, so the rows
            ' can be removed while the list is iterated.
            objtblCalmeTecPlatePurchaseZipcode_Coll = New ObservableCollection(Of tblCalmeTecPlatePurchaseZipcode_ALL)((From Zipcode In objCalmeTecPlatePurchaseZipcodeDC.tblCalmeTecPlatePurchaseZipcode_ALLs
                                                                                                                Where Zipcode.lOCID = pobjAuthenticationToken.intCompanyID And Zipcode.lOLID = pobjRequest_LocationPPZipcodes_Delete.ClientCompanyLocationID).ToList)

            ' Each delete is submitted on its own. If one fails, the rows already removed stay
            ' deleted, and the method reports 999. Deleting from a location with no zipcodes still
            ' returns Success.
            For Each objtblCalmeTecPlatePurchaseZipcode As tblCalmeTecPlatePurchaseZipcode_ALL In objtblCalmeTecPlatePurchaseZipcode_Coll
                objCalmeTecPlatePurchaseZipcodeDC.tblCalmeTecPlatePurchaseZipcode_ALLs.DeleteOnSubmit(objtblCalmeTecPlatePurchaseZipcode)
                objCalmeTecPlatePurchaseZipcodeDC.SubmitChanges()
            Next

            With objResult
                .StatusCode = 1
                .StatusMessage = "Success"
            End With

        Catch ex As Exception
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodInfo.GetCurrentMethod.Name, "Logic_Location_Zipcodes_Delete", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try

        Return objResult

    End Function

    'Returns the client excluded list used to fill the Client Excluded List grid.
    Private Function fn_LoadPlatePurchaseOptions(pobjAuthenticationToken As Logic_VerifyAuthenticationToken, pobjRequest_LocationPlatePurchase_Load As Request_LocationPlatePurchase_Load) As ObservableCollection(Of Model_ClientExcludedList)
        Dim objCompanyDC As New Company_DCDataContext(mstrConnectionString)
        Dim tblCompany_Coll As New ObservableCollection(Of tblCompany_ALL)
        Dim result_PlatePurchasesCol As New ObservableCollection(Of Model_ClientExcludedList)

        ' Takes every company of type 2 that belongs to the caller's company. These form the full
        ' list of clients shown in the grid, whether or not they are excluded.
        tblCompany_Coll = New ObservableCollection(Of tblCompany_ALL)((From Company In objCompanyDC.tblCompany_ALLs Where Company.lCompanyTypeID = 2 And
                                                                                          Company.lOCID = pobjAuthenticationToken.intCompanyID).ToList)

        Dim objPlatePurchaseExclusionDC As New PlatePurchaseExclusion_DCDataContext(mstrConnectionString)
        Dim tblPlatePurchaseExclusion_Coll As New ObservableCollection(Of tblPlatePurchaseExclusion_ALL)

        ' Only active exclusion rows (lDisable = 1) for this location are read.
        ' fn_SavePlatePurchaseExclusions sets rows it clears back to 0, so those rows remain
        ' stored but are filtered out here.
        tblPlatePurchaseExclusion_Coll = New ObservableCollection(Of tblPlatePurchaseExclusion_ALL)((From PlatePurchase In objPlatePurchaseExclusionDC.tblPlatePurchaseExclusion_ALLs
                                                                                                     Where PlatePurchase.lOCID = pobjAuthenticationToken.intCompanyID And
                                                                                                        PlatePurchase.lOLID = pobjRequest_LocationPlatePurchase_Load.ClientCompanyLocationID And
                                                                                                        PlatePurchase.lDisable = 1).ToList)

        ' Left outer join done in memory on the two lists already fetched, matching company id to
        ' lClientCompanyID. A client with no active exclusion row still appears, with Excluded
        ' False. A client with two active rows would appear twice, because the join yields one row
        ' per match.
        Dim results = (From Company In tblCompany_Coll
            Group Join PlatePurchases In tblPlatePurchaseExclusion_Coll
                On Company.lCompanyID Equals PlatePurchases.lClientCompanyID Into Group
            From PlatePurchases In Group.DefaultIfEmpty
            Select New Model_ClientExcludedList With {
                .CompanyID = Company.lCompanyID,
                .CompanyName = Company.szCompanyName,
                .Excluded = If(PlatePurchases Is Nothing, False, True)
            }).ToList

        result_PlatePurchasesCol = New ObservableCollection(Of Model_ClientExcludedList)(results)

        Return result_PlatePurchasesCol

    End Function

    'Returns a list of the types of plate purchases to fill the Plate Purchase Options grid.
    Private Function fn_LoadPlatePurchaseTypes(pintCompanyLocationID As Integer) As ObservableCollection(Of Model_PlatePurchaseOptions)
        ' Returns one entry per valid assignment type, in the order the view returns them. Enabled
        ' marks the types listed in the location's comma-separated setting.
        Dim objValidPlatePurchaseDC As New ViewPlatePurchaseValidAssignmentType_DCDataContext(mstrConnectionString)
        Dim viewPlatePurchaseValidAssignmentType_Coll As New ObservableCollection(Of viewPlatePurchaseValidAssignmentType_All)

        Dim objCompanyLocationDC As New CompanyLocation_DCDataContext(mstrConnectionString)
        Dim result_PlatePurchasesCol As New ObservableCollection(Of Model_PlatePurchaseOptions)

        ' All valid assignment types are read, regardless of location. The location only decides
        ' which of them are enabled.
        viewPlatePurchaseValidAssignmentType_Coll = New ObservableCollection(Of viewPlatePurchaseValidAssignmentType_All)((From PlatePurchase In objValidPlatePurchaseDC.viewPlatePurchaseValidAssignmentType_Alls
                                                       Select PlatePurchase).ToList)

        Dim qryCompanyLocation = From Location In objCompanyLocationDC.tblCompanyLocation_Alls
                                 Where Location.lCompanyLocationID = pintCompanyLocationID
                                 Select Location

        ' When the location id matches no row, the method returns the empty collection created
        ' above, and the grid shows no options.
        If qryCompanyLocation.Count > 0 Then

            Dim strPlatePurchaseAssignmentTypes As String
            Dim stringSeparators() As String = {","}
            Dim result As String() = Nothing

            ' A stored list that is Nothing means no types are chosen. That case falls to the Else
            ' branch, which lists every type as disabled.
            If Not qryCompanyLocation.First.szPlatePurchaseAssignmentTypes Is Nothing Then
                strPlatePurchaseAssignmentTypes = qryCompanyLocation.First.szPlatePurchaseAssignmentTypes
                'Split on , to get results
                result = strPlatePurchaseAssignmentTypes.Split(stringSeparators, StringSplitOptions.None)

                If Not result(0) Is Nothing Then
                    Dim result_PlatePurchases = (From PlatePurchase In viewPlatePurchaseValidAssignmentType_Coll
                                                 Select New Model_PlatePurchaseOptions With {
                                        .AssignmentTypeID = PlatePurchase.lAssignmentTypeID,
                                        .AssignmentTypeName = PlatePurchase.szAssignmentTypeName,
                                         .Enabled = result.Contains(PlatePurchase.lAssignmentTypeID)
                                                }
                                               ).ToList

                    result_PlatePurchasesCol = New ObservableCollection(Of Model_PlatePurchaseOptions)((result_PlatePurchases))
                End If
            Else
                Dim result_PlatePurchases = (From PlatePurchase In viewPlatePurchaseValidAssignmentType_Coll
                                            Select New Model_PlatePurchaseOptions With {
                                            .AssignmentTypeID = PlatePurchase.lAssignmentTypeID,
                                            .AssignmentTypeName = PlatePurchase.szAssignmentTypeName,
                                            .Enabled = False
                                                }
                                            ).ToList
                result_PlatePurchasesCol = New ObservableCollection(Of Model_PlatePurchaseOptions)((result_PlatePurchases))
            End If

        End If
        Return result_PlatePurchasesCol
    End Function

    'Zipcode search function that queries the database by the zipcode.
    Private Function fn_ZipcodeSearch(pobjAuthenticationToken As Logic_VerifyAuthenticationToken, pobjRequest_LocationPPZipcode_Load As Request_LocationPPZipcode_Load) As Result_LocationPPZipcode_Load
        Dim objZipcodeDC As CalmeTecPlatePurchaseZipcode_DCDataContext
        Dim tblCalmeTecPlatePurchaseZipcode_Coll As IQueryable(Of tblCalmeTecPlatePurchaseZipcode_ALL)

        Dim objResult As New Result_LocationPPZipcode_Load

        objZipcodeDC = New CalmeTecPlatePurchaseZipcode_DCDataContext(mstrConnectionString)

        ' Matches on the exact zipcode text along with company and location, so the same zipcode
        ' stored for another location does not count as existing here.
        tblCalmeTecPlatePurchaseZipcode_Coll = From Zipcode In objZipcodeDC.tblCalmeTecPlatePurchaseZipcode_ALLs
                                Where Zipcode.sZipcode = pobjRequest_LocationPPZipcode_Load.Zipcode _
                                    And Zipcode.lOCID = pobjAuthenticationToken.intCompanyID _
                                    And Zipcode.lOLID = pobjRequest_LocationPPZipcode_Load.ClientCompanyLocationID
                                Select Zipcode

        ' Count runs as a database query. Only the presence of a row matters; the row data is
        ' never read.
        If tblCalmeTecPlatePurchaseZipcode_Coll.Count > 0 Then
            With objResult
                .StatusCode = 1
                .StatusMessage = "Zip Code Exists."
            End With
        Else
            With objResult
                .StatusCode = 1
                .StatusMessage = "Zip Code does not exist."
            End With
        End If
        Return objResult
    End Function

    'Returns an excel sheet to the developer to display the entire list of zipcodes uploaded by user.
    Private Function fn_DownloadZipcodes(pobjAuthenticationToken As Logic_VerifyAuthenticationToken, pobjRequest_LocationPPZipcode_Load As Request_LocationPPZipcode_Load) As Result_LocationPPZipcode_Load
        Dim objZipcodeDC As CalmeTecPlatePurchaseZipcode_DCDataContext
        Dim objZipcodeCol As ObservableCollection(Of String)
        Dim qryZipcodes As IQueryable(Of String)

        Dim objResult As New Result_LocationPPZipcode_Load

        objZipcodeDC = New CalmeTecPlatePurchaseZipcode_DCDataContext(mstrConnectionString)

        ' Selects only the zipcode text for the caller's company and location, in whatever order
        ' the database returns it.
        qryZipcodes = From Zipcode In objZipcodeDC.tblCalmeTecPlatePurchaseZipcode_ALLs
                      Where Zipcode.lOCID = pobjAuthenticationToken.intCompanyID _
                          And Zipcode.lOLID = pobjRequest_LocationPPZipcode_Load.ClientCompanyLocationID
                      Select Zipcode.sZipcode

        ' The list is materialised here and handed to the workbook builder. The Count below runs
        ' the same filter against the database a second time.
        objZipcodeCol = New ObservableCollection(Of String)(qryZipcodes.ToList)

        If qryZipcodes.Count > 0 Then
            With objResult
                .Zipcodes = fn_ExcelCreator(objZipcodeCol)
                .StatusCode = 1
                .StatusMessage = "Success"
            End With
        Else
            With objResult
                .StatusCode = 0
                .StatusMessage = "Failed to gather zipcode list."
            End With
        End If
        Return objResult
    End Function

    'Controls the save function for the Plate Purchases Options screen by calling three different save functions at different times.
    Private Function fn_SavePlatePurchaseOptions(pobjAuthenticationToken As Logic_VerifyAuthenticationToken, pobjRequest_LocationPlatePurchase_Save As Request_LocationPlatePurchase_Save) As Result_LocationPlatePurchase_Save
        ' The three saves run in a fixed order: assignment types, then exclusions, then zipcodes.
        ' Each commits on its own, so a later failure returns early but leaves the earlier steps
        ' saved.
        Dim objResult As New Result_LocationPlatePurchase_Save
        With pobjRequest_LocationPlatePurchase_Save
            ' Returns False only when the location row is not found. In that case the exclusions
            ' and zipcodes are not touched.
            If Not fn_SavePlatePurchaseTypes(pobjAuthenticationToken, .ClientCompanyLocationID, .CalmeTecPlatePurchase, .AssignmentTypes) Then
                With objResult
                    .StatusCode = 0
                    .StatusMessage = "Failed to save the assignment types for this location"
                End With
                Return objResult
            End If

            ' Every entry in Col_CompanyExclusions is stored as excluded, whatever its Excluded
            ' property says. Callers must pass only the clients meant to be excluded.
            If Not fn_SavePlatePurchaseExclusions(pobjAuthenticationToken, .ClientCompanyLocationID, .Col_CompanyExclusions) Then
                With objResult
                    .StatusCode = 0
                    .StatusMessage = "Failed to save the list of excluded clients"
                End With
                Return objResult
            End If

            ' A missing or empty zipcode list skips the zipcode step entirely, so the zipcodes
            ' already stored are kept. Clearing them is done through fn_CLPP_Zipcodes_Delete.
            If Not pobjRequest_LocationPlatePurchase_Save.Col_ZipcodeList Is Nothing Then
                If pobjRequest_LocationPlatePurchase_Save.Col_ZipcodeList.Count > 0 Then
                    If Not fn_SavePlatePurchaseZipcodes(pobjAuthenticationToken, .ClientCompanyLocationID, .Col_ZipcodeList) Then
                        With objResult
                            .StatusCode = 0
                            .StatusMessage = "Failed to save the list of zipcodes"
                        End With
                        Return objResult
                    End If
                End If
            End If
        End With

        With objResult
            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        Return objResult
    End Function

    'Saves the Plate Purchase Assignment Types information only.
    Private Function fn_SavePlatePurchaseTypes(pobjAuthenticationToken As Logic_VerifyAuthenticationToken, pintClientCompanyLocationID As Integer, pboolCalmeTecPlatePurchase As Boolean, pstrAssignmentTypes As String) As Boolean
        Dim blnSuccess As Boolean = False
        Dim objCompanyLocationDC As New CompanyLocation_DCDataContext(mstrConnectionString)

        Dim result = (From Location In objCompanyLocationDC.tblCompanyLocation_Alls
                                 Where Location.lCompanyLocationID = pintClientCompanyLocationID
                                 Select Location)

        ' Only the first location row with this id is updated. The authentication token is passed
        ' in but not used to filter the location.
        If result.Count > 0 Then
            With result.First
                ' The two settings are stored as alternatives. Choosing the flag clears the stored
                ' type list. Otherwise the given comma-separated type string is saved and the flag
                ' is set to 0.
                If pboolCalmeTecPlatePurchase = True Then
                    .bytCalmeTecPlatePurchase = 1
                    .szPlatePurchaseAssignmentTypes = String.Empty
                Else
                    .szPlatePurchaseAssignmentTypes = pstrAssignmentTypes
                    .bytCalmeTecPlatePurchase = 0
                End If

                objCompanyLocationDC.SubmitChanges()
                blnSuccess = True
            End With
        End If
        Return blnSuccess
    End Function

    'Saves the Plate Purchase Exclusions list only.
    Private Function fn_SavePlatePurchaseExclusions(pobjAuthenticationToken As Logic_VerifyAuthenticationToken, pintClientCompanyLocationID As Integer, pobjCol_CompanyExclusions As ObservableCollection(Of Model_ClientExcludedList)) As Boolean
        Dim blnSuccess As Boolean = False
        Dim objResult As New Result_LocationPlatePurchase_Save
        Dim objPlatePurchaseExclusionDC As New PlatePurchaseExclusion_DCDataContext(mstrConnectionString)

        ' Marks every exclusion for this company and location as inactive before re-applying the
        ' new list, so clients left out of the list stop being excluded. The {0} and {1}
        ' placeholders are sent as command parameters. This update commits at once, before the
        ' loop runs.
        objPlatePurchaseExclusionDC.ExecuteCommand("Update tblPlatePurchaseExclusion WITH(ROWLOCK) SET lDisable = 0 Where lOCID = {0} and lOLID = {1}", pobjAuthenticationToken.intCompanyID, pintClientCompanyLocationID)

        ' A Nothing collection makes this loop throw after the reset above has already committed.
        ' The exception reaches the public save method and is reported as 999.
        For Each objPlatePurchase In pobjCol_CompanyExclusions
            Dim qry = (From PlatePurchase In objPlatePurchaseExclusionDC.tblPlatePurchaseExclusion_ALLs
                       Where PlatePurchase.lOCID = pobjAuthenticationToken.intCompanyID And
                           PlatePurchase.lOLID = pintClientCompanyLocationID And
                           PlatePurchase.lClientCompanyID = objPlatePurchase.CompanyID)
            ' Reuses an existing row for this client when there is one, switching it back to
            ' active. This keeps one row per client over repeated saves instead of inserting a new
            ' row each time.
            If qry.Count > 0 Then
                With qry.First
                    .lDisable = 1
                    .dtLastUpdateDate = Now.ToUniversalTime
                    .dtLastSyncDate = Now.ToUniversalTime
                    .szLastUpdateID = pobjAuthenticationToken.strLoginID
                End With
            Else
                Dim objNewPlatePurchaseType As New tblPlatePurchaseExclusion_ALL
                With objNewPlatePurchaseType
                    ' A new GUID string is the row key, so inserts never depend on a
                    ' database-generated id.
                    .szPlatePurchaseExclusion = System.Guid.NewGuid.ToString 'Primary Key
                    .lOCID = pobjAuthenticationToken.intCompanyID
                    .lORID = 0
                    .lOLID = pintClientCompanyLocationID
                    .lClientCompanyID = objPlatePurchase.CompanyID
                    ' lOLID and lCompanyLocationID are both set to the same location id.
                    .lCompanyLocationID = pintClientCompanyLocationID
                    .lDisable = 1
                    .dtInsertDate = Now.ToUniversalTime
                    .dtLastUpdateDate = Now.ToUniversalTime
                    .dtLastSyncDate = Now.ToUniversalTime
                    .szInsertID = pobjAuthenticationToken.strLoginID
                    .szLastUpdateID = pobjAuthenticationToken.strLoginID
                    .iConcurrencyID = 1
                End With
                objPlatePurchaseExclusionDC.tblPlatePurchaseExclusion_ALLs.InsertOnSubmit(objNewPlatePurchaseType)
            End If
            ' Submitted once per client. If a later client fails, the earlier ones stay saved, and
            ' the exception propagates to the public save method.
            objPlatePurchaseExclusionDC.SubmitChanges()
        Next

        ' Reached only when no exception occurred. Because of that, this method never reports
        ' False to its caller.
        blnSuccess = True

        Return blnSuccess
    End Function

    'Saves the zipcodes given to the locations only.
    Private Function fn_SavePlatePurchaseZipcodes(pobjAuthenticationToken As Logic_VerifyAuthenticationToken, pintCompanyLocationID As Integer, pobjCol_Zipcodes As ObservableCollection(Of String)) As Boolean
        Dim blnSuccess As Boolean = False
        Dim objZipcodeDC As CalmeTecPlatePurchaseZipcode_DCDataContext
        Dim objZipcodeCol As ObservableCollection(Of tblCalmeTecPlatePurchaseZipcode_ALL)
        Dim qryZipcodes As IQueryable(Of tblCalmeTecPlatePurchaseZipcode_ALL)

        Try
            objZipcodeDC = New CalmeTecPlatePurchaseZipcode_DCDataContext(mstrConnectionString)

            ' Saving replaces rather than merges: all of the location's current zipcodes are
            ' removed first, then the given list is inserted.
            qryZipcodes = From Zipcode In objZipcodeDC.tblCalmeTecPlatePurchaseZipcode_ALLs
                            Where Zipcode.lOCID = pobjAuthenticationToken.intCompanyID _
                                And Zipcode.lOLID = pintCompanyLocationID
                            Select Zipcode

            objZipcodeCol = New ObservableCollection(Of tblCalmeTecPlatePurchaseZipcode_ALL)(qryZipcodes.ToList)

            ' Each delete is committed separately. An error in the insert loop below therefore
            ' leaves the location with the old zipcodes gone and only some of the new ones stored.
            For Each objZipcode In objZipcodeCol
                objZipcodeDC.tblCalmeTecPlatePurchaseZipcode_ALLs.DeleteOnSubmit(objZipcode)
                objZipcodeDC.SubmitChanges()
            Next

            ' Each string is inserted as given, with no check for duplicates or format. A zipcode
            ' that appears twice in the list produces two rows.
            For Each objZipcode In pobjCol_Zipcodes
                Dim objValidZipcode As New tblCalmeTecPlatePurchaseZipcode_ALL
                Dim pdsaDC As New PDSA_DCDataContext(mstrConnectionString)

                ' A fresh key for each row comes from the procPDSANextID procedure, named after
                ' the target table. One procedure call and one insert are made per zipcode.
                Dim lngPrimaryKey As Int32 = pdsaDC.procPDSANextID("tblCalmeTecPlatePurchaseZipcode")

                ' Only company, location, zipcode and audit fields carry real data. City, state,
                ' county, country and coordinates are filled with fixed placeholder values.
                With objValidZipcode
                    .lCalmeTecPlatePurchaseZipCodeID = lngPrimaryKey
                    .lOCID = pobjAuthenticationToken.intCompanyID
                    .lOLID = pintCompanyLocationID
                    .sZipcodeType = "0"c
                    .sZipcode = objZipcode
                    .szCity = "NA"
                    .sStateCode = "NA"
                    .lStateID = 77
                    .szCountry = "NA"
                    .szCounty = "NA"
                    .sAreaCode = String.Empty
                    .sOrganization = String.Empty
                    .szLatitude = 0
                    .szLongitude = 0
                    .dtInsertDate = Now.ToUniversalTime
                    .dtLastSyncDate = Now.ToUniversalTime
                    .dtLastUpdateDate = Now.ToUniversalTime
                    .szInsertID = pobjAuthenticationToken.strLoginID
                    .szLastUpdateID = pobjAuthenticationToken.strLoginID
                    .iConcurrencyID = 1
                End With
                objZipcodeDC.tblCalmeTecPlatePurchaseZipcode_ALLs.InsertOnSubmit(objValidZipcode)
                objZipcodeDC.SubmitChanges()

            Next
            blnSuccess = True

        Catch ex As Exception
            ' Exceptions are swallowed here, and the caller turns the False into the "Failed to
            ' save the list of zipcodes" message with status 0.
            blnSuccess = False
        End Try

        Return blnSuccess
    End Function

    'Generates the excel sheet for developer to use as a zipcode list.
    Private Function fn_ExcelCreator(pobjCol_Zipcodes As ObservableCollection(Of String)) As Byte()
        ' Builds the workbook with the Excel library and saves it to a temporary file. It then
        ' reads the file back as bytes and deletes it, so the caller receives only the byte array.
        Dim newWorkbook As New Workbook
        Dim intCurrentRowCount As Integer = 0

        ' A new GUID in the file name keeps simultaneous downloads from writing to the same file.
        Dim strGuid As String = System.Guid.NewGuid.ToString() & ".xls"
        Dim strFilePath As String = mstrExcelPath + "ZC_" + strGuid

        Dim strWorkBookName As String = "Plate Purchase Zip Codes"

        With newWorkbook
            .SetCurrentFormat(Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            .Worksheets.Add(strWorkBookName)
            With .Worksheets(strWorkBookName)
                ' Width is in the library's column-width units, which are not characters.
                .Columns(PPColumns.Zipcodes).Width = 5000

                ' Row 0 is the header, taken from the enum's Description attribute. Zipcodes start
                ' at row 1, one row each, in list order.
                .Rows(intCurrentRowCount).Cells(PPColumns.Zipcodes).Value = Helper_SharedFunctions.fn_HSF_GetEnumDescription(PPColumns.Zipcodes)
                .Rows(intCurrentRowCount).Cells(PPColumns.Zipcodes).CellFormat.Font.Bold = ExcelDefaultableBoolean.True
                .Rows(intCurrentRowCount).Cells(PPColumns.Zipcodes).CellFormat.Alignment = HorizontalCellAlignment.Center
                .Rows(intCurrentRowCount).Cells(PPColumns.Zipcodes).CellFormat.VerticalAlignment = VerticalCellAlignment.Center

                intCurrentRowCount += 1
                For Each objZipcode_str In pobjCol_Zipcodes
                    ' CInt stores each zipcode as a number, so a leading zero is dropped. For
                    ' example, "02134" becomes 2134. Text that is not numeric throws, and the
                    ' download then fails with status 999.
                    .Rows(intCurrentRowCount).Cells(PPColumns.Zipcodes).Value = CInt(objZipcode_str)
                    .Rows(intCurrentRowCount).Cells(PPColumns.Zipcodes).CellFormat.VerticalAlignment = VerticalCellAlignment.Top
                    .Rows(intCurrentRowCount).Cells(PPColumns.Zipcodes).CellFormat.Alignment = HorizontalCellAlignment.Center
                    .Rows(intCurrentRowCount).Cells(PPColumns.Zipcodes).CellFormat.VerticalAlignment = VerticalCellAlignment.Center
                    intCurrentRowCount += 1
                Next
            End With
        End With

        ' The save fails if the folder in mstrExcelPath does not exist or cannot be written to.
        ' Any such exception is caught by the public download method.
        newWorkbook.Save(strFilePath)

        ' The whole file is read in one call, using the file length as the byte count. The int
        ' conversion limits the size to what fits in an Integer.
        Dim fs As New IO.FileStream(strFilePath, IO.FileMode.Open, IO.FileAccess.Read)
        Dim br As New IO.BinaryReader(fs)
        Dim b_filearray As Integer = fs.Length
        Dim objreturnresult As Byte() = br.ReadBytes(b_filearray)

        fs.Dispose()
        fs.Close()

        ' A failed delete is ignored, so the temporary file may be left on disk. The bytes already
        ' read are still returned.
        Try
            System.IO.File.Delete(strFilePath)
        Catch ex As System.Exception

        End Try

        Return objreturnresult

    End Function

End Class

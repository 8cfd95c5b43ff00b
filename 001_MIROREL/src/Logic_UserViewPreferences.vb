' Loads, saves and deletes a signed-in user's named view preferences. Each preference is stored as
' a database row that holds an XML-serialized filter model. The three public functions wrap
' private workers in a try block, which turns any exception into status 999 with the exception
' text and an event log entry. The workers themselves report 1 on success and 0 on a handled
' failure. Every successful worker ends by calling fn_LoadViewPreferences, which reads the user's
' rows, joins them to the type list to get the type name, and runs sb_BuildViewPreferenceValues to
' copy each stored XML element onto the returned model. Rows are read, written and deleted for the
' user in the authentication token given at construction, not for a user named in the request.
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Collections.ObjectModel
Imports HelperLibrary

Public Class Logic_UserViewPreferences
#Region "Declarations"
    ''' <summary>
    ''' Supplies intUserID, intCompanyID, intLocationID and strLoginID. Every worker dereferences
    ''' it, so a Nothing token surfaces as status 999 from the public wrappers.
    ''' </summary>
    Protected mobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken
    ''' <summary>
    ''' Each worker builds its own data context from this string, so no context or change tracking
    ''' is shared between calls.
    ''' </summary>
    Protected mstrConnectionString As String
#End Region

#Region "Construction and Destruction"
    Public Sub New(ByVal pstrConnectionString As String, ByVal pobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken)
        mstrConnectionString = pstrConnectionString
        mobjLogic_VerifyAuthenticationToken = pobjLogic_VerifyAuthenticationToken
    End Sub
#End Region

#Region "Public Functions"
    ''' <summary>
    ''' Any exception from the load is caught here, including one from malformed stored XML or a
    ''' non-numeric element. The freshly created result is then returned with status 999 and the
    ''' full exception text, and its Col_ViewPreferences is not filled.
    ''' </summary>
    Public Function fn_UVP_Load(ByVal pobjRequest_UserViewPreference_Load As Request_UserViewPreference_Load) As Result_UserViewPreference_Load
        Dim objResult_UserViewPreference_Load As New Result_UserViewPreference_Load
        Try
            objResult_UserViewPreference_Load = fn_LoadUserViewPreferences(pobjRequest_UserViewPreference_Load)
        Catch ex As System.Exception
            With objResult_UserViewPreference_Load
                .StatusCode = 999
                .StatusMessage = ex.ToString
            End With
            ' Create a Log on error
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Logic_UserViewPreference_Load", ex.StackTrace.ToString, ex.Message.ToString, System.Diagnostics.EventLogEntryType.Error)
        End Try
        Return objResult_UserViewPreference_Load
    End Function
    ''' <summary>
    ''' Follows the same pattern as fn_UVP_Load. An exception thrown by SubmitChanges inside
    ''' fn_SaveView ends here as status 999, and the data context holding the queued changes is
    ''' simply discarded.
    ''' </summary>
    Public Function fn_UVP_Save(ByVal pobjRequest_UserViewPreference_Save As Request_UserViewPreference_Save) As Result_UserViewPreference_Save
        Dim objResult_UserViewPreference_Save As New Result_UserViewPreference_Save
        Try
            objResult_UserViewPreference_Save = fn_SaveView(pobjRequest_UserViewPreference_Save)
        Catch ex As System.Exception
            With objResult_UserViewPreference_Save
                .StatusCode = 999
                .StatusMessage = ex.ToString
            End With
            ' Create a Log on error
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Logic_UserViewPreference_Save", ex.StackTrace.ToString, ex.Message.ToString, System.Diagnostics.EventLogEntryType.Error)
        End Try
        Return objResult_UserViewPreference_Save
    End Function
    ''' <summary>
    ''' A preference that cannot be found is not an exception. It comes back from fn_DeleteView as
    ''' status 0, not 999.
    ''' </summary>
    Public Function fn_UVP_Delete(ByVal pobjRequest_UserViewPreference_Delete As Request_UserViewPreference_Delete) As Result_UserViewPreference_Delete
        Dim objResult_UserViewPreference_Delete As New Result_UserViewPreference_Delete
        Try
            objResult_UserViewPreference_Delete = fn_DeleteView(pobjRequest_UserViewPreference_Delete)
        Catch ex As System.Exception
            With objResult_UserViewPreference_Delete
                .StatusCode = 999
                .StatusMessage = ex.ToString
            End With
            ' Create a Log on error
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Logic_UserViewPreference_Delete", ex.StackTrace.ToString, ex.Message.ToString, System.Diagnostics.EventLogEntryType.Error)
        End Try
        Return objResult_UserViewPreference_Delete
    End Function
#End Region

#Region "Private Functions"
    ''' <summary>
    ''' Has no failure branch of its own and reports 1 unless fn_LoadViewPreferences throws. A
    ''' DefaultViewPreferenceTypeID of 0 returns the user's preferences across all types.
    ''' </summary>
    Private Function fn_LoadUserViewPreferences(ByVal pobjRequest_UserViewPreference_Load As Request_UserViewPreference_Load) As Result_UserViewPreference_Load
        Dim objResult_UserViewPreference_Load As New Result_UserViewPreference_Load
        With objResult_UserViewPreference_Load
            .Col_ViewPreferences = fn_LoadViewPreferences(pobjRequest_UserViewPreference_Load.DefaultViewPreferenceTypeID)
            .StatusCode = 1
            .StatusMessage = "Success"
        End With
        Return objResult_UserViewPreference_Load
    End Function
    ''' <summary>
    ''' Serializes the request's filter fields into the model class for the requested view type,
    ''' then inserts a new row. It never updates an existing row, so saving the same name twice
    ''' leaves two rows.
    ''' </summary>
    Private Function fn_SaveView(ByVal pobjRequest_UserViewPreference_Save As Request_UserViewPreference_Save) As Result_UserViewPreference_Save
        Dim objResult_UserViewPreference_Save As New Result_UserViewPreference_Save
        Dim objDefaultViewPreferences_DCDataContext As New DefaultViewPreferences_DCDataContext(mstrConnectionString)
        Dim strReturnString As New System.IO.StringWriter
        Dim strDefaultViewPreferences As String = ""
        ' Only type IDs 1 and 2 have a model. Any other ID falls through without writing to the
        ' StringWriter, and the emptiness check below catches that.
        Select Case pobjRequest_UserViewPreference_Save.DefaultViewPreferenceTypeID
            Case 1
                Dim objModel_ViewPreferenceForAssetsInStorage As Model_ViewPreferenceForAssetsInStorage
                objModel_ViewPreferenceForAssetsInStorage = New Model_ViewPreferenceForAssetsInStorage
                With objModel_ViewPreferenceForAssetsInStorage
                    .ClientID = pobjRequest_UserViewPreference_Save.ClientID
                    .LocationID = pobjRequest_UserViewPreference_Save.LocationID
                    .CompanyLotLocationID = pobjRequest_UserViewPreference_Save.CompanyLotLocationID
                    .LotStatusID = pobjRequest_UserViewPreference_Save.LotStatusID
                End With
                ' XmlSerializer writes the model as a root element with one child element per
                ' property. sb_BuildViewPreferenceValues later reads those children back by name.
                Dim serializer As New XmlSerializer(objModel_ViewPreferenceForAssetsInStorage.GetType())
                serializer.Serialize(strReturnString, objModel_ViewPreferenceForAssetsInStorage)
            Case 2
                Dim objModel_ViewPreferenceForAssignmentOverview As Model_ViewPreferenceForAssignmentOverview
                objModel_ViewPreferenceForAssignmentOverview = New Model_ViewPreferenceForAssignmentOverview
                With objModel_ViewPreferenceForAssignmentOverview
                    .ClientID = pobjRequest_UserViewPreference_Save.ClientID
                    .LocationID = pobjRequest_UserViewPreference_Save.LocationID
                    .UserID = pobjRequest_UserViewPreference_Save.UserID
                    .AssignmentTypeID = pobjRequest_UserViewPreference_Save.AssignmentTypeID
                    .AssignmentStatusID = pobjRequest_UserViewPreference_Save.AssignmentStatusID
                End With
                Dim serializer As New XmlSerializer(objModel_ViewPreferenceForAssignmentOverview.GetType())
                serializer.Serialize(strReturnString, objModel_ViewPreferenceForAssignmentOverview)
        End Select
        ' Example: type ID 3 serializes nothing, so this string is empty and the method returns
        ' status 0 before any database change is queued.
        strDefaultViewPreferences = strReturnString.ToString
        If strDefaultViewPreferences = String.Empty Or strDefaultViewPreferences Is Nothing Then
            ' Error
            With objResult_UserViewPreference_Save
                .StatusCode = 0
                .StatusMessage = "Failed to create user view preference values."
            End With
            Return objResult_UserViewPreference_Save
        End If

        ' Perform Save
        Dim objtblDefaultViewPreference_All As tblDefaultViewPreference_All
        ' The query takes only the first matching row. If several defaults of this type already
        ' exist, only one of them is cleared.
        If pobjRequest_UserViewPreference_Save.MakeDefault Then
            ' Turn all other preferences off
            Dim objDefaultViewPreference_Default As tblDefaultViewPreference_All
            objDefaultViewPreference_Default = (From Preference In objDefaultViewPreferences_DCDataContext.tblDefaultViewPreference_Alls _
                                                Where Preference.lUsersID = mobjLogic_VerifyAuthenticationToken.intUserID _
                                                And Preference.lDefaultViewPreferenceTypeID = pobjRequest_UserViewPreference_Save.DefaultViewPreferenceTypeID _
                                                And Preference.bytDefaultView = True).FirstOrDefault
            If Not objDefaultViewPreference_Default Is Nothing Then
                ' At this point the change is only tracked by the data context. It reaches the
                ' database together with the insert at the single SubmitChanges below.
                objDefaultViewPreference_Default.bytDefaultView = False
            End If
        End If

        ' Insert new default view preference
        objtblDefaultViewPreference_All = New tblDefaultViewPreference_All
        With objtblDefaultViewPreference_All
            ' Company, location and user come from the token. The request's ClientID and
            ' LocationID are kept only inside the serialized XML.
            .lOCID = mobjLogic_VerifyAuthenticationToken.intCompanyID
            .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID
            .lUsersID = mobjLogic_VerifyAuthenticationToken.intUserID
            .lDefaultViewPreferenceTypeID = pobjRequest_UserViewPreference_Save.DefaultViewPreferenceTypeID
            .szDefaultViewPreferenceName = pobjRequest_UserViewPreference_Save.PreferenceName
            .szDefaultViewPreferences = strDefaultViewPreferences
            ' Uses the same flag as the clearing step above. A default save both clears the old
            ' default and marks this row, while a non-default save touches no other row.
            .bytDefaultView = pobjRequest_UserViewPreference_Save.MakeDefault
            ' All three timestamps are stored in UTC.
            .dtInsertDate = Now.ToUniversalTime
            .dtLastSyncDate = Now.ToUniversalTime
            .dtLastUpdateDate = Now.ToUniversalTime
            .szInsertID = mobjLogic_VerifyAuthenticationToken.strLoginID
            .szLastUpdateID = mobjLogic_VerifyAuthenticationToken.strLoginID
            ' New rows start the concurrency counter at 1.
            .iConcurrencyID = 1
        End With
        objDefaultViewPreferences_DCDataContext.tblDefaultViewPreference_Alls.InsertOnSubmit(objtblDefaultViewPreference_All)
        ' LINQ to SQL submits the queued update and the insert together in one transaction, so a
        ' failure leaves neither applied.
        objDefaultViewPreferences_DCDataContext.SubmitChanges()
        With objResult_UserViewPreference_Save
            ' Reloads from a fresh data context, so the returned list includes the row that was
            ' just inserted.
            .Col_ViewPreferences = fn_LoadViewPreferences(pobjRequest_UserViewPreference_Save.DefaultViewPreferenceTypeID)
            .StatusCode = 1
            .StatusMessage = "Success"
        End With
        Return objResult_UserViewPreference_Save
    End Function

    ''' <summary>
    ''' Deletes one row by its ID, but only if the row belongs to the token's user. An ID owned by
    ''' another user is handled exactly like an unknown ID.
    ''' </summary>
    Private Function fn_DeleteView(ByVal pobjRequest_UserViewPreference_Delete As Request_UserViewPreference_Delete) As Result_UserViewPreference_Delete
        Dim objResult_UserViewPreference_Delete As New Result_UserViewPreference_Delete
        Dim objDefaultViewPreferences_DCDataContext As New DefaultViewPreferences_DCDataContext(mstrConnectionString)
        Dim intDefaultViewPreferenceTypeID As Integer = 0
        Dim objtblDefaultViewPreference_All As tblDefaultViewPreference_All
        objtblDefaultViewPreference_All = (From preference In objDefaultViewPreferences_DCDataContext.tblDefaultViewPreference_Alls _
                                           Where preference.lDefaultViewPreferenceID = pobjRequest_UserViewPreference_Delete.DefaultViewPreferenceID _
                                           And preference.lUsersID = mobjLogic_VerifyAuthenticationToken.intUserID _
                                        ).FirstOrDefault
        If Not objtblDefaultViewPreference_All Is Nothing Then
            ' The type is captured before deletion so the reload below can list the remaining
            ' preferences of the same type.
            intDefaultViewPreferenceTypeID = objtblDefaultViewPreference_All.lDefaultViewPreferenceTypeID
            objDefaultViewPreferences_DCDataContext.tblDefaultViewPreference_Alls.DeleteOnSubmit(objtblDefaultViewPreference_All)
            objDefaultViewPreferences_DCDataContext.SubmitChanges()
        Else
            ' Failed to locate preference.  Return an error
            With objResult_UserViewPreference_Delete
                .StatusCode = 0
                .StatusMessage = "Failed to locate preference."
            End With
            Return objResult_UserViewPreference_Delete
        End If

        With objResult_UserViewPreference_Delete
            .Col_ViewPreferences = fn_LoadViewPreferences(intDefaultViewPreferenceTypeID)
            .StatusCode = 1
            .StatusMessage = "Success"
        End With
        Return objResult_UserViewPreference_Delete
    End Function

    ''' <summary>
    ''' Returns the token user's preferences of one type, or of all types when the ID is 0. Each
    ''' preference is combined with its type name and its expanded filter values.
    ''' </summary>
    Private Function fn_LoadViewPreferences(ByVal pintDefaultViewPreferenceTypeID As Integer) As ObservableCollection(Of Model_ViewPreference)
        Dim objDefaultViewPreferences_DCDataContext As New DefaultViewPreferences_DCDataContext(mstrConnectionString)
        Dim objValidDefaultViewPreferenceType_DCDataContext As New ValidDefaultViewPreferenceType_DCDataContext(mstrConnectionString)

        ' Get all Preference Types
        Dim objcolValidDefaultViewPreferenceType_List As ObservableCollection(Of tblValidDefaultViewPreferenceType_List)
        ' All types are materialized into memory, so the join below runs in memory rather than
        ' across the two data contexts.
        objcolValidDefaultViewPreferenceType_List = New ObservableCollection(Of tblValidDefaultViewPreferenceType_List)( _
                                    ( _
                                    From Type In objValidDefaultViewPreferenceType_DCDataContext.tblValidDefaultViewPreferenceType_Lists _
                                    ).ToList)

        ' Get all preferences for user
        Dim objcolDefaultViewPreference_List As ObservableCollection(Of tblDefaultViewPreference_List)
        Dim oquPreference As IQueryable(Of tblDefaultViewPreference_List)
        oquPreference = From Preference In objDefaultViewPreferences_DCDataContext.tblDefaultViewPreference_Lists _
                                    Where Preference.lUsersID = mobjLogic_VerifyAuthenticationToken.intUserID
        ' Load only view preferences for the requested view
        If pintDefaultViewPreferenceTypeID <> 0 Then
            ' Adds a second Where clause to the same query, so this filter still runs in the
            ' database when ToList executes.
            oquPreference = From Preference In oquPreference _
                                         Where Preference.lDefaultViewPreferenceTypeID = pintDefaultViewPreferenceTypeID
        End If
        objcolDefaultViewPreference_List = New ObservableCollection(Of tblDefaultViewPreference_List)(oquPreference.ToList)

        ' Build return collection
        Dim oquReturnCollection As IEnumerable(Of Model_ViewPreference)
        ' This is an inner join, so a preference whose type ID has no row in the type list is
        ' dropped. Example: with user rows of types 1 and 4 and only types 1 and 2 listed, only
        ' the type 1 row is returned.
        oquReturnCollection = From UserPreference In objcolDefaultViewPreference_List _
                                        Join PreferenceType In objcolValidDefaultViewPreferenceType_List _
                                            On UserPreference.lDefaultViewPreferenceTypeID Equals PreferenceType.lDefaultViewPreferenceTypeID _
                                        Select New Model_ViewPreference With {.DefaultViewPreferenceID = UserPreference.lDefaultViewPreferenceID, _
                                                                            .DefaultViewPreferenceName = UserPreference.szDefaultViewPreferenceName, _
                                                                            .DefaultViewPreferenceTypeID = UserPreference.lDefaultViewPreferenceTypeID, _
                                                                            .DefaultViewPreferenceTypeName = PreferenceType.szDefaultViewPreferenceTypeName, _
                                                                            .DefaultViewPreferences = UserPreference.szDefaultViewPreferences, _
                                                                            .DefaultView = UserPreference.bytDefaultView}

        Dim objcolsReturnPreferences As New ObservableCollection(Of Model_ViewPreference)(oquReturnCollection.ToList)
        ' Handle expanded values for each view
        For Each Preference As Model_ViewPreference In objcolsReturnPreferences
            ' Each element is changed in place, so the collection already holds the expanded
            ' values when it is returned.
            sb_BuildViewPreferenceValues(Preference)
        Next
        Return objcolsReturnPreferences
    End Function
    ''' <summary>
    ''' Returns the whole-day difference from pdtRecoveryDate to pdtNow. The result is negative when
    ''' pdtNow is earlier, and the Long returned by DateDiff is narrowed to Integer.
    ''' </summary>
    Private Function fn_DaysCount(ByVal pdtRecoveryDate As Date, ByVal pdtNow As Date) As Integer
        Dim intDaysCount As Integer = DateDiff(DateInterval.Day, pdtRecoveryDate, pdtNow)
        Return intDaysCount
    End Function
#End Region

#Region "Class Functions"
    ''' <summary>
    ''' Parses the stored XML and copies each child element of its root onto the matching integer
    ''' property of the model. Element names must equal the case labels exactly, and other names are
    ''' ignored.
    ''' </summary>
    Private Sub sb_BuildViewPreferenceValues(ByRef pobjModel_AssetsInStorage As Model_ViewPreference)
        Dim objXmlDocument As New XmlDocument
        ' With no resolver set, LoadXml does not fetch external DTDs or entities referenced by the
        ' stored text.
        objXmlDocument.XmlResolver = Nothing
        'Load the xml declaration
        objXmlDocument.LoadXml(pobjModel_AssetsInStorage.DefaultViewPreferences)
        For Each node As XmlNode In objXmlDocument.SelectNodes("/*/*")
            If Not IsDBNull(node.InnerText) Then
                ' An empty element is skipped, which leaves its property at 0.
                If node.InnerText <> "" Then
                    Select Case node.Name
                        Case "ClientID"
                            ' The text is converted to Integer on assignment. Non-numeric text
                            ' throws and, like a parse error, ends the whole load.
                            pobjModel_AssetsInStorage.ClientID = node.InnerText
                        Case "LocationID"
                            pobjModel_AssetsInStorage.LocationID = node.InnerText
                        Case "CompanyLotLocationID"
                            pobjModel_AssetsInStorage.CompanyLotLocationID = node.InnerText
                        Case "LotStatusID"
                            pobjModel_AssetsInStorage.LotStatusID = node.InnerText
                        Case "UserID"
                            pobjModel_AssetsInStorage.UserID = node.InnerText
                        Case "AssignmentTypeID"
                            pobjModel_AssetsInStorage.AssignmentTypeID = node.InnerText
                        Case "AssignmentStatusID"
                            pobjModel_AssetsInStorage.AssignmentStatusID = node.InnerText
                        Case Else

                    End Select
                End If
            End If
        Next
    End Sub
#End Region

End Class

' Finds enabled police agencies near a zip code. fn_Police_Load wraps fn_Load, which reads a key
' from the software-key table, uses it to build a Helper_Address, turns the request zip into a
' state ID, and loads every enabled agency in that state. Each agency gets a distance from the
' zip, and the results are sorted nearest first and cut off at the request's Take value. For
' module 1, a "Select a Police Agency" prompt is placed at the top of the list.
Imports System.Collections.ObjectModel
Imports HelperLibrary

Public Class Logic_Police
#Region "Variables"
    Protected mstrConnectionString As String
    Private mobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken
#End Region
#Region "Properties"
#End Region
#Region "Constructors"
    Public Sub New(ByVal pstrConnectionString As String, ByVal pobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken)
        mstrConnectionString = pstrConnectionString
        mobjLogic_VerifyAuthenticationToken = pobjLogic_VerifyAuthenticationToken
    End Sub
#End Region
#Region "Methods"
    ''' <summary>
    ''' Any exception thrown in fn_Load is caught here. The caller then gets the fresh result
    ''' created above, with StatusCode 999, the exception text and no list, and the error is logged.
    ''' </summary>
    Public Function fn_Police_Load(ByVal pobjRequest As Request_Police) As Result_Police
        Dim objReturn As New Result_Police

        Try
            objReturn = fn_Load(pobjRequest)
        Catch ex As Exception
            objReturn.StatusCode = 999
            objReturn.StatusMessage = ex.ToString
            CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodInfo.GetCurrentMethod.Name, "Logic Police Load", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try

        Return objReturn
    End Function
    Private Function fn_Load(ByVal pobjRequest As Request_Police) As Result_Police
        Dim objReturn As New Result_Police

        Dim intCalcState As Integer
        Dim objAddress As Helper_Address
        Dim objDataContext_SoftwareKey As New SoftwareKey_DCDataContext(mstrConnectionString)
        ' The szKey of software-key row 1 is passed unchanged to Helper_Address; if that row is
        ' missing, FirstOrDefault yields Nothing.
        Dim strPoliceFee As String = (From key In objDataContext_SoftwareKey.tblSoftwareKey_Lists
                                      Where key.lSoftwareKeyID = 1
                                      Select key.szKey).FirstOrDefault
        objAddress = New Helper_Address(mstrConnectionString, strPoliceFee, Common.Enums_SoltaZo.enumAddress.zipcode)
        intCalcState = objAddress.fn_HA_StateLookUp(pobjRequest.ZipCode)

        Dim objDC As New Police_DCDataContext(mstrConnectionString)
        ' A Nothing bytDisabled counts as enabled. The distance is computed for each row as ToList
        ' materialises the query, so each agency in the state costs one fn_HA_ComputeDistance
        ' call.
        Dim PoliceList As List(Of Model_Police) = (
            From Police In objDC.ViewPolice_Alls
            Where Police.lPhysicalStateID = intCalcState
            Where Police.bytDisabled Is Nothing Or Police.bytDisabled = 0
            Select New Model_Police() With {
                .Address1 = Police.szPhysicalAddress1,
                .Address2 = Police.szPhysicalAddress2,
                .City = Police.szPhysicalCity,
                .County = Police.szCounty,
                .DepartmentName = Police.szDepartmentName,
                .DepartmentType = Police.szDepartmentType,
                .DepartmentTypeID = Police.lDepartmentTypeID,
                .Distance = objAddress.fn_HA_ComputeDistance(pobjRequest.ZipCode, Police.szLatitude, Police.szLongitude),
                .FaxNumber = Police.szFaxNumber,
                .FirstName = Police.szFirstName,
                .LastName = Police.szLastName,
                .PhoneNumber = Police.szPhoneNumber,
                .PoliceID = Police.lPoliceID,
                .RecordID = Police.szRecordID,
                .StateCode = CStr(CInt(Police.lPhysicalStateID)),
                .StateID = Police.lPhysicalStateID,
                .szDisplay = Police.szDisplay,
                .Title = Police.szTitile,
                .Zip = Police.szPhysicalZip
            }).ToList

        ' Take is used as a maximum distance, not a row count: with Take 25 and distances 3, 40
        ' and 12, the result holds the agencies at 3 and then 12.
        Dim ReturnList As New ObservableCollection(Of Model_Police)(From Police In PoliceList.OrderBy(Function(police) police.Distance) Where Police.Distance <= pobjRequest.Take)

        ' The prompt is inserted after filtering, so the distance cut-off never drops it and it
        ' always sits at index 0, with default values such as PoliceID 0 and Distance 0.
        If mobjLogic_VerifyAuthenticationToken.intModuleID = 1 Then
            Dim objSelectPolice As New Model_Police
            With objSelectPolice
                .szDisplay = "Select a Police Agency"
            End With
            ReturnList.Insert(0, objSelectPolice)
        End If


        With objReturn
            .Col_Police = ReturnList
            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        Return objReturn
    End Function
#End Region
End Class

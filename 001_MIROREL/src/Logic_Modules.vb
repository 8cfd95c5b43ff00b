' Loads the module catalogue for a company type and works out which module IDs a signed-in user
' may use. fn_Mod_Load routes on the token's company ID. Company 1 reads catalogue rows for the
' request's ModuleCompanyType. Other companies first have that type derived by
' fn_GetModuleCompanyType and then go to fn_LoadModules_RCD_Administrator. fn_Mod_GetModules
' instead reads the token stored by the two-argument constructor and merges company, location and
' user grants that are still within their renewal window. Exceptions in fn_Mod_Load are logged and
' returned as status 999.
Imports System.Collections.ObjectModel
Imports System.Linq
Imports Common.Enums_SoltaZo
Imports Common.RequestResponse_SoltaZo.Module_Access
Imports Common.Structures_SoltaZo
Imports Common.Structures_SoltaZo.Module_Access
Imports HelperLibrary


Public Class Logic_Modules

    Dim mstrConnectionString As String
    ''' <summary>
    ''' Only the two-argument constructor sets this token. fn_Mod_GetModules dereferences it, so an
    ''' instance built with just a connection string suits fn_Mod_Load and fn_GetModuleCompanyType
    ''' only.
    ''' </summary>
    Dim mobjAuthenticationToken As Logic_VerifyAuthenticationToken

    Public Sub New(ByVal pstrConnectionString As String)
        mstrConnectionString = pstrConnectionString
    End Sub
    Public Sub New(ByVal pstrConnectionString As String, ByVal pobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken)
        mstrConnectionString = pstrConnectionString
        mobjAuthenticationToken = pobjLogic_VerifyAuthenticationToken
    End Sub
    ''' <summary>
    ''' Uses the token passed in here, not mobjAuthenticationToken, so it works on instances made by
    ''' either constructor.
    ''' </summary>
    Public Function fn_Mod_Load(pobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken, _
                                pobjRequest_Modules As Request_Modules_Load) As Result_Modules_Load

        Dim objResult_Modules As New Result_Modules_Load

        Try

            ' Company 1 keeps whatever ModuleCompanyType the caller put in the request. Every
            ' other company has it overwritten just below.
            If pobjLogic_VerifyAuthenticationToken.intCompanyID = 1 Then
                objResult_Modules = fn_LoadModules_Administrator(pobjLogic_VerifyAuthenticationToken, pobjRequest_Modules)
            Else
                Dim objLogic_Module As New Logic_Modules(mstrConnectionString)
                ' Writes into the caller's request object, so the caller sees the derived type
                ' after the call returns.
                pobjRequest_Modules.ModuleCompanyType = objLogic_Module.fn_GetModuleCompanyType(pobjLogic_VerifyAuthenticationToken.intCompanyType, pobjLogic_VerifyAuthenticationToken.intCompanyID)
                objResult_Modules = fn_LoadModules_RCD_Administrator(pobjLogic_VerifyAuthenticationToken, pobjRequest_Modules)
            End If

        Catch ex As Exception
            ' If the failure happens inside a loader, objResult_Modules is still the blank result
            ' created above. Only the status and the full exception text are filled in.
            objResult_Modules.StatusCode = 999
            objResult_Modules.StatusMessage = ex.ToString

            HelperLibrary.Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName,
            System.Reflection.MethodBase.GetCurrentMethod().Name,
            "Logic_Modules",
             ex.StackTrace.ToString,
             ex.Message.ToString,
            System.Diagnostics.EventLogEntryType.Error)
        End Try

        fn_Mod_Load = objResult_Modules

    End Function

    Private Function fn_LoadModules_Administrator(pobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken, _
                                                  pobjRequest_Modules As Request_Modules_Load) As Result_Modules_Load

        Dim objResult_Modules As New Result_Modules_Load
        ' The query is deferred. It runs against the database at the ToList in the For Each,
        ' returning only rows of the requested company type, in iSequence order.
        Dim objFeat_Modules_DCD As New Feat_Modules_DCDataContext(Me.mstrConnectionString)
        Dim lstAllModules = From Modules In objFeat_Modules_DCD.viewModule_Alls _
                            Where Modules.lModuleCompanyTypeID = pobjRequest_Modules.ModuleCompanyType _
                            Order By Modules.iSequence

        Dim colModules As New ObservableCollection(Of Model_Module)
        Dim objModule As Model_Module

        ' Modules are added in the query's iSequence order, so the returned collection keeps that
        ' display order.
        For Each Module1 In lstAllModules.ToList

            objModule = New Model_Module
            With objModule

                .ModuleID = Module1.lModuleID
                .Title = Module1.szText
                .Description = Module1.szDescription
                .ToolTip = Module1.szToolTip
                .URL = Module1.szNavigateURL
                .Fees = Helper_SharedFunctions.fn_HSF_FormatString(Module1.cChargeFees, Helper_SharedFunctions.StringFormat.StringToMoney, "")
                .SetupFees = Helper_SharedFunctions.fn_HSF_FormatString(Module1.cSetupFees, Helper_SharedFunctions.StringFormat.StringToMoney, "")
                .ChargeType = Module1.lModuleChargeType
                .ChargeTypeName = Module1.szModuleChargeName
                ' Disabled is True only when bytDisableModule is exactly 1. A value of 0 or 2 both
                ' leave the module enabled.
                .Disabled = Module1.bytDisableModule = 1

            End With

            'add module to collection
            colModules.Add(objModule)

        Next

        With objResult_Modules
            .Col_Modules = colModules
            ' Status 1 is set even when no rows matched, in which case Col_Modules is an empty
            ' collection.
            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        fn_LoadModules_Administrator = objResult_Modules

    End Function
    ''' <summary>
    ''' Maps the token's CompanyType to the catalogue's ModuleCompanyType. Client maps to Lender and
    ''' Agent and Bailiff map to themselves. Forwarder needs a company lookup, and any other type
    ''' returns Nothing, the default value of ModuleCompanyType.
    ''' </summary>
    Public Function fn_GetModuleCompanyType(pintCompanyType As Integer, _
                                            pintCompanyID As Integer) As ModuleCompanyType

        If pintCompanyType = CompanyType.Client Then
            Return ModuleCompanyType.Lender
        ElseIf pintCompanyType = CompanyType.Forwarder Then
            ' A separate Logic_Company on the same connection string answers the forwarder
            ' question for this company ID.
            Dim objLogic_Company As New Logic_Company(mstrConnectionString)
            ' The forwarder subtype depends on fn_Co_Forwarder. False maps to
            ' ElleTraForwarder, and any other result maps to BellaDorForwarder.
            If objLogic_Company.fn_Co_Forwarder(pintCompanyID, False) = False Then
                Return ModuleCompanyType.ElleTraForwarder
            Else
                Return ModuleCompanyType.BellaDorForwarder
            End If

        ElseIf pintCompanyType = CompanyType.Agent Then
            Return ModuleCompanyType.Agent
        ElseIf pintCompanyType = CompanyType.Bailiff Then
            Return ModuleCompanyType.Bailiff
        Else
            Return Nothing

        End If

    End Function
    ''' <summary>
    ''' Returns module IDs as a Collection with duplicates possible. Callers that test membership
    ''' are unaffected, but counting entries would overcount.
    ''' </summary>
    Public Function fn_Mod_GetModules() As Collection(Of Integer)

        Dim lstCo, lstLoc, lstUsr As IQueryable(Of Integer)
        Dim lstCoModules As List(Of Integer)
        Dim objFeat_ModuleCompany_DCD As Feat_ModuleCompany_DCDataContext
        Dim qryCo, qryCoModules As IQueryable(Of Integer)
        Dim objFeat_ModuleLocation_DCD As Feat_ModuleLocation_DCDataContext
        Dim qryLoc As IQueryable(Of Integer)
        Dim objFeat_ModuleUser_DCD As Feat_ModuleUser_DCDataContext
        Dim qryUsr As IQueryable(Of Integer)

        Dim RetVal, colCo, colLoc, colUsr As Collection(Of Integer)
        Dim qryResults As IEnumerable(Of Integer)

        ' Admin users skip the database entirely and get a fixed ID list per company type. A
        ' company type not matched by any Case falls through the Select with no Case Else and
        ' yields an empty collection.
        If mobjAuthenticationToken.boolCalmeTecAdmin = True Then

            RetVal = New Collection(Of Integer)

            Select Case mobjAuthenticationToken.intCompanyType

                Case CompanyType.Client
                    RetVal.Add(1)
                    RetVal.Add(2)
                    RetVal.Add(32)
                    RetVal.Add(5)

                Case CompanyType.Forwarder
                    RetVal.Add(1)
                    RetVal.Add(2)
                    RetVal.Add(3)
                    RetVal.Add(6)
                    RetVal.Add(32)
                    RetVal.Add(35)
                    RetVal.Add(34)
                    RetVal.Add(5)

                Case CompanyType.Agent
                    RetVal.Add(1)
                    RetVal.Add(2)
                    RetVal.Add(37)

                Case CompanyType.Bailiff
                    RetVal.Add(1)
                    RetVal.Add(2)
                    RetVal.Add(37)

            End Select

        Else

            'New module access permissions

            'get the company modules that the user has access to
            objFeat_ModuleCompany_DCD = New Feat_ModuleCompany_DCDataContext(Me.mstrConnectionString)

            ' Collects the company-module grant IDs assigned to this user. The next query keeps
            ' only those grants whose renewal window is still open and returns their module IDs.
            lstCo = From Access In objFeat_ModuleCompany_DCD.tblModuleCompanyAccess_Lists _
                    Where Access.lUserID = mobjAuthenticationToken.intUserID _
                    Select Access.lModuleCompanyID

            ' A grant stays valid until one day after its renewal date, compared against UTC now.
            ' A renewal date at midnight therefore counts until midnight the following day.
            qryCo = From ModuleCompany In objFeat_ModuleCompany_DCD.tblModuleCompany_Lists _
                    Where lstCo.ToList.Contains(ModuleCompany.lModuleCompanyID) And Now.ToUniversalTime <= CDate(ModuleCompany.dtRenewalDate).AddDays(1) _
                    Select ModuleCompany.lModuleID
            colCo = New Collection(Of Integer)(qryCo.ToList)

            'add certain modules of the company regardless of the user's access
            lstCoModules = New List(Of Integer)
            ' Module 6 is granted to every user of the company, with no per-user access row, as
            ' long as the company's own subscription row is within its renewal window.
            lstCoModules.Add(6)

            ' Filters on lOCID equal to the token's company ID rather than on the user's access
            ' list. This is what lets module 6 bypass the per-user check.
            qryCoModules = From Access In objFeat_ModuleCompany_DCD.tblModuleCompany_Lists _
                           Where Access.lOCID = Me.mobjAuthenticationToken.intCompanyID And (lstCoModules.Contains(Access.lModuleID)) And Now.ToUniversalTime <= CDate(Access.dtRenewalDate).AddDays(1) _
                           Select Access.lModuleID

            ' If the user also holds module 6 through a personal company grant, it is added a
            ' second time here.
            For Each strID In qryCoModules.ToList

                'add it to our collection
                colCo.Add(strID)

            Next

            'get the location modules that the user has access to
            objFeat_ModuleLocation_DCD = New Feat_ModuleLocation_DCDataContext(Me.mstrConnectionString)

            ' The location level follows the same two-step pattern as the company level: user
            ' access rows give location grant IDs, which are filtered by renewal window and mapped
            ' to module IDs.
            lstLoc = From Access In objFeat_ModuleLocation_DCD.tblModuleLocationAccess_Lists _
                     Where Access.lUserID = mobjAuthenticationToken.intUserID _
                     Select Access.lModuleLocationID

            qryLoc = From ModuleLocation In objFeat_ModuleLocation_DCD.tblModuleLocation_Lists _
                     Where lstLoc.ToList.Contains(ModuleLocation.lModuleLocationID) And Now.ToUniversalTime <= CDate(ModuleLocation.dtRenewalDate).AddDays(1) _
                     Select ModuleLocation.lModuleID

            'convert to a collection which can be returned
            colLoc = New Collection(Of Integer)(qryLoc.ToList)

            'get the user modules that the user has access to
            objFeat_ModuleUser_DCD = New Feat_ModuleUser_DCDataContext(Me.mstrConnectionString)

            ' The user level repeats the pattern on the user-module tables. Each of the three
            ' levels opens its own data context on the same connection string.
            lstUsr = From Access In objFeat_ModuleUser_DCD.tblModuleUserAccess_Lists _
                     Where Access.lUserID = mobjAuthenticationToken.intUserID _
                     Select Access.lModuleUserID

            qryUsr = From ModuleUser In objFeat_ModuleUser_DCD.tblModuleUser_Lists _
                     Where lstUsr.ToList.Contains(ModuleUser.lModuleUserID) And Now.ToUniversalTime <= CDate(ModuleUser.dtRenewalDate).AddDays(1) _
                     Select ModuleUser.lModuleID

            'convert to a collection which can be returned
            colUsr = New Collection(Of Integer)(qryUsr.ToList)

            ' Concat keeps every entry and its order: company grants, then location grants, then
            ' user grants. For example, module 5 granted at company and user level appears twice.
            qryResults = colCo.Concat(colLoc).Concat(colUsr)
            RetVal = New Collection(Of Integer)(qryResults.ToList)

        End If

        ' For a non-admin with no valid grants, this is an empty collection, not Nothing.
        Return RetVal

    End Function
    Private Function fn_LoadModules_RCD_Administrator(pobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken, _
                                                      pobjRequest_Modules As Request_Modules_Load) As Result_Modules_Load

        Dim objResult_Modules As New Result_Modules_Load

        Return objResult_Modules

    End Function

End Class

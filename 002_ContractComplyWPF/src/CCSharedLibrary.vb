Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.IO
Imports RC_Common
Imports ContractComplyWPF.CC_V1

''' <summary>
''' State and helpers every window and part of the client shares. The start (Application) fills the signed-in
''' user's fields from Authenticate; MainWindowCC hands over its parts when it loads.
''' </summary>
Public Module CCSharedLibrary

    Public Enum MenuParent
        MainWindow
        MainPage
    End Enum

    ''' <summary>
    ''' MainWindowCC leaves its Tag unset, which compares equal to MainWindow (0).
    ''' </summary>
    Public Enum WindowsList
        MainWindow
        HelperWindow
    End Enum

    ''' <summary>
    ''' Each name is the key of its storyboard in the application resources.
    ''' </summary>
    Public Enum Animate
        GrowIn
    End Enum

    ' The signed-in user, from Result_Authenticate.
    Public Authenticated As Boolean
    Public AuthenticationToken As String
    Public intCompanyID As Integer
    Public intCompanyTypeID As Integer
    Public Col_State As ObservableCollection(Of tblValidState_ListBox)
    Public strCompanyName As String

    ''' <summary>
    ''' False when the client runs from the test App Exchange's folder (RCA_Path_Test); picks the test installer,
    ''' log folder and App Exchange.
    ''' </summary>
    Public IsProduction As Boolean

    ' Minimum window size, and the opacity of a disabled button.
    Public Const SoltaZoWidth As Double = 900
    Public Const SoltaZoHeight As Double = 600
    Public Const Opacity As Double = 0.5

    ' The main window and its parts.
    Public MainWindow As MainWindowCC
    Public MainMenu As ucMenuCC
    Public MainHeader As ucMainHeaderCC
    Public MainPage As MainPageCC
    Public Notifications As ucNotificationsCC
    Public Status As ucStatusBarCC

    Public ReadOnly Property MainFrame As Frame
        Get
            Return MainWindow.MainFrame
        End Get
    End Property

    ''' <summary>
    ''' The title of the page in the main frame, shown in the header.
    ''' </summary>
    Public Property SetPageTitle As String
        Get
            Return MainHeader.txtPageTitle.Text
        End Get
        Set(value As String)
            MainHeader.txtPageTitle.Text = value
        End Set
    End Property

    Public Function IsInternetConnection() As Boolean
        Return Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable()
    End Function

    ''' <summary>
    ''' The Description of an enum member, or its name when it has none.
    ''' </summary>
    Public Function GetEnumDescription(pobjValue As [Enum]) As String
        Dim objField As Reflection.FieldInfo = pobjValue.GetType().GetField(pobjValue.ToString())
        Dim objDescription As DescriptionAttribute = If(objField Is Nothing, Nothing, Attribute.GetCustomAttribute(objField, GetType(DescriptionAttribute)))
        Return If(objDescription Is Nothing, pobjValue.ToString(), objDescription.Description)
    End Function

    ''' <summary>
    ''' Writes the error to today's file in the log folder the status bar uploads through Logs, and returns the
    ''' text to show.
    ''' </summary>
    Public Function ServiceError(pstrClass As String, pstrMethod As String, pstrStackTrace As String, pstrMessage As String) As String
        Dim strError As String = pstrClass & "." & pstrMethod & ": " & pstrMessage
        Try
            Dim strFolder As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "/" + GetEnumDescription(Enums_SoltaZo.RC_TitleList.SoltaZoAuto) + "/" + My.Settings.RCA_Log + If(IsProduction, "", " Test")
            Directory.CreateDirectory(strFolder)
            File.AppendAllText(strFolder + "/" + Now.ToString("yyyyMMdd") + ".log", Now.ToUniversalTime() & " " & strError & vbNewLine & pstrStackTrace & vbNewLine)
        Catch ex As Exception
        End Try
        Return strError
    End Function

    Public Function EmailValidate(pstrEmail As String) As Boolean
        Return Text.RegularExpressions.Regex.IsMatch(pstrEmail, "^[^@\s]+@[^@\s]+\.[^@\s]+$")
    End Function

    ''' <summary>
    ''' True opens the page in the client's Browser window (the signed-in menu links); False opens the
    ''' default browser.
    ''' </summary>
    Public Sub BrowserNavigate(pstrURL As String, pboolInApp As Boolean)
        If pboolInApp Then
            Dim objBrowser As New Browser(pstrURL)
            objBrowser.Show()
        Else
            Process.Start(pstrURL)
        End If
    End Sub

    ''' <summary>
    ''' The nearest visual ancestor of type T, or Nothing.
    ''' </summary>
    Public Function FindParent(Of T As DependencyObject)(pobjChild As DependencyObject) As T
        Dim objParent As DependencyObject = VisualTreeHelper.GetParent(pobjChild)
        Do Until objParent Is Nothing OrElse TypeOf objParent Is T
            objParent = VisualTreeHelper.GetParent(objParent)
        Loop
        Return DirectCast(objParent, T)
    End Function

    ''' <summary>
    ''' The first visual descendant of type T (depth first), or Nothing.
    ''' </summary>
    Public Function GetChildOfType(Of T As DependencyObject)(pobjParent As DependencyObject) As T
        For i As Integer = 0 To VisualTreeHelper.GetChildrenCount(pobjParent) - 1
            Dim objChild As DependencyObject = VisualTreeHelper.GetChild(pobjParent, i)
            Dim objFound As T = If(TypeOf objChild Is T, DirectCast(objChild, T), GetChildOfType(Of T)(objChild))
            If objFound IsNot Nothing Then Return objFound
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The date in one of Visual Basic's named formats, e.g. 4 (DateFormat.ShortTime) gives "14:05".
    ''' </summary>
    Public Function FormatString(pdtValue As Date, pintFormat As DateFormat) As String
        Return FormatDateTime(pdtValue, pintFormat)
    End Function

End Module

''' <summary>
''' Hosts the ucCompanyInfo control in a CustomWindow with the caller's title and pushes the company
''' ID and company type ID into its mintCompanyID and mintCompanyTypeID fields. The constructor sets
''' both before the control loads, and LoadMe runs only on Loaded, so it sees those values; setting
''' either property later updates the fields but does not reload.
''' </summary>
Public Class CompanyInformation
    Inherits CustomWindow
    Public Property CompanyID As Integer
        Get
            Return _CompanyID
        End Get
        Set(ByVal value As Integer)
            _CompanyID = value
            ucCompanyInfo.mintCompanyID = value
        End Set
    End Property
    Dim _CompanyID As Integer

    Public Property CompanyTypeID As Integer
        Get
            Return _CompanyTypeID
        End Get
        Set(ByVal value As Integer)
            _CompanyTypeID = value
            ucCompanyInfo.mintCompanyTypeID = value
        End Set
    End Property
    Dim _CompanyTypeID As Integer

    Public Sub New(ByVal pTitle As String, ByVal pCompanyID As Integer, ByVal pCompanyTypeID As Integer)
        InitializeComponent()
        Me.Title = pTitle
        Me.CompanyID = pCompanyID
        Me.CompanyTypeID = pCompanyTypeID
    End Sub

    Private Sub ucCompanyInfo_Loaded(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles ucCompanyInfo.Loaded
        Me.ucCompanyInfo.LoadMe()
    End Sub
End Class

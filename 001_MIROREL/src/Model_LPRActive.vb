''' <summary>
''' Holds one vehicle-related assignment record: the assignment key, type and status, the vehicle
''' year, make, model and VIN, a client account number, a second integer key named LPRActiveID, and
''' a Selection flag. No serialization attributes are applied. Every property stores its value
''' without validation.
''' </summary>
Public Class Model_LPRActive

    Private intAssignmentIdentity As Integer
    Public Property AssignmentIdentity() As Integer
        Get
            Return Me.intAssignmentIdentity
        End Get
        Set(ByVal value As Integer)
            Me.intAssignmentIdentity = value
        End Set
    End Property

    Private strAssignmentType As String
    Public Property AssignmentType() As String
        Get
            Return Me.strAssignmentType
        End Get
        Set(ByVal value As String)
            Me.strAssignmentType = value
        End Set
    End Property

    Private strAssignmentStatus As String
    Public Property AssignmentStatus() As String
        Get
            Return Me.strAssignmentStatus
        End Get
        Set(ByVal value As String)
            Me.strAssignmentStatus = value
        End Set
    End Property

    ''' <summary>
    ''' Year is an Integer, so an unknown year reads as 0 rather than empty.
    ''' </summary>
    Private intYear As Integer
    Public Property Year() As Integer
        Get
            Return Me.intYear
        End Get
        Set(ByVal value As Integer)
            Me.intYear = value
        End Set
    End Property

    Private strMake As String
    Public Property Make() As String
        Get
            Return Me.strMake
        End Get
        Set(ByVal value As String)
            Me.strMake = value
        End Set
    End Property

    Private strModel As String
    Public Property Model() As String
        Get
            Return Me.strModel
        End Get
        Set(ByVal value As String)
            Me.strModel = value
        End Set
    End Property

    Private strVIN As String
    Public Property VIN() As String
        Get
            Return Me.strVIN
        End Get
        Set(ByVal value As String)
            Me.strVIN = value
        End Set
    End Property

    ''' <summary>
    ''' The account number is text, so leading zeros and letters are kept as sent.
    ''' </summary>
    Private strClientAccountNumber As String
    Public Property ClientAccountNumber() As String
        Get
            Return Me.strClientAccountNumber
        End Get
        Set(ByVal value As String)
            Me.strClientAccountNumber = value
        End Set
    End Property

    ''' <summary>
    ''' Despite its str prefix, this field is an Integer, so it starts at 0 rather than Nothing.
    ''' </summary>
    Private strLPRActiveID As Integer
    Public Property LPRActiveID() As Integer
        Get
            Return Me.strLPRActiveID
        End Get
        Set(ByVal value As Integer)
            Me.strLPRActiveID = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False, so a new record counts as unselected until a caller sets it.
    ''' </summary>
    Private boolSelection As Boolean
    Public Property Selection() As Boolean
        Get
            Return Me.boolSelection
        End Get
        Set(ByVal value As Boolean)
            Me.boolSelection = value
        End Set
    End Property

End Class

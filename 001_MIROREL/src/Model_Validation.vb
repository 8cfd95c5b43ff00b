''' <summary>
''' Holds one validation entry as an integer ID, a description string and a code string, each read
''' and written straight through its field with no checks. With no serialization attributes, any
''' serializer treats its three public read-write properties as ordinary members.
''' </summary>
Public Class Model_Validation

    Private mintValidationID As Integer
    Public Property ValidationID() As Integer
        Get
            Return Me.mintValidationID
        End Get
        Set(ByVal value As Integer)
            Me.mintValidationID = value
        End Set
    End Property

    Private mstrValidationDescription As String
    Public Property ValidationDescription() As String
        Get
            Return Me.mstrValidationDescription
        End Get
        Set(ByVal value As String)
            Me.mstrValidationDescription = value
        End Set
    End Property

    Private mstrValidationCode As String
    Public Property ValidationCode() As String
        Get
            Return Me.mstrValidationCode
        End Get
        Set(ByVal value As String)
            Me.mstrValidationCode = value
        End Set
    End Property

End Class

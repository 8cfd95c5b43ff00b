''' <summary>
''' Carries only a location's Integer ID and String name; unlike Model_CompanyListBox it has no
''' DataContract or DataMember tags, and the name stays Nothing until set.
''' </summary>
Public Class Model_CompanyLocationListBox
	#Region " Private Class Members "
	Private intCompanyLocationID As Integer
    Private strCompanyLocationName As String
	#End Region
	
	#Region " Public Properties "
	Public Property CompanyLocationID() As Integer
		Get
			Return intCompanyLocationID
		End Get
		Set(ByVal Value As Integer)
			intCompanyLocationID = Value
		End Set
	End Property
	
	Public Property CompanyLocationName() As String
		Get
            Return strCompanyLocationName
		End Get
		Set(ByVal Value As String)
            strCompanyLocationName = Value
		End Set
	End Property
	#End Region
End Class

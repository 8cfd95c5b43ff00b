''' <summary>
''' Carries only a company's Integer ID and String name, each a plain stored value tagged with the
''' project's own empty DataMember attribute, with no link to Model_Company.
''' </summary>
<DataContract>
Public Class Model_CompanyListBox
	Private mintCompanyID As Integer
	Private mstrCompanyName As String
	
	#Region " Public Properties "
	<DataMember()>
	Public Property CompanyID() As Integer
		Get
			Return mintCompanyID
		End Get
		Set(ByVal Value As Integer)
			mintCompanyID = Value
		End Set
	End Property
	
	<DataMember()>
	Public Property CompanyName() As String
		Get
			Return mstrCompanyName
		End Get
		Set(ByVal Value As String)
			mstrCompanyName = Value
		End Set
	End Property
	#End Region
	
End Class

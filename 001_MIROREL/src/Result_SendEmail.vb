''' <summary>
''' Holds a send outcome as an Integer StatusCode and a String StatusMessage; no code values are
''' defined here, and a new instance holds 0 and Nothing.
''' </summary>
Public Class Result_SendEmail

	#Region " Private Class Members "
	Private intStatusCode As Integer
	Private strStatusMessage As String
	#End Region

	#Region " Public Properties "

	<DataMember()>
	Public Property StatusCode As Integer
		Get
			Return intStatusCode
		End Get
		Set(ByVal value As Integer)
			intStatusCode = value
		End Set
	End Property

	<DataMember()>
	Public Property StatusMessage As String
		Get
			Return strStatusMessage
		End Get
		Set(ByVal value As String)
			strStatusMessage = value
		End Set
	End Property

	#End Region

End Class

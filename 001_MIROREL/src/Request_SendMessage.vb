' Carries one text message: a list of destination phone numbers and the message text. Col_ToPhone
' stays Nothing until assigned, and its setter keeps the caller's collection itself, not a copy.
Imports System.Collections.ObjectModel
Imports Common.Enums_SoltaZo

Public Class Request_SendMessage
	
#Region " Private Class Members "
	Private objCol_ToPhone As Collection(Of String)
	Private strText As String
	
#End Region
	
	#Region " Public Properties "
	
	<DataMember()> _
	Public Property Col_ToPhone() As Collection(Of String)
		Get
			Return objCol_ToPhone
		End Get
		Set(ByVal value As Collection(Of String))
			objCol_ToPhone = value
		End Set
	End Property
	
	<DataMember()> _
	Public Property Text As String
		Get
			Return strText
		End Get
		Set(ByVal value As String)
			strText = value
		End Set
	End Property
	
#End Region

End Class

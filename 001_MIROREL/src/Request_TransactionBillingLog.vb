' Pairs an assignment identifier string with a collection of TransactionBillingType values. The
' property shares its element type's name, returns the held collection itself rather than a copy,
' and stays Nothing until a caller assigns one.
Imports Common.Enums_SoltaZo
Imports System.Collections.ObjectModel

Public Class Request_TransactionBillingLog
	
#Region " Private Class Members "
	Private strAssignmentID As String
	Private Col_TransactionBillingType As Collection(Of TransactionBillingType)
	
#End Region
	
	#Region " Public Properties "
	
	<DataMember()> _
	Public Property AssignmentID() As String
		Get
			Return strAssignmentID
		End Get
		Set(ByVal value As String)
			strAssignmentID = value
		End Set
	End Property
	
	<DataMember()> _
	Public Property TransactionBillingType() As Collection(Of TransactionBillingType)
		Get
			Return Col_TransactionBillingType
		End Get
		Set(ByVal value As Collection(Of TransactionBillingType))
			Col_TransactionBillingType = value
		End Set
	End Property
	
#End Region

End Class

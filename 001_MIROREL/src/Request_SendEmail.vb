' Gathers one outgoing email: sender, To, CC and BCC lists, subject, body, format and attachment
' flags, plus Integer company, location and email-type values and login and primary-key strings.
' The recipient and attachment lists are Collection(Of String) objects that stay Nothing until a
' caller assigns them, so readers must handle Nothing as well as an empty list. Each setter stores
' the caller's collection reference, so later changes to that collection show through the
' property.
Imports System.Collections.ObjectModel
Imports Common.Enums_SoltaZo

Public Class Request_SendEmail
	
#Region " Private Class Members "
	Private strEmailHeader As String
	Private strFromEmail As String
	''' <summary>
	''' To, CC and BCC are separate lists; an address placed in more than one is kept in each, since
	''' nothing here removes duplicates.
	''' </summary>
	Private objCollection_ToEmail As Collection(Of String)
	Private objCollection_CCEmail As Collection(Of String)
	Private objCollection_BCCEmail As Collection(Of String)
	Private strSubject As String
	Private strBody As String
	Private boolHtmlFormat As Boolean
	''' <summary>
	''' Attachment is set independently of Collection_Attachments; nothing here derives it from the
	''' list's count, so the caller keeps the two in step.
	''' </summary>
	Private boolAttachment As Boolean
	Private objCollection_Attachments As Collection(Of String)
	Private intCompanyID As Integer
	Private intLocationID As Integer
	''' <summary>
	''' A plain Integer code with no allowed values listed in this class.
	''' </summary>
	Private intEmailType As Integer
	Private strLoginID As String
	Private strPrimaryKey As String
	
#End Region
	
	#Region " Public Properties "
	
	<DataMember()> _
	Public Property EmailHeader As String
		Get
			Return strEmailHeader
		End Get
		Set(ByVal value As String)
			strEmailHeader = value
		End Set
	End Property
	
	<DataMember()> _
	Public Property FromEmail As String
		Get
			Return strFromEmail
		End Get
		Set(ByVal value As String)
			strFromEmail = value
		End Set
	End Property
	
	''' <summary>
	''' Returns the stored collection itself, not a copy, so adding an address to the returned list
	''' changes this request.
	''' </summary>
	<DataMember()> _
	Public Property Collection_ToEmail() As Collection(Of String)
		Get
			Return objCollection_ToEmail
		End Get
		Set(ByVal value As Collection(Of String))
			objCollection_ToEmail = value
		End Set
	End Property
	
	<DataMember()> _
	Public Property Collection_CCEmail() As Collection(Of String)
		Get
			Return objCollection_CCEmail
		End Get
		Set(ByVal value As Collection(Of String))
			objCollection_CCEmail = value
		End Set
	End Property
	
	<DataMember()> _
	Public Property Collection_BCCEmail() As Collection(Of String)
		Get
			Return objCollection_BCCEmail
		End Get
		Set(ByVal value As Collection(Of String))
			objCollection_BCCEmail = value
		End Set
	End Property
	
	<DataMember()> _
	Public Property Subject As String
		Get
			Return strSubject
		End Get
		Set(ByVal value As String)
			strSubject = value
		End Set
	End Property
	
	<DataMember()> _
	Public Property Body As String
		Get
			Return strBody
		End Get
		Set(ByVal value As String)
			strBody = value
		End Set
	End Property
	
	''' <summary>
	''' Only a flag stored beside the body; the body text is not altered or escaped here.
	''' </summary>
	<DataMember()> _
	Public Property HtmlFormat As Boolean
		Get
			Return boolHtmlFormat
		End Get
		Set(ByVal value As Boolean)
			boolHtmlFormat = value
		End Set
	End Property
	
	<DataMember()> _
	Public Property Attachment As Boolean
		Get
			Return boolAttachment
		End Get
		Set(ByVal value As Boolean)
			boolAttachment = value
		End Set
	End Property
	
	<DataMember()> _
	Public Property Collection_Attachments() As Collection(Of String)
		Get
			Return objCollection_Attachments
		End Get
		Set(ByVal value As Collection(Of String))
			objCollection_Attachments = value
		End Set
	End Property
	
	<DataMember()> _
	Public Property CompanyID As Integer
		Get
			Return intCompanyID
		End Get
		Set(ByVal value As Integer)
			intCompanyID = value
		End Set
	End Property
	
	<DataMember()> _
	Public Property LocationID As Integer
		Get
			Return intLocationID
		End Get
		Set(ByVal value As Integer)
			intLocationID = value
		End Set
	End Property
	
	<DataMember()> _
	Public Property EmailType As Integer
		Get
			Return intEmailType
		End Get
		Set(ByVal value As Integer)
			intEmailType = value
		End Set
	End Property
	
	<DataMember()> _
	Public Property LoginID As String
		Get
			Return strLoginID
		End Get
		Set(ByVal value As String)
			strLoginID = value
		End Set
	End Property
	
	''' <summary>
	''' A String, so keys of any type travel as text and come back unchanged.
	''' </summary>
	<DataMember()> _
	Public Property PrimaryKey As String
		Get
			Return strPrimaryKey
		End Get
		Set(ByVal value As String)
			strPrimaryKey = value
		End Set
	End Property
	
#End Region

End Class

Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewAssignmentClient")>
Public Class ViewAssignmentClient_All
    Inherits Object

    Private _sAssignmentID As String
    Private _lOCID As Integer
    Private _lOLID As Integer
    Private _lAssignmentIdentity As Integer
    Private _lClientCompanyID As Integer
    Private _lClientLocationID As Integer
    Private _szClientName As String
    Private _szAddress1 As String
    Private _szAddress2 As String
    Private _szCity As String
    Private _lStateID As Nullable(Of Integer)
    Private _szCounty As String
    Private _lCountryID As Nullable(Of Integer)
    Private _szZipcode As String
    Private _szStateName As String
    Private _szLocationName As String
    Private _lAssignmentTypeID As Integer
    Private _szAssignmentTypeName As String
    Private _szLegalOwnerName As String
    Private _dtAssignmentStatusDate As Date
    Private _lIRepoClientCompanyID As Nullable(Of Integer)
    Private _lIRepoClientLocationID As Nullable(Of Integer)
    Private _szAuthorizedBy As String
    Private _dtAuthorizedByDate As Nullable(Of Date)
    Private _szClientAccountNumber As String
    Private _szLegalOwnerAccountNumber As String
    Private _sStateCode As String
    Private _sBusinessPhone As String
    Private _sBusinessPhoneCountryCode As String
    Private _cLoanBalance As Nullable(Of Decimal)
    Private _cPastDueBalance As Nullable(Of Decimal)
    Private _cPayment As Nullable(Of Decimal)
    Private _lDaysPastDue As Nullable(Of Integer)
    Private _dtPastDueDate As Nullable(Of Date)

    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)>
    Public Property sAssignmentID As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(value As String)
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                Me._sAssignmentID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID As Integer
        Get
            Return Me._lOCID
        End Get
        Set(value As Integer)
            If ((Me._lOCID = value) _
                        = False) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID As Integer
        Get
            Return Me._lOLID
        End Get
        Set(value As Integer)
            If ((Me._lOLID = value) _
                        = False) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentIdentity", DbType:="Int NOT NULL")>
    Public Property lAssignmentIdentity As Integer
        Get
            Return Me._lAssignmentIdentity
        End Get
        Set(value As Integer)
            If ((Me._lAssignmentIdentity = value) _
                        = False) Then
                Me._lAssignmentIdentity = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientCompanyID", DbType:="Int NOT NULL")>
    Public Property lClientCompanyID As Integer
        Get
            Return Me._lClientCompanyID
        End Get
        Set(value As Integer)
            If ((Me._lClientCompanyID = value) _
                        = False) Then
                Me._lClientCompanyID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientLocationID", DbType:="Int NOT NULL")>
    Public Property lClientLocationID As Integer
        Get
            Return Me._lClientLocationID
        End Get
        Set(value As Integer)
            If ((Me._lClientLocationID = value) _
                        = False) Then
                Me._lClientLocationID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szClientName", DbType:="VarChar(70)")>
    Public Property szClientName As String
        Get
            Return Me._szClientName
        End Get
        Set(value As String)
            If (String.Equals(Me._szClientName, value) = False) Then
                Me._szClientName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddress1", DbType:="VarChar(50)")>
    Public Property szAddress1 As String
        Get
            Return Me._szAddress1
        End Get
        Set(value As String)
            If (String.Equals(Me._szAddress1, value) = False) Then
                Me._szAddress1 = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddress2", DbType:="VarChar(50)")>
    Public Property szAddress2 As String
        Get
            Return Me._szAddress2
        End Get
        Set(value As String)
            If (String.Equals(Me._szAddress2, value) = False) Then
                Me._szAddress2 = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCity", DbType:="VarChar(50)")>
    Public Property szCity As String
        Get
            Return Me._szCity
        End Get
        Set(value As String)
            If (String.Equals(Me._szCity, value) = False) Then
                Me._szCity = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lStateID", DbType:="Int")>
    Public Property lStateID As Global.System.Nullable(Of Integer)
        Get
            Return Me._lStateID
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            If (Me._lStateID.Equals(value) = False) Then
                Me._lStateID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCounty", DbType:="VarChar(50)")>
    Public Property szCounty As String
        Get
            Return Me._szCounty
        End Get
        Set(value As String)
            If (String.Equals(Me._szCounty, value) = False) Then
                Me._szCounty = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCountryID", DbType:="Int")>
    Public Property lCountryID As Global.System.Nullable(Of Integer)
        Get
            Return Me._lCountryID
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            If (Me._lCountryID.Equals(value) = False) Then
                Me._lCountryID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szZipcode", DbType:="VarChar(10)")>
    Public Property szZipcode As String
        Get
            Return Me._szZipcode
        End Get
        Set(value As String)
            If (String.Equals(Me._szZipcode, value) = False) Then
                Me._szZipcode = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szStateName", DbType:="VarChar(50)")>
    Public Property szStateName As String
        Get
            Return Me._szStateName
        End Get
        Set(value As String)
            If (String.Equals(Me._szStateName, value) = False) Then
                Me._szStateName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationName", DbType:="VarChar(70)")>
    Public Property szLocationName As String
        Get
            Return Me._szLocationName
        End Get
        Set(value As String)
            If (String.Equals(Me._szLocationName, value) = False) Then
                Me._szLocationName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL")>
    Public Property lAssignmentTypeID As Integer
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set(value As Integer)
            If ((Me._lAssignmentTypeID = value) _
                        = False) Then
                Me._lAssignmentTypeID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssignmentTypeName", DbType:="VarChar(50)")>
    Public Property szAssignmentTypeName As String
        Get
            Return Me._szAssignmentTypeName
        End Get
        Set(value As String)
            If (String.Equals(Me._szAssignmentTypeName, value) = False) Then
                Me._szAssignmentTypeName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLegalOwnerName", DbType:="VarChar(50)")>
    Public Property szLegalOwnerName As String
        Get
            Return Me._szLegalOwnerName
        End Get
        Set(value As String)
            If (String.Equals(Me._szLegalOwnerName, value) = False) Then
                Me._szLegalOwnerName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAssignmentStatusDate", DbType:="DateTime NOT NULL")>
    Public Property dtAssignmentStatusDate As Date
        Get
            Return Me._dtAssignmentStatusDate
        End Get
        Set(value As Date)
            If (Date.Compare(Me._dtAssignmentStatusDate, value) <> 0) Then
                Me._dtAssignmentStatusDate = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIRepoClientCompanyID", DbType:="Int")>
    Public Property lIRepoClientCompanyID As Global.System.Nullable(Of Integer)
        Get
            Return Me._lIRepoClientCompanyID
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            If (Me._lIRepoClientCompanyID.Equals(value) = False) Then
                Me._lIRepoClientCompanyID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIRepoClientLocationID", DbType:="Int")>
    Public Property lIRepoClientLocationID As Global.System.Nullable(Of Integer)
        Get
            Return Me._lIRepoClientLocationID
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            If (Me._lIRepoClientLocationID.Equals(value) = False) Then
                Me._lIRepoClientLocationID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAuthorizedBy", DbType:="VarChar(50)")>
    Public Property szAuthorizedBy As String
        Get
            Return Me._szAuthorizedBy
        End Get
        Set(value As String)
            If (String.Equals(Me._szAuthorizedBy, value) = False) Then
                Me._szAuthorizedBy = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAuthorizedByDate", DbType:="DateTime")>
    Public Property dtAuthorizedByDate As Global.System.Nullable(Of Date)
        Get
            Return Me._dtAuthorizedByDate
        End Get
        Set(value As Global.System.Nullable(Of Date))
            If (Me._dtAuthorizedByDate.Equals(value) = False) Then
                Me._dtAuthorizedByDate = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szClientAccountNumber", DbType:="NVarChar(4000)")>
    Public Property szClientAccountNumber As String
        Get
            Return Me._szClientAccountNumber
        End Get
        Set(value As String)
            If (String.Equals(Me._szClientAccountNumber, value) = False) Then
                Me._szClientAccountNumber = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLegalOwnerAccountNumber", DbType:="VarChar(50)")>
    Public Property szLegalOwnerAccountNumber As String
        Get
            Return Me._szLegalOwnerAccountNumber
        End Get
        Set(value As String)
            If (String.Equals(Me._szLegalOwnerAccountNumber, value) = False) Then
                Me._szLegalOwnerAccountNumber = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sStateCode", DbType:="Char(2)")>
    Public Property sStateCode As String
        Get
            Return Me._sStateCode
        End Get
        Set(value As String)
            If (String.Equals(Me._sStateCode, value) = False) Then
                Me._sStateCode = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhone", DbType:="VarChar(13)")>
    Public Property sBusinessPhone As String
        Get
            Return Me._sBusinessPhone
        End Get
        Set(value As String)
            If (String.Equals(Me._sBusinessPhone, value) = False) Then
                Me._sBusinessPhone = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhoneCountryCode", DbType:="Char(3)")>
    Public Property sBusinessPhoneCountryCode As String
        Get
            Return Me._sBusinessPhoneCountryCode
        End Get
        Set(value As String)
            If (String.Equals(Me._sBusinessPhoneCountryCode, value) = False) Then
                Me._sBusinessPhoneCountryCode = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cLoanBalance", DbType:="Money")>
    Public Property cLoanBalance As Global.System.Nullable(Of Decimal)
        Get
            Return Me._cLoanBalance
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            If (Me._cLoanBalance.Equals(value) = False) Then
                Me._cLoanBalance = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cPastDueBalance", DbType:="Money")>
    Public Property cPastDueBalance As Global.System.Nullable(Of Decimal)
        Get
            Return Me._cPastDueBalance
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            If (Me._cPastDueBalance.Equals(value) = False) Then
                Me._cPastDueBalance = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cPayment", DbType:="Money")>
    Public Property cPayment As Global.System.Nullable(Of Decimal)
        Get
            Return Me._cPayment
        End Get
        Set(value As Global.System.Nullable(Of Decimal))
            If (Me._cPayment.Equals(value) = False) Then
                Me._cPayment = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDaysPastDue", DbType:="Int")>
    Public Property lDaysPastDue As Global.System.Nullable(Of Integer)
        Get
            Return Me._lDaysPastDue
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            If (Me._lDaysPastDue.Equals(value) = False) Then
                Me._lDaysPastDue = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtPastDueDate", DbType:="DateTime")>
    Public Property dtPastDueDate As Global.System.Nullable(Of Date)
        Get
            Return Me._dtPastDueDate
        End Get
        Set(value As Global.System.Nullable(Of Date))
            If (Me._dtPastDueDate.Equals(value) = False) Then
                Me._dtPastDueDate = value
            End If
        End Set
    End Property

End Class

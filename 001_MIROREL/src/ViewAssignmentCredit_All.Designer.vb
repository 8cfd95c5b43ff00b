Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewAssignmentCredit")>
Public Class ViewAssignmentCredit_All
    Inherits Object

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssignmentStatusName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szAssignmentStatusName As String
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID As Integer

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentIdentity", DbType:="Int NOT NULL")>
    Public Property lAssignmentIdentity As Integer
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Vendor", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)>
    Public Property Vendor As String
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Lender", DbType:="VarChar(70)")>
    Public Property Lender As String
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IRepoClientCompanyID", DbType:="Int")>
    Public Property IRepoClientCompanyID As Global.System.Nullable(Of Integer)
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL")>
    Public Property lAssignmentStatusID As Integer
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)>
    Public Property sAssignmentID As String
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAcceptedDate", DbType:="DateTime")>
    Public Property dtAcceptedDate As Global.System.Nullable(Of Date)
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTransactionTypeID", DbType:="Int NOT NULL")>
    Public Property lTransactionTypeID As Integer
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cTotalChange", DbType:="Money")>
    Public Property cTotalChange As Global.System.Nullable(Of Decimal)


    Public Sub New()

        MyBase.New()

    End Sub

End Class

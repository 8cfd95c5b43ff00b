' Stands in for Infragistics.Documents.Excel, the Infragistics library that builds Excel workbooks
' and saves them to a file. Only the members MIROREL calls are here; each hands its work on to the
' NPOI package, which writes the real Excel 97-2003 (.xls) file.
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util

Public Enum WorkbookFormat
    Excel97To2003 = 0
End Enum

Public Enum ExcelDefaultableBoolean
    [Default] = 0
    [True] = 1
    [False] = 2
End Enum

''' <summary>
''' Member names match NPOI's HorizontalAlignment and VerticalAlignment, which they are mapped to by name.
''' </summary>
Public Enum HorizontalCellAlignment
    Center = 2
End Enum

Public Enum VerticalCellAlignment
    Top = 0
    Center = 1
End Enum

Public Class Workbook
    Friend ReadOnly Book As New HSSFWorkbook

    Private mobjBoldFont As IFont

    Public ReadOnly Property Worksheets As New WorksheetCollection(Me)

    Friend Function BoldFont() As IFont
        If mobjBoldFont Is Nothing Then
            mobjBoldFont = Book.CreateFont()
            mobjBoldFont.IsBold = True
        End If
        Return mobjBoldFont
    End Function

    ''' <summary>
    ''' Only Excel97To2003 is known here, and that is the format Save writes.
    ''' </summary>
    Public Sub SetCurrentFormat(ByVal format As WorkbookFormat)
    End Sub

    Public Sub Save(ByVal fileName As String)
        Using objStream As New IO.FileStream(fileName, IO.FileMode.Create)
            Book.Write(objStream)
        End Using
    End Sub
End Class

Public Class WorksheetCollection
    Private ReadOnly mobjWorkbook As Workbook

    Friend Sub New(ByVal workbook As Workbook)
        mobjWorkbook = workbook
    End Sub

    Public Function Add(ByVal name As String) As Worksheet
        Return New Worksheet(mobjWorkbook, mobjWorkbook.Book.CreateSheet(name))
    End Function

    Default Public ReadOnly Property Item(ByVal name As String) As Worksheet
        Get
            Return New Worksheet(mobjWorkbook, mobjWorkbook.Book.GetSheet(name))
        End Get
    End Property
End Class

Public Class Worksheet
    Private ReadOnly mobjWorkbook As Workbook
    Private ReadOnly mobjSheet As ISheet

    Friend Sub New(ByVal workbook As Workbook, ByVal sheet As ISheet)
        mobjWorkbook = workbook
        mobjSheet = sheet
    End Sub

    Public ReadOnly Property Columns(ByVal index As Integer) As WorksheetColumn
        Get
            Return New WorksheetColumn(mobjSheet, index)
        End Get
    End Property

    Public ReadOnly Property Rows(ByVal index As Integer) As WorksheetRow
        Get
            Return New WorksheetRow(mobjWorkbook, If(mobjSheet.GetRow(index), mobjSheet.CreateRow(index)))
        End Get
    End Property
End Class

Public Class WorksheetColumn
    Private ReadOnly mobjSheet As ISheet
    Private ReadOnly mintIndex As Integer

    Friend Sub New(ByVal sheet As ISheet, ByVal index As Integer)
        mobjSheet = sheet
        mintIndex = index
    End Sub

    ''' <summary>
    ''' In 1/256ths of the width of a character, as in Excel.
    ''' </summary>
    Public Property Width As Integer
        Get
            Return mobjSheet.GetColumnWidth(mintIndex)
        End Get
        Set(ByVal value As Integer)
            mobjSheet.SetColumnWidth(mintIndex, value)
        End Set
    End Property
End Class

Public Class WorksheetRow
    Private ReadOnly mobjWorkbook As Workbook
    Private ReadOnly mobjRow As IRow

    Friend Sub New(ByVal workbook As Workbook, ByVal row As IRow)
        mobjWorkbook = workbook
        mobjRow = row
    End Sub

    Public ReadOnly Property Cells(ByVal index As Integer) As WorksheetCell
        Get
            Return New WorksheetCell(mobjWorkbook, If(mobjRow.GetCell(index), mobjRow.CreateCell(index)))
        End Get
    End Property
End Class

Public Class WorksheetCell
    Private ReadOnly mobjCell As ICell

    Friend Sub New(ByVal workbook As Workbook, ByVal cell As ICell)
        mobjCell = cell
        CellFormat = New CellFormat(workbook, cell)
    End Sub

    ''' <summary>
    ''' Numbers are written as numbers, anything else as its text.
    ''' </summary>
    Public WriteOnly Property Value As Object
        Set(ByVal value As Object)
            If value Is Nothing Then
                mobjCell.SetBlank()
            ElseIf TypeOf value IsNot String AndAlso IsNumeric(value) Then
                mobjCell.SetCellValue(CDbl(value))
            Else
                mobjCell.SetCellValue(value.ToString)
            End If
        End Set
    End Property

    Public ReadOnly Property CellFormat As CellFormat
End Class

''' <summary>
''' Each change goes through NPOI's CellUtil, which reuses a matching cell style of the workbook, so
''' formatting many cells alike does not use up the file's limited number of styles.
''' </summary>
Public Class CellFormat
    Private ReadOnly mobjCell As ICell

    Friend Sub New(ByVal workbook As Workbook, ByVal cell As ICell)
        mobjCell = cell
        Font = New WorkbookFont(workbook, cell)
    End Sub

    Public ReadOnly Property Font As WorkbookFont

    Public WriteOnly Property Alignment As HorizontalCellAlignment
        Set(ByVal value As HorizontalCellAlignment)
            CellUtil.SetAlignment(mobjCell, CType([Enum].Parse(GetType(HorizontalAlignment), value.ToString), HorizontalAlignment))
        End Set
    End Property

    Public WriteOnly Property VerticalAlignment As VerticalCellAlignment
        Set(ByVal value As VerticalCellAlignment)
            CellUtil.SetVerticalAlignment(mobjCell, CType([Enum].Parse(GetType(VerticalAlignment), value.ToString), VerticalAlignment))
        End Set
    End Property
End Class

Public Class WorkbookFont
    Private ReadOnly mobjWorkbook As Workbook
    Private ReadOnly mobjCell As ICell

    Friend Sub New(ByVal workbook As Workbook, ByVal cell As ICell)
        mobjWorkbook = workbook
        mobjCell = cell
    End Sub

    ''' <summary>
    ''' True gives the cell the workbook's bold font; False or Default gives it back the default font.
    ''' </summary>
    Public WriteOnly Property Bold As ExcelDefaultableBoolean
        Set(ByVal value As ExcelDefaultableBoolean)
            CellUtil.SetFont(mobjCell, If(value = ExcelDefaultableBoolean.True, mobjWorkbook.BoldFont(), mobjWorkbook.Book.GetFontAt(0)))
        End Set
    End Property
End Class

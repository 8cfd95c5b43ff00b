''' <summary>
''' Writes the rows of a DataGrid, column by bound column as it shows them, to a CSV file in the temp folder and
''' opens it (in Excel where Excel is the program for .csv).
''' </summary>
Public Class ExportGridToExcel

    Public Shared Sub ExportDataGridToExcel(pdgrdGrid As DataGrid, pstrTitle As String)
        Dim objColumns = pdgrdGrid.Columns.OfType(Of DataGridBoundColumn)().ToList()
        Dim sbCSV As New Text.StringBuilder(String.Join(",", objColumns.Select(Function(c) fn_CSV(c.Header))) & vbCrLf)
        For Each objRow In pdgrdGrid.Items
            sbCSV.Append(String.Join(",", objColumns.Select(Function(c) fn_CSV(objRow.GetType().GetProperty(CType(c.Binding, Binding).Path.Path).GetValue(objRow)))) & vbCrLf)
        Next
        Dim strFile As String = IO.Path.Combine(IO.Path.GetTempPath(), pstrTitle & ".csv")
        IO.File.WriteAllText(strFile, sbCSV.ToString())
        Process.Start(strFile)
    End Sub

    Private Shared Function fn_CSV(pobjValue As Object) As String
        Return """" & Convert.ToString(pobjValue).Replace("""", """""") & """"
    End Function

End Class

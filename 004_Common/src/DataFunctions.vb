Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' Runs stored procedures on the connection string it is made with.
''' </summary>
Public Class DataFunctions
    Private mstrConnectionString As String

    Public Sub New(ByVal pstrConnectionString As String)
        mstrConnectionString = pstrConnectionString
    End Sub

    ''' <summary>
    ''' Runs the procedure with pairs of (SqlParameter, value): each parameter is sent with its name,
    ''' type, size and direction and the value after it (Nothing as NULL). The token is not sent; the
    ''' procedures take none. True when the procedure ran, False when it failed.
    ''' </summary>
    Public Function ExecuteNonQuery(ByVal pstrProcName As String, ByVal pstrToken As String, ByVal ParamArray pobjPairs() As Object) As Boolean
        Try
            Using objConnection As New SqlConnection(mstrConnectionString), objCommand As New SqlCommand(pstrProcName, objConnection)
                objCommand.CommandType = CommandType.StoredProcedure
                For intIndex As Integer = 0 To pobjPairs.Length - 2 Step 2
                    Dim objPair As SqlParameter = pobjPairs(intIndex)
                    Dim objParameter As SqlParameter = objCommand.Parameters.Add(objPair.ParameterName, objPair.SqlDbType, objPair.Size)
                    objParameter.Direction = objPair.Direction
                    objParameter.Value = If(pobjPairs(intIndex + 1), DBNull.Value)
                Next
                objConnection.Open()
                objCommand.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class

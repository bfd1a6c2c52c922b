Public Class F2Help
    ''' <summary>
    ''' Returns the rows of a query text as a DataSet.
    ''' </summary>
    Public Shared Function GetDataset(ByVal pcQuery As String) As DataSet
        Dim objRequest As New DBRequest
        objRequest.Command = pcQuery
        Return New DBOraFactory().ExecuteDataSet(objRequest).ReturnedDataSet
    End Function
End Class

''' <summary>
''' Runs DBRequests on the program's connection, opened by OpenDatabase. Requests marked
''' Transactional join the transaction begun by BeginExecution("Y").
''' </summary>
Public Class DBOraFactory
    ''' <summary>
    ''' Holds the DataSet that ExecuteDataSet fills, so that callers read rows through
    ''' ReturnedDataSet.
    ''' </summary>
    Public Class DBResponse
        Public ReturnedDataSet As New DataSet
    End Class

    ''' <summary>
    ''' Shared by BeginExecution, CreateCommand, CommitExecution and RollBackExecution. It is
    ''' Nothing when no transaction is open, and CreateCommand then attaches Nothing.
    ''' </summary>
    Private moTransaction As DbTransaction

    Public Function ExecuteDataSet(ByVal pRequest As DBRequest) As DBResponse
        Dim objResponse As New DBResponse
        Dim ada As DbDataAdapter = GvFactory.CreateDataAdapter()
        ada.SelectCommand = CreateCommand(pRequest)
        ada.Fill(objResponse.ReturnedDataSet)
        Return objResponse
    End Function

    Public Function ExecuteNonQuery(ByVal pRequest As DBRequest) As Integer
        Return CreateCommand(pRequest).ExecuteNonQuery()
    End Function

    Public Sub BeginExecution(ByVal pcTransaction As String)
        ' Any value other than "Y" leaves moTransaction unchanged, so a later Transactional
        ' request joins whatever transaction is still open, or none.
        If pcTransaction = "Y" Then moTransaction = GvConnection.BeginTransaction()
    End Sub

    Public Sub CommitExecution()
        If moTransaction IsNot Nothing Then moTransaction.Commit()
        ' Cleared even when nothing was open, so a later Transactional request never gets a
        ' finished transaction.
        moTransaction = Nothing
    End Sub

    Public Sub RollBackExecution()
        If moTransaction IsNot Nothing Then moTransaction.Rollback()
        moTransaction = Nothing
    End Sub

    Private Function CreateCommand(ByVal pRequest As DBRequest) As DbCommand
        Dim cmd As DbCommand = GvConnection.CreateCommand()
        Dim prmDb As DbParameter
        cmd.CommandText = pRequest.Command
        cmd.CommandType = pRequest.CommandType
        ' Requests not marked Transactional keep the command's default Transaction, even while a
        ' transaction is open.
        If pRequest.Transactional Then cmd.Transaction = moTransaction
        For Each prmParameter As DBRequest.Parameter In pRequest.Parameters
            prmDb = cmd.CreateParameter()
            ' The name is passed as given, for example "@SrNo", and must match the placeholder in
            ' the command text.
            prmDb.ParameterName = prmParameter.ParamName
            prmDb.Value = prmParameter.ParamValue
            cmd.Parameters.Add(prmDb)
        Next
        Return cmd
    End Function
End Class

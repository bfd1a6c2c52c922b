''' <summary>
''' Checks what the form shows on load and that DBOraFactory transactions undo or keep work. The
''' load test expects only pending mails, the hospital name from the settings, START mode and a
''' hidden tick column. The transaction test runs one update twice, rolled back and then committed,
''' and reads the row through FormDriver's own connection each time.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub LoadListsOnlyThePendingMailsUnderTheHospitalName()
        ResetData()
        AddMail(GoodSender, "first@example.org", "Lab report")
        AddMail(GoodSender, "second@example.org", "Invoice")
        ' Marks the third mail sent with code "2", so the grid must leave it out.
        Sql("update Mail_Master_Dtl set Status_Code = '2' where SrNo = @p0", AddMail(GoodSender, "sent@example.org", "Old"))
        Dim frm As frmSendingMails = OpenForm()
        Try
            Dim grid = Find(Of DataGridView)(frm, "dgvSendinMails")
            Assert.Equal({"first@example.org|Lab report", "second@example.org|Invoice"},
                         grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("ToAdd").Value & "|" & r.Cells("Subject").Value))
            Assert.Equal(ConfigurationManager.AppSettings("HospitalName"), Find(Of Label)(frm, "Label5").Text)
            Assert.Equal("START", Find(Of Button)(frm, "btnSend").Text)
            Assert.False(grid.Columns("Select1").Visible)
        Finally
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub RolledBackWorkIsUndoneAndCommittedWorkStays()
        ResetData()
        Dim iSrNo As Integer = AddMail(GoodSender, "a@example.org", "Before")
        Dim objRequest As New DBRequest With {.Command = "update Mail_Master_Dtl set Sub = 'After' where SrNo = @SrNo", .Transactional = True}
        objRequest.Parameters.Add(New DBRequest.Parameter With {.ParamName = "@SrNo", .ParamValue = iSrNo})
        ' DBOraFactory runs on the connection opened here, which CloseConnections closes in
        ' Finally.
        OpenDatabase()
        Try
            Dim dbf As New DBOraFactory
            dbf.BeginExecution("Y")
            dbf.ExecuteNonQuery(objRequest)
            dbf.RollBackExecution()
            ' MailRow reads over a separate connection, so it sees only committed changes.
            Assert.Equal("Before", MailRow(iSrNo)("Sub"))
            dbf.BeginExecution("Y")
            dbf.ExecuteNonQuery(objRequest)
            dbf.CommitExecution()
            Assert.Equal("After", MailRow(iSrNo)("Sub"))
        Finally
            CloseConnections()
        End Try
    End Sub
End Class

''' <summary>
''' Checks the failed-mail tab of frmSendingMails. Mails queued with Status_Code "3" are listed
''' there as Fail with two attempts, select all toggles their tick column, and Resend puts the
''' ticked mails back in the queue. Each test starts from ResetData and opens the form through
''' FormDriver. Each one closes the form in Finally, which also disposes the message box watcher
''' when an assertion fails. The last test checks that exit asks for confirmation and closes the
''' window and connection only on Yes.
''' </summary>
Public Class FailureTests
    <Fact>
    Public Sub FailureTabListsTheFailedMailsAndSelectAllToggles()
        ResetData()
        AddMail(GoodSender, "one@example.org", "One", "3")
        AddMail(GoodSender, "two@example.org", "Two", "3")
        AddMail(GoodSender, "three@example.org", "Three", "3")
        ' This mail keeps code "1", so it must be absent from the three rows expected below.
        AddMail(GoodSender, "pending@example.org", "Pending")
        Dim frm As frmSendingMails = OpenForm()
        Try
            Dim grid = Find(Of DataGridView)(frm, "dgvFaliuoreMails")
            Dim btResend = Find(Of Button)(frm, "btResend")
            Assert.False(btResend.Visible)
            ' btResend is hidden on the first tab and shown once index 1 is selected.
            Find(Of TabControl)(frm, "TabConMails").SelectedIndex = 1
            Assert.True(btResend.Visible)
            Assert.Equal({"one@example.org|One|Fail|2", "two@example.org|Two|Fail|2", "three@example.org|Three|Fail|2"},
                         grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells(2).Value, r.Cells(5).Value, r.Cells(8).Value, r.Cells(9).Value)))
            Find(Of Button)(frm, "btSelectAll").PerformClick()
            Assert.All(grid.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.Equal(True, r.Cells(0).Value))
            Find(Of Button)(frm, "btSelectAll").PerformClick()
            Assert.All(grid.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.Equal(False, r.Cells(0).Value))
        Finally
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub ResendRequeuesTheTickedFailedMails()
        ResetData()
        Dim iOne As Integer = AddMail(GoodSender, "one@example.org", "One", "3")
        Dim iTwo As Integer = AddMail(GoodSender, "two@example.org", "Two", "3")
        Dim iThree As Integer = AddMail(GoodSender, "three@example.org", "Three", "3")
        ' Sets an exception text and Ver_no 4 on every row, so Resend can be seen clearing the
        ' text and raising Ver_no to 5.
        Sql("update Mail_Master_Dtl set Exception = 'No Source Add', Ver_no = 4")
        Dim frm As frmSendingMails = OpenForm()
        Try
            Dim grid = Find(Of DataGridView)(frm, "dgvFaliuoreMails")
            Find(Of TabControl)(frm, "TabConMails").SelectedIndex = 1
            ' Ticks rows 0 and 1 with the real pointer. The third mail stays unticked and keeps
            ' code "3".
            ClickCell(grid, 0, 0)
            ClickCell(grid, 0, 1)
            ClickAt(Find(Of Button)(frm, "btResend"))
            For Each iSrNo As Integer In {iOne, iTwo}
                Dim row As DataRow = MailRow(iSrNo)
                Assert.Equal({"1", "PENDING", "0", "", "5"}, {row("Status_Code"), row("Status"), row("Attemp").ToString, row("Exception"), row("Ver_no").ToString})
            Next
            Assert.Equal("3", MailRow(iThree)("Status_Code"))
            ' After resending, the form returns to the first tab, where the sending grid lists the
            ' two requeued mails in order.
            Assert.Equal(0, Find(Of TabControl)(frm, "TabConMails").SelectedIndex)
            Assert.Equal({"One", "Two"}, Find(Of DataGridView)(frm, "dgvSendinMails").Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Subject").Value))
        Finally
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub ResendWithNothingTickedSaysSoAndChangesNothing()
        ResetData()
        Dim iOne As Integer = AddMail(GoodSender, "one@example.org", "One", "3")
        Dim frm As frmSendingMails = OpenForm()
        Try
            Find(Of RadioButton)(frm, "OptMan").PerformClick()
            Find(Of TabControl)(frm, "TabConMails").SelectedIndex = 1
            Find(Of Button)(frm, "btResend").PerformClick()
            Assert.Equal({"Please select mail to resend"}, Messages)
            ' Ver_no is still "0", the value AddMail leaves, so no row was written.
            Assert.Equal({"3", "0"}, {MailRow(iOne)("Status_Code"), MailRow(iOne)("Ver_no").ToString})
        Finally
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub ExitAsksAndOnlyYesClosesTheWindowAndConnection()
        ResetData()
        Dim frm As frmSendingMails = OpenForm()
        Try
            ' Only the first confirmation gets "No". The one raised by frm.Close gets the default
            ' first button, Yes.
            Answer("No")
            Find(Of Button)(frm, "BtnExit").PerformClick()
            Pump(200)
            Assert.Equal({"Confirm Exit"}, Messages)
            Assert.True(frm.Visible)
            Assert.Equal(ConnectionState.Open, GvConnection.State)
            frm.Close()
            Pump(200)
            Assert.Equal({"Confirm Exit", "Confirm Exit"}, Messages)
            Assert.True(frm.IsDisposed)
            Assert.Equal(ConnectionState.Closed, GvConnection.State)
        Finally
            CloseForm(frm)
        End Try
    End Sub
End Class

''' <summary>
''' Exercises sending from frmSendingMails in manual and automatic modes. Each test checks the row
''' every send leaves in Mail_Master_Dtl and the message files delivered to MailDir. The senders
''' from ResetData give one success path and three failure paths, and the Exception text recorded
''' for each is checked. Manual mode sends the ticked rows when SEND is pressed. Automatic mode runs
''' after START until btnStop is pressed. Every test closes the form in Finally, along with any
''' trigger or timer it created.
''' </summary>
Public Class SendingTests
    <Fact>
    Public Sub ManualSendSendsTheTickedMailsAndRecordsEachOutcome()
        ResetData()
        Dim pcAttachment As String = Path.GetTempFileName()
        File.WriteAllText(pcAttachment, "report contents")
        ' This mail is the one that succeeds. It carries two To addresses, a CC, a BCC and an
        ' attachment, so the delivered file can be checked for each.
        Dim iGood As Integer = AddMail(GoodSender, "a@example.org,b@example.org", "Report", pcCC:="c@example.org", pcBCC:="d@example.org", pcAttPath:=pcAttachment)
        Dim iNoSender As Integer = AddMail(NoSender, "e@example.org", "No sender")
        Dim iDead As Integer = AddMail(DeadServer, "f@example.org", "Dead server")
        Dim iNoServer As Integer = AddMail(NoServer, "g@example.org", "No server")
        ' A good sender with an empty To address gives the "No Destination Add" failure.
        Dim iNoAddress As Integer = AddMail(GoodSender, "", "No address")
        Dim iUnticked As Integer = AddMail(GoodSender, "h@example.org", "Not ticked")
        Dim frm As frmSendingMails = OpenForm()
        Try
            Dim grid = Find(Of DataGridView)(frm, "dgvSendinMails")
            Find(Of RadioButton)(frm, "OptMan").PerformClick()
            Assert.Equal("SEND", Find(Of Button)(frm, "btnSend").Text)
            Assert.True(grid.Columns("Select1").Visible)
            ' Ticks every row. The click below then unticks row 5, the "Not ticked" mail, which
            ' must keep code "1".
            Find(Of CheckBox)(frm, "chkSelectAll").Checked = True
            ClickCell(grid, 0, 5)
            ClickAt(Find(Of Button)(frm, "btnSend"))

            ' One success and four failures give a single mixed-outcome message and a switch to
            ' the failure tab, index 1.
            Assert.Equal({"Few Mails Sent Successfully with some Failue Mails"}, Messages)
            Assert.Equal(1, Find(Of TabControl)(frm, "TabConMails").SelectedIndex)
            Dim rowGood As DataRow = MailRow(iGood)
            Assert.Equal({"Sent", "2", "1"}, {rowGood("Status"), rowGood("Status_Code"), rowGood("Ver_no").ToString})
            For Each iSrNo As Integer In {iNoSender, iDead, iNoServer, iNoAddress}
                ' Each failed mail gets status Fail, code "3", one attempt and Ver_no 1.
                Assert.Equal({"Fail", "3", "1", "1"}, {MailRow(iSrNo)("Status"), MailRow(iSrNo)("Status_Code"), MailRow(iSrNo)("Attemp").ToString, MailRow(iSrNo)("Ver_no").ToString})
            Next
            Assert.Equal("No Source Add", MailRow(iNoSender)("Exception"))
            ' Only the prefix of this text is checked.
            Assert.StartsWith("Unable To Sent Mail", MailRow(iDead)("Exception").ToString)
            Assert.Equal("No Mail Server", MailRow(iNoServer)("Exception"))
            Assert.Equal("No Destination Add", MailRow(iNoAddress)("Exception"))
            Assert.Equal("1", MailRow(iUnticked)("Status_Code"))

            Dim pcMails() As String = Directory.GetFiles(MailDir)
            ' Only the good mail reaches the directory.
            Assert.Single(pcMails)
            Dim pcMail As String = File.ReadAllText(pcMails(0))
            Assert.Contains("To: a@example.org, b@example.org", pcMail)
            Assert.Contains("Cc: c@example.org", pcMail)
            Assert.Contains("Subject: Report", pcMail)
            ' The BCC address is looked for only on the line starting with "X-RcptTo:".
            Assert.Contains("d@example.org", pcMail.Split({vbLf}, StringSplitOptions.None).First(Function(l) l.StartsWith("X-RcptTo:")))
            Assert.Contains(Path.GetFileName(pcAttachment), pcMail)
            ' The attachment is checked as the Base64 form of the ASCII bytes of "report
            ' contents".
            Assert.Contains(Convert.ToBase64String(Text.Encoding.ASCII.GetBytes("report contents")), pcMail)
        Finally
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub AutomaticSendSendsEachRoundAndRequeuesFailuresUntilStopped()
        ResetData()
        Dim iGood As Integer = AddMail(GoodSender, "a@example.org", "Auto")
        Dim iFailing As Integer = AddMail(NoSender, "b@example.org", "Failing")
        Dim frm As frmSendingMails = OpenForm()
        Try
            Dim btnSend = Find(Of Button)(frm, "btnSend")
            ' Going to manual and back to automatic checks that automatic restores START, hides
            ' the tick column and disables select all.
            Find(Of RadioButton)(frm, "OptMan").PerformClick()
            Find(Of RadioButton)(frm, "OptAuto").PerformClick()
            Assert.Equal("START", btnSend.Text)
            Assert.False(Find(Of DataGridView)(frm, "dgvSendinMails").Columns("Select1").Visible)
            Assert.False(Find(Of CheckBox)(frm, "chkSelectAll").Enabled)
            btnSend.PerformClick()
            ' The button stays disabled while automatic sending runs and is enabled again by Stop.
            Assert.False(btnSend.Enabled)
            Assert.True(WaitFor(Function() MailRow(iGood)("Status_Code").ToString = "2", 15))
            ' After a round, the failing mail is back at code "1" with 0 attempts, in the queue
            ' rather than left failed.
            Assert.Equal({"1", "0"}, {MailRow(iFailing)("Status_Code").ToString, MailRow(iFailing)("Attemp").ToString})

            Find(Of Button)(frm, "btnStop").PerformClick()
            Assert.True(btnSend.Enabled)
            Dim iLater As Integer = AddMail(GoodSender, "c@example.org", "Later")
            ' After Stop, eleven seconds of running must leave the later mail at code "1", with
            ' still just one file in MailDir.
            Pump(11000)
            Assert.Equal("1", MailRow(iLater)("Status_Code"))
            Assert.Single(Directory.GetFiles(MailDir))
            ' Automatic sending recorded the failure without showing any message box.
            Assert.Empty(Messages)
        Finally
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub AutomaticSendStopsWhenTheOutcomeCannotBeWritten()
        ResetData()
        Dim iMail As Integer = AddMail(GoodSender, "a@example.org", "Unrecorded")
        ' Makes every update on the table fail with "Update refused", so a mail can be delivered
        ' while its outcome cannot be written.
        Sql("create trigger RefuseUpdate before update on Mail_Master_Dtl for each row signal sqlstate '45000' set message_text = 'Update refused'")
        Dim frm As frmSendingMails = OpenForm()
        Try
            Find(Of Button)(frm, "btnSend").PerformClick()
            Assert.True(WaitFor(Function() Messages.Count > 0, 15))
            Pump(11000)
            ' The error is shown once. Only one file exists and the row is still at "1", so the
            ' mail was not sent again in the following eleven seconds.
            Assert.Equal({"Update refused"}, Messages)
            Assert.Single(Directory.GetFiles(MailDir))
            Assert.Equal("1", MailRow(iMail)("Status_Code"))
        Finally
            ' Dropped here so the trigger does not refuse updates in later tests.
            Sql("drop trigger RefuseUpdate")
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub DoubleClickOnTheStatusShowsWhyTheMailFailed()
        ResetData()
        Dim iFailing As Integer = AddMail(NoSender, "b@example.org", "Failing")
        Dim frm As frmSendingMails = OpenForm()
        Try
            Dim grid = Find(Of DataGridView)(frm, "dgvSendinMails")
            Find(Of Button)(frm, "btnSend").PerformClick()
            ' Waits until automatic sending has raised the failing mail's Ver_no to 2, then stops
            ' it before clicking.
            Assert.True(WaitFor(Function() CInt(MailRow(iFailing)("Ver_no")) = 2, 15))
            Find(Of Button)(frm, "btnStop").PerformClick()
            ' Double-clicks the Status cell of row 0; the expected message is the Exception stored
            ' for that mail.
            ClickCell(grid, grid.Columns("Status").Index, 0, 2)
            Assert.Equal({"No Source Add"}, Messages)
        Finally
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub ManualSendWithNoMailsSaysSo()
        ResetData()
        Dim frm As frmSendingMails = OpenForm()
        Try
            Find(Of RadioButton)(frm, "OptMan").PerformClick()
            Find(Of Button)(frm, "btnSend").PerformClick()
            ' A manual send with an empty queue only shows this message.
            Assert.Equal({"No Mail Found To Send Mail"}, Messages)
        Finally
            CloseForm(frm)
        End Try
    End Sub

    <Fact>
    Public Sub StopDuringTheManualWaitSendsNothingAndSaysNothing()
        ResetData()
        Dim iMail As Integer = AddMail(GoodSender, "a@example.org", "Stopped")
        Dim frm As frmSendingMails = OpenForm()
        ' Presses Stop one second after Send. The tick can only be handled while the btnSend click
        ' below is still running and processing messages.
        Dim tmrStop As New Timer With {.Interval = 1000}
        Try
            Find(Of RadioButton)(frm, "OptMan").PerformClick()
            Find(Of CheckBox)(frm, "chkSelectAll").Checked = True
            AddHandler tmrStop.Tick, Sub()
                                         ' Stopped first so that Stop is pressed only once.
                                         tmrStop.Stop()
                                         Find(Of Button)(frm, "btnStop").PerformClick()
                                     End Sub
            tmrStop.Start()
            Find(Of Button)(frm, "btnSend").PerformClick()
            ' Nothing was sent and no message appeared: the row is still at "1" and MailDir is
            ' empty.
            Assert.Empty(Messages)
            Assert.Equal("1", MailRow(iMail)("Status_Code"))
            Assert.Empty(Directory.GetFiles(MailDir))
        Finally
            tmrStop.Dispose()
            CloseForm(frm)
        End Try
    End Sub
End Class

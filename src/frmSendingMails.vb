' Runs a mail queue kept in Mail_Master_Hdr and Mail_Master_Dtl. Rows with Status_Code 1 are
' loaded into the sending grid, sent one by one over SMTP, and written back as 2 (sent) or 3
' (failed), with Attemp, Exception and Ver_no updated. In manual mode SEND waits a few seconds and
' then sends the checked rows once. In automatic mode START enables Timer1, and each tick reloads
' the pending rows and sends all of them. The failure tab lists Status_Code 3 rows, and Resend
' moves the checked ones back to 1 in one transaction, while bAppRunning is the flag that STOP and
' closing the form clear to end the manual wait.
Imports System.Math
Imports System.Threading
Imports CommonModule
Imports System.Data.SqlClient
Imports System.Net
Imports System.Net.Mail
Public Class frmSendingMails
    ''' <summary>
    ''' Toggle state for btSelectAll on the failure grid. Each click flips every check box and this
    ''' flag, so the button alternates between checking all and clearing all.
    ''' </summary>
    Private bSelectAll As Boolean = False
    ''' <summary>
    ''' True while a send is in progress. btnStop_Click and FormClosing set it False, and the wait
    ''' loop in btnSend_Click then ends without sending.
    ''' </summary>
    Private bAppRunning As Boolean = False
    ''' <summary>
    ''' Deadline for the manual wait, set to now plus iIntervalSec.
    ''' </summary>
    Private dtTimeInterval As DateTime
    ''' <summary>
    ''' Seconds btnSend_Click waits in manual mode before calling ComposeMail.
    ''' </summary>
    Private iIntervalSec As Integer = 5
    Private iSendTimeout As Integer = 2000
    Dim sqlCon As SqlConnection
    Dim sqlCmd As SqlCommand
    Dim ada As SqlDataAdapter
    Dim dset As DataSet
    Dim dset_Mst_Hdr, dset_Mst_Dtl As DataSet
    Dim strQuery As String = ""
    Dim blnformload As Boolean = False
    Dim lvRevenueDate As Date
    ''' <summary>
    ''' OpenDatabase runs before the grid is filled, since the fill queries the database.
    ''' blnformload is set before EnbDisCtrls so the mode-dependent controls are set up once the
    ''' form exists.
    ''' </summary>
    Private Sub frmSendingMails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OpenDatabase()
        dgvSendinMails.Rows.Clear()
        FilldgvSendMail()
        hspname(Label5, Me)
        setForm(Me, Label2)
        blnformload = True
        EnbDisCtrls()
        lvRevenueDate = GetRevDate()
        lbluserid.Text = Gv_Usr_Id
        lblDate.Text = lvRevenueDate.Date.ToShortDateString
        lbltime.Text = Now.ToShortTimeString
    End Sub
    Public Sub startthread()  'calling a routine and starting it as a thread.
        Dim t As Threading.Thread = New Threading.Thread(AddressOf WorkFunction)
        t.Start()
    End Sub

    Sub WorkFunction()
    End Sub

    ''' <summary>
    ''' ExitProc asks for confirmation. On yes, clearing bAppRunning also ends a manual wait that is
    ''' still pumping messages. On no, the close is cancelled.
    ''' </summary>
    Private Sub frmSendingMails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        If ExitProc("Confirm Exit", False) Then
            bAppRunning = False
            CloseConnections()
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub frmSendingMails_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
    End Sub
    ''' <summary>
    ''' Loads the pending mails through the SpSelMailMstDtl procedure with StatusCode "1". Grid
    ''' column j is filled from result column j, so the grid's column order must match the
    ''' procedure's result columns.
    ''' </summary>
    Private Sub FilldgvSendMail()
        Dim i As Integer
        Dim j As Integer
        dgvSendinMails.Rows.Clear()
        strQuery = "select 1 As 'SelectAll',SrNo, To_Add, CC_Add,BCC_Add , Sub ,Body , Att_Path, Status, Attemp, From_Add, From_Pass, Mail_Server, SMTP_Port, SSL_Enable,b.ver_no,b.mailidsrno,timeout from Mail_Master_Hdr a, Mail_Master_Dtl b  where a.mailidsrno = b.mailidsrno  and b.Status_Code = '1'"
        Dim objRequest As New DBRequest
        Dim dbf As New DBOraFactory

        Dim prmParameter As DBRequest.Parameter
        objRequest.Command = "SpSelMailMstDtl"
        objRequest.CommandType = CommandType.StoredProcedure
        objRequest.Role = DBRequest.UserRole.Administrator

        prmParameter = New DBRequest.Parameter
        With prmParameter
            .ParamName = "StatusCode"
            .ParamValue = "1"
        End With
        objRequest.Parameters.Add(prmParameter)

        dset_Mst_Dtl = dbf.ExecuteDataSet(objRequest).ReturnedDataSet

        ' Column 8 is the status column, and it gets the pending image instead of the query value.
        ' Every other column except the check box at 0 takes the result value as text.
        For i = 0 To dset_Mst_Dtl.Tables(0).Rows.Count - 1
            dgvSendinMails.Rows.Add()
            dgvSendinMails.Rows(i).Cells(0).Value = True
            For j = 0 To dgvSendinMails.Columns.Count - 1
                If j = 0 Then
                    dgvSendinMails.Rows(i).Cells(j).Value = False
                ElseIf j = 8 Then
                    dgvSendinMails.Rows(i).Cells("Status").Value = My.Resources.PendingSMS
                Else
                    dgvSendinMails.Rows(i).Cells(j).Value = dset_Mst_Dtl.Tables(0).Rows(i).Item(j).ToString
                End If
            Next
        Next

        ' The rows have already been copied into the grid as strings, so the data set can be
        ' released.
        dset_Mst_Dtl.Dispose()
        dset_Mst_Dtl = Nothing


        objRequest = Nothing
        dbf = Nothing

    End Sub
    ''' <summary>
    ''' Fills the failure grid with Status_Code 3 rows by column position. The query returns 17
    ''' columns, so the grid may not have more columns than that, and every check box starts
    ''' cleared.
    ''' </summary>
    Private Sub FilldgvFailuorMails()
        Dim i As Integer
        Dim j As Integer
        dgvFaliuoreMails.Rows.Clear()
        strQuery = "select 1 as 'Select All', SrNo, To_Add, CC_Add,BCC_Add , Sub ,Body , Att_Path, Status, Attemp, From_Add, From_Pass, Mail_Server, SMTP_Port, SSL_Enable,b.ver_no,b.mailidsrno from Mail_Master_Hdr a, Mail_Master_Dtl b where a.mailidsrno = b.mailidsrno  and b.Status_Code = '3'"
        dset_Mst_Dtl = F2Help.GetDataset(strQuery)
        For i = 0 To dset_Mst_Dtl.Tables(0).Rows.Count - 1
            dgvFaliuoreMails.Rows.Add()
            dgvFaliuoreMails.Rows(i).Cells(0).Value = False
            For j = 0 To dgvFaliuoreMails.Columns.Count - 1
                If j = 0 Then
                    dgvFaliuoreMails.Rows(i).Cells(j).Value = False
                Else
                    dgvFaliuoreMails.Rows(i).Cells(j).Value = dset_Mst_Dtl.Tables(0).Rows(i).Item(j).ToString
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Sends one message and returns True on success; sMesg carries the result text for the status
    ''' tooltip. An empty sender, an empty mail server, or all three destination lists empty returns
    ''' False before any connection is made. Every exception is caught and turned into a False
    ''' result with the exception message in sMesg.
    ''' </summary>
    Private Function Bsendmail(ByVal pcFromaddress As String, ByVal pcFromPassWd As String, _
                               ByVal pcMailServer As String, ByVal iSMTP_port As Integer, _
                               ByVal bEnableSSL As Boolean, ByVal iMailTimeout As Integer, _
                               ByVal pcToaddress As String, _
                               ByVal pcCCaddress As String, ByVal pcBCCaddress As String, _
                               ByVal pcSubject As String, ByVal pcBody As String, _
                               ByVal pcAttPath As String, ByRef sMesg As String) As Boolean

        Dim cn As System.Net.Mail.SmtpClient = Nothing
        Dim i As Integer
        Dim Message As System.Net.Mail.MailMessage = Nothing
        Dim from As System.Net.Mail.MailAddress
        Dim objNCred As System.Net.NetworkCredential
        Dim strAttch As String()
        Try
            i = 0
            sMesg = "Invalid Parameters"

            If pcFromaddress = "" Then
                sMesg = "No Source Add"
                Return False
            End If
            If pcToaddress = "" And pcCCaddress = "" And pcBCCaddress = "" Then
                sMesg = "No Destination Add"
                Return False
            End If
            If pcMailServer = "" Then
                sMesg = "No Mail Server"
                Return False
            End If
            ' A port of 0 falls back to 25. sMesg is overwritten with "Mail Sent" if the send then
            ' works.
            If iSMTP_port = 0 Then
                sMesg = "SMTP port is 0"
                iSMTP_port = 25
            End If

            ' The sender address also serves as the SMTP user name.
            objNCred = New System.Net.NetworkCredential(pcFromaddress, pcFromPassWd)
            Message = New System.Net.Mail.MailMessage
            from = New System.Net.Mail.MailAddress(pcFromaddress)
            Message.From = from
            ' The address collections accept a comma-separated list, so one cell can hold several
            ' recipients.
            If Not Trim(pcToaddress) = "" Then Message.To.Add(pcToaddress)
            If Not Trim(pcBCCaddress) = "" Then Message.Bcc.Add(pcBCCaddress)
            If Not Trim(pcCCaddress) = "" Then Message.CC.Add(pcCCaddress)
            Message.Subject = pcSubject
            Message.Body = pcBody
            ' Attachment paths are comma-separated. For example, "a.pdf,b.pdf" gives two
            ' attachments. An empty string splits into a single empty entry, which the check on
            ' entry 0 turns into no attachments.
            strAttch = pcAttPath.Split(",")

            For i = 0 To strAttch.Length - 1
                If strAttch(0) = "" Then Exit For
                Message.Attachments.Add(New Attachment(strAttch(i)))
            Next

            cn = New System.Net.Mail.SmtpClient(pcMailServer, iSMTP_port)
            cn.EnableSsl = bEnableSSL
            ' A timeout of 0 or less keeps SmtpClient's default timeout. A positive value is in
            ' milliseconds.
            If iMailTimeout > 0 Then
                cn.Timeout = iMailTimeout
            End If
            cn.UseDefaultCredentials = False
            cn.Credentials = objNCred
            cn.Send(Message)
            ' The client is set to Nothing after it is disposed, so the Finally block does not
            ' dispose it again.
            cn.Dispose()
            cn = Nothing
            sMesg = "Mail Sent"
            Bsendmail = True
        Catch objSmtp As System.Net.Mail.SmtpException
            sMesg = "Unable To Sent Mail Smtp: <" & objSmtp.Message & ">"
            Return False
        Catch ex As System.Exception
            sMesg = "Unable To Sent Mail: <" & ex.Message & ">"
            Return False
        Finally
            ' Releases the attachment files and the connection, sent or not. Mono's MailMessage.Dispose
            ' leaves the attachments open, so they are disposed first.
            If Not Message Is Nothing Then
                Message.Attachments.Dispose()
                Message.Dispose()
            End If
            If Not cn Is Nothing Then cn.Dispose()
        End Try

    End Function


    ''' <summary>
    ''' Moves the checked failed mails back into the pending queue.
    ''' </summary>
    Private Sub btResend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btResend.Click
        Resend()
    End Sub
    ''' <summary>
    ''' Every checked row is updated inside one transaction. Attemp goes back to 0, the status
    ''' returns to PENDING with code 1, the exception is cleared and Ver_no is raised by one,
    ''' matching on SrNo and mailidsrno. If any update throws, all of them are rolled back.
    ''' </summary>
    Private Sub Resend()
        Dim i As Integer
        Dim iCount As Integer = 0
        Dim objRequest As New DBRequest
        Dim dbf As New DBOraFactory
        Try
            dbf.BeginExecution("Y")
            For i = 0 To dgvFaliuoreMails.Rows.Count - 1
                If dgvFaliuoreMails.Rows(i).Cells(0).Value = True Then
                    strQuery = "update Mail_master_dtl set Update_Datetime=Getdate(), Status = 'PENDING', Status_Code = '1', Attemp = 0," _
                                + "exception='',Ver_no = " + (dgvFaliuoreMails.Rows(i).Cells("clmVer_no").Value + 1).ToString + " where SrNo  =" + SqlNumber(dgvFaliuoreMails.Rows(i).Cells("clmMailNo").Value) _
                                + " and mailidsrno = " + SqlNumber(dgvFaliuoreMails.Rows(i).Cells("clmmailidsrno").Value)


                    objRequest = New DBRequest
                    With objRequest
                        .Command = strQuery
                        .CommandType = CommandType.Text
                        .Role = DBRequest.UserRole.Administrator
                        .Transactional = True
                    End With
                    dbf.ExecuteNonQuery(objRequest)
                    iCount = iCount + 1
                End If
            Next
            dbf.CommitExecution()
            ' The prompt for an empty selection appears only in manual use. ComposeMail calls this
            ' routine automatically, and finding nothing to resend is normal there.
            If iCount = 0 Then
                If OptAuto.Checked = False Then
                    MsgBox("Please select mail to resend", MsgBoxStyle.Information, GV_PRODUCTNAME)
                End If
            Else
                ' Switching to tab 0 fires TabConMails_SelectedIndexChanged, which reloads the
                ' pending grid so the resent mails appear there.
                dgvFaliuoreMails.Rows.Clear()
                TabConMails.SelectedIndex = 0
            End If
        Catch ex As Exception
            dbf.RollBackExecution()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CAREWORKS LIS")
        End Try
    End Sub
    ''' <summary>
    ''' Commits a check box click at once, so the cell's Value already holds the new state when
    ''' Resend or btSelectAll reads it.
    ''' </summary>
    Private Sub dgvFaliuoreMails_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvFaliuoreMails.CurrentCellDirtyStateChanged
        If Me.dgvFaliuoreMails.IsCurrentCellDirty Then
            Me.dgvFaliuoreMails.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub
    Private Sub btSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSelectAll.Click
        Dim i As Integer = 0
        If Not bSelectAll Then
            For i = 0 To dgvFaliuoreMails.Rows.Count - 1
                dgvFaliuoreMails.Rows(i).Cells(0).Value = True
            Next
            bSelectAll = True
        Else
            For i = 0 To dgvFaliuoreMails.Rows.Count - 1
                dgvFaliuoreMails.Rows(i).Cells(0).Value = False
            Next
            bSelectAll = False
        End If

    End Sub

    ''' <summary>
    ''' Each tab reloads its grid from the database whenever it is selected. The Resend button is
    ''' shown only on the failure tab.
    ''' </summary>
    Private Sub TabConMails_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabConMails.SelectedIndexChanged
        If TabConMails.SelectedIndex = 1 Then
            btResend.Visible = True
            FilldgvFailuorMails()
        ElseIf TabConMails.SelectedIndex = 0 Then
            btResend.Visible = False
            FilldgvSendMail()
        End If
    End Sub

    Private Sub btExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bAppRunning = False
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Stops both modes: it ends the manual wait through bAppRunning and stops further timer ticks.
    ''' A ComposeMail run that has already started finishes its rows.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        bAppRunning = False
        Timer1.Enabled = False
        btnSend.Enabled = True

    End Sub

    ''' <summary>
    ''' Checks or clears every row of the sending grid. In manual mode ComposeMail sends only the
    ''' checked rows.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Dim i As Integer
        If (chkSelectAll.Checked = True) Then
            For i = 0 To dgvSendinMails.Rows.Count - 1
                dgvSendinMails.Rows(i).Cells(0).Value = True
            Next
        ElseIf chkSelectAll.Checked = False Then
            For i = 0 To dgvSendinMails.Rows.Count - 1
                dgvSendinMails.Rows(i).Cells(0).Value = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Automatic mode only starts the timer and disables the button until STOP. Manual mode needs
    ''' at least one row and then runs ComposeMail once after the wait.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click

        Dim pbStatus As Boolean = False
        Dim pbComposed As Boolean = False
        lvRevenueDate = GetRevDate()
        bAppRunning = True
        If OptAuto.Checked Then
            Timer1.Enabled = True
            Timer1.Start()
            btnSend.Enabled = False
        Else
            If dgvSendinMails.Rows.Count = 0 Then
                MsgBox("No Mail Found To Send Mail", MsgBoxStyle.Information, GV_PRODUCTNAME)
                Exit Sub
            End If
            dtTimeInterval = DateTime.Now.AddSeconds(iIntervalSec)
            ' Waits iIntervalSec (5 s) while pumping messages so STOP or closing the form can
            ' cancel, in which case nothing is sent and no message is shown. Otherwise it runs
            ' ComposeMail once and leaves the loop.
            Do While bAppRunning
                If DateTime.Compare(DateTime.Now, dtTimeInterval) < 0 Then
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(100)
                    Continue Do
                End If
                pbStatus = ComposeMail()
                pbComposed = True
                dtTimeInterval = DateTime.Now.AddSeconds(iIntervalSec)
                bAppRunning = False
            Loop
            If Not pbComposed Then Exit Sub
            ' pbStatus is ComposeMail's result, which is True when at least one mail failed. In
            ' that case a partial-failure message is shown and the failure tab is opened.
            If pbStatus Then
                MsgBox("Few Mails Sent Successfully with some Failue Mails", MsgBoxStyle.Information, GV_PRODUCTNAME)
            Else
                MsgBox("Mails Sent Successfully", MsgBoxStyle.Information, GV_PRODUCTNAME)
            End If
            If pbStatus Then
                pbStatus = False
                TabConMails.SelectedIndex = 1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sends each eligible row and records the outcome, and returns True if any mail failed. Each
    ''' row gets its own transaction, so a database error on one row rolls back only that row's
    ''' update and the loop carries on.
    ''' </summary>
    Private Function ComposeMail() As Boolean
        Dim sAttpath, sCC, sBCC, sSubject, sBody As String
        Dim sFrom_add, sFrom_pass, sMail_Server As String
        Dim sTo_add As String
        Dim iSMTP_port, i As Integer
        Dim ErrStr As String = ""
        Dim objRequest As New DBRequest
        Dim dbf As DBOraFactory = Nothing
        Dim blnMailFailed As Boolean = False
        Dim blnSendMail As Boolean
        Dim bSSL_enabled As Boolean
        Dim iTimeout As Integer
        Dim blnDbFailed As Boolean = False
        If OptAuto.Checked Then Timer1.Enabled = False   '//Timer disabled to avoid message send again & again when execution time is more
        For i = 0 To dgvSendinMails.Rows.Count - 1
            ' In manual mode unchecked rows are skipped. In automatic mode the select column is
            ' hidden and every row is sent.
            If OptMan.Checked = True And dgvSendinMails.Rows(i).Cells(0).Value = False Then Continue For
            sTo_add = dgvSendinMails.Rows(i).Cells("ToAdd").Value.ToString
            sCC = dgvSendinMails.Rows(i).Cells("CCAdd").Value.ToString
            sBCC = dgvSendinMails.Rows(i).Cells("BCCAdd").Value.ToString
            sSubject = dgvSendinMails.Rows(i).Cells("Subject").Value.ToString
            sBody = dgvSendinMails.Rows(i).Cells("Body").Value.ToString
            sAttpath = dgvSendinMails.Rows(i).Cells("AttPath").Value.ToString
            sFrom_add = dgvSendinMails.Rows(i).Cells("FromAdd").Value.ToString
            sFrom_pass = dgvSendinMails.Rows(i).Cells("FromPass").Value.ToString
            sMail_Server = dgvSendinMails.Rows(i).Cells("MailServer").Value.ToString
            ' Val yields 0 for an empty or non-numeric cell. For the port this means Bsendmail
            ' falls back to 25, and for the timeout it means the client default.
            iSMTP_port = Val(dgvSendinMails.Rows(i).Cells("SMTPport").Value)
            If dgvSendinMails.Rows(i).Cells("SSLenable").Value.ToString = "1" Then
                bSSL_enabled = True
            Else
                bSSL_enabled = False
            End If
            iTimeout = Val(dgvSendinMails.Rows(i).Cells("Timeout").Value)
            blnSendMail = Bsendmail(sFrom_add, sFrom_pass, sMail_Server, iSMTP_port, bSSL_enabled, iTimeout, sTo_add, sCC, sBCC, sSubject, sBody, sAttpath, ErrStr)
            ' Apostrophes are removed because ErrStr is placed inside a quoted SQL literal in the
            ' failure update. The text is also kept as the status tooltip, which a double-click
            ' shows.
            ErrStr = ErrStr.Replace("'", "")
            dgvSendinMails.Rows(i).Cells("Status").ToolTipText = ErrStr


            Try


                dbf = New DBOraFactory
                dbf.BeginExecution("Y")
                ' A failed send sets code 3, raises Attemp and Ver_no by one from the grid values,
                ' and stores the error text. For example, Attempt 2 and Verno 5 are written as
                ' Attemp '3' and Ver_no 6.
                If blnSendMail = False Then
                    strQuery = "update Mail_Master_Dtl set Update_Datetime=Getdate(), Status = 'Fail',Status_Code = '3',Attemp ='" + (dgvSendinMails.Rows(i).Cells("Attempt").Value + 1).ToString + "',Exception ='" + ErrStr + "', Ver_no = " + (dgvSendinMails.Rows(i).Cells("Verno").Value + 1).ToString _
                               + " where SrNo = " + SqlNumber(dgvSendinMails.Rows(i).Cells("MailNo").Value) _
                               + " and mailidsrno = " + SqlNumber(dgvSendinMails.Rows(i).Cells("mailidsrno").Value)

                    objRequest = New DBRequest
                    With objRequest
                        .Command = strQuery
                        .CommandType = CommandType.Text
                        .Role = DBRequest.UserRole.Administrator
                        .Transactional = True
                    End With
                    dbf.ExecuteNonQuery(objRequest)
                    blnMailFailed = True
                    ' The grid cell is updated only after ExecuteNonQuery returns. If the update
                    ' throws, the grid keeps its old attempt count and status.
                    dgvSendinMails.Rows(i).Cells("Attempt").Value += 1
                    dgvSendinMails.Rows(i).Cells("Status").Value = My.Resources.fail
                ElseIf blnSendMail = True Then
                    ' A successful send sets code 2, clears Exception and raises Ver_no by one.
                    strQuery = "update Mail_Master_Dtl set  Update_Datetime=Getdate(), Status = 'Sent',Status_Code = '2',Exception = NULL, Ver_no = " + (dgvSendinMails.Rows(i).Cells("Verno").Value + 1).ToString _
                              + " where SrNo = " + SqlNumber(dgvSendinMails.Rows(i).Cells("MailNo").Value) _
                               + " and mailidsrno = " + SqlNumber(dgvSendinMails.Rows(i).Cells("mailidsrno").Value)

                    objRequest = New DBRequest
                    With objRequest
                        .Command = strQuery
                        .CommandType = CommandType.Text
                        .Role = DBRequest.UserRole.Administrator
                        .Transactional = True
                    End With
                    dbf.ExecuteNonQuery(objRequest)
                    dgvSendinMails.Rows(i).Cells("Status").Value = My.Resources.success

                End If
                dbf.CommitExecution()

            Catch ex As Exception
                ' The timer is switched off here, and blnDbFailed keeps the end of the run from
                ' turning it back on.
                dbf.RollBackExecution()
                MsgBox(ex.Message, MsgBoxStyle.Critical, "CAREWORKS LIS")
                Timer1.Enabled = False   '//Timer disabled to avoid message send again & again when execution time is more
                blnDbFailed = True
            End Try
        Next
        ' In automatic mode every failed mail is queued again at once with Attemp reset to 0, so a
        ' mail that keeps failing shows 1 attempt at most. After a database error the timer stays
        ' off until STOP and START.
        If OptAuto.Checked Then
            FilldgvFailuorMails()
            For i = 0 To dgvFaliuoreMails.Rows.Count - 1
                dgvFaliuoreMails.Rows(i).Cells(0).Value = True
            Next
            Resend()
            If Not blnDbFailed Then Timer1.Enabled = True
        End If
        Return blnMailFailed
    End Function

    ''' <summary>
    ''' Turns a grid value into a number literal for SQL text using invariant culture. For example,
    ''' "12" gives "12" and "1,234.50" gives "1234.50". A non-numeric value throws, and inside the
    ''' callers' Try blocks that causes a rollback.
    ''' </summary>
    Private Function SqlNumber(ByVal value As Object) As String
        Return Decimal.Parse(value.ToString, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Each tick reloads the pending rows and sends them. ComposeMail disables the timer at its
    ''' start, so a slow run is not overlapped by the next tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        FilldgvSendMail()
        ComposeMail()

    End Sub

    Private Sub OptAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptAuto.CheckedChanged
        EnbDisCtrls()
    End Sub
    ''' <summary>
    ''' Does nothing until the form has loaded, because the radio buttons can raise CheckedChanged
    ''' during initialisation before the grid and its columns are ready. Automatic mode hides the
    ''' select column and the select-all box, because every row is sent there.
    ''' </summary>
    Private Sub EnbDisCtrls()
        If blnformload Then
            If OptAuto.Checked = True Then
                chkSelectAll.Enabled = False
                dgvSendinMails.Columns("Select1").Visible = False
                btnSend.Text = "START"
            Else
                chkSelectAll.Enabled = True
                dgvSendinMails.Columns("Select1").Visible = True
                btnSend.Text = "SEND"
            End If
        End If
    End Sub

    Private Sub OptMan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptMan.CheckedChanged
        EnbDisCtrls()
    End Sub


    ''' <summary>
    ''' An empty handler stops the DataGridView from showing its default error dialog when a cell
    ''' value does not fit its column.
    ''' </summary>
    Private Sub dgvSendinMails_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvSendinMails.DataError

    End Sub

    ''' <summary>
    ''' Double-clicking the status cell shows the last send result stored in its tooltip. Rows that
    ''' have not been sent yet have no text, so nothing is shown.
    ''' </summary>
    Private Sub dgvSendinMails_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSendinMails.CellDoubleClick
        If e.RowIndex >= 0 And e.ColumnIndex = dgvSendinMails.Columns.Item("Status").Index Then
            If dgvSendinMails.Rows(e.RowIndex).Cells("Status").ToolTipText <> "" Then
                MsgBox(dgvSendinMails.Rows(e.RowIndex).Cells("Status").ToolTipText, MsgBoxStyle.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing through Me.Close runs FormClosing, so the exit confirmation and connection cleanup
    ''' apply here too.
    ''' </summary>
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub dgvFaliuoreMails_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvFaliuoreMails.CellContentClick

    End Sub
End Class

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives frmSendingMails as a user does: opens it, answers its message boxes, clicks grid cells
''' with the real pointer (xdotool), and reads the stand-in database and Maildir.
''' </summary>
Public Module FormDriver
    ' Senders in Mail_Master_Hdr: a good one, one with no address, one whose server does not
    ' listen, one with no server.
    Public Const GoodSender As Integer = 1, NoSender As Integer = 2, DeadServer As Integer = 3, NoServer As Integer = 4
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Answers As New Queue(Of String)
    Private mWatcher As Timer

    Public ReadOnly Property MailDir As String
        Get
            Return Path.Combine(If(Environment.GetEnvironmentVariable("SENDINGMAILS_RUN"), "/tmp/sendingmails"), "maildir", "new")
        End Get
    End Property

    ''' <summary>Empties the queue and the Maildir, leaving the four senders.</summary>
    Public Sub ResetData()
        Sql("delete from Mail_Master_Dtl; delete from Mail_Master_Hdr;
             insert into Mail_Master_Hdr values (1, 'lab@hospital.example', 'pw', '127.0.0.1', 2525, '0', 5000),
               (2, '', 'pw', '127.0.0.1', 2525, '0', 5000), (3, 'lab@hospital.example', 'pw', '127.0.0.1', 1, '0', 2000),
               (4, 'lab@hospital.example', 'pw', '', 2525, '0', 5000)")
        If Directory.Exists(MailDir) Then Array.ForEach(Directory.GetFiles(MailDir), AddressOf File.Delete)
    End Sub

    ''' <summary>Queues a mail (Status_Code '3' makes it a failed one with two attempts) and returns its SrNo.</summary>
    Public Function AddMail(ByVal iSender As Integer, ByVal pcTo As String, ByVal pcSubject As String,
                            Optional ByVal pcStatusCode As String = "1", Optional ByVal pcCC As String = "",
                            Optional ByVal pcBCC As String = "", Optional ByVal pcAttPath As String = "") As Integer
        Return CInt(Sql("insert into Mail_Master_Dtl (mailidsrno, To_Add, Sub, Status_Code, CC_Add, BCC_Add, Att_Path, Body, Status, Attemp)
                         values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, concat('Body of ', @p2), if(@p3 = '3', 'Fail', 'PENDING'), if(@p3 = '3', 2, 0));
                         select last_insert_id()", iSender, pcTo, pcSubject, pcStatusCode, pcCC, pcBCC, pcAttPath).Rows(0)(0))
    End Function

    Public Function MailRow(ByVal iSrNo As Integer) As DataRow
        Return Sql("select * from Mail_Master_Dtl where SrNo = @p0", iSrNo).Rows(0)
    End Function

    ''' <summary>Runs SQL on the database of the program's own settings, values bound to @p0, @p1, ...</summary>
    Public Function Sql(ByVal pcQuery As String, ParamArray poValues() As Object) As DataTable
        Dim tbl As New DataTable
        Using con As New MySqlConnection(ConfigurationManager.ConnectionStrings("DBConnection").ConnectionString)
            Dim cmd As New MySqlCommand(pcQuery, con)
            For i As Integer = 0 To poValues.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, poValues(i))
            Next
            con.Open()
            tbl.Load(cmd.ExecuteReader())
        End Using
        Return tbl
    End Function

    ''' <summary>Opens the form as the program does and starts answering its message boxes.</summary>
    Public Function OpenForm() As frmSendingMails
        Dim frm As New frmSendingMails
        Messages.Clear()
        Answers.Clear()
        mWatcher = New Timer With {.Interval = 100}
        AddHandler mWatcher.Tick, AddressOf AnswerMessageBox
        mWatcher.Start()
        frm.Show()
        Pump(300)
        Return frm
    End Function

    ''' <summary>Closes the form, answering Yes to the confirmation.</summary>
    Public Sub CloseForm(ByVal frm As frmSendingMails)
        If Not frm.IsDisposed Then frm.Close()
        Pump(200)
        mWatcher.Dispose()
    End Sub

    ''' <summary>The buttons to press in the next message boxes; without one, the first button (OK or Yes).</summary>
    Public Sub Answer(ByVal ParamArray pcButtons() As String)
        Array.ForEach(pcButtons, AddressOf Answers.Enqueue)
    End Sub

    Private Sub AnswerMessageBox(ByVal sender As Object, ByVal e As EventArgs)
        For Each frmBox As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToArray()
            Messages.Add(CStr(PrivateField(frmBox, "msgbox_text")))
            Dim btns = CType(PrivateField(frmBox, "buttons"), Button()).Where(Function(b) b IsNot Nothing)
            Dim pcButton As String = If(Answers.Count > 0, Answers.Dequeue(), btns.First().Text)
            btns.First(Function(b) b.Text.Replace("&", "") = pcButton.Replace("&", "")).PerformClick()
        Next
    End Sub

    Private Function PrivateField(ByVal obj As Object, ByVal pcName As String) As Object
        Return obj.GetType().GetField(pcName, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(obj)
    End Function

    ''' <summary>Lets the form run for the given time.</summary>
    Public Sub Pump(ByVal iMilliseconds As Integer)
        Dim dtEnd As DateTime = DateTime.Now.AddMilliseconds(iMilliseconds)
        Do While DateTime.Now < dtEnd
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Lets the form run until the condition holds, at most the given seconds.</summary>
    Public Function WaitFor(ByVal fnDone As Func(Of Boolean), ByVal iSeconds As Integer) As Boolean
        Dim dtEnd As DateTime = DateTime.Now.AddSeconds(iSeconds)
        Do Until fnDone()
            If DateTime.Now > dtEnd Then Return False
            Pump(100)
        Loop
        Return True
    End Function

    Public Function Find(Of T As Control)(ByVal frm As Form, ByVal pcName As String) As T
        Return CType(frm.Controls.Find(pcName, True)(0), T)
    End Function

    ''' <summary>Clicks (or double-clicks) the middle of a grid cell with the real pointer.</summary>
    Public Sub ClickCell(ByVal grid As DataGridView, ByVal iColumn As Integer, ByVal iRow As Integer, Optional ByVal iClicks As Integer = 1)
        ClickAt(grid, grid.GetCellDisplayRectangle(iColumn, iRow, False), iClicks)
    End Sub

    ''' <summary>Clicks the middle of a control, or of a part of it, with the real pointer.</summary>
    Public Sub ClickAt(ByVal ctrl As Control, Optional ByVal rect As Drawing.Rectangle = Nothing, Optional ByVal iClicks As Integer = 1)
        If rect.IsEmpty Then rect = ctrl.ClientRectangle
        Dim pt As Drawing.Point = ctrl.PointToScreen(New Drawing.Point(rect.X + rect.Width \ 2, rect.Y + rect.Height \ 2))
        Process.Start("xdotool", String.Format("mousemove --sync {0} {1} click --repeat {2} --delay 50 1", pt.X, pt.Y, iClicks)).WaitForExit()
        ' Waits out the double-click time, so that the next click counts as a click of its own.
        Pump(SystemInformation.DoubleClickTime + 100)
    End Sub
End Module

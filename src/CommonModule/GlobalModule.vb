''' <summary>
''' The program's connection and the helpers every form of the suite calls.
''' </summary>
Public Module GlobalModule
    Public Gv_Usr_Id As String = Environment.UserName
    Public GV_PRODUCTNAME As String = Application.ProductName
    Public GvConnection As DbConnection
    Friend GvFactory As DbProviderFactory

    ''' <summary>
    ''' Opens the connection string "DBConnection" of the program's config through the factory
    ''' that its providerName names.
    ''' </summary>
    Public Sub OpenDatabase()
        Dim objSettings As ConnectionStringSettings = ConfigurationManager.ConnectionStrings("DBConnection")
        GvFactory = DbProviderFactories.GetFactory(objSettings.ProviderName)
        GvConnection = GvFactory.CreateConnection()
        GvConnection.ConnectionString = objSettings.ConnectionString
        GvConnection.Open()
    End Sub

    Public Sub CloseConnections()
        GvConnection.Close()
    End Sub

    ''' <summary>
    ''' Asks Yes/No with the prompt; True on Yes.
    ''' </summary>
    Public Function ExitProc(ByVal pcPrompt As String, ByVal pbFlag As Boolean) As Boolean
        Return MsgBox(pcPrompt, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, GV_PRODUCTNAME) = MsgBoxResult.Yes
    End Function

    Public Sub hspname(ByVal plLabel As Label, ByVal pfForm As Form)
        plLabel.Text = ConfigurationManager.AppSettings("HospitalName")
    End Sub

    Public Sub setForm(ByVal pfForm As Form, ByVal plLabel As Label)
        plLabel.Text = pfForm.Text
    End Sub

    Public Function GetRevDate() As Date
        Return Today
    End Function
End Module

''' <summary>
''' One command for DBOraFactory: its text or stored procedure name, its parameters, and whether it
''' joins the transaction begun by DBOraFactory.BeginExecution.
''' </summary>
Public Class DBRequest
    Public Enum UserRole
        Administrator
    End Enum

    Public Class Parameter
        Public ParamName As String
        Public ParamValue As Object
    End Class

    Public Command As String
    Public CommandType As CommandType = CommandType.Text
    Public Role As UserRole
    Public Transactional As Boolean
    Public Parameters As New List(Of Parameter)
End Class

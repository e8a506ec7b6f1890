Imports Npgsql

Namespace Passwordstate

    ''' <summary>
    ''' Session and page set-up that every page of the site shares, and its access to the database.
    ''' </summary>
    Public Class Common

        ''' <summary>
        ''' Makes sure the request runs in a signed-in session. A new session takes the name that the
        ''' web server signed in, and whether this node is passive (read-only) from web.config.
        ''' </summary>
        Public Shared Sub QuerySessionStatus(ByVal pagePath As String)
            Dim _context As HttpContext = HttpContext.Current
            If _context.Session("UserID") Is Nothing OrElse _context.Session("UserID").ToString = "" Then
                _context.Session("UserID") = _context.Request.ServerVariables("LOGON_USER")
                _context.Session("PassiveNode") = Configuration.ConfigurationManager.AppSettings("PassiveNode")
            End If
        End Sub

        ''' <summary>
        ''' The head markup that loads the stylesheet named in the signed-in user's profile.
        ''' </summary>
        Public Shared Function ReturnCSSStyling() As String
            Dim _profile As DataTable = QueryDatabase("SELECT StyleSheet FROM UserProfiles WHERE UserID = @UserID",
                                                      New NpgsqlParameter("UserID", HttpContext.Current.Session("UserID").ToString))
            If _profile.Rows.Count = 0 Then Return ""
            Return "<link rel=""stylesheet"" type=""text/css"" href=""/App_Themes/" + HttpUtility.HtmlAttributeEncode(_profile.Rows(0).Item("StyleSheet").ToString) + """/>"
        End Function

        ''' <summary>
        ''' Runs one SQL statement against the site's database and returns the rows that it gives.
        ''' </summary>
        Friend Shared Function QueryDatabase(ByVal sql As String, ByVal ParamArray parameters() As NpgsqlParameter) As DataTable
            Dim _table As New DataTable
            Using _connection As New NpgsqlConnection(Configuration.ConfigurationManager.ConnectionStrings("PasswordPolicies").ConnectionString),
                  _command As New NpgsqlCommand(sql, _connection)
                _command.Parameters.AddRange(parameters)
                _connection.Open()
                Using _reader As NpgsqlDataReader = _command.ExecuteReader()
                    _table.Load(_reader)
                End Using
            End Using
            Return _table
        End Function

    End Class

End Namespace

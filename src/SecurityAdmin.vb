Imports Npgsql

Namespace Passwordstate

    Public Class SecurityAdmin

        ''' <summary>
        ''' True when the session's user holds the given security administrator role.
        ''' </summary>
        Public Shared Function QueryIfSecurityAdminRole(ByVal roleName As String) As Boolean
            Return Common.QueryDatabase("SELECT 1 FROM SecurityAdminRoles WHERE UserID = @UserID AND RoleName = @RoleName",
                                        New NpgsqlParameter("UserID", HttpContext.Current.Session("UserID").ToString),
                                        New NpgsqlParameter("RoleName", roleName)).Rows.Count > 0
        End Function

    End Class

End Namespace

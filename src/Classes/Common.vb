Namespace Passwordstate

    Public Module Common

        ' Every page calls this first. A session without a user takes the signed-in account as
        ' its UserID; an anonymous request leaves it without one, and the page still opens.
        Public Sub QuerySessionStatus(ByVal path As String)
            Dim CurrentUserName As String = LCase(HttpContext.Current.Request.ServerVariables("LOGON_USER"))

            If HttpContext.Current.Session("UserID") Is Nothing AndAlso CurrentUserName <> "" Then
                HttpContext.Current.Session("UserID") = CurrentUserName
            End If
        End Sub

        ' The site's own styling, written into the head of every page.
        Public Function ReturnCSSStyling() As String
            Return "<style type=""text/css"">" & vbCrLf &
                "        body { font-family: 'Segoe UI', Arial, sans-serif; font-size: 13px; color: #333333; background-color: #ffffff; }" & vbCrLf &
                "    </style>"
        End Function

        Public Function ConvertToSecureString(ByVal text As String) As Security.SecureString
            Dim secureText As New Security.SecureString()
            For Each character As Char In text
                secureText.AppendChar(character)
            Next
            secureText.MakeReadOnly()
            Return secureText
        End Function

        ' The site's store is a SQLite file under App_Data. Its schema ships beside it and is
        ' applied at every open, so a new file gets its tables at first use.
        Public Function OpenDatabase() As SqliteConnection
            Dim connection As New SqliteConnection(ConfigurationManager.ConnectionStrings("PasswordResetPortal").ConnectionString)
            connection.Open()
            Using command As New SqliteCommand(IO.File.ReadAllText(HttpContext.Current.Server.MapPath("~/App_Data/schema.sql")), connection)
                command.ExecuteNonQuery()
            End Using
            Return connection
        End Function

    End Module

End Namespace

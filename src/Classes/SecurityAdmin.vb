Namespace Passwordstate

    Public Module SecurityAdmin

        ' Records that the user holds the Password Reset Portal roles. A user who holds them
        ' already keeps a single record.
        Public Sub AddPasswordResetRolesForUser(ByVal userID As String)
            Using connection As SqliteConnection = Common.OpenDatabase()
                Using command As New SqliteCommand("INSERT OR IGNORE INTO PasswordResetPortalRoles (UserID) VALUES (@UserID)", connection)
                    command.Parameters.AddWithValue("@UserID", userID)
                    command.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Module

End Namespace

Namespace PasswordResetPortal

    Public Module ActiveDirectory

        ' Stores the setup wizard's nine values as one domain record.
        Public Sub AddNewADDomainFromSetupWizard(ByVal ADDomainNetBIOS As String, ByVal ADDomainLDAP As String, ByVal FQDN As String, ByVal UserName As String, ByVal Password As String, ByVal DomainControllers As String, ByVal EventLogPrivUserName As String, ByVal EventLogPrivPassword As String, ByVal DomainControllerFQDN As String)
            ' The connection comes from Passwordstate.Common.OpenDatabase, which applies the
            ' schema before returning, so ADDomains exists even in a new store. Both Using blocks
            ' dispose the command and the connection even when the insert throws.
            Using connection As SqliteConnection = Passwordstate.Common.OpenDatabase()
                ' Every value is bound as a parameter, so quotes, backslashes or line breaks in
                ' names, passwords or the domain controller list are stored exactly as given.
                ' ADDomainID is not listed, so the store assigns it.
                Using command As New SqliteCommand("INSERT INTO ADDomains (ADDomainNetBIOS, ADDomainLDAP, FQDN, UserName, Password, DomainControllers, EventLogPrivUserName, EventLogPrivPassword, DomainControllerFQDN) " &
                                                   "VALUES (@ADDomainNetBIOS, @ADDomainLDAP, @FQDN, @UserName, @Password, @DomainControllers, @EventLogPrivUserName, @EventLogPrivPassword, @DomainControllerFQDN)", connection)
                    command.Parameters.AddWithValue("@ADDomainNetBIOS", ADDomainNetBIOS)
                    command.Parameters.AddWithValue("@ADDomainLDAP", ADDomainLDAP)
                    command.Parameters.AddWithValue("@FQDN", FQDN)
                    command.Parameters.AddWithValue("@UserName", UserName)
                    command.Parameters.AddWithValue("@Password", Password)
                    command.Parameters.AddWithValue("@DomainControllers", DomainControllers)
                    command.Parameters.AddWithValue("@EventLogPrivUserName", EventLogPrivUserName)
                    command.Parameters.AddWithValue("@EventLogPrivPassword", EventLogPrivPassword)
                    command.Parameters.AddWithValue("@DomainControllerFQDN", DomainControllerFQDN)
                    ' One row is added per call, and nothing here looks for an existing record of
                    ' the same domain.
                    command.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Module

End Namespace

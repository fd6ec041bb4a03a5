' Setup wizard page that gathers an Active Directory domain's names and two service accounts, lets
' the admin test each account, and saves the domain only after an LDAP-over-SSL bind succeeds.
' First load pre-fills the NetBIOS name, naming context and FQDN from the logged-on user and
' RootDSE. Both check buttons search the directory on port 636 with the typed credentials, and
' Save runs Check_AD_SSL_LDAP, which leaves the exception in CheckFailure so the Save handler can
' pick its alert. A non-blank DomainControllerFQDN replaces FQDN as the server for every
' connection.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Web.UI
Imports Telerik.Web.UI

Partial Class admin_passwordresetportal_setupwizard
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not Page.IsPostBack Then
            Passwordstate.Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)

            litHead.Text = System.Environment.NewLine & Passwordstate.Common.ReturnCSSStyling()

            QueryADDomainNetBIOS()

        Else
            ' Writes the typed text back as the value attribute so a password box still shows its
            ' content after the round trip and later postbacks can test or save it.
            Password.Attributes.Add("value", Password.Text)
            EventLogPrivPassword.Attributes.Add("value", EventLogPrivPassword.Text)
        End If
    End Sub

    Public Sub QueryADDomainNetBIOS()
        ' LOGON_USER is blank under anonymous access, and then no field is pre-filled; otherwise
        ' it reads like "corp\jsmith" after lowercasing.
        Dim CurrentUserName As String = LCase(HttpContext.Current.Request.ServerVariables("LOGON_USER"))

        If CurrentUserName <> "" Then

            Dim LogonNamespace() As String
            ' RootDSE binds to the default domain of the process identity; defaultNamingContext
            ' gives a value such as "DC=corp,DC=example,DC=com".
            Using disentry As DirectoryServices.DirectoryEntry = New DirectoryServices.DirectoryEntry("LDAP://RootDSE")
                ADDomainLDAP.Text = disentry.Properties("defaultNamingContext").Value.ToString
            End Using
            ' "corp\jsmith" yields "corp" as the NetBIOS name; a name without a backslash puts the
            ' whole name in element 0.
            LogonNamespace = CurrentUserName.Split("\"c)
            ADDomainNetBIOS.Text = LogonNamespace(0)

            FQDN.Text = Passwordstate.ActiveDirectory.GetDomainFQDN(LCase(ADDomainLDAP.Text))

        End If

    End Sub

    Protected Sub CheckPasswordButton1_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles CheckPasswordButton1.Click

        ' A blank name resets the button to its neutral image instead of attempting a bind.
        If UserName.Text = "" Then
            RadAjaxManager1.Alert("'UserName' field is blank, so account validation cannot occur.")
            CheckPasswordButton1.ImageUrl = "~/images/checkpassword.png"
        Else
            ' The outcome reaches the browser as a startup script that calls ShowVerifyStatus1,
            ' registered under the same key in both branches.
            If AuthenticateAccount1() Then
                CheckPasswordButton1.ImageUrl = "~/images/checkpassword_ok.png"
                Dim sMessage As String = "ShowVerifyStatus1('UserName and Password matches');"
                ScriptManager.RegisterStartupScript(Me, Me.GetType(), "ShowMessage", sMessage, True)
            Else
                CheckPasswordButton1.ImageUrl = "~/images/checkpassword_error.png"
                Dim sMessage As String = "ShowVerifyStatus1('Domain or Account not found, or UserName/Password do not match.');"
                ScriptManager.RegisterStartupScript(Me, Me.GetType(), "ShowMessage", sMessage, True)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same flow as CheckPasswordButton1_Click, applied to the event log account fields and
    ''' ShowVerifyStatus2.
    ''' </summary>
    Protected Sub CheckPasswordButton2_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles CheckPasswordButton2.Click

        If EventLogPrivUserName.Text = "" Then
            RadAjaxManager1.Alert("'UserName' field is blank, so account validation cannot occur.")
            CheckPasswordButton2.ImageUrl = "~/images/checkpassword.png"
        Else
            If AuthenticateAccount2() Then
                CheckPasswordButton2.ImageUrl = "~/images/checkpassword_ok.png"
                Dim sMessage As String = "ShowVerifyStatus2('UserName and Password matches');"
                ScriptManager.RegisterStartupScript(Me, Me.GetType(), "ShowMessage", sMessage, True)
            Else
                CheckPasswordButton2.ImageUrl = "~/images/checkpassword_error.png"
                Dim sMessage As String = "ShowVerifyStatus2('Domain or Account not found, or UserName/Password do not match.');"
                ScriptManager.RegisterStartupScript(Me, Me.GetType(), "ShowMessage", sMessage, True)
            End If
        End If

    End Sub

    Public Function AuthenticateAccount1() As Boolean

        Dim bAuthenticated As Boolean = False
        Dim entry As DirectoryServices.DirectoryEntry
        Dim userSearchResult As DirectoryServices.SearchResult
        Dim AuthenticatableUserName As String
        Dim SearchResults As DirectoryServices.DirectorySearcher

        Try

            ' For "corp\jsmith" the search uses "jsmith" while the bind uses the full lowercased
            ' "corp\jsmith"; a name with no backslash makes index 1 throw, which the outer Catch
            ' turns into False.
            Dim SearchUserName() As String = UserName.Text.Split("\"c)
            Dim SearchString As String = SearchUserName(1)

            AuthenticatableUserName = LCase(UserName.Text)

            Dim ADName As String = ""
            If DomainControllerFQDN.Text = "" Then
                ADName = FQDN.Text
            Else
                ADName = DomainControllerFQDN.Text
            End If

            ' The entry binds lazily, so wrong credentials or an unreachable port 636 only surface
            ' when FindOne runs.
            entry = New DirectoryServices.DirectoryEntry("LDAP://" & ADName & ":636", AuthenticatableUserName, Password.Text, DirectoryServices.AuthenticationTypes.Encryption)

            Try

                SearchResults = New DirectoryServices.DirectorySearcher(entry)
                SearchResults.Filter = "(SAMAccountName=" & SearchString & ")"
                SearchResults.PropertiesToLoad.Add("cn")

                ' True only when the bind succeeds and an account with that sAMAccountName is
                ' found under the bound entry.
                userSearchResult = SearchResults.FindOne

                If userSearchResult Is Nothing Then
                    bAuthenticated = False
                Else
                    bAuthenticated = True
                End If

                userSearchResult = Nothing
                SearchResults.Dispose()
                SearchResults = Nothing

            Finally

                ' Runs even when FindOne throws, so the entry is released before the outer Catch
                ' sees the error.
                If Not entry Is Nothing Then
                    entry.Dispose()
                End If

            End Try

        Catch ex As Exception
            ' Every failure collapses to False, so a malformed name, a refused SSL connection and
            ' a wrong password all produce the same message.
            bAuthenticated = False
        End Try

        Return bAuthenticated

    End Function

    ''' <summary>
    ''' Same steps as AuthenticateAccount1, using EventLogPrivUserName and EventLogPrivPassword.
    ''' </summary>
    Public Function AuthenticateAccount2() As Boolean

        Dim bAuthenticated As Boolean = False
        Dim entry As DirectoryServices.DirectoryEntry
        Dim userSearchResult As DirectoryServices.SearchResult
        Dim AuthenticatableUserName As String
        Dim SearchResults As DirectoryServices.DirectorySearcher

        Try

            Dim SearchUserName() As String = EventLogPrivUserName.Text.Split("\"c)
            Dim SearchString As String = SearchUserName(1)

            AuthenticatableUserName = LCase(EventLogPrivUserName.Text)

            Dim ADName As String = ""
            If DomainControllerFQDN.Text = "" Then
                ADName = FQDN.Text
            Else
                ADName = DomainControllerFQDN.Text
            End If

            entry = New DirectoryServices.DirectoryEntry("LDAP://" & ADName & ":636", AuthenticatableUserName, EventLogPrivPassword.Text, DirectoryServices.AuthenticationTypes.Encryption)

            Try

                SearchResults = New DirectoryServices.DirectorySearcher(entry)
                SearchResults.Filter = "(SAMAccountName=" & SearchString & ")"
                SearchResults.PropertiesToLoad.Add("cn")

                userSearchResult = SearchResults.FindOne

                If userSearchResult Is Nothing Then
                    bAuthenticated = False
                Else
                    bAuthenticated = True
                End If

                userSearchResult = Nothing
                SearchResults.Dispose()
                SearchResults = Nothing

            Finally

                If Not entry Is Nothing Then
                    entry.Dispose()
                End If

            End Try

        Catch ex As Exception
            bAuthenticated = False
        End Try

        Return bAuthenticated

    End Function

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click

        ' Only the first account's credentials are bound here; the event log account is saved
        ' without a fresh check.
        Dim bCheckPassed As Boolean = Check_AD_SSL_LDAP()

        If bCheckPassed Then
            PasswordResetPortal.ActiveDirectory.AddNewADDomainFromSetupWizard(ADDomainNetBIOS.Text, ADDomainLDAP.Text, FQDN.Text, UserName.Text, Password.Text, DomainControllers.Text, EventLogPrivUserName.Text, EventLogPrivPassword.Text, DomainControllerFQDN.Text)

            Passwordstate.SecurityAdmin.AddPasswordResetRolesForUser(CStr(Session("UserID")))

            ' Redirect ends the response, so nothing after the save runs on success.
            Response.Redirect("/admin/passwordresetportal/setupcomplete.aspx")
        Else
            ' A UserName with no backslash, or credentials the domain rejects, is not an SSL fault.
            Dim bindFailure As DirectoryServices.Protocols.LdapException = TryCast(CheckFailure, DirectoryServices.Protocols.LdapException)
            ' LDAP result code 49 means invalid credentials, and IndexOutOfRangeException comes
            ' from splitting a UserName with no backslash; any other failure is reported as
            ' missing or untrusted LDAPS.
            If TypeOf CheckFailure Is IndexOutOfRangeException OrElse (bindFailure IsNot Nothing AndAlso bindFailure.ErrorCode = 49) Then
                RadAjaxManager1.Alert("Domain or Account not found, or UserName/Password do not match.")
            Else
                RadAjaxManager1.Alert("It appears your domain is not configured to allow LDAP connections over SSL (Port 636), or possibly the SSL Certificate for this domain is not trusted. This is required so the Password Reset Portal can perform password resets for user's accounts. Please refer to the Password Reset Portal Install Guide for information on how to configure a Certificate Authority in your domain, which enables LDAP over SSL.")
            End If
        End If

    End Sub

    ' Why the last Check_AD_SSL_LDAP failed, so that Save can name the cause.
    Private CheckFailure As Exception

    ''' <summary>
    ''' Binds over SSL with Negotiate and returns True only if Bind returns without throwing; each
    ''' exception is stored in CheckFailure, which lives only for the current request because the
    ''' page is rebuilt on each one.
    ''' </summary>
    Public Function Check_AD_SSL_LDAP() As Boolean

        Dim bStatus As Boolean = False

        Try
            Dim ldapServerFQDN As String = ""
            If DomainControllerFQDN.Text = "" Then
                ' With FQDN "corp.example.com" and no domain controller given, the target becomes
                ' "corp.example.com:636".
                ldapServerFQDN = FQDN.Text & ":636"
            Else
                ldapServerFQDN = DomainControllerFQDN.Text & ":636"
            End If

            Dim securePassword As Security.SecureString = Passwordstate.Common.ConvertToSecureString(Password.Text)

            Using ldapConnection As New DirectoryServices.Protocols.LdapConnection(ldapServerFQDN)

                ldapConnection.SessionOptions.SecureSocketLayer = True
                ldapConnection.AuthType = DirectoryServices.Protocols.AuthType.Negotiate

                ' Splits the name again for NetworkCredential; "corp\jsmith" gives domain "corp"
                ' and login "jsmith".
                Dim LogonNamespace() As String = UserName.Text.Split("\"c)
                Dim domain As String = LogonNamespace(0)
                Dim login As String = LogonNamespace(1)

                Dim networkCredential As New Net.NetworkCredential(login, securePassword, domain)
                ' Protocol version 3 is set before Bind so the bind uses LDAPv3.
                ldapConnection.SessionOptions.ProtocolVersion = 3 : ldapConnection.Bind(networkCredential)

                bStatus = True

            End Using

        Catch ex As Exception
            ' Kept so SaveButton_Click can tell credential and name errors apart from SSL
            ' problems.
            CheckFailure = ex
            bStatus = False
        End Try

        Return bStatus

    End Function

End Class

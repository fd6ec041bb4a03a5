' The setup wizard's jobs and the rules they rest on, over HTTP through the web host, with the
' Active Directory stand-in answering for corpdomain.example. test.sh starts both.
Public Class SetupWizardTests

    Private Const PrivilegedUser As String = "corpdomain\svc-pwreset"
    Private Const PrivilegedPassword As String = "Reset-Portal-2026!"
    ''' <summary>
    ''' Tests match this with Contains, so only the opening words of the page's alert are needed.
    ''' </summary>
    Private Const LdapsAlert As String = "It appears your domain is not configured to allow LDAP connections over SSL (Port 636)"
    ''' <summary>
    ''' These are the messages that the page passes to ShowVerifyStatus1 or ShowVerifyStatus2 after
    ''' a check succeeds or fails.
    ''' </summary>
    Private Const Matches As String = "UserName and Password matches"
    Private Const NoMatch As String = "Domain or Account not found, or UserName/Password do not match."

    ' Reads the site's store as the site does, its schema applied first.
    Private Shared Function StoreRows(ByVal query As String) As List(Of String)
        ' From an output folder such as tests/bin/Debug/framework/, four steps up reach the folder
        ' that holds src, where the site keeps App_Data.
        Dim site As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../src"))
        Dim rows As New List(Of String)
        Using connection As New SqliteConnection("Data Source=" & Path.Combine(site, "App_Data/passwordresetportal.db"))
            connection.Open()
            ' The schema is applied first, as OpenDatabase does, so a query against a store the
            ' site has never opened finds empty tables and does not fail.
            Using schema As New SqliteCommand(File.ReadAllText(Path.Combine(site, "App_Data/schema.sql")), connection)
                schema.ExecuteNonQuery()
            End Using
            Using command As New SqliteCommand(query, connection), reader As SqliteDataReader = command.ExecuteReader()
                While reader.Read()
                    ' Each row becomes its columns joined by '|'. A null column prints as an empty
                    ' string, so null and empty look alike.
                    rows.Add(String.Join("|", Enumerable.Range(0, reader.FieldCount).Select(Function(column) reader.GetValue(column).ToString())))
                End While
            End Using
        End Using
        Return rows
    End Function

    <Fact>
    Public Sub OpensTheFormWithTheSiteStylingAndValidators()
        ' Each test builds its own Browser and so gets its own cookie and session. The constructor
        ' has already fetched the page.
        Dim page As New Browser()

        Assert.Equal(HttpStatusCode.OK, page.Status)
        Assert.Contains("Password Reset Portal Setup Wizard", page.Html)
        Assert.Contains("<li class=""rtsSelected"">Password Reset Portal Settings</li>", page.Html)
        For Each field As String In {"ADDomainNetBIOS", "FQDN", "DomainControllerFQDN", "ADDomainLDAP", "UserName", "Password", "DomainControllers", "EventLogPrivUserName", "EventLogPrivPassword", "SaveButton"}
            Assert.Contains("id=""" & field & """", page.Html)
        Next
        ' Only the head is searched, so the styling must be written there. If the page has no
        ' </head>, Substring throws and the test fails.
        Dim head As String = page.Html.Substring(0, page.Html.IndexOf("</head>"))
        Assert.Contains("body { font-family:", head)
        For validator As Integer = 1 To 5
            Assert.Contains("document.getElementById ('RequiredFieldValidator" & validator & "')", page.Html)
        Next
        Assert.Contains("ValidationSummary1.showmessagebox = ""True""", page.Html)
    End Sub

    <Fact>
    Public Sub DetectsTheSignedInAccountsDomain()
        Dim page As New Browser()

        ' The signed-in account's domain fills the fields. The FQDN matches what GetDomainFQDN
        ' makes of the LDAP value: DC=corpdomain,DC=example gives corpdomain.example.
        Assert.Equal("corpdomain", page.FieldValue("ADDomainNetBIOS"))
        Assert.Equal("DC=corpdomain,DC=example", page.FieldValue("ADDomainLDAP"))
        Assert.Equal("corpdomain.example", page.FieldValue("FQDN"))
    End Sub

    <Fact>
    Public Sub ChecksThePrivilegedAccount()
        Dim page As New Browser()
        ' Click sends the button's image coordinates along with the changed fields. Every other
        ' field goes back as the page last gave it.
        page.Click("CheckPasswordButton1", "UserName", PrivilegedUser, "Password", PrivilegedPassword)

        ' The outcome is read from the image button's src, which changes to the _ok image on
        ' success.
        Assert.EndsWith("/images/checkpassword_ok.png", page.ImageOf("CheckPasswordButton1"))
        Assert.Contains("ShowVerifyStatus1('" & Matches & "');", page.Html)
    End Sub

    <Fact>
    Public Sub ChecksTheEventLogAccount()
        Dim page As New Browser()
        page.Click("CheckPasswordButton2", "EventLogPrivUserName", "corpdomain\svc-eventlog", "EventLogPrivPassword", "Event-Log-2026!")

        Assert.EndsWith("/images/checkpassword_ok.png", page.ImageOf("CheckPasswordButton2"))
        Assert.Contains("ShowVerifyStatus2('" & Matches & "');", page.Html)
    End Sub

    <Fact>
    Public Sub SaveStoresTheDomainAndGivesTheRoles()
        Dim page As New Browser()
        ' The store persists across tests and runs, so the test counts rows before the save and
        ' expects one more, not an absolute number.
        Dim domains As Integer = StoreRows("SELECT ADDomainID FROM ADDomains").Count
        ' Roles are cleared so that the later Contains can only pass if this save granted them.
        StoreRows("DELETE FROM PasswordResetPortalRoles")
        Dim domainControllers As String = "dc1.corpdomain.example" & vbCrLf & "dc2.corpdomain.example"
        ' The check and the save are two postbacks. The textarea's two lines survive into the
        ' second one because Post copies the textarea's text back from the returned page.
        page.Click("CheckPasswordButton1", "UserName", PrivilegedUser, "Password", PrivilegedPassword, "DomainControllers", domainControllers)
        page.Post("EventLogPrivUserName", "corpdomain\svc-eventlog", "EventLogPrivPassword", "Event-Log-2026!", "__EVENTTARGET", "SaveButton")

        ' The Browser does not follow redirects, so the 302 and its Location can be checked here.
        Assert.Equal(HttpStatusCode.Redirect, page.Status)
        Assert.Equal("/admin/passwordresetportal/setupcomplete.aspx", page.Location)
        Dim stored As List(Of String) = StoreRows("SELECT ADDomainNetBIOS, ADDomainLDAP, FQDN, UserName, Password, DomainControllers, EventLogPrivUserName, EventLogPrivPassword, DomainControllerFQDN FROM ADDomains ORDER BY ADDomainID")
        Assert.Equal(domains + 1, stored.Count)
        ' The trailing '|' with nothing after it is the DomainControllerFQDN column, which was
        ' left empty.
        Assert.Equal("corpdomain|DC=corpdomain,DC=example|corpdomain.example|corpdomain\svc-pwreset|Reset-Portal-2026!|" & domainControllers & "|corpdomain\svc-eventlog|Event-Log-2026!|", stored.Last())
        ' The UserID expected is the lower-cased sign-in name that QuerySessionStatus puts into
        ' the session.
        Assert.Contains("corpdomain\jsmith", StoreRows("SELECT UserID FROM PasswordResetPortalRoles"))
        page.Open(page.Location)
        Assert.Equal(HttpStatusCode.OK, page.Status)
    End Sub

    <Fact>
    Public Sub HelpOpensTheAccountInformationWindow()
        Dim page As New Browser()
        Assert.Contains("onclick=""viewInformation();", page.Html)
        Assert.Contains("top.openMyRadWindow(strURL, 650, 370);", page.Html)

        page.Open("/App_JScript/cs_library-8000.min.js")
        Assert.Contains("function openMyRadWindow(url, width, height)", page.Html)
        Assert.Contains("function displayPopupMessage(message)", page.Html)
        page.Open("/admin/passwordresetportal/accountinformation.aspx")
        Assert.Equal(HttpStatusCode.OK, page.Status)
        Assert.Contains("This account must have permissions to query Security Group memberships", page.Html)
    End Sub

    <Fact>
    Public Sub CheckWithABlankUserNameAlerts()
        Dim page As New Browser()
        page.Click("CheckPasswordButton1", "Password", PrivilegedPassword)

        Assert.Contains("alert(""\u0027UserName\u0027 field is blank, so account validation cannot occur."");", page.Html)
        Assert.EndsWith("/images/checkpassword.png", page.ImageOf("CheckPasswordButton1"))
    End Sub

    <Fact>
    Public Sub PasswordsSurviveAPostbackEvenHoldingMarkup()
        Dim page As New Browser()
        ' __EVENTTARGET names the UserName field, so the postback triggers neither a check nor a
        ' save. The '<' and '>' must come back intact in the value attributes, which Inputs and
        ' Attribute can read even when a quoted value holds '>'.
        page.Post("Password", "pass<word>", "EventLogPrivPassword", "event<log", "UserName", PrivilegedUser, "__EVENTTARGET", "UserName")

        Assert.Equal(HttpStatusCode.OK, page.Status)
        Assert.Equal("pass<word>", page.FieldValue("Password"))
        Assert.Equal("event<log", page.FieldValue("EventLogPrivPassword"))
    End Sub

    ' A wrong password, a name without a backslash, and a server that its certificate does not
    ' name all fail the check.
    <Theory>
    <InlineData("CheckPasswordButton1", "UserName", PrivilegedUser, "Password", "Wrong-Password-1", "")>
    <InlineData("CheckPasswordButton1", "UserName", "svc-pwreset", "Password", PrivilegedPassword, "")>
    <InlineData("CheckPasswordButton1", "UserName", PrivilegedUser, "Password", PrivilegedPassword, "localhost")>
    <InlineData("CheckPasswordButton2", "EventLogPrivUserName", "corpdomain\svc-eventlog", "EventLogPrivPassword", "Wrong-Password-1", "")>
    Public Sub FailedCheckShowsTheErrorImage(ByVal button As String, ByVal userField As String, ByVal user As String, ByVal passwordField As String, ByVal password As String, ByVal domainController As String)
        Dim page As New Browser()
        ' With DomainControllerFQDN empty, the FQDN field picks the server. The value localhost
        ' reaches a server whose certificate does not name that host.
        page.Click(button, userField, user, passwordField, password, "DomainControllerFQDN", domainController)

        Assert.EndsWith("/images/checkpassword_error.png", page.ImageOf(button))
        ' Right(button, 1) takes the button's last digit, so CheckPasswordButton2 is reported
        ' through ShowVerifyStatus2.
        Assert.Contains("ShowVerifyStatus" & Right(button, 1) & "('" & NoMatch & "');", page.Html)
    End Sub

    ' A filled Domain Controller FQDN is the server of all three checks, whatever the FQDN says.
    <Fact>
    Public Sub DomainControllerFQDNOverridesTheFQDN()
        Dim page As New Browser()
        ' A .invalid name never resolves, so a successful check can only have gone through
        ' DomainControllerFQDN.
        page.Click("CheckPasswordButton1", "UserName", PrivilegedUser, "Password", PrivilegedPassword, "FQDN", "nodc.invalid", "DomainControllerFQDN", "dc1.corpdomain.example")
        Assert.EndsWith("/images/checkpassword_ok.png", page.ImageOf("CheckPasswordButton1"))

        ' DomainControllerFQDN is not sent again here. It carries over from the form the previous
        ' postback returned.
        page.Click("CheckPasswordButton2", "EventLogPrivUserName", "corpdomain\svc-eventlog", "EventLogPrivPassword", "Event-Log-2026!")
        Assert.EndsWith("/images/checkpassword_ok.png", page.ImageOf("CheckPasswordButton2"))

        page.Post("__EVENTTARGET", "SaveButton")
        Assert.Equal("/admin/passwordresetportal/setupcomplete.aspx", page.Location)
    End Sub

    ' A wrong password is named as such; no directory answering, and a server that its certificate
    ' does not name, are SSL faults.
    <Theory>
    <InlineData("Wrong-Password-1", "", NoMatch)>
    <InlineData(PrivilegedPassword, "nodc.invalid", LdapsAlert)>
    <InlineData(PrivilegedPassword, "localhost", LdapsAlert)>
    Public Sub FailedSaveAlertsAndStoresNothing(ByVal password As String, ByVal domainController As String, ByVal alert As String)
        Dim page As New Browser()
        Dim domains As Integer = StoreRows("SELECT ADDomainID FROM ADDomains").Count
        ' Post rather than Click: the save runs without a check first.
        page.Post("UserName", PrivilegedUser, "Password", password, "DomainControllerFQDN", domainController, "__EVENTTARGET", "SaveButton")

        ' A failed save returns the page with 200 and an alert rather than redirecting.
        Assert.Equal(HttpStatusCode.OK, page.Status)
        Assert.Contains(alert, page.Html)
        Assert.Equal(domains, StoreRows("SELECT ADDomainID FROM ADDomains").Count)
    End Sub

End Class

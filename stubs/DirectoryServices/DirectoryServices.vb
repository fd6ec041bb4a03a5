' Stand-in for System.DirectoryServices (ADSI) and System.DirectoryServices.Protocols, holding only
' the members that the setup wizard calls. Mono's own assemblies of those names can't reach a
' directory: they send plain LDAP to port 636, take "LDAP://RootDSE" for a server's name, and leave
' LdapConnection unimplemented. This one hands on to Mono's Novell.Directory.Ldap and behaves as
' ADSI and S.DS.P do on Windows. Kerberos and NTLM are not rebuilt: a Negotiate bind is a simple
' bind as DOMAIN\user with the password, which an Active Directory server also accepts.

Namespace System.DirectoryServices

    Public Enum AuthenticationTypes
        ' LDAPS, with the server's certificate checked for its name and its issuer.
        Encryption = 2
    End Enum

    Public Class DirectoryEntry
        Implements IDisposable

        ' With no server in the path, as in LDAP://RootDSE, ADSI asks the domain controller of
        ' this machine's domain; a machine in that domain finds it on itself.
        Private ReadOnly _host As String = "localhost"
        Private ReadOnly _port As Integer
        Private ReadOnly _objectName As String = ""
        Private ReadOnly _userName As String
        Private ReadOnly _password As String
        Private ReadOnly _encryption As Boolean

        Public Sub New(ByVal path As String)
            Me.New(path, Nothing, Nothing, Nothing)
        End Sub

        ' The path is LDAP://server[:port][/object] or LDAP://object, where an object is RootDSE
        ' or a distinguished name.
        Public Sub New(ByVal path As String, ByVal username As String, ByVal password As String, ByVal authenticationType As AuthenticationTypes)
            Dim address As String = Mid(path, Len("LDAP://") + 1)
            Dim slash As Integer = InStr(address, "/")
            If slash > 0 Then
                _objectName = Mid(address, slash + 1)
                address = Left(address, slash - 1)
            ElseIf LCase(address) = "rootdse" OrElse InStr(address, "=") > 0 Then
                _objectName = address
                address = ""
            End If

            _encryption = (authenticationType = AuthenticationTypes.Encryption)
            _port = If(_encryption, 636, 389)
            If address <> "" Then
                Dim hostAndPort() As String = Split(address, ":")
                _host = hostAndPort(0)
                If hostAndPort.Length > 1 Then _port = CInt(hostAndPort(1))
            End If
            _userName = username
            _password = password
        End Sub

        Public ReadOnly Property Properties As New PropertyCollection(Me)

        ' Connects and binds, as ADSI does at the first use of an entry. A refused connection,
        ' certificate or bind throws.
        Friend Function Open() As Novell.Directory.Ldap.LdapConnection
            Dim connection As New Novell.Directory.Ldap.LdapConnection()
            connection.SecureSocketLayer = _encryption
            connection.Connect(_host, _port)
            If _userName <> "" Then
                Try
                    connection.Bind(LdapConnection.Ldap_V3, _userName, _password)
                Catch
                    Release(connection)
                    Throw
                End Try
            End If
            Return connection
        End Function

        ' RootDSE is the empty name; a path with a server and no object means the server's
        ' default naming context.
        Friend Function DistinguishedName(ByVal connection As Novell.Directory.Ldap.LdapConnection) As String
            If LCase(_objectName) = "rootdse" Then Return ""
            If _objectName <> "" Then Return _objectName
            Return connection.Read("", New String() {"defaultNamingContext"}).getAttribute("defaultNamingContext").StringValue
        End Function

        ' Connections are closed after each use, so nothing is held open.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

    Public Class PropertyCollection
        Private ReadOnly _entry As DirectoryEntry

        Friend Sub New(ByVal entry As DirectoryEntry)
            _entry = entry
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As PropertyValueCollection
            Get
                Dim connection As Novell.Directory.Ldap.LdapConnection = _entry.Open()
                Try
                    Dim attribute As LdapAttribute = connection.Read(_entry.DistinguishedName(connection), New String() {propertyName}).getAttribute(propertyName)
                    Return New PropertyValueCollection(If(attribute Is Nothing, New String() {}, attribute.StringValueArray))
                Finally
                    Release(connection)
                End Try
            End Get
        End Property

    End Class

    Public Class PropertyValueCollection
        Private ReadOnly _values() As String

        Friend Sub New(ByVal values() As String)
            _values = values
        End Sub

        ' As in ADSI: Nothing when the property is empty, the value itself when it has one, and
        ' an array when it has more.
        Public ReadOnly Property Value As Object
            Get
                If _values.Length = 0 Then Return Nothing
                If _values.Length = 1 Then Return _values(0)
                Return _values
            End Get
        End Property

    End Class

    Public Class DirectorySearcher
        Implements IDisposable

        Private ReadOnly _searchRoot As DirectoryEntry

        Public Sub New(ByVal searchRoot As DirectoryEntry)
            _searchRoot = searchRoot
        End Sub

        Public Property Filter As String = "(objectClass=*)"
        Public ReadOnly Property PropertiesToLoad As New Specialized.StringCollection

        ' Searches the whole subtree under the entry and returns the first match, or Nothing. The
        ' references to other partitions that Active Directory hands back are skipped, as ADSI
        ' does by default.
        Public Function FindOne() As SearchResult
            Dim connection As Novell.Directory.Ldap.LdapConnection = _searchRoot.Open()
            Try
                Dim attributes(PropertiesToLoad.Count - 1) As String
                PropertiesToLoad.CopyTo(attributes, 0)
                Dim results As LdapSearchResults = connection.Search(_searchRoot.DistinguishedName(connection), LdapConnection.SCOPE_SUB, Filter, attributes, False)
                Do While results.hasMore()
                    Try
                        results.next()
                        Return New SearchResult()
                    Catch ex As LdapReferralException
                    End Try
                Loop
                Return Nothing
            Finally
                Release(connection)
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

    Friend Module Connections

        ' Novell's Disconnect of a bound LDAPS connection closes the stream under its own reader
        ' thread, and the error that this raises there ends the whole process under Mono. After an
        ' anonymous bind, Disconnect stops the reader before it closes the connection.
        Friend Sub Release(ByVal connection As Novell.Directory.Ldap.LdapConnection)
            Try
                connection.Bind(Nothing, Nothing)
            Catch ex As Exception
            End Try
            connection.Disconnect()
        End Sub

    End Module

    ' The wizard only asks whether a match was found, so a result carries nothing further.
    Public Class SearchResult
    End Class

End Namespace

Namespace System.DirectoryServices.Protocols

    Public Enum AuthType
        Negotiate = 2
    End Enum

    Public Class LdapSessionOptions
        ' LDAPS, with the server's certificate checked for its name and its issuer.
        Public Property SecureSocketLayer As Boolean
        Public Property ProtocolVersion As Integer = 3
    End Class

    ' What Bind throws, with the LDAP result code as its ErrorCode.
    Public Class LdapException
        Inherits Exception

        Public Sub New(ByVal errorCode As Integer, ByVal message As String)
            MyBase.New(message)
            Me.ErrorCode = errorCode
        End Sub

        Public ReadOnly Property ErrorCode As Integer
    End Class

    Public Class LdapConnection
        Implements IDisposable

        Private Const InvalidCredentials As Integer = 49
        Private Const ServerDown As Integer = 81

        Private ReadOnly _server As String
        Private _connection As Novell.Directory.Ldap.LdapConnection

        ' The server is "host" or "host:port".
        Public Sub New(ByVal server As String)
            _server = server
        End Sub

        Public ReadOnly Property SessionOptions As New LdapSessionOptions
        Public Property AuthType As AuthType = AuthType.Negotiate

        ' Connects and binds as DOMAIN\user. Rejected credentials throw ErrorCode 49, and so does an
        ' empty password, which Negotiate refuses but a simple bind would take for an anonymous one.
        ' A refused connection or certificate throws ErrorCode 81.
        Public Sub Bind(ByVal credential As NetworkCredential)
            Dim hostAndPort() As String = Split(_server, ":")
            _connection = New Novell.Directory.Ldap.LdapConnection()
            _connection.SecureSocketLayer = SessionOptions.SecureSocketLayer
            Try
                _connection.Connect(hostAndPort(0), If(hostAndPort.Length > 1, CInt(hostAndPort(1)), 389))
                If credential.Password = "" Then Throw New Novell.Directory.Ldap.LdapException("Invalid Credentials", InvalidCredentials, "")
                _connection.Bind(SessionOptions.ProtocolVersion, credential.Domain & "\" & credential.UserName, credential.Password)
            Catch ex As Novell.Directory.Ldap.LdapException When ex.ResultCode = InvalidCredentials
                Throw New LdapException(InvalidCredentials, "The supplied credential is invalid.")
            Catch ex As Exception
                Throw New LdapException(ServerDown, "The LDAP server is unavailable.")
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If _connection IsNot Nothing AndAlso _connection.Connected Then Release(_connection)
        End Sub

    End Class

End Namespace

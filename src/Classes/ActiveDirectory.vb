Namespace Passwordstate

    Public Module ActiveDirectory

        ' Turns an LDAP query string such as dc=corpdomain,dc=example into the domain's FQDN,
        ' corpdomain.example: its dc= parts, in order, joined by dots.
        Public Function GetDomainFQDN(ByVal ldapQueryString As String) As String
            Dim domainParts As New List(Of String)
            For Each component As String In Split(ldapQueryString, ",")
                Dim nameAndValue() As String = Split(Trim(component), "=", 2)
                If nameAndValue.Length = 2 AndAlso LCase(Trim(nameAndValue(0))) = "dc" Then
                    domainParts.Add(Trim(nameAndValue(1)))
                End If
            Next
            Return Join(domainParts.ToArray(), ".")
        End Function

    End Module

End Namespace

' Stand-in for the document server that infoExport talks to (srv.asmx). Not the real server:
' the operations on accounts, their usergroups and their library (domain) memberships.

Partial Public Class Operations

    ' <User UserName FirstName LastName Email><Preferences …/></User> for every account.
    Public Function GetAllUsers() As XmlElement
        Dim res = r.Ok()
        For Each u In store.Users
            Dim e = r.Add(res, "User", "UserName", u.UserName, "FirstName", u.FirstName, "LastName", u.LastName, "Email", u.Email)
            Dim prefs = r.Add(e, "Preferences")
            If u.PreferencesXml <> "" Then
                Dim d As New XmlDocument()
                d.LoadXml(u.PreferencesXml)
                For Each a As XmlAttribute In d.DocumentElement.Attributes
                    If a.Prefix <> "xmlns" AndAlso a.Name <> "xmlns" Then prefs.SetAttribute(a.Name, a.Value)
                Next
                For Each n As XmlNode In d.DocumentElement.ChildNodes
                    prefs.AppendChild(r.Doc.ImportNode(n, True))
                Next
            End If
        Next
        Return res
    End Function

    Public Function GetGroupMembershipsOfUser() As XmlElement
        Dim u = store.FindUser(r.Str("userName"))
        If u Is Nothing Then Return r.Fail("User not found: " & r.Str("userName"))
        Dim res = r.Ok()
        For Each g In u.Groups
            r.Add(res, "usergroup", "GroupName", g)
        Next
        Return res
    End Function

    Public Function GetDomainUsers() As XmlElement
        Dim l = store.FindLibrary(r.Str("DomainName"))
        If l Is Nothing Then Return r.Fail("Library not found: " & r.Str("DomainName"))
        Dim res = r.Ok()
        For Each u In store.Users.Where(Function(x) x.Domains.Contains(l.Name, StringComparer.OrdinalIgnoreCase))
            r.Add(res, "User", "UserName", u.UserName)
        Next
        Return res
    End Function

    Public Function CreateUser() As XmlElement
        Dim name = r.Str("UserName")
        If name = "" Then Return r.Fail("User name is required")
        If store.FindUser(name) IsNot Nothing Then Return r.Fail("User already exists: " & name)
        store.Users.Add(New User With {.UserName = name, .FirstName = r.Str("FirstName"), .LastName = r.Str("LastName"),
                        .Email = r.Str("EmailAddress"), .Password = r.Str("Password"), .ReadOnly = r.Bool("ReadOnlyUser"),
                        .AuthenticationSource = r.Str("AuthenticationSource")})
        Return r.Ok()
    End Function

    Public Function UpdateUserPreferences() As XmlElement
        Dim u = store.FindUser(r.Str("UserName"))
        If u Is Nothing Then Return r.Fail("User not found: " & r.Str("UserName"))
        u.PreferencesXml = r.Xml("xmlPreferences").OuterXml
        Return r.Ok()
    End Function

    ' The group comes into being with its first member.
    Public Function AddUsergroupMember() As XmlElement
        Dim u = store.FindUser(r.Str("UserName"))
        If u Is Nothing Then Return r.Fail("User not found: " & r.Str("UserName"))
        Dim group = r.Str("GroupName")
        If group = "" Then Return r.Fail("Group name is required")
        If Not u.Groups.Contains(group, StringComparer.OrdinalIgnoreCase) Then u.Groups.Add(group)
        Return r.Ok()
    End Function

    Public Function AddUserAsDomainMember() As XmlElement
        Dim l = store.FindLibrary(r.Str("DomainName"))
        If l Is Nothing Then Return r.Fail("Library not found: " & r.Str("DomainName"))
        Dim u = store.FindUser(r.Str("UserName"))
        If u Is Nothing Then Return r.Fail("User not found: " & r.Str("UserName"))
        If Not u.Domains.Contains(l.Name, StringComparer.OrdinalIgnoreCase) Then u.Domains.Add(l.Name)
        Return r.Ok()
    End Function

End Class

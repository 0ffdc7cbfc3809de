' Exporting the server's users to Users.XML and creating them again from that file.
Public Class UsersTests

    ''' <summary>
    ''' Finds every descendant element with the given tag, in document order, and takes its
    ''' attribute value. When attr is empty it takes the element's text instead, because domain
    ''' entries store their name as text.
    ''' </summary>
    Private Shared Function Names(ByVal parent As XmlElement, ByVal tag As String, ByVal attr As String) As String()
        Return parent.GetElementsByTagName(tag).Cast(Of XmlElement)().Select(Function(e) If(attr = "", e.InnerText, e.GetAttribute(attr))).ToArray()
    End Function

    <Fact>
    Public Sub ExportedUsersAreCreatedAgainWithGroupsAndLibraries()
        Using h As New Harness()
            ' Both folders are stored before the server starts, so Finance and Legal exist when
            ' users are added to them below.
            h.StoreFolder("Finance")
            h.StoreFolder("Legal")
            h.StartServer()
            Dim t As String = Nothing
            Dim srv = h.Client(t)
            ' The memberships differ per user: anna is in two groups and both libraries, bob in
            ' Readers and Legal only. This lets the round trip show that each user keeps exactly
            ' their own lists.
            srv.CreateUser(t, "", "anna", "Anna", "Berg", "anna@example.org", "pw", False, "PRIRIVIK")
            srv.CreateUser(t, "", "bob", "Bob", "Lund", "bob@example.org", "pw", False, "PRIRIVIK")
            ' The stored preference should come back on the re-created user as Language "sv".
            srv.UpdateUserPreferences(t, "anna", "<Preferences Language=""sv""/>")
            srv.AddUsergroupMember(t, "", "Editors", "anna")
            srv.AddUsergroupMember(t, "", "Readers", "anna")
            srv.AddUsergroupMember(t, "", "Readers", "bob")
            srv.AddUserAsDomainMember(t, "Finance", "anna")
            srv.AddUserAsDomainMember(t, "Legal", "anna")
            srv.AddUserAsDomainMember(t, "Legal", "bob")
            Dim out = Path.Combine(h.Root, "out")
            Directory.CreateDirectory(out)
            h.Run(
                Sub()
                    h.ExportLogin()
                    h.Form.esaveloc.Text = out
                    h.Form.exportusers.PerformClick()
                    Assert.Equal({"Users exported"}, h.Messages)
                    ' Export writes into a new folder whose name starts with pririVik_Export_.
                    ' Single fails if there is no such folder or more than one.
                    Dim file = Path.Combine(Directory.GetDirectories(out, "pririVik_Export_*").Single(), "Users.XML")
                    Dim doc As New XmlDocument()
                    doc.Load(file)
                    Assert.Equal({"anna", "bob"}, Names(doc.DocumentElement, "User", "UserName"))
                    Dim anna = CType(doc.GetElementsByTagName("User")(0), XmlElement)
                    ' Groups and domains are nested inside each User element, under the lowercase
                    ' tags usergroup and domain.
                    Assert.Equal({"Editors", "Readers"}, Names(anna, "usergroup", "GroupName"))
                    Assert.Equal({"Finance", "Legal"}, Names(anna, "domain", ""))

                    ' A fresh stand-in with the same libraries and only sysadmin.
                    h.Server.Stop()
                    ' After the restart, users can only come back by being read from the exported
                    ' file.
                    h.StartServer()
                    h.ImportLogin()
                    h.NextFile = file
                    h.Form.iiloadfile.PerformClick()
                    h.Form.importuser1.PerformClick()
                    ' Messages collect across the whole run, so the export message from before the
                    ' restart is still first.
                    Assert.Equal({"Users exported", "User(s) created"}, h.Messages)
                End Sub)
            ' A new client is needed after Run to read the restarted server. sysadmin stays first
            ' and the imported users follow in file order.
            srv = h.Client(t)
            Dim users = CType(srv.GetAllUsers(t), XmlElement)
            Assert.Equal({"sysadmin", "anna", "bob"}, Names(users, "User", "UserName"))
            Dim created = users.GetElementsByTagName("User").Cast(Of XmlElement)().First(Function(e) e.GetAttribute("UserName") = "anna")
            Assert.Equal({"Anna", "Berg", "anna@example.org", "sv"},
                         {created.GetAttribute("FirstName"), created.GetAttribute("LastName"), created.GetAttribute("Email"), CType(created.GetElementsByTagName("Preferences")(0), XmlElement).GetAttribute("Language")})
            ' Memberships are rebuilt for each user separately: bob gets only Readers, and only
            ' Legal lists him.
            Assert.Equal({"Editors", "Readers"}, Names(CType(srv.GetGroupMembershipsOfUser(t, "anna"), XmlElement), "usergroup", "GroupName"))
            Assert.Equal({"Readers"}, Names(CType(srv.GetGroupMembershipsOfUser(t, "bob"), XmlElement), "usergroup", "GroupName"))
            Assert.Equal({"anna"}, Names(CType(srv.GetDomainUsers(t, "Finance"), XmlElement), "User", "UserName"))
            Assert.Equal({"anna", "bob"}, Names(CType(srv.GetDomainUsers(t, "Legal"), XmlElement), "User", "UserName"))
            ' The test expects a re-created user to log in with this fixed password rather than
            ' the original "pw".
            Assert.Equal("true", CType(srv.AuthenticateUser("bob", "CHANGE_ME_PASSWORD"), XmlElement).GetAttribute("success"))
        End Using
    End Sub

    <Fact>
    Public Sub ExportWithoutAnExistingSaveLocationSaysSoAndWritesNothing()
        Using h As New Harness()
            h.StartServer()
            Dim missing = Path.Combine(h.Root, "missing")
            h.Run(
                Sub()
                    h.ExportLogin()
                    ' An empty location and a folder that does not exist give different messages,
                    ' and neither click writes anything.
                    h.Form.esaveloc.Text = ""
                    h.Form.exportusers.PerformClick()
                    h.Form.esaveloc.Text = missing
                    h.Form.exportusers.PerformClick()
                    Assert.Equal({"Please select a save to location", "Unable to find path: " & missing}, h.Messages)
                End Sub)
            ' Checked after Run: the failed export did not create the missing folder.
            Assert.False(Directory.Exists(missing))
        End Using
    End Sub

    <Fact>
    Public Sub UsersFileWithoutUsersIsRefused()
        Using h As New Harness()
            h.StartServer()
            Dim file = Path.Combine(h.Root, "users.xml")
            ' The file is well formed and has a Users element, but it contains no User entries.
            IO.File.WriteAllText(file, "<DATA><Users/></DATA>")
            h.Run(
                Sub()
                    h.ImportLogin()
                    h.NextFile = file
                    h.Form.iiloadfile.PerformClick()
                    h.Form.importuser1.PerformClick()
                    ' Only the refusal is reported; no creation message follows.
                    Assert.Equal({"Data file does not contain valid data"}, h.Messages)
                End Sub)
            Dim t As String = Nothing
            Dim srv = h.Client(t)
            ' The server still has only its single starting user, so the refused import created no
            ' one.
            Assert.Single(CType(srv.GetAllUsers(t), XmlElement).GetElementsByTagName("User"))
        End Using
    End Sub

End Class

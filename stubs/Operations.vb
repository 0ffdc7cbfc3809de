' Stand-in for the document server that infoExport talks to (srv.asmx). Not the real server:
' each public function is one SOAP operation of that name, answering from the Store. The
' operations are split by subject over the Operations.*.vb files.

Partial Public Class Operations

    Private ReadOnly store As Store
    Private ReadOnly r As Request

    Public Sub New(ByVal store As Store, ByVal request As Request)
        Me.store = store
        r = request
    End Sub

    ' The account behind this call's ticket.
    Private Function CurrentUser() As User
        Return store.Tickets(r.Str("AuthenticationTicket"))
    End Function

    Public Function AuthenticateUser() As XmlElement
        Dim u = store.FindUser(r.Str("UID"))
        If u Is Nothing OrElse u.Password <> r.Str("PWD") Then Return r.Fail("Invalid user name or password")
        Dim ticket = Guid.NewGuid().ToString("N")
        store.Tickets(ticket) = u
        Dim res = r.Ok()
        res.SetAttribute("ticket", ticket)
        Return res
    End Function

    Public Function GetDomains() As XmlElement
        Dim res = r.Ok()
        For Each l In store.Libraries
            r.Add(res, "domain", "DomainName", l.Name)
        Next
        Return res
    End Function

    Public Function GetFoldersAndDocumentsByPage() As XmlElement
        Return Page(True)
    End Function

    Public Function GetFoldersByPage() As XmlElement
        Return Page(False)
    End Function

    ' One page (PageNumber counts from 1) of a folder's sub-folders, then its documents.
    Private Function Page(ByVal withDocuments As Boolean) As XmlElement
        Dim f = store.FindFolder(r.Str("Path"))
        If f Is Nothing Then Return r.Fail("Folder not found: " & r.Str("Path"))
        Dim items = f.Folders.Select(Function(x) New KeyValuePair(Of String, String)("f", x.Name))
        If withDocuments Then items = items.Concat(f.Documents.Select(Function(x) New KeyValuePair(Of String, String)("d", x.Name)))
        Dim all = items.ToList()
        Dim res = r.Ok()
        res.SetAttribute("itemcount", all.Count.ToString())
        For Each item In PageOf(all)
            r.Add(res, item.Key, "n", item.Value)
        Next
        Return res
    End Function

    ' The items of page PageNumber (counting from 1) at the store's page size.
    Private Function PageOf(Of T)(ByVal items As IEnumerable(Of T)) As IEnumerable(Of T)
        Return items.Skip((Math.Max(1, r.Int("PageNumber")) - 1) * store.PageSize).Take(store.PageSize)
    End Function

    ' <folder Name Path FolderID Description>; Path is the folder's full path, ending in its name.
    Private Function FolderElement(ByVal parent As XmlElement, ByVal f As Folder, ByVal withPropertySets As Boolean) As XmlElement
        Dim e = r.Add(parent, "folder", "Name", f.Name, "Path", f.Path(), "FolderID", f.Id.ToString(), "Description", f.Description)
        If withPropertySets Then PropertySetsElement(e, f.Properties)
        Return e
    End Function

    ' <document Name Path DocumentID Size Description PublishedVersionNumber>; Path is its folder's.
    Private Function DocumentElement(ByVal parent As XmlElement, ByVal d As Document, ByVal withPropertySets As Boolean, ByVal withVersions As Boolean) As XmlElement
        Dim e = r.Add(parent, "document", "Name", d.Name, "Path", d.Folder.Path(), "DocumentID", d.Id.ToString(),
                      "Size", d.Versions.Last().Length.ToString(), "Description", d.Description, "PublishedVersionNumber", d.Versions.Count.ToString())
        If withPropertySets Then PropertySetsElement(e, d.Properties)
        If withVersions Then
            For n = 1 To d.Versions.Count
                r.Add(e, "Version", "Number", n.ToString())
            Next
        End If
        Return e
    End Function

    ' <Propertysets><propertyset Name="…"><propertyrow RowNbr="1" field="value" …/></propertyset></Propertysets>
    Private Sub PropertySetsElement(ByVal parent As XmlElement, ByVal rows As List(Of PropertyRow))
        Dim sets = r.Add(parent, "Propertysets")
        For Each g In rows.GroupBy(Function(x) x.SetName)
            Dim ps = r.Add(sets, "propertyset", "Name", g.Key)
            For Each row In g
                Dim re = r.Add(ps, "propertyrow", "RowNbr", row.RowNbr.ToString())
                For Each v In row.Values
                    re.SetAttribute(v.Key, v.Value)
                Next
            Next
        Next
    End Sub

End Class

' Stand-in for the document server that infoExport talks to (srv.asmx). Not the real server:
' the operations behind export (reading folders, documents, versions and comments), delete after
' export (libraries, folders, moves) and the uploads and comments that import puts back.

Partial Public Class Operations

    Public Function GetFolder() As XmlElement
        Dim f = store.FindFolder(r.Str("Path"))
        If f Is Nothing Then Return r.Fail("Folder not found: " & r.Str("Path"))
        Dim res = r.Ok()
        FolderElement(res, f, r.Bool("withPropertySets"))
        Return res
    End Function

    Public Function GetDocument() As XmlElement
        Dim d = store.FindDocument(r.Str("Path"))
        If d Is Nothing Then Return r.Fail("Document not found: " & r.Str("Path"))
        Dim res = r.Ok()
        DocumentElement(res, d, r.Bool("withPropertySets"), r.Bool("withVersions"))
        Return res
    End Function

    ' itemcount is the folder's number of documents; the page holds <d n="name" id="DocumentID"/>.
    Public Function GetDocumentsByPage() As XmlElement
        Dim f = store.FindFolder(r.Str("Path"))
        If f Is Nothing Then Return r.Fail("Folder not found: " & r.Str("Path"))
        Dim res = r.Ok()
        res.SetAttribute("itemcount", f.Documents.Count.ToString())
        For Each d In PageOf(f.Documents)
            r.Add(res, "d", "n", d.Name, "id", d.Id.ToString())
        Next
        Return res
    End Function

    ' The published (newest) version's bytes; nothing for a document the store doesn't have.
    Public Function DownloadDocument() As Byte()
        Dim d = store.FindDocument(r.Str("Path"))
        Return If(d Is Nothing, New Byte() {}, d.Versions.Last())
    End Function

    ' Versions count from 1, oldest first.
    Public Function DownloadDocumentVersion() As Byte()
        Dim d = store.FindDocument(r.Str("Path"))
        Dim n = r.Int("VersionNumber")
        If d Is Nothing OrElse n < 1 OrElse n > d.Versions.Count Then Return New Byte() {}
        Return d.Versions(n - 1)
    End Function

    ' Why a download of Path would give nothing.
    Public Function GetDownloadInfo() As XmlElement
        Dim d = store.FindDocument(r.Str("Path"))
        If d Is Nothing Then Return r.Fail("Document not found: " & r.Str("Path"))
        Dim res = r.Ok()
        res.SetAttribute("Size", d.Versions.Last().Length.ToString())
        Return res
    End Function

    Public Function GetDocumentComments() As XmlElement
        Dim d = store.FindDocument(r.Str("Path"))
        If d Is Nothing Then Return r.Fail("Document not found: " & r.Str("Path"))
        Dim res = r.Ok()
        Dim list = r.Add(res, "Comments")
        For Each c In d.Comments
            Dim e = r.Add(list, "Comment", "CommentDate", c.Date.ToString("yyyy-MM-dd HH:mm:ss"),
                          "AuthorName", (c.Author.FirstName & " " & c.Author.LastName).Trim(), "AuthorID", c.Author.UserName)
            e.InnerText = c.Text
        Next
        Return res
    End Function

    Public Function AddDocumentComment() As XmlElement
        Dim d = store.FindDocument(r.Str("DocumentPath"))
        If d Is Nothing Then Return r.Fail("Document not found: " & r.Str("DocumentPath"))
        d.Comments.Add(New Comment With {.Text = r.Str("CommentText"), .Author = CurrentUser(), .Date = Date.Now})
        Return r.Ok()
    End Function

    ' A new document at Path, whose folder must exist, or a new version of the one there.
    Public Function UploadDocument() As XmlElement
        Return StoreUpload(r.Str("Path"), r.Bytes("FileContent"))
    End Function

    Private Function StoreUpload(ByVal path As String, ByVal content As Byte()) As XmlElement
        Dim p = Store.Parts(path)
        If p.Length < 2 Then Return r.Fail("Invalid document path: " & path)
        Dim f = store.FindFolder(String.Join("\", p.Take(p.Length - 1)))
        If f Is Nothing Then Return r.Fail("Folder not found: " & path)
        Dim d = f.FindDocument(p.Last())
        If d Is Nothing Then d = f.AddDocument(p.Last(), store.NewId())
        d.Versions.Add(content)
        Dim res = r.Ok()
        res.SetAttribute("DocumentID", d.Id.ToString())
        Return res
    End Function

    Public Function CreateDomain() As XmlElement
        Dim name = r.Str("DomainName")
        If name.Trim() = "" OrElse name.IndexOfAny({"\"c, "/"c}) >= 0 Then Return r.Fail("Invalid library name: " & name)
        If store.FindLibrary(name) IsNot Nothing Then Return r.Fail("Library already exists: " & name)
        store.Libraries.Add(New Folder With {.Name = name, .Id = store.NewId()})
        Return r.Ok()
    End Function

    Public Function DeleteDomain() As XmlElement
        Dim l = store.FindLibrary(r.Str("DomainName"))
        If l Is Nothing Then Return r.Fail("Library not found: " & r.Str("DomainName"))
        store.Libraries.Remove(l)
        Return r.Ok()
    End Function

    ' The folder at Path and any missing folders above it, in an existing library.
    Public Function CreateFolder() As XmlElement
        Dim p = Store.Parts(r.Str("Path"))
        If p.Length < 2 Then Return r.Fail("Invalid folder path: " & r.Str("Path"))
        Dim f = store.FindLibrary(p(0))
        If f Is Nothing Then Return r.Fail("Library not found: " & p(0))
        If store.FindFolder(r.Str("Path")) IsNot Nothing Then Return r.Fail("Folder already exists: " & r.Str("Path"))
        For Each name In p.Skip(1)
            f = If(f.FindFolder(name), f.AddFolder(name, store.NewId()))
        Next
        Return r.Ok()
    End Function

    ' A folder (with all it holds) or a document into the folder at DestinationPath, or to its new path.
    Public Function Move() As XmlElement
        Dim dest = store.FindFolder(r.Str("DestinationPath"))
        Dim newName As String = Nothing
        ' A destination that is no folder is the item's new path: an existing folder and a name.
        Dim dp = Store.Parts(r.Str("DestinationPath"))
        If dest Is Nothing AndAlso dp.Length > 1 Then dest = store.FindFolder(String.Join("\", dp.Take(dp.Length - 1))) : newName = dp.Last()
        If dest Is Nothing Then Return r.Fail("Destination folder not found: " & r.Str("DestinationPath"))
        Dim f = store.FindFolder(r.Str("SourcePath"))
        If f IsNot Nothing Then
            If f.Parent Is Nothing Then Return r.Fail("A library cannot be moved: " & f.Name)
            If dest.IsWithin(f) Then Return r.Fail("A folder cannot be moved into itself: " & f.Path())
            If dest.FindFolder(If(newName, f.Name)) IsNot Nothing Then Return r.Fail("A folder of that name already exists: " & If(newName, f.Name))
            f.Parent.Folders.Remove(f)
            f.Name = If(newName, f.Name)
            f.Parent = dest
            dest.Folders.Add(f)
            Return r.Ok()
        End If
        Dim d = store.FindDocument(r.Str("SourcePath"))
        If d Is Nothing Then Return r.Fail("Not found: " & r.Str("SourcePath"))
        If dest.FindDocument(If(newName, d.Name)) IsNot Nothing Then Return r.Fail("A document of that name already exists: " & If(newName, d.Name))
        d.Folder.Documents.Remove(d)
        d.Name = If(newName, d.Name)
        d.Folder = dest
        dest.Documents.Add(d)
        Return r.Ok()
    End Function

End Class

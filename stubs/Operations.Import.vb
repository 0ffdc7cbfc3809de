' Stand-in for the document server that infoExport talks to (srv.asmx). Not the real server:
' the operations that the import job calls to check libraries and folders, rename and describe,
' lock documents around version uploads and receive large files in checked chunks.

Partial Public Class Operations

    Public Function DomainExists() As XmlElement
        If store.FindLibrary(r.Str("DomainName")) Is Nothing Then Return r.Fail("Library not found: " & r.Str("DomainName"))
        Return r.Ok()
    End Function

    Public Function FolderExists() As XmlElement
        If store.FindFolder(r.Str("Path")) Is Nothing Then Return r.Fail("Folder not found: " & r.Str("Path"))
        Return r.Ok()
    End Function

    ' An empty new name or description leaves that property as it is.
    Public Function UpdateFolderProperties() As XmlElement
        Dim f = store.FindFolder(r.Str("Path"))
        If f Is Nothing Then Return r.Fail("Folder not found: " & r.Str("Path"))
        Dim newName = r.Str("NewFolderName")
        If newName <> "" AndAlso Not String.Equals(newName, f.Name, StringComparison.OrdinalIgnoreCase) Then
            Dim taken = If(f.Parent Is Nothing, store.FindLibrary(newName) IsNot Nothing, f.Parent.FindFolder(newName) IsNot Nothing)
            If taken Then Return r.Fail("A folder named " & newName & " already exists")
        End If
        If newName <> "" Then f.Name = newName
        If r.Str("NewDescription") <> "" Then f.Description = r.Str("NewDescription")
        Return r.Ok()
    End Function

    Public Function UpdateDocumentProperties() As XmlElement
        Dim d = store.FindDocument(r.Str("Path"))
        If d Is Nothing Then Return r.Fail("Document not found: " & r.Str("Path"))
        Dim newName = r.Str("NewDocumentName")
        If newName <> "" AndAlso Not String.Equals(newName, d.Name, StringComparison.OrdinalIgnoreCase) AndAlso d.Folder.FindDocument(newName) IsNot Nothing Then
            Return r.Fail("A document named " & newName & " already exists")
        End If
        If newName <> "" Then d.Name = newName
        If r.Str("NewDescription") <> "" Then d.Description = r.Str("NewDescription")
        Return r.Ok()
    End Function

    Public Function Lock() As XmlElement
        Dim d = store.FindDocument(r.Str("Path"))
        If d Is Nothing Then Return r.Fail("Document not found: " & r.Str("Path"))
        If d.IsLockedByOther(CurrentUser()) Then Return r.Fail("Document is locked by " & d.LockedBy)
        d.LockedBy = CurrentUser().UserName
        Return r.Ok()
    End Function

    ' Only the locker may unlock, unless force is set.
    Public Function UnLock() As XmlElement
        Dim d = store.FindDocument(r.Str("Path"))
        If d Is Nothing Then Return r.Fail("Document not found: " & r.Str("Path"))
        If d.IsLockedByOther(CurrentUser()) AndAlso Not r.Bool("force") Then Return r.Fail("Document is locked by " & d.LockedBy)
        d.LockedBy = Nothing
        Return r.Ok()
    End Function

    Public Function CreateUploadHandler() As XmlElement
        Dim size = r.Int("PreferedChunkSize")
        Dim up As New Upload With {.Owner = CurrentUser(), .ChunkSize = If(size > 0, Math.Min(size, Upload.MaxChunkSize), Upload.MaxChunkSize)}
        Dim handler = Guid.NewGuid().ToString("N")
        store.Uploads(handler) = up
        Dim res = r.Ok()
        res.SetAttribute("UploadHandler", handler)
        res.SetAttribute("ChunkSize", up.ChunkSize.ToString())
        Return res
    End Function

    ' ChunkHEXCRC is Hex() of the chunk's CRC-32 taken as a signed Integer; a chunk that does not
    ' match is not kept and the client is told to send it again.
    Public Function UploadFileChunk() As XmlElement
        Dim up = FindUpload()
        If up Is Nothing Then Return r.Fail("Invalid upload handler")
        If up.Complete Then Return r.Fail("The upload is already complete")
        Dim chunk = r.Bytes("FileChunk")
        Dim sent As UInteger
        If Not UInteger.TryParse(r.Str("ChunkHEXCRC"), Globalization.NumberStyles.HexNumber, Nothing, sent) OrElse sent <> Upload.Crc32(chunk) Then
            Dim res = r.Fail("Chunk checksum mismatch")
            res.SetAttribute("tryagain", "true")
            Return res
        End If
        up.Data.Write(chunk, 0, chunk.Length)
        Dim ok = r.Ok()
        If r.Bool("LastChunk") Then
            up.Complete = True
            ' Hex() gives the same digits for the unsigned value as for the signed Integer.
            ok.SetAttribute("filehexcrc", Hex(Upload.Crc32(up.Data.ToArray())))
        End If
        Return ok
    End Function

    ' The received file is stored as UploadDocument stores its content: a new document at Path,
    ' or a new version of the one there.
    Public Function UploadDocumentWithHandler() As XmlElement
        Dim up = FindUpload()
        If up Is Nothing Then Return r.Fail("Invalid upload handler")
        If Not up.Complete Then Return r.Fail("The upload has not received its last chunk")
        Dim res = StoreUpload(r.Str("Path"), up.Data.ToArray())
        If res.GetAttribute("success") = "true" Then store.Uploads.Remove(r.Str("UploadHandler"))
        Return res
    End Function

    Private Function FindUpload() As Upload
        Dim up As Upload = Nothing
        If Not store.Uploads.TryGetValue(r.Str("UploadHandler"), up) OrElse up.Owner IsNot CurrentUser() Then Return Nothing
        Return up
    End Function

End Class

Partial Public Class Store

    Public ReadOnly Uploads As New Dictionary(Of String, Upload)

End Class

Partial Public Class Document
    Public Function IsLockedByOther(ByVal user As User) As Boolean
        Return Not String.IsNullOrEmpty(LockedBy) AndAlso Not String.Equals(LockedBy, user.UserName, StringComparison.OrdinalIgnoreCase)
    End Function
End Class

' A file arriving in chunks through UploadFileChunk.
Public Class Upload
    Public Const MaxChunkSize As Integer = 1024 * 1024
    Public Owner As User
    Public ChunkSize As Integer
    Public ReadOnly Data As New MemoryStream()
    Public Complete As Boolean

    ' The standard CRC-32 (reflected polynomial EDB88320, initial and final value FFFFFFFF).
    Public Shared Function Crc32(ByVal bytes As Byte()) As UInteger
        Dim crc As UInteger = &HFFFFFFFFUI
        For Each b In bytes
            crc = crc Xor b
            For k = 1 To 8
                crc = If((crc And 1UI) <> 0, (crc >> 1) Xor &HEDB88320UI, crc >> 1)
            Next
        Next
        Return crc Xor &HFFFFFFFFUI
    End Function
End Class

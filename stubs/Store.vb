' Stand-in for the document server that infoExport talks to (srv.asmx). Not the real server:
' the in-memory store behind the stand-in's operations, loaded from a folder of this machine.

Partial Public Class Store

    Public ReadOnly Libraries As New List(Of Folder)
    Public ReadOnly Users As New List(Of User)
    Public ReadOnly PropertySets As New List(Of PropertySet)
    Public ReadOnly Tickets As New Dictionary(Of String, User)
    Public ReadOnly PageSize As Integer
    Private lastId As Integer

    Public Sub New(ByVal password As String, ByVal pageSize As Integer)
        Me.PageSize = Math.Max(1, pageSize)
        Users.Add(New User With {.UserName = "sysadmin", .Password = password, .FirstName = "System", .LastName = "Administrator"})
    End Sub

    Public Function NewId() As Integer
        lastId += 1
        Return lastId
    End Function

    ' Top-level folders become libraries, folders below them folders, files documents.
    Public Sub Load(ByVal root As String)
        For Each libDir In Directory.GetDirectories(root).OrderBy(Function(d) d, StringComparer.Ordinal)
            Dim library As New Folder With {.Name = IO.Path.GetFileName(libDir), .Id = NewId(), .Created = Directory.GetCreationTime(libDir)}
            Libraries.Add(library)
            LoadFolder(library, libDir)
        Next
    End Sub

    Private Sub LoadFolder(ByVal folder As Folder, ByVal dir As String)
        For Each sub1 In Directory.GetDirectories(dir).OrderBy(Function(d) d, StringComparer.Ordinal)
            Dim f = folder.AddFolder(IO.Path.GetFileName(sub1), NewId())
            f.Created = Directory.GetLastWriteTime(sub1)
            LoadFolder(f, sub1)
        Next
        For Each file In Directory.GetFiles(dir).OrderBy(Function(d) d, StringComparer.Ordinal)
            Dim d = folder.AddDocument(IO.Path.GetFileName(file), NewId())
            d.Created = IO.File.GetLastWriteTime(file)
            d.Versions.Add(IO.File.ReadAllBytes(file))
        Next
    End Sub

    Public Shared Function Parts(ByVal path As String) As String()
        Return path.Split({"\"c, "/"c}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Public Function FindLibrary(ByVal name As String) As Folder
        Return Libraries.FirstOrDefault(Function(l) String.Equals(l.Name, name, StringComparison.OrdinalIgnoreCase))
    End Function

    ' "Lib", "Lib/Sub", "\Lib\Sub\": the library or folder, or Nothing.
    Public Function FindFolder(ByVal path As String) As Folder
        Dim p = Parts(path)
        If p.Length = 0 Then Return Nothing
        Dim f = FindLibrary(p(0))
        For i = 1 To p.Length - 1
            If f Is Nothing Then Return Nothing
            f = f.FindFolder(p(i))
        Next
        Return f
    End Function

    ' A document's path, or "~D" followed by its DocumentID.
    Public Function FindDocument(ByVal path As String) As Document
        If path.StartsWith("~D") Then
            Dim id As Integer
            If Not Integer.TryParse(path.Substring(2), id) Then Return Nothing
            Return AllDocuments().FirstOrDefault(Function(d) d.Id = id)
        End If
        Dim p = Parts(path)
        If p.Length < 2 Then Return Nothing
        Dim f = FindFolder(String.Join("\", p.Take(p.Length - 1)))
        If f Is Nothing Then Return Nothing
        Return f.FindDocument(p(p.Length - 1))
    End Function

    Public Function AllFolders() As IEnumerable(Of Folder)
        Return Libraries.SelectMany(Function(l) l.SelfAndBelow())
    End Function

    Public Function AllDocuments() As IEnumerable(Of Document)
        Return AllFolders().SelectMany(Function(f) f.Documents)
    End Function

    Public Function FindPropertySet(ByVal name As String) As PropertySet
        Return PropertySets.FirstOrDefault(Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Function FindUser(ByVal name As String) As User
        Return Users.FirstOrDefault(Function(u) String.Equals(u.UserName, name, StringComparison.OrdinalIgnoreCase))
    End Function

End Class

' A library (Parent is Nothing) or a folder.
Partial Public Class Folder
    Public Name As String
    Public Id As Integer
    Public Description As String = ""
    Public Created As Date = Date.Now
    Public Parent As Folder
    Public ReadOnly Folders As New List(Of Folder)
    Public ReadOnly Documents As New List(Of Document)
    Public ReadOnly Properties As New List(Of PropertyRow)

    ' "\Lib\Sub": starts with "\" and uses "\".
    Public Function Path() As String
        Return If(Parent Is Nothing, "", Parent.Path()) & "\" & Name
    End Function

    Public Function Library() As Folder
        Return If(Parent Is Nothing, Me, Parent.Library())
    End Function

    Public Function FindFolder(ByVal childName As String) As Folder
        Return Folders.FirstOrDefault(Function(f) String.Equals(f.Name, childName, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Function FindDocument(ByVal childName As String) As Document
        Return Documents.FirstOrDefault(Function(d) String.Equals(d.Name, childName, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Function AddFolder(ByVal childName As String, ByVal newId As Integer) As Folder
        Dim f As New Folder With {.Name = childName, .Id = newId, .Parent = Me}
        Folders.Add(f)
        Return f
    End Function

    Public Function AddDocument(ByVal childName As String, ByVal newId As Integer) As Document
        Dim d As New Document With {.Name = childName, .Id = newId, .Folder = Me}
        Documents.Add(d)
        Return d
    End Function

    Public Function SelfAndBelow() As IEnumerable(Of Folder)
        Return {Me}.Concat(Folders.SelectMany(Function(f) f.SelfAndBelow()))
    End Function

    Public Function IsWithin(ByVal other As Folder) As Boolean
        Return Me Is other OrElse (Parent IsNot Nothing AndAlso Parent.IsWithin(other))
    End Function
End Class

Partial Public Class Document
    Public Name As String
    Public Id As Integer
    Public Description As String = ""
    Public Created As Date = Date.Now
    Public Folder As Folder
    ' Every version's bytes, oldest first; the last is the published version.
    Public ReadOnly Versions As New List(Of Byte())
    Public ReadOnly Comments As New List(Of Comment)
    Public ReadOnly Properties As New List(Of PropertyRow)
    Public LockedBy As String

    Public Function Path() As String
        Return Folder.Path() & "\" & Name
    End Function
End Class

Partial Public Class Comment
    Public Text As String
    Public Author As User
    Public [Date] As Date
End Class

' One row of a property set on a folder or document: field name to value, in order.
Partial Public Class PropertyRow
    Public SetName As String
    Public RowNbr As Integer
    Public ReadOnly Values As New List(Of KeyValuePair(Of String, String))

    Public Function Value(ByVal field As String) As String
        Return Values.Where(Function(v) String.Equals(v.Key, field, StringComparison.OrdinalIgnoreCase)).Select(Function(v) v.Value).FirstOrDefault()
    End Function
End Class

Partial Public Class PropertySet
    Public Name As String
    Public Caption As String
    Public AppliesToDocuments As String = "FALSE"
    Public AppliesToFolders As String = "FALSE"
    Public AppliesToUsers As String = "FALSE"
    ' Library names it is restricted to; none means global.
    Public ReadOnly DomainNames As New List(Of String)
    Public ReadOnly Fields As New List(Of PropertyField)
End Class

Partial Public Class PropertyField
    Public FieldName As String
    Public Caption As String
    Public DataType As String
    Public DataLength As String
    Public Required As String
    Public ControlSize As String
    Public ControlOrder As String
    Public ControlType As String
End Class

Partial Public Class User
    Public UserName As String
    Public FirstName As String = ""
    Public LastName As String = ""
    Public Email As String = ""
    Public Password As String
    Public [ReadOnly] As Boolean
    Public AuthenticationSource As String = ""
    Public PreferencesXml As String = ""
    Public ReadOnly Groups As New List(Of String)
    Public ReadOnly Domains As New List(Of String)
End Class

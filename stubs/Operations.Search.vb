' Stand-in for the document server that infoExport talks to (srv.asmx). Not the real server:
' the search, whose result set is kept per ticket and read page by page, and sub-folder lists.
Imports System.Globalization

Partial Public Class Store
    ' Per ticket: the last search's results (folders and documents) and how many were handed out.
    Public ReadOnly SearchResults As New Dictionary(Of String, SearchResult)
End Class

Public Class SearchResult
    Public ReadOnly Items As New List(Of Object)
    Public Position As Integer
End Class

Partial Public Class Operations

    ' xmlcriteria: <search> with <ITEM NAME="…" VALUE="…"/> criteria; the results are kept for the
    ' ticket, sorted by name, and read through GetNextSearchPage.
    Public Function Search() As XmlElement
        Dim kept As New SearchResult()
        store.SearchResults(r.Str("AuthenticationTicket")) = kept
        Dim criteria As XmlElement
        Try
            criteria = r.Xml("xmlcriteria")
        Catch ex As XmlException
            Return r.Fail("Invalid search criteria: " & ex.Message)
        End Try
        Dim items = criteria.ChildNodes.OfType(Of XmlElement)().Where(Function(e) e.Name = "ITEM").ToList()
        Dim value = Function(name As String) items.Where(Function(e) e.GetAttribute("NAME") = name).Select(Function(e) e.GetAttribute("VALUE")).FirstOrDefault()

        Dim folders = store.AllFolders()
        Dim within = value("FOLDER")
        If within IsNot Nothing AndAlso within.Trim("\"c, "/"c) <> "" Then
            Dim top = store.FindFolder(within)
            If top Is Nothing Then Return r.Fail("Folder not found: " & within)
            folders = top.SelfAndBelow()
        End If
        Dim found As IEnumerable(Of Object)
        Select Case value("SEARCHFOR")
            Case "FOLDERSONLY" : found = folders.Cast(Of Object)()
            Case "DOCUMENTSONLY" : found = folders.SelectMany(Function(f) f.Documents).Cast(Of Object)()
            Case Else : found = folders.Cast(Of Object)().Concat(folders.SelectMany(Function(f) f.Documents))
        End Select

        For Each item In items
            Dim v = item.GetAttribute("VALUE")
            Select Case item.GetAttribute("NAME")
                Case "DOCUMENTNAME"
                    found = found.Where(Function(x) NameOf1(x).IndexOf(v, StringComparison.OrdinalIgnoreCase) >= 0)
                Case "DATECRITERIA"
                    If item.GetAttribute("SUBTYPE") <> "CREATED" Then Return r.Fail("Unknown date criterion: " & item.GetAttribute("SUBTYPE"))
                    Dim bounds = v.Split("|"c)
                    Dim d1, d2 As Date
                    If Not ParseDay(bounds(0), d1) OrElse (bounds.Length > 1 AndAlso Not ParseDay(bounds(1), d2)) Then Return r.Fail("Invalid date: " & v)
                    Dim op = item.GetAttribute("OPERATOR")
                    Select Case op
                        Case "BETWEEN" : If bounds.Length < 2 Then Return r.Fail("BETWEEN needs two dates: " & v)
                        Case "EQ", "EQGT", "EQLT"
                        Case Else : Return r.Fail("Unknown date operator: " & op)
                    End Select
                    found = found.Where(Function(x) InDates(CreatedOf(x).Date, op, d1, d2))
                Case "PROPERTYSETNAME"
                    Dim ps = store.FindPropertySet(v)
                    If ps Is Nothing Then Return r.Fail("Property set not found: " & v)
                    Dim attrs = item.ChildNodes.OfType(Of XmlElement)().Where(Function(e) e.Name = "ATTR").ToList()
                    For Each a In attrs
                        If Not {"EQ", "LIKE", "EQGT"}.Contains(a.GetAttribute("OPERATOR")) Then Return r.Fail("Unknown operator: " & a.GetAttribute("OPERATOR"))
                    Next
                    found = found.Where(Function(x) RowsOf(x).Any(Function(row) String.Equals(row.SetName, ps.Name, StringComparison.OrdinalIgnoreCase) AndAlso
                        attrs.All(Function(a) Matches(row.Value(a.GetAttribute("NAME")), a.GetAttribute("OPERATOR"), a.GetAttribute("VALUE")))))
            End Select
        Next

        Dim sorted = found.OrderBy(Function(x) NameOf1(x), StringComparer.OrdinalIgnoreCase).ThenBy(Function(x) PathOf(x), StringComparer.OrdinalIgnoreCase).ToList()
        If Not r.Bool("AscendingOrder") Then sorted.Reverse()
        kept.Items.AddRange(sorted)
        Return r.Ok()
    End Function

    ' The next PageSize results of the ticket's search; LastPage="TRUE" on the last (or empty) page.
    Public Function GetNextSearchPage() As XmlElement
        Dim kept As SearchResult = Nothing
        If Not store.SearchResults.TryGetValue(r.Str("AuthenticationTicket"), kept) Then kept = New SearchResult()
        Dim page = kept.Items.Skip(kept.Position).Take(store.PageSize).ToList()
        kept.Position += page.Count
        Dim res = r.Ok()
        res.SetAttribute("LastPage", If(kept.Position >= kept.Items.Count, "TRUE", "FALSE"))
        Dim withSets = r.Bool("withPropertySets")
        For Each x In page
            If TypeOf x Is Folder Then
                FolderElement(res, DirectCast(x, Folder), withSets)
            Else
                DocumentElement(res, DirectCast(x, Document), withSets, r.Bool("withVersions"))
            End If
        Next
        Return res
    End Function

    ' <folder Name Path …/> for each direct sub-folder of Path.
    Public Function GetFolders() As XmlElement
        Dim f = store.FindFolder(r.Str("Path"))
        If f Is Nothing Then Return r.Fail("Folder not found: " & r.Str("Path"))
        Dim res = r.Ok()
        For Each sub1 In f.Folders
            FolderElement(res, sub1, r.Bool("withPropertySets"))
        Next
        Return res
    End Function

    Private Shared Function NameOf1(ByVal x As Object) As String
        Return If(TypeOf x Is Folder, DirectCast(x, Folder).Name, DirectCast(x, Document).Name)
    End Function

    Private Shared Function PathOf(ByVal x As Object) As String
        Return If(TypeOf x Is Folder, DirectCast(x, Folder).Path(), DirectCast(x, Document).Path())
    End Function

    Private Shared Function CreatedOf(ByVal x As Object) As Date
        Return If(TypeOf x Is Folder, DirectCast(x, Folder).Created, DirectCast(x, Document).Created)
    End Function

    Private Shared Function RowsOf(ByVal x As Object) As List(Of PropertyRow)
        Return If(TypeOf x Is Folder, DirectCast(x, Folder).Properties, DirectCast(x, Document).Properties)
    End Function

    ' Year-month-day, as the client sends dates.
    Private Shared Function ParseDay(ByVal text As String, ByRef d As Date) As Boolean
        Return Date.TryParseExact(text.Trim(), {"yyyy-M-d", "yyyy-M-d H:mm:ss"}, CultureInfo.InvariantCulture, DateTimeStyles.None, d)
    End Function

    Private Shared Function InDates(ByVal day As Date, ByVal op As String, ByVal d1 As Date, ByVal d2 As Date) As Boolean
        Select Case op
            Case "BETWEEN" : Return day >= d1 AndAlso day <= d2
            Case "EQGT" : Return day >= d1
            Case "EQLT" : Return day <= d1
            Case Else : Return day = d1
        End Select
    End Function

    ' A row's value against a criterion: LIKE contains the text; EQ and EQGT compare as dates when
    ' both are year-month-day dates, as numbers when both are numbers, else as text; case ignored.
    Private Shared Function Matches(ByVal have As String, ByVal op As String, ByVal want As String) As Boolean
        If have Is Nothing Then Return False
        If op = "LIKE" Then Return have.IndexOf(want, StringComparison.OrdinalIgnoreCase) >= 0
        Dim c As Integer
        Dim d1, d2 As Date
        Dim n1, n2 As Decimal
        If ParseDay(have, d1) AndAlso ParseDay(want, d2) Then
            c = d1.CompareTo(d2)
        ElseIf Decimal.TryParse(have, NumberStyles.Number, CultureInfo.InvariantCulture, n1) AndAlso Decimal.TryParse(want, NumberStyles.Number, CultureInfo.InvariantCulture, n2) Then
            c = n1.CompareTo(n2)
        Else
            c = String.Compare(have, want, StringComparison.OrdinalIgnoreCase)
        End If
        Return If(op = "EQ", c = 0, c >= 0)
    End Function

End Class

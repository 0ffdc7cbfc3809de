' The export panel: what an export writes under <save location>\pririVik_Export_<date>_<time>,
' delete after export, and the refusals before an export starts.
Public Class ExportTests

    ' Selects the tree node at the given path of names, as clicks would, letting each load.
    Private Shared Sub SelectNode(ByVal h As Harness, ByVal ParamArray names As String())
        ' Walks the names from the tree's top level down, and each selection loads that node's
        ' children before the next name is looked up among them. First throws if a name is
        ' missing, so the test fails at the step that went wrong.
        Dim nodes = h.Form.emaintree.Nodes
        For Each name In names
            Dim node = nodes.Cast(Of TreeNode)().First(Function(n) n.Text = name)
            h.SelectNode(h.Form.emaintree, node)
            nodes = node.Nodes
        Next
        ' Custom property sets for the search panel are no part of these tests.
        h.Messages.RemoveAll(Function(m) m.StartsWith("Unable to find custom properties"))
    End Sub

    ' Clicks Export and waits until the progress panel offers Close; answers the export's folder.
    Private Shared Function Export(ByVal h As Harness, ByVal saveTo As String) As String
        h.Form.esaveloc.Text = saveTo
        h.Form.eodoexport.PerformClick()
        ' Single needs exactly one pririVik_Export_* folder under saveTo, so each further export
        ' in a test is given a fresh, empty location such as out2 or out3.
        h.WaitFor(Function() h.Form.pcloseb.Visible, "export")
        Return Directory.GetDirectories(saveTo, "pririVik_Export_*").Single()
    End Function

    ' Text-file mode on, reading the list file through Browse….
    Private Shared Sub UseTextFile(ByVal h As Harness, ByVal listFile As String)
        ' Text-file mode swaps the selection panel for its own options, and these asserts check
        ' that swap before a file is chosen.
        h.Form.tfexportbut.PerformClick()
        Assert.True(h.Form.tfoptionspanel.Visible)
        Assert.False(h.Form.exselectionpan.Visible)
        ' NextFile is set before the Browse click as the file that click is to pick up; the last
        ' assert checks it reached tffilepath.
        h.NextFile = listFile
        h.Form.tfbrowsef.PerformClick()
        Assert.Equal(listFile, h.Form.tffilepath.Text)
    End Sub

    Private Shared Function Manifest(ByVal exportDir As String) As XmlDocument
        Dim x As New XmlDocument()
        x.Load(Path.Combine(exportDir, "infoExportData.xml"))
        Return x
    End Function

    ' Paths of the exported files under Files\, with "\" between parts, sorted.
    Private Shared Function ExportedFiles(ByVal exportDir As String) As String()
        Dim files = Path.Combine(exportDir, "Files")
        ' Each full path loses its Files folder prefix and the separator after it, then "/"
        ' becomes "\" and the list is sorted ordinally, so expectations can be written as
        ' library-relative paths in a fixed order. For example, <dir>\Files\Lib\Sub\<id>.txt
        ' becomes Lib\Sub\<id>.txt.
        Return Directory.GetFiles(files, "*", SearchOption.AllDirectories).Select(Function(f) f.Substring(files.Length + 1).Replace("/", "\")).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
    End Function

    Private Shared Function Names(ByVal x As XmlDocument, ByVal tag As String) As String()
        ' Returns the Name attribute of every element with that tag in document order, so asserts
        ' on the result also check the manifest's order.
        Return x.GetElementsByTagName(tag).Cast(Of XmlElement)().Select(Function(e) e.GetAttribute("Name")).ToArray()
    End Function

    ' Searches the selected library for folders (0) or documents (1) whose name holds text.
    Private Shared Sub SearchFor(ByVal h As Harness, ByVal what As Integer, ByVal text As String)
        ' The search kind is set first and the form is allowed to settle before the name is typed
        ' and the search is run; an empty text matches every item of that kind.
        h.Form.sfordocs.SelectedIndex = what
        h.WaitIdle()
        h.Form.sfdname.Text = text
        h.Search()
    End Sub

    <Fact>
    Public Sub TextFileOfIdsExportsThoseFilesWithVersionsCommentsAndManifest()
        Using h As New Harness()
            h.StoreFile("Lib/Sub/a.txt", "first")
            h.StoreFile("Lib/b.txt", "bee")
            h.StartServer()
            Dim ticket As String = Nothing
            ' h.Client fills the ticket by reference. The upload through it gives a.txt a second
            ' version whose content is "second", leaving "first" as version 1, and the comment is
            ' added the same way.
            Dim srv = h.Client(ticket)
            srv.UploadDocument(ticket, "\Lib\Sub\a.txt", Text.Encoding.UTF8.GetBytes("second"))
            srv.AddDocumentComment(ticket, "\Lib\Sub\a.txt", "looks fine")
            Dim a = h.Server.Store.FindDocument("Lib\Sub\a.txt")
            Dim b = h.Server.Store.FindDocument("Lib\b.txt")
            Dim list = Path.Combine(h.Root, "ids.txt")
            ' The list holds a's ID, a blank line, b's ID, and 9999, which no document has. The
            ' asserts below expect both real files to be exported and 9999 to be reported in the
            ' error log.
            File.WriteAllLines(list, {a.Id.ToString(), "", b.Id.ToString(), "9999"})
            Dim saveTo = Path.Combine(h.Root, "out")
            Directory.CreateDirectory(saveTo)
            h.Run(
                Sub()
                    h.ExportLogin()
                    SelectNode(h, "Lib")
                    UseTextFile(h, list)
                    h.Form.eoversions.Checked = True
                    Dim dir = Export(h, saveTo)

                    ' Exported files are named by ID plus the original extension and kept under
                    ' their library-relative folders, so a.txt lands at Files\Lib\Sub\<id>.txt
                    ' with its current content.
                    Assert.Equal("second", File.ReadAllText(Path.Combine(dir, "Files", "Lib", "Sub", a.Id & ".txt")))
                    Assert.Equal("bee", File.ReadAllText(Path.Combine(dir, "Files", "Lib", b.Id & ".txt")))
                    ' Older versions go to Versions\<id>\<name>_<n><ext>. a.txt has two versions,
                    ' and only version 1 is written here; the current one appears under Files
                    ' only.
                    Assert.Equal("first", File.ReadAllText(Path.Combine(dir, "Versions", a.Id.ToString(), "a_1.txt")))
                    Assert.False(File.Exists(Path.Combine(dir, "Versions", a.Id.ToString(), "a_2.txt")))
                    Dim comments = File.ReadAllLines(Path.Combine(dir, "file_comments.csv"))
                    ' One header line plus one row, since only a.txt has a comment.
                    Assert.Equal(2, comments.Length)
                    ' The row starts with the exported file name and the comment text, with every
                    ' field quoted; further on it names the commenting user by display name and
                    ' login.
                    Assert.StartsWith("""" & a.Id & ".txt"",""looks fine"",""", comments(1))
                    Assert.Contains("""System Administrator"",""sysadmin""", comments(1))

                    Dim x = Manifest(dir)
                    Dim docs = x.GetElementsByTagName("document").Cast(Of XmlElement)().ToList()
                    Assert.Equal({"a.txt", "b.txt"}, docs.Select(Function(d) d.GetAttribute("Name")))
                    ' Path is relative to the library and leaves it out, so the library name
                    ' travels in DomainName instead; LName and LPath give the exported name and
                    ' where that file was written.
                    Assert.Equal({"\Sub\a.txt", "\b.txt"}, docs.Select(Function(d) d.GetAttribute("Path")))
                    Assert.All(docs, Sub(d) Assert.Equal("Lib", d.GetAttribute("DomainName")))
                    Assert.Equal(a.Id & ".txt", docs(0).GetAttribute("LName"))
                    Assert.EndsWith("\Files\Lib\Sub\" & a.Id & ".txt", docs(0).GetAttribute("LPath"))
                    Assert.Equal("looks fine", docs(0).GetElementsByTagName("Comment")(0).InnerText)
                    Dim folders = x.GetElementsByTagName("folder").Cast(Of XmlElement)().ToList()
                    ' The manifest lists Sub ahead of Lib, and a folder's Path, like a document's,
                    ' starts below the library.
                    Assert.Equal({"Sub", "Lib"}, folders.Select(Function(f) f.GetAttribute("Name")))
                    Assert.Equal("\Sub", folders(0).GetAttribute("Path"))

                    ' The unknown ID is logged as an error; the log lists the work.
                    Dim errors = File.ReadAllText(Path.Combine(dir, "Export_Error_log.txt"))
                    ' The entry carries ~D followed by the unknown ID, plus the expected not-found
                    ' error text.
                    Assert.Contains("~D9999", errors)
                    Assert.Contains("ERROR(FP01): Document not found", errors)
                    Assert.Contains("Exported: ", File.ReadAllText(Path.Combine(dir, "Export_log.txt")))

                    ' Closing the progress panel must hide it and re-enable the export panel, and
                    ' no message box may have been raised along the way.
                    h.Form.pcloseb.PerformClick()
                    Assert.False(h.Form.exportprogressp.Visible)
                    Assert.True(h.Form.exportpan.Enabled)
                    Assert.Empty(h.Messages)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteAfterExportRemovesTheExportedFilesFromTheServer()
        Using h As New Harness()
            h.StoreFile("Lib/Sub/a.txt", "a")
            h.StoreFile("Lib/b.txt", "b")
            h.StoreFile("Lib/Sub/keep.txt", "k")
            h.StartServer()
            Dim a = h.Server.Store.FindDocument("Lib\Sub\a.txt")
            Dim b = h.Server.Store.FindDocument("Lib\b.txt")
            Dim list = Path.Combine(h.Root, "ids.txt")
            File.WriteAllLines(list, {a.Id.ToString(), b.Id.ToString()})
            Dim saveTo = Path.Combine(h.Root, "out")
            Directory.CreateDirectory(saveTo)
            h.Run(
                Sub()
                    h.ExportLogin()
                    SelectNode(h, "Lib")
                    UseTextFile(h, list)
                    ' Delete after export is on, so both listed files are to be removed from the
                    ' server once written locally.
                    h.Form.eodelfiles.Checked = True
                    Dim dir = Export(h, saveTo)

                    Assert.True(File.Exists(Path.Combine(dir, "Files", "Lib", "Sub", a.Id & ".txt")))
                    ' FilesDeleted.txt records each removed document by its path from the library
                    ' down, in the order of the list file.
                    Assert.Equal({"Lib\Sub\a.txt", "Lib\b.txt"}, File.ReadAllLines(Path.Combine(dir, "FilesDeleted.txt")))
                    Dim store = h.Server.Store
                    Assert.Null(store.FindDocument("Lib\Sub\a.txt"))
                    Assert.Null(store.FindDocument("Lib\b.txt"))
                    ' keep.txt, which is not in the list, must survive, and no library named
                    ' infoExport_Delete may be left on the server afterwards.
                    Assert.NotNull(store.FindDocument("Lib\Sub\keep.txt"))
                    Assert.Null(store.FindLibrary("infoExport_Delete"))

                    h.Form.pcloseb.PerformClick()
                    ' After Close the tree shows just the library again, with no children loaded.
                    Assert.Equal({"Lib"}, h.NodeNames(h.Form.emaintree.Nodes))
                    Assert.Empty(h.Form.emaintree.Nodes(0).Nodes)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ExportWithoutSaveLocationOrTextFileSaysSoAndWritesNothing()
        Using h As New Harness()
            h.StoreFile("Lib/a.txt")
            h.StartServer()
            Dim saveTo = Path.Combine(h.Root, "out")
            Directory.CreateDirectory(saveTo)
            Dim missing = Path.Combine(h.Root, "nowhere")
            h.Run(
                Sub()
                    h.ExportLogin()
                    SelectNode(h, "Lib")
                    ' Three refusals in a row: no save location, a location that does not exist,
                    ' and text-file mode with no file chosen. Each click is expected to raise one
                    ' message, in this order, and start nothing.
                    h.Form.esaveloc.Text = ""
                    h.Form.eodoexport.PerformClick()
                    h.Form.esaveloc.Text = missing
                    h.Form.eodoexport.PerformClick()
                    h.Form.tfexportbut.PerformClick()
                    h.Form.esaveloc.Text = saveTo
                    h.Form.eodoexport.PerformClick()
                    h.Pump()
                    Assert.Equal({"Please select a save to location", "Unable to find path: " & missing, "Please select a text file"}, h.Messages)
                    Assert.False(h.Form.exportprogressp.Visible)
                    ' Nothing was written to the valid location, and the missing one was not
                    ' created.
                    Assert.Empty(Directory.GetFileSystemEntries(saveTo))
                    Assert.False(Directory.Exists(missing))
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SelectedFolderExportsItsTreeWithPropertiesCommentsAndVersions()
        Using h As New Harness()
            h.StoreReports()
            ' Gives the Reports folder a row of the Project property set with three fields, which
            ' the manifest and the folder CSV are checked for below.
            h.AddPropertyRow("\Alpha\Reports", "Project", "Client=Acme", "Start=2024-01-01", "Budget=100")
            Dim t As String = Nothing
            Dim srv = h.Client(t)
            ' Uploading q1 again makes "second" its current content and keeps the content it had
            ' before as version 1.
            srv.UploadDocument(t, "\Alpha\Reports\q1 report.pdf", Text.Encoding.UTF8.GetBytes("second"))
            srv.AddDocumentComment(t, "\Alpha\Reports\q1 report.pdf", "looks fine")
            Dim id = Function(p As String) h.Server.Store.FindDocument("Alpha\Reports\" & p).Id.ToString()
            Dim saveTo = Path.Combine(h.Root, "out")
            Directory.CreateDirectory(saveTo)
            h.Run(
                Sub()
                    h.ExportLogin()
                    SelectNode(h, "Alpha", "Reports")
                    ' Selecting a folder puts the export in folder mode by default; every content
                    ' option, versions included, is then turned on.
                    Assert.True(h.Form.efolders.Checked)
                    h.Form.eofolders.Checked = True
                    h.Form.eofolderscp.Checked = True
                    h.Form.eofiles.Checked = True
                    h.Form.eofilescp.Checked = True
                    h.Form.eofilescc.Checked = True
                    h.Form.eoversions.Checked = True
                    Dim dir = Export(h, saveTo)

                    ' The folder and the one below it, each file once, named by its ID.
                    Dim q1 = id("q1 report.pdf"), q2 = id("q2 report.pdf"), q3 = id("Archive\q3 report.doc"), notes = id("Archive\notes.txt")
                    ' The expected list is sorted ordinally so it compares with ExportedFiles in
                    ' the same order; Archive keeps its place under Reports inside Alpha.
                    Assert.Equal({"Alpha\Reports\" & q1 & ".pdf", "Alpha\Reports\" & q2 & ".pdf", "Alpha\Reports\Archive\" & notes & ".txt", "Alpha\Reports\Archive\" & q3 & ".doc"}.OrderBy(Function(f) f, StringComparer.Ordinal), ExportedFiles(dir))
                    Assert.Equal("second", File.ReadAllText(Path.Combine(dir, "Files", "Alpha", "Reports", q1 & ".pdf")))
                    ' The earlier content is expected as "data" in version 1, named after the
                    ' original name with _1 before the extension.
                    Assert.Equal("data", File.ReadAllText(Path.Combine(dir, "Versions", q1, "q1 report_1.pdf")))

                    Dim x = Manifest(dir)
                    ' Reports comes first, carries the Project row added above, and its Path
                    ' starts below the library.
                    Assert.Equal({"Reports", "Archive"}, Names(x, "folder"))
                    Dim reports = CType(x.GetElementsByTagName("folder")(0), XmlElement)
                    Assert.Equal("\Reports", reports.GetAttribute("Path"))
                    Assert.Equal("Acme", CType(reports.GetElementsByTagName("propertyrow")(0), XmlElement).GetAttribute("Client"))
                    Dim docs = x.GetElementsByTagName("document").Cast(Of XmlElement)().ToList()
                    Assert.Equal(4, docs.Count)
                    ' Each document's LPath must end in \Files\Alpha followed by its Path, with
                    ' the original name swapped for the ID name. For q1, "\Reports\q1 report.pdf"
                    ' becomes "\Files\Alpha\Reports\<id>.pdf".
                    Assert.All(docs, Sub(d) Assert.EndsWith("\Files\Alpha" & d.GetAttribute("Path").Replace(d.GetAttribute("Name"), d.GetAttribute("LName")), d.GetAttribute("LPath")))
                    Dim d1 = docs.Single(Function(d) d.GetAttribute("FileID") = q1)
                    Assert.Equal(q1 & ".pdf", d1.GetAttribute("LName"))
                    ' q1 carries its own Invoice row, and its Customer value is checked here and
                    ' again in the file CSV.
                    Assert.Equal("Acme Ltd", CType(d1.GetElementsByTagName("propertyrow")(0), XmlElement).GetAttribute("Customer"))

                    Dim folderCp = File.ReadAllLines(Path.Combine(dir, "Project_FolderCP.csv"))
                    ' Each property set gets its own <set>_FolderCP.csv. Its quoted header is
                    ' "Folder Name", then the set's fields in the order they were given, then
                    ' "Folder Path"; here there is one row, for Reports.
                    Assert.Equal("""Folder Name"",""Client"",""Start"",""Budget"",""Folder Path""", folderCp(0))
                    Assert.Equal(2, folderCp.Length)
                    Assert.StartsWith("""Reports"",""Acme"",""2024-01-01"",""100"",", folderCp(1))
                    Dim fileCp = File.ReadAllLines(Path.Combine(dir, "Invoice_FileCP.csv"))
                    ' Invoice_FileCP.csv starts with FileID and File Name, then the set's fields,
                    ' then File Path. Three lines means the header and two documents with Invoice
                    ' rows, and q1's row ends in its quoted exported path.
                    Assert.Equal(3, fileCp.Length)
                    Assert.Equal("""FileID"",""File Name"",""Customer"",""Due"",""File Path""", fileCp(0))
                    Assert.StartsWith("""" & q1 & """,""" & q1 & ".pdf"",""Acme Ltd"",""2024-02-01"",", fileCp(1))
                    Assert.EndsWith("\Files\Alpha\Reports\" & q1 & ".pdf""", fileCp(1))
                    Dim comments = File.ReadAllLines(Path.Combine(dir, "file_comments.csv"))
                    Assert.Equal(2, comments.Length)
                    Assert.StartsWith("""" & q1 & ".pdf"",""looks fine"",", comments(1))
                    ' One definition file per set goes under CP_Defenitions, and the Invoice one
                    ' names its Customer field.
                    Assert.True(File.Exists(Path.Combine(dir, "CP_Defenitions", "Project.defenition")))
                    Assert.Contains("FieldName=""Customer""", File.ReadAllText(Path.Combine(dir, "CP_Defenitions", "Invoice.defenition")))

                    ' The progress panel and its log list the work; no errors.
                    Dim shown = h.Form.plogdes.Items.Cast(Of String)().ToList()
                    Assert.Contains("Getting folder(s)/file(s) to export...", shown)
                    Assert.Contains(shown, Function(l) l.StartsWith("Exported: "))
                    ' The log file must match the progress list line for line.
                    Assert.Equal(shown, File.ReadAllLines(Path.Combine(dir, "Export_log.txt")))
                    Assert.DoesNotContain("ERROR", File.ReadAllText(Path.Combine(dir, "Export_Error_log.txt")))
                    h.Form.pcloseb.PerformClick()
                    Assert.False(h.Form.exportprogressp.Visible)
                    Assert.True(h.Form.exportpan.Enabled)
                    Assert.Empty(h.Messages)

                    ' Without folder info the folder's own files come too, flat; without files, only the folders.
                    h.Form.eofolders.Checked = False
                    dir = Export(h, Directory.CreateDirectory(Path.Combine(h.Root, "out2")).FullName)
                    ' The four files sit straight under Files, named by ID, with no folder levels.
                    Assert.Equal({q1 & ".pdf", q2 & ".pdf", notes & ".txt", q3 & ".doc"}.OrderBy(Function(f) f, StringComparer.Ordinal), ExportedFiles(dir))
                    h.Form.pcloseb.PerformClick()
                    h.Form.eofolders.Checked = True
                    h.Form.eofiles.Checked = False
                    dir = Export(h, Directory.CreateDirectory(Path.Combine(h.Root, "out3")).FullName)
                    ' With files off, Files is empty, and the manifest still lists both folders
                    ' but has no document elements.
                    Assert.Empty(ExportedFiles(dir))
                    Assert.Equal({"Reports", "Archive"}, Names(Manifest(dir), "folder"))
                    Assert.Empty(Names(Manifest(dir), "document"))
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub AllResultsOfAFolderSearchAndOfADocumentSearchAreExported()
        Using h As New Harness()
            h.StoreReports()
            Dim id = Function(p As String) h.Server.Store.FindDocument("Alpha\" & p).Id.ToString()
            Dim out1 = Path.Combine(h.Root, "out1"), out2 = Path.Combine(h.Root, "out2")
            Directory.CreateDirectory(out1)
            Directory.CreateDirectory(out2)
            h.Run(
                Sub()
                    h.ExportLogin()
                    SelectNode(h, "Alpha")
                    ' Every folder of Alpha (the library is no folder result), each with the files below it.
                    SearchFor(h, 0, "")
                    Assert.True(h.Form.eallres.Checked)
                    Dim dir = Export(h, out1)
                    ' Archive's files are expected once, at Alpha\Reports\Archive, even though
                    ' both Archive and its parent Reports were found.
                    Assert.Equal({"Alpha\Letters\" & id("Letters\report letter.doc") & ".doc",
                                  "Alpha\Reports\" & id("Reports\q1 report.pdf") & ".pdf", "Alpha\Reports\" & id("Reports\q2 report.pdf") & ".pdf",
                                  "Alpha\Reports\Archive\" & id("Reports\Archive\notes.txt") & ".txt", "Alpha\Reports\Archive\" & id("Reports\Archive\q3 report.doc") & ".doc"},
                                 ExportedFiles(dir))
                    ' The folder elements come in the order asserted, Archive, Letters, Reports.
                    Assert.Equal({"Archive", "Letters", "Reports"}, Names(Manifest(dir), "folder"))
                    h.Form.pcloseb.PerformClick()

                    ' Documents named "report", without folder info: flat in Files.
                    SearchFor(h, 1, "report")
                    h.Form.eofolders.Checked = False
                    dir = Export(h, out2)
                    Assert.Equal({id("Letters\report letter.doc") & ".doc", id("Reports\Archive\q3 report.doc") & ".doc", id("Reports\q1 report.pdf") & ".pdf", id("Reports\q2 report.pdf") & ".pdf"}.OrderBy(Function(f) f, StringComparer.Ordinal),
                                 ExportedFiles(dir))
                    Dim x = Manifest(dir)
                    Assert.Equal({"q1 report.pdf", "q2 report.pdf", "q3 report.doc", "report letter.doc"}, Names(x, "document"))
                    ' Each LPath ends in \Files\ plus the ID name, with no folder levels in
                    ' between.
                    Assert.All(x.GetElementsByTagName("document").Cast(Of XmlElement)(), Sub(d) Assert.EndsWith("\Files\" & d.GetAttribute("LName"), d.GetAttribute("LPath")))
                    ' Without folder info the manifest has no folder elements.
                    Assert.Empty(Names(x, "folder"))
                    Assert.DoesNotContain("ERROR", File.ReadAllText(Path.Combine(dir, "Export_Error_log.txt")))
                    Assert.Empty(h.Messages)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SelectedResultsOfAFolderSearchAndOfADocumentSearchAreExported()
        Using h As New Harness()
            h.StoreReports()
            h.AddPropertyRow("\Alpha\Reports", "Project", "Client=Acme")
            Dim id = Function(p As String) h.Server.Store.FindDocument("Alpha\" & p).Id.ToString()
            Dim out1 = Path.Combine(h.Root, "out1"), out2 = Path.Combine(h.Root, "out2")
            Directory.CreateDirectory(out1)
            Directory.CreateDirectory(out2)
            ' Selects exactly the named rows of the results list and deselects all the others.
            Dim pick = Sub(names As String())
                           For Each i As ListViewItem In h.Form.reslist.Items
                               i.Selected = names.Contains(i.Text)
                           Next
                       End Sub
            h.Run(
                Sub()
                    h.ExportLogin()
                    SelectNode(h, "Alpha")
                    ' Two of the three folders found: their own files, once each.
                    SearchFor(h, 0, "r")
                    pick({"Archive", "Letters"})
                    Assert.True(h.Form.eselectres.Checked)
                    Dim dir = Export(h, out1)
                    ' Archive is exported at its full place under Reports but with only its own
                    ' files; none of Reports' files come along, since Reports was not picked.
                    Assert.Equal({"Alpha\Letters\" & id("Letters\report letter.doc") & ".doc",
                                  "Alpha\Reports\Archive\" & id("Reports\Archive\notes.txt") & ".txt", "Alpha\Reports\Archive\" & id("Reports\Archive\q3 report.doc") & ".doc"},
                                 ExportedFiles(dir))
                    Assert.Equal({"Archive", "Letters"}, Names(Manifest(dir), "folder"))
                    h.Form.pcloseb.PerformClick()

                    ' Two of the four documents found, with their folders' own properties.
                    SearchFor(h, 1, "report")
                    pick({"q1 report.pdf", "report letter.doc"})
                    dir = Export(h, out2)
                    Assert.Equal({"Alpha\Letters\" & id("Letters\report letter.doc") & ".doc", "Alpha\Reports\" & id("Reports\q1 report.pdf") & ".pdf"}, ExportedFiles(dir))
                    Dim x = Manifest(dir)
                    Assert.Equal({"q1 report.pdf", "report letter.doc"}, Names(x, "document"))
                    ' Each picked document brings its folder into the manifest, Reports first.
                    ' Only Reports has a folder property row, so Project_FolderCP.csv exists and
                    ' no Invoice folder CSV does.
                    Assert.Equal({"Reports", "Letters"}, Names(x, "folder"))
                    Assert.StartsWith("""Reports"",""Acme"",", File.ReadAllLines(Path.Combine(dir, "Project_FolderCP.csv"))(1))
                    Assert.False(File.Exists(Path.Combine(dir, "Invoice_FolderCP.csv")))
                    ' Two lines: the header and a single document row.
                    Assert.Equal(2, File.ReadAllLines(Path.Combine(dir, "Invoice_FileCP.csv")).Length)
                    Assert.Empty(h.Messages)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub TextFileOfPropertyValuesExportsTheMatchingFilesAndCountsTheMisses()
        Using h As New Harness()
            h.StoreReports()
            ' Two more Invoice rows. The letter, which lies outside Reports, gets a value that is
            ' also in the list, and q3 gets a value holding "&" and quotes.
            h.AddPropertyRow("\Alpha\Letters\report letter.doc", "Invoice", "Customer=Acme Ltd")
            h.AddPropertyRow("\Alpha\Reports\Archive\q3 report.doc", "Invoice", "Customer=Smith & ""Sons""")
            Dim id = Function(p As String) h.Server.Store.FindDocument("Alpha\" & p).Id.ToString()
            Dim list = Path.Combine(h.Root, "customers.txt")
            ' The first line names what to match as CP_<set>_<field>_<folder>, here the Customer
            ' field of Invoice under \Alpha\Reports. Each further line is one value to look for.
            File.WriteAllLines(list, {"CP_Invoice_Customer_\Alpha\Reports", "Acme Ltd", "Nobody", "Globex", "Smith & ""Sons"""})
            Dim saveTo = Path.Combine(h.Root, "out")
            Directory.CreateDirectory(saveTo)
            h.Run(
                Sub()
                    h.ExportLogin()
                    SelectNode(h, "Alpha")
                    UseTextFile(h, list)
                    Dim dir = Export(h, saveTo)
                    ' Only the matches in the named folder: the letter has Acme Ltd too but lies elsewhere.
                    ' A value with "&" and quotes is matched as written.
                    Assert.Equal({"Alpha\Reports\" & id("Reports\q1 report.pdf") & ".pdf", "Alpha\Reports\" & id("Reports\q2 report.pdf") & ".pdf", "Alpha\Reports\Archive\" & id("Reports\Archive\q3 report.doc") & ".doc"}, ExportedFiles(dir))
                    Assert.Equal({"q1 report.pdf", "q2 report.pdf", "q3 report.doc"}, Names(Manifest(dir), "document"))
                    ' Only "Nobody" matched no document, so it is the single line in the count
                    ' file, and the error log reports one item not found.
                    Assert.Equal({"Nobody"}, File.ReadAllLines(Path.Combine(dir, "Export_Error_log_Count.txt")))
                    Assert.Contains("1 items not found.", File.ReadAllLines(Path.Combine(dir, "Export_Error_log.txt")))
                    Assert.Empty(h.Messages)
                End Sub)
        End Using
    End Sub

End Class

' The export panel: what an export writes under <save location>\pririVik_Export_<date>_<time>,
' delete after export, and the refusals before an export starts.
Public Class ExportTests

    ' Selects the tree node at the given path of names, as clicks would, letting each load.
    Private Shared Sub SelectNode(ByVal h As Harness, ByVal ParamArray names As String())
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
        h.WaitFor(Function() h.Form.pcloseb.Visible, "export")
        Return Directory.GetDirectories(saveTo, "pririVik_Export_*").Single()
    End Function

    ' Text-file mode on, reading the list file through Browse….
    Private Shared Sub UseTextFile(ByVal h As Harness, ByVal listFile As String)
        h.Form.tfexportbut.PerformClick()
        Assert.True(h.Form.tfoptionspanel.Visible)
        Assert.False(h.Form.exselectionpan.Visible)
        h.NextFile = listFile
        h.Form.tfbrowsef.PerformClick()
        Assert.Equal(listFile, h.Form.tffilepath.Text)
    End Sub

    Private Shared Function Manifest(ByVal exportDir As String) As XmlDocument
        Dim x As New XmlDocument()
        x.Load(Path.Combine(exportDir, "infoExportData.xml"))
        Return x
    End Function

    <Fact>
    Public Sub TextFileOfIdsExportsThoseFilesWithVersionsCommentsAndManifest()
        Using h As New Harness()
            h.StoreFile("Lib/Sub/a.txt", "first")
            h.StoreFile("Lib/b.txt", "bee")
            h.StartServer()
            Dim ticket As String = Nothing
            Dim srv = h.Client(ticket)
            srv.UploadDocument(ticket, "\Lib\Sub\a.txt", Text.Encoding.UTF8.GetBytes("second"))
            srv.AddDocumentComment(ticket, "\Lib\Sub\a.txt", "looks fine")
            Dim a = h.Server.Store.FindDocument("Lib\Sub\a.txt")
            Dim b = h.Server.Store.FindDocument("Lib\b.txt")
            Dim list = Path.Combine(h.Root, "ids.txt")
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

                    Assert.Equal("second", File.ReadAllText(Path.Combine(dir, "Files", "Lib", "Sub", a.Id & ".txt")))
                    Assert.Equal("bee", File.ReadAllText(Path.Combine(dir, "Files", "Lib", b.Id & ".txt")))
                    Assert.Equal("first", File.ReadAllText(Path.Combine(dir, "Versions", a.Id.ToString(), "a_1.txt")))
                    Assert.False(File.Exists(Path.Combine(dir, "Versions", a.Id.ToString(), "a_2.txt")))
                    Dim comments = File.ReadAllLines(Path.Combine(dir, "file_comments.csv"))
                    Assert.Equal(2, comments.Length)
                    Assert.StartsWith("""" & a.Id & ".txt"",""looks fine"",""", comments(1))
                    Assert.Contains("""System Administrator"",""sysadmin""", comments(1))

                    Dim x = Manifest(dir)
                    Dim docs = x.GetElementsByTagName("document").Cast(Of XmlElement)().ToList()
                    Assert.Equal({"a.txt", "b.txt"}, docs.Select(Function(d) d.GetAttribute("Name")))
                    Assert.Equal({"\Sub\a.txt", "\b.txt"}, docs.Select(Function(d) d.GetAttribute("Path")))
                    Assert.All(docs, Sub(d) Assert.Equal("Lib", d.GetAttribute("DomainName")))
                    Assert.Equal(a.Id & ".txt", docs(0).GetAttribute("LName"))
                    Assert.EndsWith("\Files\Lib\Sub\" & a.Id & ".txt", docs(0).GetAttribute("LPath"))
                    Assert.Equal("looks fine", docs(0).GetElementsByTagName("Comment")(0).InnerText)
                    Dim folders = x.GetElementsByTagName("folder").Cast(Of XmlElement)().ToList()
                    Assert.Equal({"Sub", "Lib"}, folders.Select(Function(f) f.GetAttribute("Name")))
                    Assert.Equal("\Sub", folders(0).GetAttribute("Path"))

                    ' The unknown ID is logged as an error; the log lists the work.
                    Dim errors = File.ReadAllText(Path.Combine(dir, "Export_Error_log.txt"))
                    Assert.Contains("~D9999", errors)
                    Assert.Contains("ERROR(FP01): Document not found", errors)
                    Assert.Contains("Exported: ", File.ReadAllText(Path.Combine(dir, "Export_log.txt")))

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
                    h.Form.eodelfiles.Checked = True
                    Dim dir = Export(h, saveTo)

                    Assert.True(File.Exists(Path.Combine(dir, "Files", "Lib", "Sub", a.Id & ".txt")))
                    Assert.Equal({"Lib\Sub\a.txt", "Lib\b.txt"}, File.ReadAllLines(Path.Combine(dir, "FilesDeleted.txt")))
                    Dim store = h.Server.Store
                    Assert.Null(store.FindDocument("Lib\Sub\a.txt"))
                    Assert.Null(store.FindDocument("Lib\b.txt"))
                    Assert.NotNull(store.FindDocument("Lib\Sub\keep.txt"))
                    Assert.Null(store.FindLibrary("infoExport_Delete"))

                    h.Form.pcloseb.PerformClick()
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
                    Assert.Empty(Directory.GetFileSystemEntries(saveTo))
                    Assert.False(Directory.Exists(missing))
                End Sub)
        End Using
    End Sub

End Class

' Importing an export back through the import panel.
Public Class ImportTests

    ''' <summary>
    ''' Seeding Random makes the bytes the same on every run for a given size and seed, so the
    ''' imported content can be compared byte for byte; the distinct seeds 1, 2 and 3 keep the files
    ''' of one test from being equal by chance.
    ''' </summary>
    Private Shared Function RandomBytes(ByVal size As Integer, ByVal seed As Integer) As Byte()
        ' A Visual Basic array bound is the last index, so size - 1 gives exactly size bytes, and
        ' a size of 0 gives an empty array.
        Dim b(size - 1) As Byte
        Call New Random(seed).NextBytes(b)
        Return b
    End Function

    ' Writes <data>/infoExportData.xml with the given elements and returns its path.
    Private Shared Function DataFile(ByVal h As Harness, ByVal elements As String, Optional ByVal name As String = "infoExportData.xml") As String
        ' The data folder lives under Root, so Dispose deletes it along with the store; the import
        ' writes its logs next to the data file, which is where the tests look for them.
        Dim dir = Path.Combine(h.Root, "data")
        Directory.CreateDirectory(dir)
        Dim file1 = Path.Combine(dir, name)
        ' Wraps the elements in one DATA root; an empty elements string gives "<DATA></DATA>", the
        ' file with no folders or documents that the form must refuse.
        File.WriteAllText(file1, "<DATA>" & elements & "</DATA>")
        Return file1
    End Function

    ' Browse… picks the file, as a person would.
    Private Shared Sub Load(ByVal h As Harness, ByVal file1 As String)
        ' NextFile has to be set before the click: the harness timer types it into the open
        ' dialog, presses Open and clears it, while Nothing would cancel the dialog; Pump then
        ' lets the form handle the pick before the caller asserts.
        h.NextFile = file1
        h.Form.iiloadfile.PerformClick()
        h.Pump()
    End Sub

    Private Shared Sub ImportAndWait(ByVal h As Harness)
        h.Form.iiimportdo.PerformClick()
        ' The close button of the progress panel showing is taken as the end of the import;
        ' WaitIdle then lets any worker still running, and its completion handler, finish before
        ' the store or the logs are read.
        h.WaitFor(Function() h.Form.iiproclose.Visible, "import")
        h.WaitIdle()
    End Sub

    <Fact>
    Public Sub BrowseRefusesAFileOfAnotherName()
        Using h As New Harness()
            h.StoreFolder("Lib")
            h.StartServer()
            h.Run(
                Sub()
                    h.ImportLogin()
                    ' The folder element is the same valid one used by the next tests, so only the
                    ' file name, export.xml instead of infoExportData.xml, causes the refusal.
                    Load(h, DataFile(h, "<folder Name=""A"" DomainName=""Lib"" Path=""\A"" Description="""" />", "export.xml"))
                    Assert.Equal({"Invalid infoExport Data File"}, h.Messages)
                    Assert.False(h.Form.iiimportdo.Enabled)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub BrowseRefusesADataFileWithoutFoldersOrDocuments()
        Using h As New Harness()
            h.StoreFolder("Lib")
            h.StartServer()
            h.Run(
                Sub()
                    h.ImportLogin()
                    ' An empty DATA element parses, but it holds no folder or document, so the
                    ' refusal comes from the content and not from the name.
                    Load(h, DataFile(h, ""))
                    Assert.Equal({"Data file does not contain valid data"}, h.Messages)
                    Assert.False(h.Form.iiimportdo.Enabled)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ImportWithNeitherFoldersNorFilesTickedStartsNothing()
        Using h As New Harness()
            h.StoreFolder("Lib")
            h.StartServer()
            h.Run(
                Sub()
                    h.ImportLogin()
                    Load(h, DataFile(h, "<folder Name=""A"" DomainName=""Lib"" Path=""\A"" Description="""" />"))
                    ' A valid folder element enables Import and shows the folder options; And
                    ' rather than AndAlso evaluates both sides, and the result is the same.
                    Assert.True(h.Form.iiimportdo.Enabled And h.Form.iifoldoptions.Visible)
                    h.SelectNode(h.Form.iirnav, h.Form.iirnav.Nodes(0))
                    ' With both boxes unticked, the click must stop at the message: the progress
                    ' panel stays hidden and the store gets no Lib\A.
                    h.Form.iifolders.Checked = False
                    h.Form.iifiles.Checked = False
                    h.Form.iiimportdo.PerformClick()
                    h.Pump()
                    Assert.Equal({"Please select folder(s) or file(s) to import"}, h.Messages)
                    Assert.False(h.Form.iiimportprogress.Visible)
                    Assert.Null(h.Server.Store.FindFolder("Lib\A"))
                End Sub)
        End Using
    End Sub

    ' A hand-made export put back at its original path, whose library is missing: the file and
    ' its earlier version are over 2 MB and go in chunks, the second as a new version of the
    ' first; a file missing on disk is logged as an error.
    <Fact>
    Public Sub ImportToTheOriginalPathCreatesItAndSendsLargeFilesInChunks()
        Using h As New Harness()
            h.StoreFolder("Other")
            h.StartServer()
            ' Both sizes are over 2 MB, so both files go in chunks, and the extra 5 and 100 bytes
            ' keep the sizes off whole megabytes; the byte comparisons at the end check that every
            ' chunk arrived in order.
            Dim current = RandomBytes(3 * 1024 * 1024 + 5, 1)
            Dim earlier = RandomBytes(2 * 1024 * 1024 + 100, 2)
            ' The data names library Lib, which the server lacks (only Other exists), so the
            ' import must create Lib and Sub; big.bin points at Files\7.bin, while gone.txt points
            ' at Files\8.txt, which is never written and gives the logged error.
            Dim data = DataFile(h, "<folder Name=""Sub"" DomainName=""Lib"" Path=""\Sub"" Description=""Folder note"" FolderID=""2"" />" &
                                   "<document Name=""big.bin"" Path=""\Sub\big.bin"" DomainName=""Lib"" Description=""Big one"" FileID=""7"" LPath=""" & Path.Combine(h.Root, "data", "Files", "7.bin") & """ />" &
                                   "<document Name=""gone.txt"" Path=""\Sub\gone.txt"" DomainName=""Lib"" Description="""" FileID=""8"" LPath=""" & Path.Combine(h.Root, "data", "Files", "8.txt") & """ />")
            Directory.CreateDirectory(Path.Combine(h.Root, "data", "Files"))
            File.WriteAllBytes(Path.Combine(h.Root, "data", "Files", "7.bin"), current)
            ' The earlier version goes in Versions\<FileID>\big_1.bin; with FileID 7 this is the
            ' file that ends up as the document's first version.
            Directory.CreateDirectory(Path.Combine(h.Root, "data", "Versions", "7"))
            File.WriteAllBytes(Path.Combine(h.Root, "data", "Versions", "7", "big_1.bin"), earlier)
            h.Run(
                Sub()
                    h.ImportLogin()
                    Load(h, data)
                    ' With no target node selected, the folders option is expected to be ticked
                    ' and locked.
                    Assert.True(h.Form.iifolders.Checked And Not h.Form.iifolders.Enabled)
                    h.Form.iifilescp.Checked = False
                    ' Versions ticked makes the import send big_1.bin first and then Files\7.bin
                    ' as a new version of the same document.
                    h.Form.iiversions.Checked = True
                    ImportAndWait(h)
                    ' The missing local file shows no message box; it only reaches the error log
                    ' and the iiplogerror list checked below.
                    Assert.Empty(h.Messages)
                    Assert.True(h.Form.iiimportprogress.Visible)
                    h.Form.iiproclose.PerformClick()
                    Assert.False(h.Form.iiimportprogress.Visible)
                    Assert.True(File.Exists(Path.Combine(h.Root, "data", "Import_log.txt")))
                    Assert.Contains("ERROR(UL): Local file not found: " & Path.Combine(h.Root, "data", "Files", "8.txt"), File.ReadAllText(Path.Combine(h.Root, "data", "Import_Error_log.txt")))
                    Assert.Contains(h.Form.iiplogerror.Items.Cast(Of String)(), Function(x) x.StartsWith("ERROR(UL)"))
                    ' The library created by the import is added to iirnav after the existing
                    ' Other.
                    Assert.Equal({"Other", "Lib"}, h.NodeNames(h.Form.iirnav.Nodes))
                End Sub)
            Assert.Equal("Folder note", h.Server.Store.FindFolder("Lib\Sub").Description)
            Dim d = h.Server.Store.FindDocument("Lib\Sub\big.bin")
            Assert.Equal("Big one", d.Description)
            ' Two versions, the earlier one first, prove the second upload became a new version
            ' instead of a new document; LockedBy being Nothing shows the upload left no lock
            ' behind.
            Assert.Equal(2, d.Versions.Count)
            Assert.Equal(earlier, d.Versions(0))
            Assert.Equal(current, d.Versions(1))
            Assert.Null(d.LockedBy)
        End Using
    End Sub

    ' Exports two files of Lib\Sub (one over 2 MB, one with an earlier version, a description, a
    ' property row and a comment) with the folder's description and row, then imports that
    ' export under the library Dest, on a server that has meanwhile lost the property set.
    <Fact>
    Public Sub RoundTripImportsAnExportUnderTheSelectedFolder()
        Using h As New Harness()
            h.StoreFile("Lib/Sub/a.txt", "first")
            h.StoreFolder("Dest")
            Dim big = RandomBytes(3 * 1024 * 1024, 3)
            File.WriteAllBytes(Path.Combine(h.Root, "store", "Lib", "Sub", "big.bin"), big)
            h.StartServer()
            Dim t As String = Nothing
            Dim srv = h.Client(t)
            ' Uploading to the existing a.txt adds "second" as a version after the stored "first",
            ' which the import must carry over in that order.
            srv.UploadDocument(t, "\Lib\Sub\a.txt", Text.Encoding.UTF8.GetBytes("second"))
            srv.UpdateDocumentProperties(t, "\Lib\Sub\a.txt", "", "About a", "")
            srv.UpdateFolderProperties(t, "\Lib\Sub", "", "About Sub")
            srv.AddDocumentComment(t, "\Lib\Sub\a.txt", "looks fine")
            srv.CreatePropertySetDefinition(t, "Info", "Information", True, True, False, "")
            srv.AddPropertySetField(t, "Info", "Owner", "Owner", "TEXT", 40, False, 200, 1, "TEXTBOX")
            ' The row attribute is XML, so the ampersand is written as &amp; and stored as "Ann &
            ' Bo".
            srv.AddPropertySetRow(t, "\Lib\Sub\a.txt", "<Propertysets><propertyset Name=""Info""><propertyrow Owner=""Ann &amp; Bo"" /></propertyset></Propertysets>")
            srv.AddPropertySetRow(t, "\Lib\Sub", "<Propertysets><propertyset Name=""Info""><propertyrow Owner=""Team"" /></propertyset></Propertysets>")
            Dim store = h.Server.Store
            Dim list = Path.Combine(h.Root, "ids.txt")
            ' The ids file lists one document id per line; the export's Browse picks it through
            ' NextFile.
            File.WriteAllLines(list, {store.FindDocument("Lib\Sub\a.txt").Id.ToString(), store.FindDocument("Lib\Sub\big.bin").Id.ToString()})
            Dim saveTo = Path.Combine(h.Root, "out")
            Directory.CreateDirectory(saveTo)
            h.Run(
                Sub()
                    h.ExportLogin()
                    h.SelectNode(h.Form.emaintree, h.Form.emaintree.Nodes(0))
                    h.Form.tfexportbut.PerformClick()
                    h.NextFile = list
                    h.Form.tfbrowsef.PerformClick()
                    h.Form.eofolderscp.Checked = True
                    h.Form.eoversions.Checked = True
                    h.Form.esaveloc.Text = saveTo
                    h.Form.eodoexport.PerformClick()
                    h.WaitFor(Function() h.Form.pcloseb.Visible, "export")
                    h.Form.pcloseb.PerformClick()
                    ' Single fails unless the export wrote exactly one folder under saveTo.
                    Dim dir = Directory.GetDirectories(saveTo).Single()
                    ' Clearing Messages keeps export messages out of the import's assert; clearing
                    ' PropertySets removes the Info definition, so the import has to create it
                    ' again, which the last assert checks with its one Owner field.
                    h.Messages.Clear()
                    store.PropertySets.Clear()

                    h.ImportLogin()
                    Load(h, Path.Combine(dir, "infoExportData.xml"))
                    ' Selecting Dest makes it the target, so Sub lands under Dest instead of under
                    ' Lib.
                    h.SelectNode(h.Form.iirnav, h.Form.iirnav.Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = "Dest"))
                    h.Form.iifolderscp.Checked = True
                    h.Form.iiversions.Checked = True
                    ImportAndWait(h)
                    Assert.Empty(h.Messages)
                    Assert.False(File.Exists(Path.Combine(dir, "Import_Error_log.txt")))
                    Assert.Equal({"Sub"}, h.NodeNames(h.Form.iirnav.SelectedNode.Nodes))
                End Sub)
            Dim folder = store.FindFolder("Dest\Sub")
            Assert.Equal("About Sub", folder.Description)
            Assert.Equal("Team", folder.Properties.Single().Value("Owner"))
            Dim a = store.FindDocument("Dest\Sub\a.txt")
            ' Both versions come back in order, the exported earlier version first.
            Assert.Equal({"first", "second"}, a.Versions.Select(Function(v) Text.Encoding.UTF8.GetString(v)))
            Assert.Equal("About a", a.Description)
            Assert.Equal("Ann & Bo", a.Properties.Single().Value("Owner"))
            Assert.Equal("looks fine", a.Comments.Single().Text)
            Assert.Equal(big, store.FindDocument("Dest\Sub\big.bin").Versions.Single())
            Assert.Equal({"Owner"}, store.FindPropertySet("Info").Fields.Select(Function(f) f.FieldName))
        End Using
    End Sub

End Class

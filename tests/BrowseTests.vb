' Browsing the server's libraries and folders on the export and import trees.
Public Class BrowseTests

    ''' <summary>
    ''' Builds six items under Lib (three folders, three files) and serves them two at a time, so
    ''' the export tree, which lists both kinds, needs three pages and the import tree, which lists
    ''' folders only, needs two.
    ''' </summary>
    Private Shared Sub MakeStore(ByVal h As Harness)
        h.StoreFile("Lib/Sub1/inner.txt")
        h.StoreFolder("Lib/Sub2")
        h.StoreFolder("Lib/Sub3")
        h.StoreFile("Lib/a.pdf")
        h.StoreFile("Lib/b.docx")
        h.StoreFile("Lib/c.bin")
        h.StartServer(pageSize:=2)
    End Sub

    ' Selects "more..." until the node has loaded everything; returns how many pages it took.
    Private Shared Function LoadAll(ByVal h As Harness, ByVal tree As TreeView, ByVal node As TreeNode) As Integer
        ' The first selection already loads page one, so the count starts at 1 rather than 0.
        h.SelectNode(tree, node)
        Dim pages = 1
        ' While more items remain, each page adds two items and ends in a "more..." node, so after
        ' n pages the node holds 2n items plus that node, and selecting it fetches the next page.
        ' With six items the node holds 2 items plus "more...", then 4 plus "more...", then all 6
        ' with no "more..." node, so the loop exits and returns 3.
        While node.Nodes.Count > 0 AndAlso node.Nodes(node.Nodes.Count - 1).Text = "more..."
            Assert.Equal(pages * 2, node.Nodes.Count - 1)
            h.SelectNode(tree, node.Nodes(node.Nodes.Count - 1))
            pages += 1
        End While
        Return pages
    End Function

    <Fact>
    Public Sub ExportTreeLoadsFoldersAndDocumentsPageByPage()
        Using h As New Harness()
            MakeStore(h)
            h.Run(
                Sub()
                    h.ExportLogin()
                    Dim lib1 = h.Form.emaintree.Nodes(0)
                    Assert.Equal(3, LoadAll(h, h.Form.emaintree, lib1))
                    Assert.Equal({"Sub1", "Sub2", "Sub3", "a.pdf", "b.docx", "c.bin"}, h.NodeNames(lib1.Nodes))
                    ' Folders are expected at image index 0, and each document at an index chosen
                    ' by its extension: pdf 2, docx 3, bin 8.
                    Assert.Equal({0, 0, 0, 2, 3, 8}, lib1.Nodes.Cast(Of TreeNode)().Select(Function(n) n.ImageIndex).ToArray())
                    ' Once the last page is in, the library node's Tag is expected to read
                    ' "Lib%END".
                    Assert.Equal("Lib%END", lib1.Tag)
                    ' A document loads nothing; a folder loads its own items.
                    h.SelectNode(h.Form.emaintree, lib1.Nodes(3))
                    Assert.Empty(lib1.Nodes(3).Nodes)
                    h.SelectNode(h.Form.emaintree, lib1.Nodes(0))
                    Assert.Equal({"inner.txt"}, h.NodeNames(lib1.Nodes(0).Nodes))
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ImportTreeLoadsFoldersOnlyAndTheSelectionIsTheTarget()
        Using h As New Harness()
            MakeStore(h)
            h.Run(
                Sub()
                    h.ImportLogin()
                    Dim lib1 = h.Form.iirnav.Nodes(0)
                    ' Only Sub1, Sub2 and Sub3 arrive on this tree, two and then one, so LoadAll
                    ' stops after two pages and no file appears.
                    Assert.Equal(2, LoadAll(h, h.Form.iirnav, lib1))
                    Assert.Equal({"Sub1", "Sub2", "Sub3"}, h.NodeNames(lib1.Nodes))
                    h.SelectNode(h.Form.iirnav, lib1.Nodes(1))
                    ' Selecting a folder on the import tree makes it the import target: the label
                    ' shows a shortened path, its Tag holds the library path plus "%1", and the
                    ' check box is ticked.
                    Assert.Equal("...\Sub2", h.Form.iiselectedpath.Text)
                    Assert.Equal("Lib/Sub2%1", h.Form.iiselectedpath.Tag)
                    Assert.True(h.Form.iiselectedpath.Checked)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub RefreshReloadsTheSelectedNodeOrTheLibraries()
        Using h As New Harness()
            h.StoreFile("Lib/a.txt")
            h.StoreFolder("Lib/Sub")
            h.StartServer()
            h.Run(
                Sub()
                    h.ExportLogin()
                    h.ImportLogin()
                    Dim exLib = h.Form.emaintree.Nodes(0)
                    Dim imLib = h.Form.iirnav.Nodes(0)
                    h.SelectNode(h.Form.emaintree, exLib)
                    h.SelectNode(h.Form.iirnav, imLib)
                    Dim store = h.Server.Store
                    Dim folder = store.FindFolder("Lib")
                    ' These items go straight into the server's store after both trees have
                    ' loaded, so neither tree shows them until a refresh; the new document is
                    ' given one version of a single byte.
                    folder.AddFolder("New", store.NewId())
                    folder.AddDocument("b.txt", store.NewId()).Versions.Add({1})

                    ' With a library node selected, refresh reloads that node: the export tree
                    ' then lists folders ahead of documents, and the import tree lists only the
                    ' folders.
                    h.Form.exrefreshbut.PerformClick()
                    h.WaitIdle()
                    Assert.Equal({"Sub", "New", "a.txt", "b.txt"}, h.NodeNames(exLib.Nodes))
                    h.Form.refreshbut.PerformClick()
                    h.WaitIdle()
                    Assert.Equal({"Sub", "New"}, h.NodeNames(imLib.Nodes))

                    store.Libraries.Add(New DocServerStub.Folder With {.Name = "Other", .Id = store.NewId()})
                    ' With nothing selected, refresh rebuilds the top level instead, which is how
                    ' the new Other library shows up on each tree.
                    h.Form.emaintree.SelectedNode = Nothing
                    h.Form.exrefreshbut.PerformClick()
                    h.WaitIdle()
                    Assert.Equal({"Lib", "Other"}, h.NodeNames(h.Form.emaintree.Nodes))
                    h.Form.iirnav.SelectedNode = Nothing
                    h.Form.refreshbut.PerformClick()
                    h.WaitIdle()
                    Assert.Equal({"Lib", "Other"}, h.NodeNames(h.Form.iirnav.Nodes))
                End Sub)
        End Using
    End Sub

End Class

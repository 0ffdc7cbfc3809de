' The hidden "Correct folder names" tool of the export panel.
Public Class RenameFoldersTests

    <Fact>
    Public Sub CopiesTheTreeWithRepeatedSpacesCollapsedAndMovesTheDocuments()
        Using h As New Harness()
            h.StoreFile("Alpha/Old/A  B/x.txt")
            h.StoreFile("Alpha/Old/A  B/C   D/y.txt")
            h.StoreFile("Alpha/Old/E F/z.txt")
            h.StartServer()
            h.Run(
                Sub()
                    h.ExportLogin()
                    h.SelectNode(h.Form.emaintree, h.Form.emaintree.Nodes(0))
                    h.SelectNode(h.Form.emaintree, h.Form.emaintree.Nodes(0).Nodes(0))
                    h.Form.tfexportbut.PerformClick()
                    ' Typing "fnames" as the file path before Browse is what makes the
                    ' renamefolders button show, as the next assert checks.
                    h.Form.tffilepath.Text = "fnames"
                    h.Form.tfbrowsef.PerformClick()
                    Assert.True(h.Form.renamefolders.Visible)
                    h.Form.renamefolders.PerformClick()
                    ' The tool reports its end with a "Done" message box, which the harness
                    ' collects.
                    h.WaitFor(Function() h.Messages.Contains("Done"), "Done")
                End Sub)
            Dim t As String = Nothing
            Dim srv = h.Client(t)
            ' Lists page 1 of a folder's children as "f:" or "d:" plus the n attribute, to tell
            ' folders from documents.
            Dim items = Function(p As String) CType(srv.GetFoldersAndDocumentsByPage(t, p, "", "", 1), XmlElement).ChildNodes.Cast(Of XmlElement)().Select(Function(e) e.LocalName & ":" & e.GetAttribute("n")).ToArray()
            ' The copy Old2 has each run of spaces cut to one: "A  B" becomes "A B" and "C   D"
            ' becomes "C D".
            Assert.Equal({"f:A B", "f:E F"}, items("Alpha/Old2"))
            Assert.Equal({"f:C D", "d:x.txt"}, items("Alpha/Old2/A B"))
            Assert.Equal({"d:y.txt"}, items("Alpha/Old2/A B/C D"))
            Assert.Equal({"d:z.txt"}, items("Alpha/Old2/E F"))
            ' Documents are moved, not copied: the old folders remain, but x.txt and y.txt are
            ' gone from them.
            Assert.Equal({"f:C   D"}, items("Alpha/Old/A  B"))
            Assert.Empty(items("Alpha/Old/A  B/C   D"))
        End Using
    End Sub

End Class

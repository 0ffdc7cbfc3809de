' Logging in to the stand-in on both panels.
Public Class LoginTests

    <Fact>
    Public Sub ExportLoginListsLibrariesAndRemembersTheAddress()
        Using h As New Harness()
            h.StoreFolder("Alpha")
            h.StoreFolder("Beta")
            h.StartServer()
            h.Run(
                Sub()
                    h.ExportLogin()
                    Assert.Equal({"Alpha", "Beta"}, h.NodeNames(h.Form.emaintree.Nodes))
                    Assert.Contains(h.Server.Url, File.ReadAllLines(Harness.UrlsFile))
                    Assert.Empty(h.Messages)
                End Sub)
        End Using
    End Sub

End Class

' The program's start: Form1 as My.Application shows it, with the saved server addresses.
Public Class StartTests

    <Fact>
    Public Sub SavedAddressesAreListedOnceInBothBoxes()
        ' The address file is written before the harness is created and run. Its third line
        ' repeats the first, so the test can check that each saved address appears once.
        Directory.CreateDirectory(Path.GetDirectoryName(Harness.UrlsFile))
        File.WriteAllLines(Harness.UrlsFile, {"http://one/srv.asmx", "http://two/srv.asmx", "http://one/srv.asmx"})
        Using h As New Harness()
            h.Run(
                Sub()
                    ' Both lists hold the same entries in file order with the duplicate dropped:
                    ' three lines in the file become two items.
                    Assert.Equal({"http://one/srv.asmx", "http://two/srv.asmx"}, h.Form.eurls.Items.Cast(Of String)().ToArray())
                    Assert.Equal({"http://one/srv.asmx", "http://two/srv.asmx"}, h.Form.iurls.Items.Cast(Of String)().ToArray())
                    ' The export panel is visible at start. The import and export buttons each
                    ' show their own panel and hide the other.
                    Assert.True(h.Form.exportpan.Visible)
                    h.Form.importb.PerformClick()
                    Assert.True(h.Form.importpan.Visible)
                    Assert.False(h.Form.exportpan.Visible)
                    h.Form.exportb.PerformClick()
                    Assert.True(h.Form.exportpan.Visible)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub LoginStaysDisabledWhileAddressOrPasswordIsEmpty()
        Using h As New Harness()
            h.Run(
                Sub()
                    ' A login button is enabled only when both its address and its password are
                    ' non-empty. Each edit to either box rechecks this.
                    h.Form.eurls.Text = "http://one/"
                    Assert.False(h.Form.elogin.Enabled)
                    h.Form.epass.Text = "x"
                    Assert.True(h.Form.elogin.Enabled)
                    h.Form.eurls.Text = ""
                    Assert.False(h.Form.elogin.Enabled)
                    ' The import side follows the same rule through its own boxes and button,
                    ' separately from the export side.
                    h.Form.iurls.Text = "http://one/"
                    h.Form.ipass.Text = "x"
                    Assert.True(h.Form.ilogin.Enabled)
                    h.Form.ipass.Text = ""
                    Assert.False(h.Form.ilogin.Enabled)
                End Sub)
        End Using
    End Sub

End Class

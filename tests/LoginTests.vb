Imports System.Reflection

' Logging in to the stand-in on both panels.
Public Class LoginTests

    ''' <summary>
    ''' Libraries are listed in the order Alpha, Beta, and the address is added to the shared
    ''' UrlsFile under CommonApplicationData, which lies outside Root and is not removed by Dispose.
    ''' </summary>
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

    <Fact>
    Public Sub WrongPasswordShowsTheServersError()
        Using h As New Harness()
            h.StoreFolder("Alpha")
            h.StartServer()
            h.Run(
                Sub()
                    ' The login is done by hand here because ExportLogin waits for the main panel,
                    ' which never shows after a failed login.
                    h.Form.eurls.Text = "http://127.0.0.1:" & h.Server.Port & "/"
                    h.Form.epass.Text = "wrong"
                    h.Form.elogin.PerformClick()
                    h.WaitFor(Function() h.Messages.Count > 0, "the error message")
                    ' The server's text comes through with an "Error: " prefix, the main panel
                    ' stays hidden and the login panel stays enabled for another try.
                    Assert.Equal("Error: Invalid user name or password", h.Messages.Single())
                    Assert.False(h.Form.emainp.Visible)
                    Assert.True(h.Form.exportpan.Enabled)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ImportLoginByEnterInThePasswordBoxListsLibraries()
        Using h As New Harness()
            h.StoreFolder("Alpha")
            h.StoreFolder("Beta")
            h.StartServer()
            h.Run(
                Sub()
                    h.Form.importb.PerformClick()
                    h.Form.iurls.Text = "http://127.0.0.1:" & h.Server.Port
                    h.Form.ipass.Text = Harness.Password
                    ' OnKeyDown is protected, so it is called through reflection to send Enter to
                    ' the password box as a key press would.
                    GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(h.Form.ipass, {New KeyEventArgs(Keys.Enter)})
                    h.WaitFor(Function() h.Form.imainp.Visible, "import login")
                    Assert.Equal({"Alpha", "Beta"}, h.NodeNames(h.Form.iirnav.Nodes))
                    ' After the login the box must read exactly Server.Url, whatever form of the
                    ' address was typed.
                    Assert.Equal(h.Server.Url, h.Form.iurls.Text)
                    Assert.Empty(h.Messages)
                End Sub)
        End Using
    End Sub

End Class

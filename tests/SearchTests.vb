Imports System.Reflection

' The search panel: custom property fields of a library, the search and its results list.
Public Class SearchTests

    ''' <summary>
    ''' Logs in each time it is called, so it is used once per Run.
    ''' </summary>
    Private Shared Sub SelectLibrary(ByVal h As Harness, ByVal name As String)
        h.ExportLogin()
        h.SelectNode(h.Form.emaintree, h.Form.emaintree.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = name))
    End Sub

    ''' <summary>
    ''' Column 0 holds the names and column 1 the paths of the results.
    ''' </summary>
    Private Shared Function Column(ByVal h As Harness, ByVal index As Integer) As String()
        Return h.Form.reslist.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(index).Text).ToArray()
    End Function

    Private Shared Function Box(ByVal h As Harness, ByVal name As String) As TextBox
        ' Controls(name) gives Nothing when no control has that name, so Box returns Nothing for a
        ' missing field.
        Return CType(h.Form.fields.Controls(name), TextBox)
    End Function

    Private Shared Function Offered(ByVal h As Harness) As String()
        Return h.Form.cpselec.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToArray()
    End Function

    <Fact>
    Public Sub LibraryPropertyFieldsFollowTheirTypes()
        Using h As New Harness()
            h.StoreReports()
            h.Run(
                Sub()
                    SelectLibrary(h, "Alpha")
                    ' Folder sets of this library only (Legal is Beta's); the first is shown.
                    Assert.Equal({"Projects"}, Offered(h))
                    ' The labels follow the fields' order numbers 1, 2, 3.
                    Assert.Equal({"Client", "Start", "Budget"}, h.Form.fields.Controls.OfType(Of Label)().Select(Function(l) l.Text).ToArray())
                    Dim client = Box(h, "Client"), start = Box(h, "Start"), budget = Box(h, "Budget")
                    ' Client was added as required, so clearing it after typing turns it
                    ' LightSalmon.
                    client.Text = "x"
                    client.Text = ""
                    Assert.Equal(Drawing.Color.LightSalmon, client.BackColor)
                    start.Focus()
                    ' Leaving the date box rewrites "5.3.2024" day first as "05/03/2024" and shows
                    ' it white; "soon" cannot be read and turns OrangeRed.
                    start.Text = "5.3.2024"
                    budget.Focus()
                    h.Pump()
                    Assert.Equal("05/03/2024", start.Text)
                    Assert.Equal(Drawing.Color.White, start.BackColor)
                    start.Focus()
                    start.Text = "soon"
                    client.Focus()
                    h.Pump()
                    Assert.Equal(Drawing.Color.OrangeRed, start.BackColor)
                    ' Budget is a NUMBER field, so a letter is refused and a digit passes.
                    Assert.True(KeyPressed(budget, "a"c))
                    Assert.False(KeyPressed(budget, "7"c))
                    ' Searching for files offers the document sets instead.
                    h.Form.sfordocs.SelectedIndex = 1
                    h.WaitIdle()
                    Assert.Equal({"Invoices"}, Offered(h))
                    Assert.NotNull(Box(h, "Due"))
                    Assert.Empty(h.Messages)
                End Sub)
        End Using
    End Sub

    ' Whether the box refuses the typed character.
    Private Shared Function KeyPressed(ByVal box As TextBox, ByVal c As Char) As Boolean
        ' OnKeyPress is protected, so it is invoked through reflection and runs the form's
        ' handlers; Handled set to True means the box refused the character.
        Dim e As New KeyPressEventArgs(c)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
        Return e.Handled
    End Function

    <Fact>
    Public Sub LibraryWithoutPropertySetsSaysSo()
        Using h As New Harness()
            h.StoreFile("Alpha/a.txt")
            h.StartServer()
            h.Run(
                Sub()
                    SelectLibrary(h, "Alpha")
                    Assert.Equal({"Unable to find custom properties for library: " & Environment.NewLine & Environment.NewLine & "Alpha"}, h.Messages)
                    Assert.Empty(h.Form.fields.Controls)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SearchByNameDateAndPropertyPagesThroughResults()
        Using h As New Harness()
            ' A page size of 3 with four matching documents gives one full page, hence "3+ Files"
            ' and the load-next button.
            h.StoreReports(3)
            h.Run(
                Sub()
                    SelectLibrary(h, "Alpha")
                    h.Form.sfordocs.SelectedIndex = 1
                    h.WaitIdle()
                    ' Upper case "REPORT" still finds the lower case names, so the name match
                    ' ignores case; notes.txt and Beta's document are left out.
                    h.Form.sfdname.Text = "REPORT"
                    h.Search()
                    Assert.Equal({"q1 report.pdf", "q2 report.pdf", "q3 report.doc"}, Column(h, 0))
                    Assert.Equal("3+ Files", h.Form.reslabel.Text)
                    Assert.True(h.Form.resloadnext.Available)
                    h.Form.resloadnext.PerformClick()
                    h.WaitIdle()
                    Assert.Equal({"q1 report.pdf", "q2 report.pdf", "q3 report.doc", "report letter.doc"}, Column(h, 0))
                    Assert.Equal({"\Alpha\Reports", "\Alpha\Reports", "\Alpha\Reports\Archive", "\Alpha\Letters"}, Column(h, 1))
                    Assert.Equal("4 Files", h.Form.reslabel.Text)
                    Assert.False(h.Form.resloadnext.Available)

                    ' Created between, on or after, on or before, on.
                    h.Form.sdatecrit.SelectedIndex = 0
                    h.Form.sdatefrom.Value = #3/1/2024#
                    h.Form.sdateto.Value = #6/30/2024#
                    h.Search()
                    Assert.Equal({"q2 report.pdf"}, Column(h, 0))
                    ' On or after 10 April gives q2 (10 April) and q3 (10 July); on or before
                    ' gives q1, q2 and the letter of 1 December 2023.
                    h.Form.sdatecrit.SelectedIndex = 1
                    h.Form.sdatefrom.Value = #4/10/2024#
                    h.Search()
                    Assert.Equal({"q2 report.pdf", "q3 report.doc"}, Column(h, 0))
                    h.Form.sdatecrit.SelectedIndex = 2
                    h.Search()
                    Assert.Equal({"q1 report.pdf", "q2 report.pdf", "report letter.doc"}, Column(h, 0))
                    h.Form.sdatecrit.SelectedIndex = 3
                    h.Form.sdatefrom.Value = #7/10/2024#
                    h.Search()
                    Assert.Equal({"q3 report.doc"}, Column(h, 0))
                    ' The same date where short dates put the month first.
                    Dim culture = Threading.Thread.CurrentThread.CurrentCulture
                    Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                    h.Search()
                    Threading.Thread.CurrentThread.CurrentCulture = culture
                    Assert.Empty(h.Messages)
                    Assert.Equal({"q3 report.doc"}, Column(h, 0))

                    ' One property field: text contains, a date field on or after.
                    h.Form.sdatecrit.SelectedIndex = 4
                    h.Form.sfdname.Text = ""
                    ' "acme" finds "Acme Ltd", so text fields match by contains, ignoring case.
                    Box(h, "Customer").Text = "acme"
                    h.Search()
                    Assert.Equal({"q1 report.pdf"}, Column(h, 0))
                    Box(h, "Customer").Text = ""
                    ' Read day first, 01/03/2024 is 1 March: q1 is due 1 February and q2 1 May, so
                    ' only q2 is on or after it.
                    Box(h, "Due").Text = "01/03/2024"
                    h.Search()
                    Assert.Equal({"q2 report.pdf"}, Column(h, 0))
                    Assert.Equal("1 Files", h.Form.reslabel.Text)
                    Assert.Empty(h.Messages)

                    ' Folders by name, listed with their parent's path; nothing found says so.
                    h.Form.sfordocs.SelectedIndex = 0
                    h.WaitIdle()
                    h.Form.sfdname.Text = "arch"
                    h.Search()
                    Assert.Equal({"Archive"}, Column(h, 0))
                    ' A folder's path is its parent's, with a trailing backslash that document
                    ' paths lack.
                    Assert.Equal({"\Alpha\Reports\"}, Column(h, 1))
                    Assert.Equal("1 Folders", h.Form.reslabel.Text)
                    h.Form.sfdname.Text = "zzz"
                    h.Search()
                    ' An empty result shows a message and hides the results panel.
                    Assert.Equal({"No Results Found"}, h.Messages)
                    Assert.False(h.Form.respanel.Visible)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ColumnHeaderSortsAndSecondClickReverses()
        Using h As New Harness()
            h.StoreReports()
            h.Run(
                Sub()
                    SelectLibrary(h, "Alpha")
                    h.Form.sfordocs.SelectedIndex = 1
                    h.WaitIdle()
                    h.Form.sfdname.Text = "report"
                    h.Search()
                    ' OnColumnClick is protected, so it is invoked through reflection to act as a
                    ' header click.
                    Dim click = Sub(c As Integer) GetType(ListView).GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(h.Form.reslist, {New ColumnClickEventArgs(c)})
                    ' The first click on a column sorts it ascending and a second click on it
                    ' reverses it.
                    click(1)
                    Assert.Equal({"\Alpha\Letters", "\Alpha\Reports", "\Alpha\Reports", "\Alpha\Reports\Archive"}, Column(h, 1))
                    click(1)
                    Assert.Equal({"\Alpha\Reports\Archive", "\Alpha\Reports", "\Alpha\Reports", "\Alpha\Letters"}, Column(h, 1))
                    click(0)
                    Assert.Equal({"q1 report.pdf", "q2 report.pdf", "q3 report.doc", "report letter.doc"}, Column(h, 0))
                    click(0)
                    Assert.Equal({"report letter.doc", "q3 report.doc", "q2 report.pdf", "q1 report.pdf"}, Column(h, 0))
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SelectingSomeResultsOffersExportSelected()
        Using h As New Harness()
            h.StoreReports()
            h.Run(
                Sub()
                    SelectLibrary(h, "Alpha")
                    h.Form.sfordocs.SelectedIndex = 1
                    h.WaitIdle()
                    h.Form.sfdname.Text = "report"
                    h.Search()
                    ' All results is the default; selecting some items shows Export selected,
                    ' ticked, and selecting all or none hides it again and ticks All results.
                    Assert.True(h.Form.eallres.Visible AndAlso h.Form.eallres.Checked)
                    Assert.False(h.Form.eselectres.Visible)
                    h.Form.reslist.Items(1).Selected = True
                    Assert.True(h.Form.eselectres.Visible AndAlso h.Form.eselectres.Checked)
                    For Each i As ListViewItem In h.Form.reslist.Items
                        i.Selected = True
                    Next
                    Assert.False(h.Form.eselectres.Visible)
                    Assert.True(h.Form.eallres.Checked)
                    h.Form.reslist.SelectedItems.Clear()
                    Assert.False(h.Form.eselectres.Visible)
                    Assert.True(h.Form.eallres.Checked)
                End Sub)
        End Using
    End Sub

End Class

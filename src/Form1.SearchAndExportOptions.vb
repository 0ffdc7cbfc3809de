' Runs the search panel and prepares exports on the main form. Any change to the criteria hides
' the result panel. dosearch_Click copies the criteria into shared fields and starts searchwork.
' Its DoWork either runs a fresh search with runsearch, which fetches the first page through
' nextPage, or, after resloadnext sets newsearch to False, fetches one more page. Pages build up
' in srestree, and searchwork_RunWorkerCompleted rebuilds reslist from it through additemslist.
' eodoexport_Click checks the save location, creates a timestamped folder, records what to export
' in exwhat and the ex* flags, resets the logs and starts exportwork.
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub respanel_VisibleChanged(sender As Object, e As EventArgs) Handles respanel.VisibleChanged
        ' When results appear, the criteria panel collapses behind sshowcrit. When results are
        ' hidden, the criteria come back and both toggle buttons are removed.
        shidess.Visible = respanel.Visible
        If respanel.Visible Then
            sscritpanel.Visible = False
            sshowcrit.Visible = True
            shidess.Visible = True
        Else

            sscritpanel.Visible = True
            sshowcrit.Visible = False
            shidess.Visible = False
        End If
    End Sub

    Private Sub sshowcrit_Click(sender As Object, e As EventArgs) Handles sshowcrit.Click
        sscritpanel.Visible = True
        sshowcrit.Visible = False
        ' shidess is shown only while results are visible, because shidess_Click collapses the
        ' criteria only in that case.
        If respanel.Visible Then shidess.Visible = True
    End Sub

    Private Sub shidess_Click(sender As Object, e As EventArgs) Handles shidess.Click
        ' The criteria collapse only when there are results to show in their place; the hide
        ' button goes away either way.
        If respanel.Visible Then
            sshowcrit.Visible = True
            sscritpanel.Visible = False
        End If
        shidess.Visible = False
    End Sub

    Private Sub sfordocs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles sfordocs.SelectedIndexChanged
        ' Changing any criterion hides the earlier results, since they no longer match the panel;
        ' the handlers below do the same.
        respanel.Visible = False
        snamel.Text = sfordocs.Text & " Named:"
        ' foldercp holds the last choice in upper case, so loaddcpp runs only when the choice
        ' really changes and the esearchcrit1 criteria are on screen.
        If foldercp = sfordocs.Text.ToUpper Then
            'do nothing
        Else
            If esearchcrit1.Visible Then
                foldercp = sfordocs.Text.ToUpper
                loaddcpp()
            End If
        End If
    End Sub

    Private Sub sdatecrit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles sdatecrit.SelectedIndexChanged
        respanel.Visible = False
        sdatefrom.Visible = True
        ' Index 0 is a between range needing both dates; index 4 means no date criterion, which
        ' runsearch also skips.
        If sdatecrit.SelectedIndex = 0 Then
            sdatel.Visible = True
            sdateto.Visible = True
        Else
            If sdatecrit.SelectedIndex = 4 Then sdatefrom.Visible = False
            sdatel.Visible = False
            sdateto.Visible = False
        End If
    End Sub

    Private Sub sdatefrom_ValueChanged(sender As Object, e As EventArgs) Handles sdatefrom.ValueChanged
        respanel.Visible = False
        ' Stops the end of a between range from being set before its start.
        sdateto.MinDate = sdatefrom.Value
    End Sub

    Private Sub sfdname_TextChanged(sender As Object, e As EventArgs) Handles sfdname.TextChanged
        respanel.Visible = False
    End Sub

    Private Sub sdateto_ValueChanged(sender As Object, e As EventArgs) Handles sdateto.ValueChanged
        respanel.Visible = False
    End Sub

    Private Sub dosearch_Click(sender As Object, e As EventArgs) Handles dosearch.Click
        ' newsearch tells searchwork_DoWork to run a fresh search instead of fetching the next
        ' page.
        newsearch = True
            respanel.Visible = False
            ' The export panel and menu stay disabled, with the preload overlay on top, until
            ' searchwork_RunWorkerCompleted undoes this.
            exportpan.Enabled = False
            menustrip.Enabled = False
            preload.Visible = True
            preload.BringToFront()
            'get param and fire off a aearch search
            searchfor = "FOLDERSONLY"
            If sfordocs.SelectedIndex = 1 Then searchfor = "DOCUMENTSONLY"
            ' The node Tag holds a path followed by a % and a type suffix; only the path part is
            ' used as the search folder.
            searchloc = emaintree.SelectedNode.Tag
            searchloc = searchloc.Split("%")(0)
            searchname = sfdname.Text
            ' The picker index is passed as text; runsearch turns "0" to "3" into date items and
            ' adds none for other values.
            searchdate = sdatecrit.SelectedIndex.ToString
            ' Dates are written as year-month-day, e.g. 5 March 2024 becomes "2024-03-05".
            sdate1 = sdatefrom.Value.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture)
            sdate2 = sdateto.Value.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture)
            'cp
            spsetname = cpselec.Tag
            'criteria
            Dim cxml As String = ""
            Dim scfound As Boolean = False
            ' Only the first non-label control with text becomes a criterion. scfound is set on
            ' that control and every later field is skipped, so filling two fields searches on the
            ' first one in control order.
            For Each cont As Control In fields.Controls
                Dim ctyp As String = cont.GetType.Name
                If ctyp = "Label" Then
                Else
                    Dim fname As String = cont.Name
                    Dim ftext As String = cont.Text
                    If scfound Then
                    Else
                        If ftext = "" Then
                        Else
                            'a width of 199 marks a date box
                            scfound = True
                            Dim fdate As DateTime
                            Dim ftypeFound As Boolean = False
                            If cont.Width = 199 Then
                                'date box
                                Try
                                    ' Uses VB's implicit string-to-date conversion. Text that
                                    ' fails to parse is caught, and the field falls back to a LIKE
                                    ' match on its raw text.
                                    fdate = ftext
                                    ftypeFound = True
                                Catch ex As Exception

                                End Try
                            End If
                            If ftypeFound Then
                                'contruct date from fdate
                                ftext = fdate.Year.ToString & "-" & fdate.Month.ToString & "-" & fdate.Day.ToString & " 00:00:00"
                                ' The date parts are not zero padded, so month 3 day 5 gives
                                ' year-3-5 00:00:00, matched with EQGT.
                                cxml = cxml & "<ATTR NAME=" & Chr(34) & fname & Chr(34) & " OPERATOR=" & Chr(34) & "EQGT" & Chr(34) & " VALUE=" & Chr(34) & ftext & Chr(34) & "/>"
                            Else
                                'construct general fields
                                ftext = ftext.Replace("&", "&amp;")
                                ' The ampersand is escaped first, so the entities added from here
                                ' on are not escaped a second time. The text goes into a quoted
                                ' VALUE attribute that runsearch parses as XML.
                                ftext = ftext.Replace("'", "&apos;")
                                ftext = ftext.Replace("<", "&lt;")
                                ftext = ftext.Replace(">", "&gt;")
                                ftext = ftext.Replace(Chr(34), "&quot;")
                                ftext = ftext.Replace("£", "&#163;")
                                ftext = ftext.Replace("°", "&#x00B0;")
                                ' Each criterion is one ATTR element; cxml is a fragment that
                                ' runsearch sets as the InnerXml of the property-set item.
                                cxml = cxml & "<ATTR NAME=" & Chr(34) & fname & Chr(34) & " OPERATOR=" & Chr(34) & "LIKE" & Chr(34) & " VALUE=" & Chr(34) & ftext & Chr(34) & "/>"
                            End If
                        End If
                    End If

                End If
            Next

            If scfound Then
                searchcp = cxml
            Else
                ' "NO" is the marker runsearch checks to leave out the property set item.
                searchcp = "NO"
            End If
            'fire a background worker
            searchwork.RunWorkerAsync()
    End Sub

    Private Sub searchwork_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles searchwork.DoWork
        ' Both the fresh search and the next page run on the worker thread through this single
        ' entry point.
        If newsearch Then
            runsearch()
        Else
            'nextPage
            nextPage()
        End If
    End Sub
    ''' <summary>
    ''' Builds the request as a &lt;search/&gt; document of ITEM elements from the fields set by
    ''' dosearch_Click. Optional items are left out, not sent empty. On success it fetches the first
    ''' page itself, so the worker finishes with rows already in srestree.
    ''' </summary>
    Private Sub runsearch()
        Dim srv As pririvik.Srv
        Try
            Dim sxml As New XmlDocument
            sxml.LoadXml("<search/>")
            'search scope
            Dim selm As XmlElement = sxml.CreateElement("ITEM")
            selm.SetAttribute("NAME", "SEARCHSCOPE")
            selm.SetAttribute("VALUE", "ALL")
            sxml.DocumentElement.AppendChild(selm)
            'search for
            selm = sxml.CreateElement("ITEM")
            selm.SetAttribute("NAME", "SEARCHFOR")
            selm.SetAttribute("VALUE", searchfor)
            sxml.DocumentElement.AppendChild(selm)
            'folder
            selm = sxml.CreateElement("ITEM")
            selm.SetAttribute("NAME", "FOLDER")
            selm.SetAttribute("VALUE", searchloc)
            sxml.DocumentElement.AppendChild(selm)
            'documentname
            If searchname = "" Then
                'do nothing
            Else
                selm = sxml.CreateElement("ITEM")
                selm.SetAttribute("NAME", "DOCUMENTNAME")
                selm.SetAttribute("VALUE", searchname)
                sxml.DocumentElement.AppendChild(selm)
            End If
            'dates if required
            If searchdate = "4" Then
                'do nothing
            Else
                ' Each single-date operator below uses sdate1 only, taken from the from picker.
                If searchdate = "0" Then
                    selm = sxml.CreateElement("ITEM")
                    selm.SetAttribute("NAME", "DATECRITERIA")
                    selm.SetAttribute("SUBTYPE", "CREATED")
                    selm.SetAttribute("OPERATOR", "BETWEEN")
                    ' A between range sends both dates joined by a pipe, as from|to in yyyy-MM-dd
                    ' form.
                    selm.SetAttribute("VALUE", sdate1 & "|" & sdate2)
                    sxml.DocumentElement.AppendChild(selm)
                End If
                If searchdate = "1" Then
                    ' ">="
                    selm = sxml.CreateElement("ITEM")
                    selm.SetAttribute("NAME", "DATECRITERIA")
                    selm.SetAttribute("SUBTYPE", "CREATED")
                    selm.SetAttribute("OPERATOR", "EQGT")
                    selm.SetAttribute("VALUE", sdate1)
                    sxml.DocumentElement.AppendChild(selm)
                End If
                If searchdate = "2" Then
                    ' "<="
                    selm = sxml.CreateElement("ITEM")
                    selm.SetAttribute("NAME", "DATECRITERIA")
                    selm.SetAttribute("SUBTYPE", "CREATED")
                    selm.SetAttribute("OPERATOR", "EQLT")
                    selm.SetAttribute("VALUE", sdate1)
                    sxml.DocumentElement.AppendChild(selm)
                End If
                If searchdate = "3" Then
                    ' "="
                    selm = sxml.CreateElement("ITEM")
                    selm.SetAttribute("NAME", "DATECRITERIA")
                    selm.SetAttribute("SUBTYPE", "CREATED")
                    selm.SetAttribute("OPERATOR", "EQ")
                    selm.SetAttribute("VALUE", sdate1)
                    sxml.DocumentElement.AppendChild(selm)
                End If
            End If
            If searchcp = "NO" Then
            Else
                selm = sxml.CreateElement("ITEM")
                selm.SetAttribute("NAME", "PROPERTYSETNAME")
                selm.SetAttribute("VALUE", spsetname)
                ' InnerXml parses the cxml fragment into child ATTR elements. Text that is still
                ' not valid XML throws here and is reported by the Catch below.
                selm.InnerXml = searchcp
                sxml.DocumentElement.AppendChild(selm)
            End If
            'fire msg
            ' The result tree is only replaced on a new search, before the server is asked, so a
            ' failed search shows no earlier results; pages fetched later by nextPage are
            ' appended to it, so it holds every page loaded so far.
            srestree = New TreeView
            srv = New pririvik.Srv
            srv.Url = ircurrenturl
            ' Only the success and error attributes of this reply are read; the result rows come
            ' from nextPage.
            Dim relm As XmlElement = srv.Search(irauth, sxml.OuterXml, "DOCUMENTNAME", True)
            If relm.GetAttribute("success") = "true" Then
                ' Set before the first page is fetched, so if nextPage fails the list still offers
                ' to load more.
                reslastpage = "FALSE"
                nextPage()
            Else
                MsgBox("Error:" & relm.GetAttribute("error") & Environment.NewLine & "Please try again or contact support")
            End If
            relm = Nothing
        Catch ex As Exception
            MsgBox("Error:" & ex.Message & Environment.NewLine & "Please try again or contact support")
        Finally
            srv = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fetches one more page of the current search and appends its folders, then its documents, to
    ''' srestree. It never clears or creates the tree, so runsearch must have created it first.
    ''' </summary>
    Private Sub nextPage()
        Dim srv As pririvik.Srv
        Try
            srv = New pririvik.Srv
            srv.Url = ircurrenturl
            Dim relm As XmlElement = srv.GetNextSearchPage(irauth, False, False, False, False, False)
            ' reslastpage takes LastPage in upper case. Only "FALSE" keeps the load-next button,
            ' so a missing attribute counts as the last page.
            If relm.GetAttribute("success") = "true" Then
                'reslastpage
                reslastpage = relm.GetAttribute("LastPage").ToUpper
                'add results to treeView
                For Each fres As Xml.XmlElement In relm.GetElementsByTagName("folder")
                    Dim fname As String = fres.GetAttribute("Name")
                    Dim fpath As String = fres.GetAttribute("Path")
                    ' The path ends with the name, so cutting off the name's length leaves the
                    ' parent. For example, Path \A\B\Rep with Name Rep gives \A\B\. A name longer
                    ' than the path throws, and the Catch shows the message.
                    fpath = fpath.Substring(0, fpath.Length - fname.Length)
                    Dim tn As TreeNode = srestree.Nodes.Add(fname)
                    ' The suffix F marks folders and AA marks documents; additemslist splits the
                    ' Tag on % to tell them apart.
                    tn.Tag = fpath & "%F"
                Next
                For Each dres As Xml.XmlElement In relm.GetElementsByTagName("document")
                    Dim docname As String = dres.GetAttribute("Name")
                    Dim docpath As String = dres.GetAttribute("Path")
                    Dim tn As TreeNode = srestree.Nodes.Add(docname)
                    tn.Tag = docpath & "%AA"
                Next
            Else
                MsgBox("Error:" & relm.GetAttribute("error") & Environment.NewLine & "Please try again or contact support")
            End If
            relm = Nothing
        Catch ex As Exception
            MsgBox("Error:" & ex.Message & Environment.NewLine & "Please try again or contact support")
        Finally
            srv = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Handles the end of both new searches and next pages.
    ''' </summary>
    Private Sub searchwork_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles searchwork.RunWorkerCompleted
        ' Sorting goes back to col1 ascending, dropping any order chosen by clicking headers.
        lvwColumnSorter.SortColumn = col1.Index
        lvwColumnSorter.Order = SortOrder.Ascending
        reslist.Sort()
        ' Selected-results export is hidden because the list is about to be rebuilt.
        eselectres.Visible = False
        exportpan.Enabled = True
        menustrip.Enabled = True
        preload.Visible = False
        'output "screen"
        If srestree.Nodes.Count = 0 Then
            ' An empty tree means no page added a row, which also covers a failed search whose
            ' error was already shown.
            MsgBox("No Results Found")
        Else
            'add result to list
            additemslist()
            'show selection options
            respanel.Visible = True
            eallres.Visible = True
            eallres.Checked = True
            reslist.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            reslist.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Reuses searchwork for paging. With newsearch set to False, DoWork calls nextPage, and the
    ''' completion handler then rebuilds the whole list from the larger srestree.
    ''' </summary>
    Private Sub resloadnext_Click(sender As Object, e As EventArgs) Handles resloadnext.Click
        newsearch = False
        'searchload
        exportpan.Enabled = False
        menustrip.Enabled = False
        preload.Visible = True
        preload.BringToFront()
        searchwork.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Clears reslist and rebuilds it from every node in srestree, so it shows all pages loaded so
    ''' far, with the parent path as the second column.
    ''' </summary>
    Private Sub additemslist()
        reslist.Items.Clear()
        'folderslist
        For Each fres As TreeNode In srestree.Nodes
            Dim litem As ListViewItem = reslist.Items.Add(fres.Text)
            With litem
                Dim tstr As String = fres.Tag
                Dim fpath As String = tstr.Split("%")(0)
                Dim ftype As String = tstr.Split("%")(1)
                .SubItems.Add(fpath)
                If ftype = "F" Then
                    .ImageIndex = 0
                Else
                    'doc type
                    Dim fname As String = fres.Text.ToLower
                    ' The image comes from the first extension fragment found anywhere in the
                    ' lower-cased name, tested in this order. For example, report.docx gets 3, and
                    ' a.pdf.doc gets 2 because .pdf is tested first. Folders get 0 and unmatched
                    ' documents get 8.
                    If fname.Contains(".pdf") Then
                        .ImageIndex = 2
                    Else
                        If fname.Contains(".doc") Then
                            .ImageIndex = 3
                        Else
                            If fname.Contains(".msg") Or fname.Contains(".email") Then
                                .ImageIndex = 4
                            Else
                                If fname.Contains(".jpg") Then
                                    .ImageIndex = 5
                                Else
                                    If fname.Contains(".tif") Then
                                        .ImageIndex = 6
                                    Else
                                        If fname.Contains(".xls") Then
                                            .ImageIndex = 7
                                        Else
                                            .ImageIndex = 8
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End With
        Next
        ' A + after the count means more pages exist. For example, 50 rows with more to load reads
        ' 50+ followed by the sfordocs text.
        If reslastpage = "FALSE" Then
            resloadnext.Visible = True
            reslabel.Text = reslist.Items.Count.ToString & "+ " & sfordocs.Text
        Else
            resloadnext.Visible = False
            reslabel.Text = reslist.Items.Count.ToString & " " & sfordocs.Text
        End If

    End Sub
    'exports
    Private Sub reslist_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles reslist.ColumnClick
        Try
            ' Clicking the column already sorted flips its direction; clicking another column
            ' sorts that column ascending.
            If (e.Column = lvwColumnSorter.SortColumn) Then

                ' Reverse the current sort direction for this column.

                If (lvwColumnSorter.Order = SortOrder.Ascending) Then

                    lvwColumnSorter.Order = SortOrder.Descending

                Else

                    lvwColumnSorter.Order = SortOrder.Ascending

                End If

            Else

                ' Set the column number that is to be sorted; default to ascending.

                lvwColumnSorter.SortColumn = e.Column

                lvwColumnSorter.Order = SortOrder.Ascending

            End If

            ' Perform the sort with these new sort options.

            reslist.Sort()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub reslist_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles reslist.ItemSelectionChanged
        ' Selecting no rows or every row counts as exporting all results, so eselectres is offered
        ' only for a real subset.
        If reslist.SelectedItems.Count = 0 Then
            eselectres.Visible = False
            eselectres.Checked = False
            eallres.Checked = True
        Else
            If reslist.SelectedItems.Count = reslist.Items.Count Then
                eselectres.Visible = False
                eselectres.Checked = False
                eallres.Checked = True
            Else
                eselectres.Visible = True
                eselectres.Checked = True
            End If
        End If

    End Sub

    Private Sub eofolders_CheckedChanged(sender As Object, e As EventArgs) Handles eofolders.CheckedChanged
        ' The folder sub-options show only while folder export is ticked.
        eofolderscp.Visible = eofolders.Checked
        eodelfolders.Visible = eofolders.Checked
    End Sub

    Private Sub eofiles_CheckedChanged(sender As Object, e As EventArgs) Handles eofiles.CheckedChanged
        eofilescc.Visible = eofiles.Checked
        eofilescp.Visible = eofiles.Checked
        eodelfiles.Visible = eofiles.Checked
        eoversions.Visible = eofiles.Checked
    End Sub

    Private Sub ebrowseloc_Click(sender As Object, e As EventArgs) Handles ebrowseloc.Click
        If esaveselec.ShowDialog = Windows.Forms.DialogResult.OK Then
            esaveloc.Text = esaveselec.SelectedPath
        End If
    End Sub

    Private Sub eodelfolders_CheckedChanged(sender As Object, e As EventArgs) Handles eodelfolders.CheckedChanged
        ' The folder delete option sets the file delete option to match, both on and off.
        eodelfiles.Checked = eodelfolders.Checked
    End Sub
    Private Sub tfcheck_CheckedChanged(sender As Object, e As EventArgs) Handles tfcheck.CheckedChanged
        tfoptionspanel.Visible = tfcheck.Checked
        exselectionpan.Visible = Not tfcheck.Checked
        ' Text-file mode always exports files, so the files box is forced on and locked until the
        ' mode is left.
        If tfcheck.Checked Then
            eofiles.Checked = True
            eofiles.Enabled = False
        Else
            eofiles.Enabled = True
        End If
    End Sub

    Private Sub tfexportbut_Click(sender As Object, e As EventArgs) Handles tfexportbut.Click
        tfcheck.Checked = True
    End Sub

    Private Sub tfbrowsef_Click(sender As Object, e As EventArgs) Handles tfbrowsef.Click
        ' Typing fnames into the path box makes the browse button clear the box and show
        ' renamefolders instead of opening the file dialog.
        If tffilepath.Text = "fnames" Then
            tffilepath.Text = ""
            renamefolders.Visible = True
        Else
            If tfopenfile1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim sfile As String = tfopenfile1.FileName
                tffilepath.Text = sfile
            End If
        End If
    End Sub

    Private Sub eodoexport_Click(sender As Object, e As EventArgs) Handles eodoexport.Click
        exsaveloc = ""
        exsaveloc = esaveloc.Text
        ' Checks run in order: the text file (only in text-file mode), then a non-empty save
        ' location, then that the location exists. The first failure shows its message and nothing
        ' starts.
        If tfoptionspanel.Visible And Not My.Computer.FileSystem.FileExists(tffilepath.Text) Then
            MsgBox("Please select a text file")
        Else
            If exsaveloc = "" Then
                MsgBox("Please select a save to location")
            Else
                If Not My.Computer.FileSystem.DirectoryExists(exsaveloc) Then
                    MsgBox("Unable to find path: " & exsaveloc)
                Else
                    Dim shh As String, shm, shs As String
                    Dim sh As Integer = DateTime.Now.Hour
                    shh = sh.ToString
                    ' Hour, minute and second are padded to two digits, so 9:07:04 gives 090704.
                    ' Year, month and day are joined without padding before the underscore.
                    If sh < 10 Then shh = "0" & sh.ToString
                    ''shm
                    Dim sm As Integer = DateTime.Now.Minute
                    shm = sm.ToString
                    If sm < 10 Then shm = "0" & sm.ToString
                    ''shs
                    Dim ss As Integer = DateTime.Now.Second
                    shs = ss.ToString
                    If ss < 10 Then shs = "0" & ss.ToString
                    exporttimestamp = DateTime.Today.Year.ToString & DateTime.Today.Month.ToString & DateTime.Today.Day.ToString & "_" & shh & shm & shs
                    exsaveloc = exsaveloc & "\pririVik_Export_" & exporttimestamp
                    ' Creating the Files subfolder also creates the timestamped folder above it;
                    ' the check below confirms that folder now exists.
                    My.Computer.FileSystem.CreateDirectory(exsaveloc & "\Files")
                    If Not My.Computer.FileSystem.DirectoryExists(exsaveloc) Then
                        MsgBox("Unable to create local folder: " & exsaveloc)
                    Else
                        '//setup export vars
                        exwhat = New TreeView
                        'define what wants exporting
                        If tfoptionspanel.Visible Then
                            ' In text-file mode exwhat holds one TXT node whose Tag is the text
                            ' file path.
                            pexwhat.Text = "Exporting files from text file. - Please Wait..."
                            Dim txtfiletn As TreeNode = exwhat.Nodes.Add("TXT")
                            txtfiletn.Tag = tffilepath.Text
                        Else
                            ' The node text marks the kind of item: 0 for the selected tree
                            ' folder, with its path in the Tag; 2 for all results; 1 for each
                            ' selected result, with its full path. The result options are tested
                            ' separately from efolders, so a 0 node can sit beside result nodes.
                            If efolders.Checked Then
                                exfolderordocs = "FOLDERS"
                                pexwhat.Text = "Exporting Folder: " & emaintree.SelectedNode.Text & " - Please Wait..."
                                Dim trn As TreeNode = exwhat.Nodes.Add("0")
                                Dim trnl As String = emaintree.SelectedNode.Tag
                                trnl = trnl.Split("%")(0)
                                trn.Tag = trnl
                            Else
                                exfolderordocs = "FOLDERS"
                                ' Matches the type searched for in dosearch_Click.
                                If sfordocs.SelectedIndex = 1 Then exfolderordocs = "DOCS"
                            End If
                            If eallres.Checked Then
                                pexwhat.Text = "Exporting All Search Result(s) - Please Wait..."
                                Dim trn As TreeNode = exwhat.Nodes.Add("2")
                            End If
                            If eselectres.Checked Then
                                pexwhat.Text = "Exporting Selected Search Result(s) - Please Wait..."
                                For Each exrn As ListViewItem In reslist.SelectedItems
                                    Dim trn As TreeNode = exwhat.Nodes.Add("1")
                                    Dim trnl As String = exrn.SubItems.Item(1).Text
                                    ' Joins the path column and the row name with exactly one
                                    ' backslash, whether or not the path already ends in one.
                                    If trnl.EndsWith("\") Then
                                        trnl = trnl & exrn.Text
                                    Else
                                        trnl = trnl & "\" & exrn.Text
                                    End If
                                    trn.Tag = trnl
                                Next
                            End If
                        End If
                        'what to export
                        If eofolders.Checked Then
                            ' createlocalpath follows the folder option.
                            exfolders1 = True
                            exfolderscp = eofolderscp.Checked
                            exfoldersdel = eodelfolders.Checked
                            createlocalpath = True
                        Else
                            exfolders1 = False : exfolderscp = False : exfoldersdel = False
                            createlocalpath = False
                        End If
                        If eofiles.Checked Then
                            exfiles = True
                            exfilescp = eofilescp.Checked
                            exfilescc = eofilescc.Checked
                            exfilesdel = eodelfiles.Checked
                            exfilesversion = eoversions.Checked
                        Else
                            ' When files are off, only exfiles is reset; the file sub-flags keep
                            ' their earlier values.
                            exfiles = False
                        End If
                        '//fire export
                        exportpan.Enabled = False
                        menustrip.Enabled = False
                        ' The counters and both log lists start empty for each export.
                        filecounttotal = 0
                        logfilemode = True 'logging enabled
                        plogdes.Items.Clear()
                        plogerror.Items.Clear()
                        '//create log files
                        plogdes.Items.Add("********************* " & Date.Now.ToShortDateString & " " & Date.Now.ToShortTimeString & " ************************* ")
                        plogdes.Items.Add(" ")
                        plogdes.Items.Add("Getting folder(s)/file(s) to export...")
                        plogdes.Items.Add(" ")
                        ' Selecting the last entry scrolls the log down to it.
                        plogdes.SelectedIndex = plogdes.Items.Count - 1
                        plogerror.Items.Add("********************* " & Date.Now.ToShortDateString & " " & Date.Now.ToShortTimeString & " ************************* ")
                        plogerror.Items.Add(" ")
                        plogerror.Items.Add("Error(s): ")
                        plogerror.Items.Add(" ")
                        pcloseb.Visible = False
                        pexdone.Visible = False
                        pexwhat.Visible = True
                        exportprogressp.Visible = True
                        exportprogressp.BringToFront()

                        plfoldercount = 0
                        exportwork.RunWorkerAsync()
                    End If
                End If
            End If
        End If

    End Sub

End Class

' Handles the form's startup, logging in to a remote service for either export or import, and
' browsing a server's folder tree and custom property definitions on the export side. Each login
' handler turns the typed URL into one ending in srv.asmx, stores it and the password in shared
' fields, and starts loginwork; that worker's completion handler then loads domains for the chosen
' mode. Selecting a tree node calls exnavtree3, which parses the node's Tag (path%page, path%END,
' FILE%AA or PARENT) to decide whether to fetch a page of children on foldanddocs and whether to
' reload property definitions on loadcpp. Both workers fill detached TreeViews (fanddre, cpli)
' that their completion handlers copy into visible controls on the UI thread, and whichever
' finishes while the other is idle hides the busy overlay. Choosing a property set builds labelled
' text boxes whose handlers check required, numeric and date input.
Imports System.Xml
Imports System.Web
Imports System.IO
Imports System.Net


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts as a folder under common application data; Form1_Load creates the folder and then
    ''' appends the file name, so from then on this holds the full path of the saved URL list that
    ''' loginir appends to.
    ''' </summary>
    Dim urlsloc As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\infoExport\"
    Dim newsearch As Boolean = True
    Dim faileditem1s As Integer = 0
    Dim domainlist As New List(Of String)

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only when the process default is exactly SSL3 plus TLS 1.0 is it replaced with TLS 1.1
        ' and 1.2; any other combination is left as it is.
        If (System.Net.ServicePointManager.SecurityProtocol = (System.Net.SecurityProtocolType.Ssl3 Or System.Net.SecurityProtocolType.Tls)) Then
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls11 Or System.Net.SecurityProtocolType.Tls12
        End If
        My.Computer.FileSystem.CreateDirectory(urlsloc)
        ' The file name is appended only after the directory exists, because urlsloc is used as
        ' the file path from here on.
        urlsloc = urlsloc & "irurls.txt"
        lvwColumnSorter = New ListViewColumnSorter()
        reslist.ListViewItemSorter = lvwColumnSorter

        ' Initial state: the export panel is shown and its toolbar button is disabled to mark it
        ' as current, and both login buttons stay disabled until a URL and a password are typed
        ' (see the TextChanged handlers).
        importpan.Visible = False
        exportpan.Visible = True
        exportb.Enabled = False
        importb.Enabled = True
        elogin.Enabled = False
        ilogin.Enabled = False
        preload.Visible = False
        emainp.Visible = False
        imainp.Visible = False
        sshowcrit.Visible = False
        shidess.Visible = False
        sfordocs.SelectedIndex = 0
        sdatecrit.SelectedIndex = 4
        eselectres.Visible = False
        sdatefrom.Value = Date.Today

        ' Fills both URL dropdowns together from the saved file; loginir appends a line on every
        ' successful login, so repeated URLs are skipped by checking eurls, which keeps both lists
        ' identical.
        If My.Computer.FileSystem.FileExists(urlsloc) Then
            eurls.Items.Clear()
            iurls.Items.Clear()
            Dim srl As New StreamReader(urlsloc)
            While Not srl.EndOfStream
                Dim eachurl = srl.ReadLine
                If eurls.Items.Contains(eachurl) = False Then
                    eurls.Items.Add(eachurl)
                    iurls.Items.Add(eachurl)
                End If

            End While
            srl.Close()


        End If

    End Sub

    ''' <summary>
    ''' Switches to the export panel; the button for the panel that is showing is disabled, so the
    ''' two buttons act as a tab indicator.
    ''' </summary>
    Private Sub exportb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exportb.Click
        importpan.Visible = False
        exportpan.Visible = True
        exportb.Enabled = False
        importb.Enabled = True
    End Sub

    Private Sub importb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles importb.Click
        importpan.Visible = True
        exportpan.Visible = False
        exportb.Enabled = True
        importb.Enabled = False
    End Sub

    ''' <summary>
    ''' While the pointer is over the menu strip the images show at their natural size, and on
    ''' leaving they are scaled to fit again.
    ''' </summary>
    Private Sub ToolStrip1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menustrip.MouseEnter
        importb.ImageScaling = ToolStripItemImageScaling.None
        exportb.ImageScaling = ToolStripItemImageScaling.None
        dglabel.ImageScaling = ToolStripItemImageScaling.None
    End Sub
    Private Sub ToolStrip1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menustrip.MouseLeave
        importb.ImageScaling = ToolStripItemImageScaling.SizeToFit
        exportb.ImageScaling = ToolStripItemImageScaling.SizeToFit
        dglabel.ImageScaling = ToolStripItemImageScaling.SizeToFit

    End Sub

    Private Sub dglabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dglabel.Click
        dglabel.Enabled = False
        Process.Start("http://www.vendor.example")
        dglabel.Enabled = True
    End Sub


#Region "Export login"

    ''' <summary>
    ''' Pressing Enter in the password box runs the same steps as elogin_Click; the two bodies are
    ''' copies, so a change to one must be made to the other.
    ''' </summary>
    Private Sub epass_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles epass.KeyDown
        If e.KeyCode = Keys.Enter Then
            elogin.Enabled = False
            emainp.Visible = False
            ' irauth is reset so the completion handler never reads a ticket or error left by an
            ' earlier login; loginir replaces it with a ticket or a string starting "Error: ".
            irauth = "NO"
            loginmode = "EX"
            ircurrenturl = eurls.Text
            If ircurrenturl.Contains("srv.asmx") = False Then
                If ircurrenturl.EndsWith("/") Then
                    ircurrenturl = ircurrenturl & "srv.asmx"
                Else
                    ircurrenturl = ircurrenturl & "/srv.asmx"
                End If
            End If
            currentpass = epass.Text
            ' The panel and menu are disabled and the overlay is raised so no second login can
            ' start; RunWorkerAsync throws if loginwork is still busy.
            exportpan.Enabled = False
            menustrip.Enabled = False
            preload.Visible = True
            preload.BringToFront()
            loginwork.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Shared by the URL and password boxes: the login button is enabled only while both are
    ''' non-empty.
    ''' </summary>
    Private Sub eurls_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eurls.TextChanged, epass.TextChanged
        If eurls.Text = "" Or epass.Text = "" Then
            elogin.Enabled = False
        Else
            elogin.Enabled = True
        End If
    End Sub

    Private Sub elogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles elogin.Click
        elogin.Enabled = False
        emainp.Visible = False
        irauth = "NO"
        loginmode = "EX"
        ircurrenturl = eurls.Text
        If ircurrenturl.Contains("srv.asmx") = False Then
            If ircurrenturl.EndsWith("/") Then
                ircurrenturl = ircurrenturl & "srv.asmx"
            Else
                ircurrenturl = ircurrenturl & "/srv.asmx"
            End If
        End If
        currentpass = epass.Text
        exportpan.Enabled = False
        menustrip.Enabled = False
        preload.Visible = True
        preload.BringToFront()
        loginwork.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Import-side copy of the export login; loginmode "IM" tells the completion handler to
    ''' re-enable importpan and load domains through iiloaddomains.
    ''' </summary>
    Private Sub ipass_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ipass.KeyDown
        If e.KeyCode = Keys.Enter Then
            ilogin.Enabled = False
            imainp.Visible = False
            irauth = "NO"
            loginmode = "IM"
            ircurrenturl = iurls.Text
            If ircurrenturl.Contains("srv.asmx") = False Then
                If ircurrenturl.EndsWith("/") Then
                    ircurrenturl = ircurrenturl & "srv.asmx"
                Else
                    ircurrenturl = ircurrenturl & "/srv.asmx"
                End If
            End If
            currentpass = ipass.Text
            importpan.Enabled = False
            menustrip.Enabled = False
            preload.Visible = True
            preload.BringToFront()
            loginwork.RunWorkerAsync()
        End If
    End Sub

    Private Sub ipass_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ipass.TextChanged, iurls.TextChanged
        If iurls.Text = "" Or ipass.Text = "" Then
            ilogin.Enabled = False
        Else
            ilogin.Enabled = True
        End If
    End Sub

    Private Sub ilogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ilogin.Click
        ilogin.Enabled = False
        imainp.Visible = False
        irauth = "NO"
        loginmode = "IM"
        ircurrenturl = iurls.Text
        If ircurrenturl.Contains("srv.asmx") = False Then
            If ircurrenturl.EndsWith("/") Then
                ircurrenturl = ircurrenturl & "srv.asmx"
            Else
                ircurrenturl = ircurrenturl & "/srv.asmx"
            End If
        End If
        currentpass = ipass.Text
        importpan.Enabled = False
        menustrip.Enabled = False
        preload.Visible = True
        preload.BringToFront()
        loginwork.RunWorkerAsync()
    End Sub

    Private Sub loginwork_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles loginwork.DoWork
        loginir()
    End Sub
    ''' <summary>
    ''' Runs on the worker thread and touches only shared fields, not controls; its whole result is
    ''' left in irauth. The user name "sysadmin" is fixed and only the password comes from the form.
    ''' </summary>
    Private Sub loginir()
        Dim server As pririvik.Srv
        Try
            server = New pririvik.Srv
            server.Url = ircurrenturl
            Dim loginres = server.AuthenticateUser("sysadmin", currentpass)
            ' The returned value is treated as an XmlElement whose root carries the success,
            ' ticket and error attributes.
            Dim outcome As XmlElement = loginres 'casting to create an XML Element only

            Select Case outcome.GetAttribute("success")
                Case "true"
                    ' The URL is written only after a successful authentication, so the saved list
                    ' holds only URLs that have logged in.
                    Dim sw As New System.IO.StreamWriter(urlsloc, True)
                    sw.WriteLine(ircurrenturl)
                    sw.Close()
                    irauth = outcome.GetAttribute("ticket")
                Case Else
                    ' If the response has no error attribute, reading .Value throws, and the Catch
                    ' below turns that into an "Error: " message as well.
                    irauth = "Error: " & outcome.Attributes("error").Value
            End Select
            outcome = Nothing
        Catch ex As Exception
            ' Any failure, such as an unreachable URL or an unexpected reply, ends as an error
            ' string rather than as a worker exception.
            irauth = "Error: " & ex.Message
        Finally
            server = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after loginir; loginmode decides which panel is re-enabled.
    ''' </summary>
    Private Sub loginwork_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles loginwork.RunWorkerCompleted
        preload.Visible = False
        menustrip.Enabled = True
        If loginmode = "EX" Then
            exportpan.Enabled = True
        Else
            importpan.Enabled = True
        End If


        preload.SendToBack()

        ' Success is decided only by whether irauth contains "Error:"; any other value is taken to
        ' be the ticket used by later calls.
        If irauth.Contains("Error:") Then
            MsgBox(irauth)
        Else
            'successful login
            'add current URL to dropdown list if it is not already there
            'this means that the user won't have to type it in again
            If eurls.Items.Contains(ircurrenturl) = False Then
                ' A new URL is added to both lists so either mode offers it next time.
                eurls.Items.Add(ircurrenturl)
                iurls.Items.Add(ircurrenturl)
            End If

            If loginmode = "EX" Then
                eurls.Text = ircurrenturl
                ' The search and export panels stay hidden until a tree node is selected, because
                ' exnavtree3 is what shows them.
                esearchpanel.Visible = False
                eexportpanel.Visible = False
                loaddomains()
            Else
                iurls.Text = ircurrenturl
                iimportoptions.Visible = False
                iiloaddomains()
            End If


        End If
    End Sub

#End Region

#Region "Export Nav"
    ''' <summary>
    ''' With a node selected, its children are cleared and its Tag is reset to page 1 with the path
    ''' kept, e.g. "Lib/Sub%END" becomes "Lib/Sub%1", and then it is reloaded; with nothing selected
    ''' the whole domain list is reloaded.
    ''' </summary>
    Private Sub exrefreshbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exrefreshbut.Click
        Dim currentnode = emaintree.SelectedNode
        If currentnode Is Nothing = False Then
            currentnode.Nodes.Clear()
            Dim currenttag As String = currentnode.Tag
            currentnode.Tag = currenttag.Split("%")(0) & "%1"
            exnavtree3()
        Else
            loaddomains()
        End If
    End Sub


    ''' <summary>
    ''' Runs synchronously on the UI thread. Each domain becomes a root node tagged "name%1",
    ''' meaning its first page of children has not been fetched yet; if success is not "true" the
    ''' tree stays empty, but the panel is still shown.
    ''' </summary>
    Private Sub loaddomains()

        emaintree.Nodes.Clear()
        Dim server As New pririvik.Srv
        server.Url = ircurrenturl
        Dim returned = server.GetDomains(irauth)
        Dim outcome As XmlElement = returned 'casting to create an XML Element only
        If outcome.GetAttribute("success") = "true" Then
            For Each node As XmlElement In outcome.GetElementsByTagName("domain")
                Dim lname = node.GetAttribute("DomainName")
                Dim li = emaintree.Nodes.Add(lname)
                li.Tag = lname & "%1"

            Next
        Else
            'error
        End If

        outcome = Nothing
        server = Nothing

        emainp.Visible = True

    End Sub


    ''' <summary>
    ''' AfterSelect also fires when code sets SelectedNode, which exnavtree3 relies on for paging
    ''' through "more..." nodes.
    ''' </summary>
    Private Sub emaintree_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles emaintree.AfterSelect

        exnavtree3()

    End Sub

    ''' <summary>
    ''' Tag formats read here: "path%n" means page n is the next page to fetch, "path%END" means all
    ''' children are loaded, "FILE%AA" marks a document, and "PARENT" marks a "more..." node.
    ''' </summary>
    Private Sub exnavtree3()
        efolders.Checked = True
        respanel.Visible = False
        esearchpanel.Visible = True
        eexportpanel.Visible = True
        eofolders.Enabled = True
        eallres.Visible = False
        currentpath = emaintree.SelectedNode.Tag
        Dim clickedli = emaintree.SelectedNode


        ' Selecting a "more..." node moves the selection to its parent, and that fires AfterSelect
        ' and a nested exnavtree3 that starts fetching the parent's next page; the "more..." node
        ' is then removed while that worker runs.
        If currentpath = "PARENT" Then
            emaintree.SelectedNode = emaintree.SelectedNode.Parent
            emaintree.SelectedNode.Nodes.Remove(clickedli)

        Else

            eselectres.Visible = False
            efolders.Text = emaintree.SelectedNode.Text
            ' Example: a 60-character name is shown as its first 50 characters followed by "...".
            If efolders.Text.Length > 50 Then
                efolders.Text = efolders.Text.Substring(0, 50) & "..."
            End If

            ' Domain nodes never get an ImageIndex; when the index does not resolve to an image
            ' the indexer throws, and the folder resource is shown instead.
            Try
                efolders.Image = ImageList1.Images(emaintree.SelectedNode.ImageIndex)
            Catch ex As Exception
                efolders.Image = My.Resources.folder
            End Try


            'remove the parent pointer
            For Each nli As TreeNode In clickedli.Nodes
                ' Drops a leftover "more..." child before the next page is requested, and the
                ' completion handler adds a new one if still needed; Exit For ends the loop right
                ' after the removal so it does not go on over the changed collection.
                If nli.Tag = "PARENT" Then
                    clickedli.Nodes.Remove(nli)
                    Exit For
                End If
            Next

            ' Example: "Lib/Sub%2" gives path "Lib/Sub" and status "2", "FILE%AA" gives "FILE" and
            ' "AA", and "Lib%END" gives "Lib" and "END".
            Dim cpc = currentpath.Split("%")
            currentpath = cpc(0)
            Dim loadstatus = cpc(1)

            'has everything been loaded for this point in the tree
            If loadstatus = "END" Then
                clickedli.Expand()
                'all folders and documents have been retrieved for this folder
            ElseIf currentpath = "FILE" Then
                'its a file do not load anything as docs can not have sub items
                esearchpanel.Visible = False
            Else
                ' The page string is converted to a number here; getfoldanddocs sends it and the
                ' completion handler advances it.
                currentpage = cpc(1)

                'disable the UI
                exportpan.Enabled = False
                menustrip.Enabled = False
                preload.Visible = True
                preload.BringToFront()
                foldanddocs.RunWorkerAsync()

            End If

            'the currentpath is also used to see if the props should be reloaded
            'reload the cp list if this is a new library
            If currentpath.Contains("/") Then
                'its not a lib at root level
                Dim splitter = currentpath.Split("/")
                Dim nlib = splitter(0)
                If dname = nlib Then
                    cpselec.Visible = True
                Else
                    'new library - so get the custom props
                    dname = nlib
                    cpselec.Visible = False
                    fields.Controls.Clear()
                    ' foldercp is the upper-cased text of sfordocs, which loadCP compares with
                    ' "FOLDERS" to pick folder or document properties.
                    foldercp = sfordocs.Text.ToUpper
                    loaddcpp()

                End If

            Else
                ' Document nodes carry "FILE" instead of a path, so they never change the library.
                If currentpath <> "FILE" Then
                    'if path doesn't contain a / check if its the current library
                    'its a lib at root level
                    If dname = currentpath Then
                        cpselec.Visible = True
                    Else
                        'new library - so get the custom props
                        dname = currentpath
                        cpselec.Visible = False
                        fields.Controls.Clear()
                        foldercp = sfordocs.Text.ToUpper
                        loaddcpp()

                    End If
                End If

            End If
        End If

    End Sub

    Private Sub foldanddocs_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles foldanddocs.DoWork
        getfoldanddocs()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and collects results into a fresh, never-shown TreeView so nothing
    ''' from an earlier fetch remains. Folders get the tag "currentpath/name%1", and documents get
    ''' "FILE%AA".
    ''' </summary>
    Private Sub getfoldanddocs()

        fanddre = New TreeView
        Dim server As pririvik.Srv
        Try
            server = New pririvik.Srv
            server.Url = ircurrenturl
            Dim res = server.GetFoldersAndDocumentsByPage(irauth, currentpath, "", "", currentpage)
            Dim outcome As XmlElement = res 'casting to create an XML Element only


            Select Case outcome.GetAttribute("success")
                Case "true"
                    'gets total child count


                    itemcount = outcome.GetAttribute("itemcount")
                    'No errors
                    For Each subfolder As XmlElement In outcome.GetElementsByTagName("f")
                        Dim nfold = subfolder.GetAttribute("n")
                        Dim fli = fanddre.Nodes.Add(nfold)
                        fli.Tag = currentpath & "/" & nfold & "%1"
                    Next

                    For Each afile As XmlElement In outcome.GetElementsByTagName("d")
                        Dim nfile = afile.GetAttribute("n")
                        Dim fdli = fanddre.Nodes.Add(nfile)
                        fdli.Tag = "FILE%AA"
                    Next

                Case Else
                    'error getting folder
            End Select
            outcome = Nothing
        Catch ex As Exception
            ' Invoke shows the message on the UI thread and the worker waits until it is
            ' dismissed; when success is not "true", nothing is shown and fanddre stays empty.
            Me.Invoke(New MethodInvoker(AddressOf showfoldererror))
        Finally
            server = Nothing
        End Try

    End Sub

    Private Sub showfoldererror()
        Me.Cursor = Cursors.Default
        MsgBox("Unable to retrieve folders")
    End Sub

    ''' <summary>
    ''' When nothing came back, the node and its Tag stay unchanged, so selecting it again retries
    ''' the same page.
    ''' </summary>
    Private Sub foldanddocs_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles foldanddocs.RunWorkerCompleted

        If fanddre.Nodes.Count > 0 Then
            Dim cli = emaintree.SelectedNode
            For Each gnod As TreeNode In fanddre.Nodes


                Dim newnode = cli.Nodes.Add(gnod.Text)
                newnode.Tag = gnod.Tag
                ' The icon is chosen by substring match on the lower-cased name, checked in order
                ' pdf, doc, msg/email, jpg, tif, xls, otherwise 8; e.g. "a.docx" gets 3, "r.xlsx"
                ' gets 7, and "x.pdf.zip" gets 2 because the first match wins.
                If gnod.Tag = "FILE%AA" Then
                    'get the image for this document by extension

                    Dim fnm = gnod.Text.ToLower
                    If fnm.Contains(".pdf") Then
                        newnode.ImageIndex = 2
                        newnode.SelectedImageIndex = 2
                    Else
                        If fnm.Contains(".doc") Then
                            newnode.ImageIndex = 3
                            newnode.SelectedImageIndex = 3
                        Else
                            If fnm.Contains(".msg") Or fnm.Contains(".email") Then
                                newnode.ImageIndex = 4
                                newnode.SelectedImageIndex = 4
                            Else
                                If fnm.Contains(".jpg") Then
                                    newnode.ImageIndex = 5
                                    newnode.SelectedImageIndex = 5
                                Else
                                    If fnm.Contains(".tif") Then
                                        newnode.ImageIndex = 6
                                        newnode.SelectedImageIndex = 6
                                    Else
                                        If fnm.Contains(".xls") Then
                                            newnode.ImageIndex = 7
                                            newnode.SelectedImageIndex = 7
                                        Else
                                            newnode.ImageIndex = 8
                                            newnode.SelectedImageIndex = 8

                                        End If

                                    End If

                                End If

                            End If

                        End If

                    End If

                Else
                    'its a folder - display one image
                    newnode.ImageIndex = 0
                    ' Folders use image 0 when unselected and image 1 when selected.
                    newnode.SelectedImageIndex = 1

                End If

            Next
            ' Example: with itemcount 120 and 50 children after page 1, currentpage becomes 2, a
            ' "more..." node is added and the Tag becomes "path%2". The count is taken before
            ' "more..." is added, and the earlier one was removed in exnavtree3, so only real
            ' items are counted.
            If itemcount > cli.Nodes.Count Then
                'there's more folders and or documents get the next page next time
                'the node is clicked
                currentpage += 1
                Dim morenode = cli.Nodes.Add("more...")
                morenode.Tag = "PARENT"
                morenode.ImageIndex = 9
                morenode.SelectedImageIndex = 9

                cli.Tag = currentpath & "%" & currentpage.ToString
            Else
                'its finished retrieving folders and docs for this node

                cli.Tag = currentpath & "%END"
            End If
            cli.Expand()
        End If
        ' The overlay is hidden only if loadcpp is idle; otherwise loadcpp's completion handler
        ' hides it.
        If Not loadcpp.IsBusy Then
            exportpan.Enabled = True
            menustrip.Enabled = True
            preload.Visible = False
            preload.SendToBack()
        End If
        emaintree.Focus()
    End Sub


    ''' <summary>
    ''' A fresh cpli and an empty dropdown are prepared before loadcpp starts, so its completion
    ''' sees only this run's results. It may run at the same time as foldanddocs.
    ''' </summary>
    Private Sub loaddcpp()


        exportpan.Enabled = False
        menustrip.Enabled = False
        preload.Visible = True
        preload.BringToFront()
        cpli = New TreeView
        cpselec.DropDownItems.Clear()
        loadcpp.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Runs on the worker thread. The first child of the reply is taken as the list of property
    ''' sets; a set is kept only if SystemUseOnly is exactly "FALSE", it applies to folders or
    ''' documents to match foldercp, and it is global or lists dname.
    ''' </summary>
    Private Sub loadCP()

        Dim server As pririvik.Srv
        Try
            server = New pririvik.Srv
            server.Url = ircurrenturl
            Dim res = server.GetPropertySetDefinitions(irauth)
            Dim outcome As XmlElement = res 'casting to create an XML Element only


            Select Case outcome.GetAttribute("success")
                Case "true"
                    'ready for listing
                    'get the fields in the propset 1 (son - singleobject Top level of tree)
                    Dim psx As XmlElement = outcome.ChildNodes(0)
                    For Each fx As XmlElement In psx.ChildNodes
                        'get the fields attributes
                        Dim lbl = fx.GetAttribute("Caption").ToString
                        Dim lfn = fx.GetAttribute("Name").ToString
                        Dim sus = fx.GetAttribute("SystemUseOnly").ToString

                        If sus = "FALSE" Then
                            'check if its a folder or document set and if it can be applied to a document or folder
                            'plus check if its global or for a specific library
                            Dim attf = fx.GetAttribute("AppliesToFolders")
                            Dim attd = fx.GetAttribute("AppliesToDocuments")
                            Dim add = False
                            If foldercp = "FOLDERS" And attf.ToUpper = "TRUE" Then
                                add = True
                            Else
                                If foldercp <> "FOLDERS" And attd.ToUpper = "TRUE" Then
                                    add = True
                                End If
                            End If

                            If add = True Then

                                'get the global status
                                Dim globalstatus As XmlElement = fx.FirstChild
                                ' When Global is "false", the set is kept only if a child's Name
                                ' matches dname ignoring case; e.g. dname "Contracts" matches
                                ' Name="contracts".
                                Dim gglob = globalstatus.GetAttribute("Global")
                                Dim add2list As Boolean = True
                                If gglob.ToUpper = "FALSE" Then
                                    'its not global and so check if this lib is in the libs listed
                                    'if so continue if not - do not add this field
                                    add2list = False
                                    For Each [lib] As XmlElement In globalstatus.ChildNodes
                                        'is this library in the global libs
                                        Dim lib1 = dname.ToLower
                                        Dim lib2 = [lib].GetAttribute("Name").ToLower
                                        If lib1 = lib2 Then
                                            add2list = True
                                            Exit For
                                        End If
                                    Next
                                End If

                                If add2list = True Then
                                    'add to the list of custom properties
                                    Dim cpnode = cpli.Nodes.Add(lbl)
                                    cpnode.Tag = lfn

                                End If


                            End If
                        End If

                    Next
                    psx = Nothing
                Case Else
                    'error getting properties
            End Select
            outcome = Nothing
        Catch ex As Exception
            ' The exception is rethrown so BackgroundWorker delivers it as e.Error to
            ' loadcpp_RunWorkerCompleted.
            Throw
        Finally
            server = Nothing
        End Try


    End Sub


    Private Sub loadcpp_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles loadcpp.DoWork
        loadCP()

    End Sub

    Private Sub loadcpp_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles loadcpp.RunWorkerCompleted
        ' The overlay is hidden only when foldanddocs has also finished.
        If Not foldanddocs.IsBusy Then
            exportpan.Enabled = True
            menustrip.Enabled = True
            preload.Visible = False
        End If
        If e.Error IsNot Nothing Then
            MsgBox("Unable to retrieve Custom Properties." & Environment.NewLine & Environment.NewLine & e.Error.Message)
        ElseIf cpli.Nodes.Count > 0 Then
            'load the nodes
            Dim tsi As ToolStripMenuItem


            For Each li As TreeNode In cpli.Nodes
                tsi = cpselec.DropDownItems.Add(li.Text)
                tsi.Image = cpselec.Image
                tsi.Tag = li.Tag
                ' Handlers attach only to the new items; older items were removed by
                ' DropDownItems.Clear in loaddcpp.
                AddHandler tsi.Click, AddressOf tsbbClick

            Next
            cpselec.Visible = True
            'auto click first item

            Dim autoclickit As ToolStripMenuItem = cpselec.DropDownItems(0)
            cpselec.Text = autoclickit.Text
            cpselec.Tag = autoclickit.Tag
            ' After a rebuild, pitem refers to a removed item, so the first new item never equals
            ' it and its fields are always loaded.
            ddclick(autoclickit)

        Else

            ' Also reached when the reply's success was not "true", because cpli is then empty.
            MsgBox("Unable to find custom properties for library: " & Environment.NewLine & Environment.NewLine & dname)
        End If
    End Sub

    Private Sub tsbbClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim dropselecit As ToolStripMenuItem = sender
        ddclick(dropselecit)

    End Sub

    ''' <summary>
    ''' pitem remembers the chosen item; choosing it again does nothing, while another choice
    ''' unchecks the old item, checks the new one and rebuilds the fields for its Tag.
    ''' </summary>
    Private Sub ddclick(ByVal dropselecit As ToolStripMenuItem)
        If pitem Is dropselecit Then
            'do nothing as cp is currently set to the requested
        Else
            If pitem Is Nothing Then
                'its the first time and no previous item has been checked therefore ignore

            Else
                pitem.Checked = False
            End If

            pitem = dropselecit
            dropselecit.Checked = True
            cpselec.Text = dropselecit.Text
            cpselec.Tag = dropselecit.Tag

            loadFields(dropselecit.Tag)

        End If

    End Sub

    ''' <summary>
    ''' Runs synchronously on the UI thread.
    ''' </summary>
    Private Sub loadFields(ByVal pn As String)
        'basically reads the definition XML for the custom properties and displays
        'the information as labels and text boxes
        Dim server As pririvik.Srv
        Try
            server = New pririvik.Srv
            server.Url = ircurrenturl
            Dim result = server.GetPropertySetDefinition(irauth, pn)
            Dim outcome As XmlElement = result 'casting to create an XML Element only
            If outcome.GetAttribute("success") = "true" Then
                ' The string "1" is converted to the integer index 1, i.e. the second child of the
                ' reply's first child.
                Dim psx As XmlElement = outcome.FirstChild.ChildNodes("1") 'gets the property set...singleobjrel
                Dim co As Integer = 1
                fields.Controls.Clear()

                Dim pf As New TextBox

                For Each fx As XmlElement In psx.ChildNodes

                    Dim lbl = fx.GetAttribute("Caption").ToString
                    ' DataLength is converted to an integer and Required to a Boolean; if either
                    ' conversion fails, the Catch below reports the failure.
                    Dim sLength As Int32 = fx.GetAttribute("DataLength").ToString
                    Dim fname = fx.GetAttribute("FieldName").ToString
                    Dim tname = fx.GetAttribute("DataType").ToString
                    Dim frequired As Boolean = fx.GetAttribute("Required").ToString

                    Dim bl As New Label
                    With bl
                        ' Labels are named l1, l2, … in order, and text boxes are named after the
                        ' field's FieldName.
                        .Name = "l" & co.ToString
                        .AutoSize = False
                        .TextAlign = ContentAlignment.MiddleRight
                        .Size = New Size(120, 30)
                        .Text = lbl
                    End With
                    fields.Controls.Add(bl)

                    Dim pfri As New TextBox
                    With pfri
                        .Name = fname
                        .Size = New Size(200, 21)
                        .MaxLength = sLength
                    End With
                    fields.Controls.Add(pfri)

                    ' DATE boxes are limited to 10 characters and checked when they lose focus;
                    ' NUMBER boxes are limited to 10 characters and accept only digits.
                    If tname = "DATE" Then
                        pfri.MaxLength = 10
                        pfri.Size = New Size(199, 21)
                        AddHandler pfri.LostFocus, AddressOf TBLostFocus

                    End If
                    If tname = "NUMBER" Then
                        pfri.MaxLength = 10
                        AddHandler pfri.KeyPress, AddressOf tboxPress
                    End If

                    ' The Tag records whether the field is required, which tChanges reads.
                    If frequired = True Then
                        pfri.Tag = "TRUE"
                    Else
                        pfri.Tag = "FALSE"
                    End If

                    AddHandler pfri.TextChanged, AddressOf tChanges


                    Dim newtxt = "AA"

                    co += 1
                    pf = pfri
                Next
                psx = Nothing
            Else
                MsgBox("Unable to retrieve Custom Properties.")
            End If
            outcome = Nothing
        Catch ex As Exception
            MsgBox("Unable to retrieve Custom Properties.")
        Finally
            server = Nothing
        End Try

    End Sub


    ''' <summary>
    ''' Any edit hides respanel. A required box turns salmon only after a change leaves it empty,
    ''' not when it is first created.
    ''' </summary>
    Private Sub tChanges(ByVal sender As System.Object, ByVal e As System.EventArgs)
        respanel.Visible = False
        Dim pbox As System.Windows.Forms.Control = sender
        If pbox.Text = Nothing And pbox.Tag = "TRUE" Then
            pbox.BackColor = Color.LightSalmon
        Else
            pbox.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Digits and control keys such as Backspace pass through; any other key is swallowed by
    ''' setting Handled.
    ''' </summary>
    Private Sub tboxPress(sender As Object, e As KeyPressEventArgs)
        If (Not Char.IsDigit(e.KeyChar)) Then
            If (Not Char.IsControl(e.KeyChar)) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Empty boxes are left alone.
    ''' </summary>
    Private Sub TBLostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim pbox As System.Windows.Forms.Control = sender
        If pbox.Text = Nothing Then
            Exit Sub
        End If
        Dim datepicker As New DateTimePicker
        Dim ptxt As String = pbox.Text
        ' Example: "31.12.2020" becomes "31/12/2020" before CDate parses it using the current
        ' culture.
        If ptxt.Contains(".") Then
            ptxt = ptxt.Replace(".", "/")
        End If

        ' 1 January 1910 is used as a marker: if parsing fails or the picker rejects the value, it
        ' stays and the box turns OrangeRed; otherwise the text is rewritten as a short date.
        datepicker.Value = "01/01/1910"

        Dim datext As String = ptxt

        Try
            datepicker.Value = CDate(datext)
        Catch ex As Exception

        End Try

        If datepicker.Value = "01/01/1910" Then
            pbox.BackColor = Color.OrangeRed

        Else
            pbox.Text = datepicker.Value.ToShortDateString
            pbox.BackColor = Color.White

        End If

    End Sub


#End Region

End Class

' Runs the export worker's progress and completion reporting and writes the export CSVs, then
' drives the import side's browsing of remote domains and folders. Worker code puts a message in
' the shared curmessage and curitemexport fields or passes it with ReportProgress. The progress
' handler sends it to the failure count, the error list and live error file, or the main log list.
' On completion both lists are written out to files. For import browsing, each tree node's Tag
' holds "path%page", "path%END" or "PARENT". Selecting a node starts iifoldanddocs, which fetches
' one page of subfolders off the UI thread, and its completion handler adds them under the
' selected node with a "more..." node when more remain.
Imports System.ComponentModel
Imports System.Drawing.Printing

Imports System.IO
Imports System.Threading
Imports System.Web.Services
Imports System.Xml
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "ErrorLogging"

#End Region


    Private Sub exportwork_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles exportwork.ProgressChanged
        ' A string passed with ReportProgress wins over the shared field, so a message can't be
        ' replaced by the worker before this handler runs; calls that pass no state fall back to
        ' Me.curmessage.
        Dim curmessage As String = If(TypeOf e.UserState Is String, CStr(e.UserState), Me.curmessage)


        ' Messages containing "¬" are failure records, not log lines: only the text between the
        ' first and second "¬" goes to the count file (for "a¬b¬c" that is "b"), and neither list
        ' shows it.
        If curmessage.Contains("¬") Then
            Dim itemizefails As New StreamWriter(exsaveloc + "\Export_Error_log_Count.txt", True)
            itemizefails.WriteLine(curmessage.Split("¬")(1))
            itemizefails.Close()
            ' Written as "N items not found." at the end of the error log when the run completes.
            faileditem1s += 1
            Exit Sub
        End If


        If curmessage.Contains("ERROR(") Then
            erroroverallcheck = True
            ' Unless the blank line after a completion separator is selected, the previous
            ' item/message pair is removed, so the list shows only the latest error while the live
            ' file keeps every one.
            If Not plogerror.SelectedItem = " " Then
                plogerror.Items.RemoveAt(plogerror.Items.Count - 1)
                plogerror.Items.RemoveAt(plogerror.Items.Count - 1)
            End If
            plogerror.Items.Add(curitemexport)
            plogerror.Items.Add(curmessage)
            plogerror.SelectedIndex = plogerror.Items.Count - 1
            ' Appended per error, so this file holds each error even if the run never reaches
            ' RunWorkerCompleted.
            Dim wlogesolog As New StreamWriter(exsaveloc + "\Export_Error_log_Live.txt", True)
            With wlogesolog
                .WriteLine(curitemexport)
                .WriteLine(curmessage)
                .WriteLine("------------------------------------------------------------------------")
            End With
            wlogesolog.Close()
        Else
            ' In log-file mode each message counts as one exported file and replaces the previous
            ' line, giving a rolling "current file" line instead of one line per file.
            If logfilemode Then
                filecounttotal += 1
                If Not plogdes.SelectedItem = " " Then

                    plogdes.Items.RemoveAt(plogdes.Items.Count - 1)

                End If
                plogdes.Items.Add(curmessage)
                plogdes.SelectedIndex = plogdes.Items.Count - 1
            Else
                ' The first message after leaving log-file mode flushes the count, e.g. three file
                ' messages then a folder message leave the last file line, a blank, "Exported: 3
                ' file(s)", a blank, then the folder message.
                If filecounttotal > 0 Then

                    plogdes.Items.Add(" ")
                    plogdes.Items.Add("Exported: " & filecounttotal.ToString & " file(s)")
                    plogdes.Items.Add(" ")
                    plogdes.SelectedIndex = plogdes.Items.Count - 1
                    filecounttotal = 0
                End If
                plogdes.Items.Add(curmessage)
                plogdes.SelectedIndex = plogdes.Items.Count - 1

            End If
        End If
    End Sub

    ''' <summary>
    ''' Flushes any pending file count, stamps both lists with a date/time separator, then rewrites
    ''' the two summary log files from the whole list contents; the files are opened without append,
    ''' so each completion replaces them.
    ''' </summary>
    Private Sub exportwork_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles exportwork.RunWorkerCompleted

        If filecounttotal > 0 Then
            plogdes.Items.Add(" ")
            plogdes.Items.Add("Exported: " & filecounttotal.ToString & " file(s)")
            plogdes.Items.Add(" ")
            plogdes.SelectedIndex = plogdes.Items.Count - 1
            filecounttotal = 0
        End If

        plogdes.Items.Add(" ")
        plogdes.Items.Add("********************* " & DateTime.Now.ToShortDateString & " " & DateTime.Now.ToShortTimeString & " ************************* ")
        plogdes.Items.Add(" ")
        plogdes.SelectedIndex = plogdes.Items.Count - 1


        plogerror.Items.Add("********************* " & DateTime.Now.ToShortDateString & " " & DateTime.Now.ToShortTimeString & " ************************* ")
        plogerror.Items.Add(" ")
        plogerror.SelectedIndex = plogerror.Items.Count - 1

        Dim wlogd As New StreamWriter(exsaveloc + "\Export_log.txt")
        For Each it In plogdes.Items
            wlogd.WriteLine(CStr(it))
        Next
        wlogd.Close()

        Dim wloge As New StreamWriter(exsaveloc + "\Export_Error_log.txt")
        For Each it In plogerror.Items
            wloge.WriteLine(CStr(it))
        Next
        ' faileditem1s is not reset here, so the line reports the counter's value as it stands at
        ' completion.
        If faileditem1s > 0 Then
            wloge.WriteLine(faileditem1s.ToString & " items not found.")
        End If
        wloge.Close()

        ' Swaps the progress label for the done state and shows the close button, which restores
        ' the rest of the form.
        pcloseb.Visible = True
        pexdone.Visible = True
        pexwhat.Visible = False

    End Sub

    Private Sub pcloseb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pcloseb.Click
        exportpan.Enabled = True
        menustrip.Enabled = True
        exportprogressp.Visible = False
        ' When the export moved items into the delete domain, the search and export panels are
        ' hidden and the domain list reloaded, since their contents no longer match the server.
        If exfilesdel Or exfoldersdel Then
            esearchpanel.Visible = False
            eexportpanel.Visible = False
            loaddomains()
        End If
    End Sub

    ''' <summary>
    ''' Appends one row for a folder to &lt;asset&gt;_FolderCP.csv, writing a header row first when
    ''' the file doesn't exist yet. The header comes from this element's attribute names and rows
    ''' from attribute values in the same order, skipping RowNbr. Attributes RowNbr, A, B give
    ''' "Folder Name","A","B","Folder Path", so rows line up with the header only if each element
    ''' has the same attributes in the same order.
    ''' </summary>
    Private Sub savefoldermeta(ByVal xpsetxml As XmlElement, ByVal saveppatg As String, ByVal passetname As String)

        ' The result of replaceslashes is used both to take the folder name and as the Folder Path
        ' column.
        saveppatg = replaceslashes(saveppatg)
        Dim chdfcsvsave As String = exsaveloc + "\" + passetname + "_FolderCP.csv"
        If Not My.Computer.FileSystem.FileExists(chdfcsvsave) Then
            Dim wchdf As StreamWriter
            wchdf = New StreamWriter(chdfcsvsave, True)

            Dim chfinds As String = """Folder Name"
            For Each atbsex As XmlAttribute In xpsetxml.Attributes

                If atbsex.Name = "RowNbr" Then
                Else
                    chfinds += """,""" + atbsex.Name.ToString
                End If

            Next
            chfinds += """,""Folder Path"""
            wchdf.WriteLine(chfinds)
            wchdf.Close()

        End If

        Dim folderpathss As StreamWriter
        folderpathss = New StreamWriter(chdfcsvsave, True)

        Dim dinfos As DirectoryInfo = My.Computer.FileSystem.GetDirectoryInfo(saveppatg)
        Dim ninfos As String = dinfos.Name

        Dim chfinde As String = """" & ninfos

        For Each atbsex As XmlAttribute In xpsetxml.Attributes

            If atbsex.Name = "RowNbr" Then
            Else
                ' Embedded double quotes are doubled so a value can't end its CSV field early.
                chfinde += """,""" + atbsex.Value.ToString.Replace("""", """""")
            End If

        Next
        chfinde += """,""" + saveppatg + """"

        folderpathss.WriteLine(chfinde)
        folderpathss.Close()
    End Sub
    ''' <summary>
    ''' Same scheme as savefoldermeta but for &lt;asset&gt;_FileCP.csv, with the file ID as an extra
    ''' first column and the name taken from the last path segment.
    ''' </summary>
    Private Sub savefilemetadata(ByVal xpsetxml As XmlElement, ByVal saveppatg As String, ByVal passetname As String, ByVal iirrppath As String, ByVal irfileid As String)

        saveppatg = replaceslashes(saveppatg)
        Dim chdfcsvsave As String = exsaveloc + "\" + passetname + "_FileCP.csv"

        If Not My.Computer.FileSystem.FileExists(chdfcsvsave) Then
            Dim wchdf As StreamWriter

            wchdf = New StreamWriter(chdfcsvsave, True)
            Dim chfinds As String = """FileID"",""File Name"

            For Each atbsex As XmlAttribute In xpsetxml.Attributes
                If atbsex.Name = "RowNbr" Then
                Else
                    chfinds += """,""" + atbsex.Name.ToString
                End If
            Next
            chfinds += """,""File Path"""
            wchdf.WriteLine(chfinds)
            wchdf.Close()

        End If

        Dim fllpathss As StreamWriter
        fllpathss = New StreamWriter(chdfcsvsave, True)


        Dim ninfos As String = My.Computer.FileSystem.GetName(saveppatg)

        Dim chfinde As String = """" & irfileid & """,""" & ninfos

        For Each atbsex As XmlAttribute In xpsetxml.Attributes
            If atbsex.Name = "RowNbr" Then
            Else
                chfinde += """,""" + atbsex.Value.ToString.Replace("""", """""")
            End If
        Next
        chfinde += """,""" + saveppatg + """"

        fllpathss.WriteLine(chfinde)
        fllpathss.Close()


    End Sub
    ''' <summary>
    ''' Appends one row per comment to the shared file_comments.csv, creating it with a fixed header
    ''' on first use. The comments come from GetDocumentComments for iirrppath; when xxnode33 is
    ''' given, the returned inner XML is also appended to it, so the caller's element collects the
    ''' comment XML.
    ''' </summary>
    Private Sub savefilecomments(ByVal saveppatg As String, ByVal iirrppath As String, ByVal xxnode33 As XmlElement)
        saveppatg = replaceslashes(saveppatg)
        Dim ninfos As String = My.Computer.FileSystem.GetName(saveppatg)
        Dim comsvesloc As String = exsaveloc + "\file_comments.csv"

        If Not My.Computer.FileSystem.FileExists(comsvesloc) Then
            Dim wccm As StreamWriter

            wccm = New StreamWriter(comsvesloc, True)
            Dim chfinds As String = """File Name"",""Comment"",""Date"",""User Name"",""User ID"",""Path"""
            wccm.WriteLine(chfinds)
            wccm.Close()

        End If

        Dim wcc As StreamWriter
        wcc = New StreamWriter(comsvesloc, True)
        Try
            Dim lirrr As New pririvik.Srv
            lirrr.Url = ircurrenturl
            Dim zrn As XmlElement = lirrr.GetDocumentComments(irauth, iirrppath)
            If zrn.GetAttribute("success").ToLower = "true" Then
                Dim upth As String = iirrppath.Split("\")(1)
                upth = iirrppath.Remove(0, upth.Length + 1)

                Dim addcomressp As XmlElement = xxnode33
                If addcomressp Is Nothing Then
                Else
                    addcomressp.InnerXml += zrn.InnerXml
                End If
                ' Every Comment element under every Comments element becomes a row; a successful
                ' reply with no comments writes nothing.
                For Each cmdoutp As XmlElement In zrn.GetElementsByTagName("Comments")
                    For Each dcmtcommms As XmlElement In cmdoutp.GetElementsByTagName("Comment")

                        Dim coutp As String = """" & ninfos & """,""" & dcmtcommms.InnerText.Replace("""", """""") & """,""" & dcmtcommms.GetAttribute("CommentDate") & """,""" & dcmtcommms.GetAttribute("AuthorName") & """,""" & dcmtcommms.GetAttribute("AuthorID") & """,""" + saveppatg + """"
                        wcc.WriteLine(coutp)
                    Next
                Next

            Else
                ' Passes the message with the report so the handler shows this exact text.
                curmessage = "ERROR(Retriving Comments): " + zrn.Attributes("error").Value
                exportwork.ReportProgress(plfoldercount, curmessage)

                ' ReportProgress only posts to the UI thread, so the message is passed with it
                ' rather than read later from the shared curmessage field. The pause gives the
                ' UI thread time to handle it.
                Thread.Sleep(100)
            End If
            zrn = Nothing
        Catch ex As Exception
            curmessage = "ERROR(CC): " + ex.Message
            ' Reports without a state object, so the handler reads the shared curmessage field.
            exportwork.ReportProgress(plfoldercount)

            Thread.Sleep(100)
        Finally

        End Try
        ' Closed after the Try block, so the writer is released on success, error reply and
        ' exception alike.
        wcc.Close()
    End Sub
    ''' <summary>
    ''' Removes exported items by moving them into a holder folder inside a temporary
    ''' "infoExport_Delete" domain and then deleting that domain. Every move must finish before
    ''' DeleteDomain, which takes the moved items with it. The moved paths are logged to
    ''' FoldersDeleted.txt and FilesDeleted.txt, which are overwritten each call.
    ''' </summary>
    Private Sub deletefilesandfolders(ByVal foldernnn99 As String)
        Try
            Dim deletesrv As New pririvik.Srv

            deletesrv.Url = ircurrenturl
            Dim createdllf As XmlElement = deletesrv.CreateDomain(irauth, "infoExport_Delete", False, True, "")
            Dim deleteholder As String = "\infoExport_Delete\infoExportDeleted_" + foldernnn99 + "\"

            ' Only the holder folder's result decides whether anything is moved; the CreateDomain
            ' result is replaced here without being checked.
            createdllf = deletesrv.CreateFolder(irauth, deleteholder)
            If createdllf.GetAttribute("success") = "true" Then
                Dim itscx As Integer = exportmanifest.GetElementsByTagName("folder").Count
                If itscx > 0 And exfoldersdel Then
                    Dim wffds As New StreamWriter(exsaveloc + "\FoldersDeleted.txt", False)
                    Try
                        For Each fl As XmlElement In exportmanifest.GetElementsByTagName("folder")
                            ' For DomainName "Dom" and Path "\A\B\" this gives "Dom\A\B", the
                            ' trailing backslash being dropped before Move.
                            Dim manifestpath As String = fl.GetAttribute("DomainName") + fl.GetAttribute("Path")
                            If manifestpath.EndsWith("\") Then manifestpath = manifestpath.Remove(manifestpath.Length - 1, 1)

                            Dim mvflddel As XmlElement = deletesrv.Move(irauth, manifestpath, deleteholder)
                            ' Written after the Move call whatever its result.
                            wffds.WriteLine(manifestpath)

                        Next
                    Finally
                        wffds.Close()
                    End Try
                End If

                Dim itscf As Integer = exportmanifest.GetElementsByTagName("document").Count
                If itscf > 0 And exfilesdel Then
                    Dim wffds As New StreamWriter(exsaveloc + "\FilesDeleted.txt", False)
                    Try
                        For Each fl As XmlElement In exportmanifest.GetElementsByTagName("document")

                            Dim manifestpath As String = fl.GetAttribute("Path")
                            Dim manifestname As String = fl.GetAttribute("Name")
                            ' Path "\A\B\f.txt" with Name "f.txt" and DomainName "Dom" gives
                            ' "A\B\", so odpt is "Dom\A\B\" and the target is the holder plus
                            ' "A\B\", mirroring the source folders inside the holder.
                            manifestpath = manifestpath.Remove(manifestpath.Length - manifestname.Length, manifestname.Length)
                            If manifestpath.StartsWith("\") Then manifestpath = manifestpath.Remove(0, 1)
                            Dim odpt As String = fl.GetAttribute("DomainName") + "\" + manifestpath
                            manifestpath = deleteholder & manifestpath
                            Dim createpath As XmlElement = deletesrv.CreateFolder(irauth, manifestpath)

                            Dim movedocumentpath As String = odpt + manifestname
                            Dim mvflddel As XmlElement = deletesrv.Move(irauth, movedocumentpath, manifestpath)
                            ' A failed move is tried once more with every ".eml" in the path
                            ' changed to ".email"; the second result is not checked.
                            If mvflddel.GetAttribute("success").ToLower = "false" Then
                                Dim movedocumentemailpath As String = movedocumentpath
                                movedocumentemailpath = movedocumentemailpath.Replace(".eml", ".email")
                                mvflddel = deletesrv.Move(irauth, movedocumentemailpath, manifestpath)
                            End If
                            wffds.WriteLine(movedocumentpath)


                        Next
                    Finally
                        wffds.Close()
                    End Try
                End If

                deletesrv.DeleteDomain(irauth, "infoExport_Delete")

            Else
                curitemexport = deleteholder
                curmessage = "ERROR(DEL): " + createdllf.GetAttribute("error")

                ' No state is passed, so the handler shows the curitemexport/curmessage pair set
                ' just above.
                exportwork.ReportProgress(plfoldercount)
                Thread.Sleep(100)
            End If
        Catch ex As Exception
            curmessage = "ERROR(DEL): " + ex.Message
            exportwork.ReportProgress(plfoldercount, curmessage)
            Thread.Sleep(100)
        End Try
        ' The separator is reported on every path, including after an exception.
        curmessage = "----------------------------------------------------------------------"
        exportwork.ReportProgress(plfoldercount)
    End Sub
    ''' <summary>
    ''' Saves a property set definition's inner XML as CP_Defenitions\&lt;pn&gt;.defenition under
    ''' the export folder, overwriting any earlier copy. CreateDirectory does nothing if the folder
    ''' exists. A reply without success="true" saves nothing and reports nothing; only exceptions
    ''' are reported.
    ''' </summary>
    Private Sub loadandsavecp(ByVal pn As String)
        Dim getcpdef As New pririvik.Srv
        getcpdef.Url = ircurrenturl
        Try
            Dim propsetdef As XmlElement = getcpdef.GetPropertySetDefinition(irauth, pn)
            If propsetdef.GetAttribute("success") = "true" Then
                Dim svepath As String = exsaveloc + "\CP_Defenitions\"
                My.Computer.FileSystem.CreateDirectory(svepath)

                svepath += pn + ".defenition"
                Dim defsvew As New StreamWriter(svepath, False)
                defsvew.WriteLine(propsetdef.InnerXml)
                defsvew.Close()

            End If
            propsetdef = Nothing
        Catch ex As Exception
            curmessage = "ERROR(CP): " + ex.Message
            exportwork.ReportProgress(plfoldercount, curmessage)
            Thread.Sleep(100)
        End Try

    End Sub

    ''' <summary>
    ''' With no selection the domain list is rebuilt; otherwise the node's children are cleared and
    ''' its tag reset to page 1, so irnavdoaa reloads it from the first page even if it was marked
    ''' END.
    ''' </summary>
    Private Sub refreshbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refreshbut.Click

        Dim slctnode As TreeNode = iirnav.SelectedNode
        If slctnode Is Nothing Then
            iiloaddomains()
        Else
            slctnode.Nodes.Clear()
            Dim splits As String() = CStr(slctnode.Tag).Split("%")
            slctnode.Tag = splits(0) & "%" & "1"
            irnavdoaa()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the root of the tree from GetDomains, tagging each domain "name%1" so that
    ''' selecting it loads its first page. An unsuccessful reply leaves the tree empty.
    ''' </summary>
    Private Sub iiloaddomains()

        iirnav.Nodes.Clear()
        Dim getdos As New pririvik.Srv
        getdos.Url = ircurrenturl

        Dim irrtres As XmlElement = getdos.GetDomains(irauth)
        If irrtres.GetAttribute("success") = "true" Then

            For Each itmiirnav As XmlElement In irrtres.GetElementsByTagName("domain")
                Dim dname As String = itmiirnav.GetAttribute("DomainName")
                Dim dnode As TreeNode = iirnav.Nodes.Add(dname)
                dnode.Tag = dname & "%" & "1"
            Next
        Else

        End If

        irrtres = Nothing
        getdos = Nothing

        iifoldoptions.Visible = False
        iiimportpathop.Visible = False

        iicreatecustom.Visible = False
        iimportoptions.Visible = True

        imainp.Visible = True
    End Sub
    Private Sub iirnav_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles iirnav.AfterSelect
        irnavdoaa()
    End Sub
    ''' <summary>
    ''' Reacts to a selection using the node's tag. A "more..." node (tag "PARENT") moves the
    ''' selection to its parent, which re-enters here through AfterSelect and loads the next page
    ''' stored in the parent's tag.
    ''' </summary>
    Private Sub irnavdoaa()
        iicurrentpath = iirnav.SelectedNode.Tag
        Dim ikno As TreeNode = iirnav.SelectedNode

        If iicurrentpath = "PARENT" Then
            iirnav.SelectedNode = iirnav.SelectedNode.Parent
            iirnav.SelectedNode.Nodes.Remove(ikno)
        Else

            If ikno.Parent Is Nothing Then
                iiselectedpath.Text = ikno.Text
                iiselectedpath.Tag = ikno.Tag
            Else

                iiselectedpath.Text = "...\" & ikno.Text
                iiselectedpath.Tag = ikno.Tag

            End If


            ' Long labels are cut to 50 characters plus "...".
            If iiselectedpath.Text.Length > 50 Then
                iiselectedpath.Text = iiselectedpath.Text.Substring(0, 50) & "..."
            End If

            ' The old "more..." node is removed before the next page loads, so a new one can go
            ' after the added children; Exit For is needed because the collection changed during
            ' the For Each.
            For Each itmm As TreeNode In ikno.Nodes
                If itmm.Tag = "PARENT" Then
                    ikno.Nodes.Remove(itmm)
                    Exit For
                End If
            Next

            ' A tag such as "Dom/A%2" splits into path "Dom/A" and page "2"; "END" means every
            ' page is already loaded, so the node is only expanded.
            Dim ipiss As String() = iicurrentpath.Split("%")
            iicurrentpath = ipiss(0)

            Dim istuow As String = ipiss(1)
            If istuow = "END" Then
                ikno.Expand()
            Else


                iicurrentpage = ipiss(1)

                ' Input stays disabled and the loading panel shown until
                ' iifoldanddocs_RunWorkerCompleted re-enables them.
                importpan.Enabled = False
                menustrip.Enabled = False

                preload.Visible = True
                preload.BringToFront()

                iifoldanddocs.RunWorkerAsync()
            End If

            iiselectedpath.Checked = True
            iiselectedpath.Visible = True


            iiimportpathop.Visible = True
            iimportoptions.Visible = True

        End If
    End Sub
    Private Sub iifoldanddocs_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles iifoldanddocs.DoWork
        iigetfoldanddocs()
    End Sub
    ''' <summary>
    ''' Runs on the worker thread and builds results in the detached iifanddre TreeView instead of
    ''' iirnav, leaving the completion handler to copy them into the visible tree on the UI thread.
    ''' An unsuccessful reply or an exception leaves iifanddre empty; exceptions show
    ''' showfoldererror through Invoke.
    ''' </summary>
    Private Sub iigetfoldanddocs()
        iifanddre = New TreeView

        Try

            Dim irfodocss As New pririvik.Srv
            irfodocss.Url = ircurrenturl
            Dim irtress As XmlElement = irfodocss.GetFoldersByPage(irauth, iicurrentpath, "", iicurrentpage)
            If irtress.GetAttribute("success") = "true" Then
                ' The total child count, compared by the completion handler with the loaded
                ' children to decide whether a "more..." node is needed.
                iiitemcount = CInt(irtress.GetAttribute("itemcount"))

                For Each foldio99 As XmlElement In irtress.GetElementsByTagName("f")
                    Dim foldernameio99 As String = foldio99.GetAttribute("n")
                    Dim foldnode As TreeNode = iifanddre.Nodes.Add(foldernameio99)
                    ' Child tags join the parent path and name with "/" and start at page 1, e.g.
                    ' "Dom/A" and "B" give "Dom/A/B%1".
                    foldnode.Tag = iicurrentpath & "/" & foldernameio99 & "%" & "1"
                Next
            Else

            End If
            irtress = Nothing
        Catch ex As Exception
            Me.Invoke(New MethodInvoker(AddressOf showfoldererror))
        Finally

        End Try
    End Sub
    Private Sub iifoldanddocs_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles iifoldanddocs.RunWorkerCompleted
        ' When the page is empty the selected node's tag is left as it was, so selecting it again
        ' asks for the same page.
        If 0 < iifanddre.Nodes.Count Then

            Dim iinodeupt As TreeNode = iirnav.SelectedNode
            For Each tiwworo As TreeNode In iifanddre.Nodes
                Dim ipoppo As TreeNode = iinodeupt.Nodes.Add(tiwworo.Text)
                ipoppo.Tag = tiwworo.Tag
                ipoppo.ImageIndex = 0
                ipoppo.SelectedImageIndex = 1
            Next

            ' The count is taken before "more..." is added and after the old one was removed, so
            ' it counts folders only. If 120 items exist and the first page brought 50, 120 > 50,
            ' so the page becomes 2 and the tag "path%2"; once all 120 are loaded the tag becomes
            ' "path%END".
            If iiitemcount > iinodeupt.Nodes.Count Then
                iicurrentpage += 1
                Dim morefo As TreeNode = iinodeupt.Nodes.Add("more...")
                morefo.Tag = "PARENT"
                morefo.ImageIndex = 9
                morefo.SelectedImageIndex = 9
                iinodeupt.Tag = iicurrentpath + "%" + iicurrentpage.ToString
            Else
                iinodeupt.Tag = iicurrentpath + "%" + "END"

            End If

            iinodeupt.Expand()

        End If


        importpan.Enabled = True
        menustrip.Enabled = True
        preload.Visible = False
        preload.SendToBack()
        iirnav.Focus()
    End Sub
    Private Sub iioriginalpath_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iioriginalpath.CheckedChanged
        If iioriginalpath.Checked Then


            ' Keeping original paths forces folder import on and locks the box until the option is
            ' cleared.
            iifolders.Checked = True
            iifolders.Enabled = False
        Else

            iifolders.Enabled = True
        End If

    End Sub

    Private Sub iiinfoexportdata_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iiinfoexportdata.TextChanged
        If iiinfoexportdata.Text = "" Then
            iifoldoptions.Visible = False
        Else
            iifoldoptions.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Picks a data file and checks it by its name. For infoExportData.xml, which is compared
    ''' case-sensitively, the file must hold at least one folder or document and is saved back in
    ''' place after document paths are adjusted. For users.xml, in any case, only user import is
    ''' enabled.
    ''' </summary>
    Private Sub iiloadfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iiloadfile.Click

        iiimportdo.Enabled = False
        importuser1.Enabled = False

        If iiopenfiles.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' This local hides the navigation field of the same name, so loading a file leaves the
            ' browsed path alone.
            Dim iicurrentpath As String = iiopenfiles.FileName
            Dim ifnameiiks As String = My.Computer.FileSystem.GetName(iicurrentpath)

            If ifnameiiks = "infoExportData.xml" Then
                Dim xxpfolderss As New XmlDocument
                Try

                    xxpfolderss.Load(iicurrentpath)

                    Dim itscx As Integer = 0
                    itscx = xxpfolderss.GetElementsByTagName("folder").Count
                    itscx += xxpfolderss.GetElementsByTagName("document").Count
                    If itscx > 0 Then

                        For Each fl As XmlElement In xxpfolderss.GetElementsByTagName("document")

                            Dim manifestpath As String = fl.GetAttribute("Path")
                            Dim manifestname As String = fl.GetAttribute("Name")

                            Dim odpt As String = Path.GetDirectoryName(manifestpath)


                            ' A document path ending in its own name plus "\" loses that
                            ' backslash, e.g. "\A\f.txt\" with Name "f.txt" becomes "\A\f.txt".
                            If manifestpath.EndsWith(manifestname & "\") Then
                                odpt = manifestpath.Remove(manifestpath.Length - 1, 1)
                                fl.SetAttribute("Path", odpt)
                            End If

                        Next
                        ' Saving before the UI is updated means later import steps reading this
                        ' file see the adjusted paths.
                        xxpfolderss.Save(iicurrentpath)

                        xxpfolderss = Nothing

                        iiinfoexportdata.Text = iicurrentpath
                        iioriginalpath.Checked = True
                        iiimportpathop.Visible = True
                        iifoldoptions.Visible = True
                        iiimportdo.Enabled = True
                    Else
                        MsgBox("Data file does not contain valid data")
                    End If

                Catch ex As Exception
                    MsgBox("Invalid infoExport Data File")

                End Try

            Else


                If ifnameiiks.ToLower = "users.xml" Then

                    iiinfoexportdata.Text = iicurrentpath
                    importuser1.Enabled = True
                    iifoldoptions.Visible = False
                Else
                    MsgBox("Invalid infoExport Data File")
                End If
            End If

        End If
    End Sub

    Private Sub iifolders_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iifolders.CheckedChanged
        iifoldersdesc.Visible = iifolders.Checked
    End Sub

    Private Sub iifiles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iifiles.CheckedChanged
        ' File sub-options are shown only while file import is checked.
        iifilescp.Visible = iifiles.Checked
        iifilescc.Visible = iifiles.Checked
        iifilesdesc.Visible = iifiles.Checked
        iiversions.Visible = iifiles.Checked
    End Sub

    Private Sub iiimportpathop_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles iiimportpathop.VisibleChanged
        ' The custom path option is shown and hidden together with the import path options.
        iicreatecustom.Visible = iiimportpathop.Visible

    End Sub

    Private Sub iiproclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iiproclose.Click
        iiimportprogress.Visible = False
    End Sub

End Class

' Exports folders and documents from a remote document service (pririvik.Srv) into a local folder
' tree and builds the XML manifest exportmanifest that describes them. Two routes feed documents
' in: exportnextPages handles one page of a server search, and exportfolderfiles pages through the
' documents of a single folder. Both then follow the same steps for each document: take the local
' name from its DocumentID, add a "document" element to the manifest, call downloadfile, save
' metadata and comments if those options are on, and call downloadversions. Form fields carry
' shared state. curmessage and curitemexport hold status, which is reported through
' exportwork.ReportProgress. createlocalfolders sets currentsavefolder and the download code reads
' it. foldershandled, folderlistexport and psetlist record what has already been written. Before
' any document file, version file or subfolder is created, isunderfolder checks that it stays
' under exsaveloc's Files or Versions folder.
Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports System.Web
Imports System.Xml
Imports infoExport.infomicrosoft
Imports infoExport.infomicrosoftcs
Imports VB = Microsoft.VisualBasic

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns one page of a server search into exported items. In mode "0" it first exports the
    ''' starting folder named in exwhat. It then writes the page's folder results to the manifest
    ''' and to local disk, and exports each document result. exlastpage is set from the page, and
    ''' errors are left in curmessage instead of being thrown.
    ''' </summary>
    Private Sub exportnextPages()

        Dim getheaders As Boolean = True
        ' The getheaders flag sent with the page request is False only when neither folder
        ' properties (exfolderscp) nor file properties (exfilescp) are being exported.
        If Not exfolderscp And Not exfilescp Then getheaders = False
        Dim xrouter As pririvik.Srv
        ' The first node of the exwhat tree selects the mode. Text "0" means its Tag holds one
        ' starting folder path, exported before the page. Text "1" means folder results are kept
        ' only when their path matches the Tag of some node in the tree.
        Dim firstnode As TreeNode = exwhat.Nodes.Item(0)

        Dim folderpath As String
        Try
            xrouter = New pririvik.Srv
            xrouter.Url = ircurrenturl
            If firstnode.Text = "0" Then
                folderpath = firstnode.Tag
                curitemexport = folderpath
                Dim xxeldrtre As XmlElement = Nothing
                ' A starting path that contains a separator is looked up on the server and written
                ' to the manifest, but only when exfolderscp is set. A path without a separator
                ' only gets a local folder and its documents.
                If folderpath.Contains("\") Or folderpath.Contains("/") Then
                    xxeldrtre = xrouter.GetFolder(irauth, firstnode.Tag, False, True, False, False)
                    If exfolderscp Then
                        ' GetFolder returns a wrapper whose first child is the folder record that
                        ' the lines below read.
                        Dim xxeldrt As XmlElement = xxeldrtre.FirstChild
                        Dim getname As String = xxeldrt.GetAttribute("Name")
                        Dim getpath As String = xxeldrt.GetAttribute("Path")
                        ' Adding the path to foldershandled here stops the document loop below
                        ' from fetching and writing this folder a second time.
                        If Not foldershandled.Items.Contains(getpath) Then foldershandled.Items.Add(getpath)
                        ' Server paths start with a backslash, so element 1 of the split is the
                        ' domain. Example: "\Dom\Sub" gives xdom "Dom", and removing "\Dom"
                        ' (length 3 + 1) leaves xpath "\Sub" for the manifest.
                        Dim xdom As String = getpath.Split("\")(1)
                        Dim xpath As String = getpath.Remove(0, xdom.Length + 1)
                        Dim getdesc As String = xxeldrt.GetAttribute("Description")
                        Dim xy = exportmanifest.CreateElement("folder")
                        xy.SetAttribute("Name", getname)
                        xy.SetAttribute("DomainName", xdom)
                        xy.SetAttribute("Path", replaceslashes(xpath))
                        xy.SetAttribute("Description", getdesc)
                        xy.SetAttribute("FolderID", xxeldrt.GetAttribute("FolderID"))
                        'folder path
                        createlocalfolders(getpath)
                        If exfolderscp Then
                            ' Each property set name is recorded once in psetlist. Every row of
                            ' the set is passed to savefoldermeta together with the folder's local
                            ' path under exsaveloc.
                            For Each psets As XmlElement In xxeldrt.GetElementsByTagName("propertyset")
                                Dim gett = psets.GetAttribute("Name")
                                If Not psetlist.Items.Contains(gett) Then psetlist.Items.Add(gett)
                                For Each rows1 As XmlElement In psets.GetElementsByTagName("propertyrow")
                                    savefoldermeta(rows1, exsaveloc & getpath, gett)
                                Next
                            Next
                            ' The manifest element gets a copy of the server's Propertysets block.
                            ' If the record has none, Item(0) is Nothing, the access throws, and
                            ' the rest of this page ends in the outer Catch.
                            xy.InnerXml = xxeldrt.GetElementsByTagName("Propertysets").Item(0).OuterXml
                        End If
                        exportmanifest.DocumentElement.AppendChild(xy)
                        ' Documents directly in the starting folder are paged through here, before
                        ' the search page's own results are handled.
                        exportfolderfiles(firstnode.Tag)
                    End If
                Else
                    createlocalfolders(firstnode.Tag)
                    exportfolderfiles(firstnode.Tag)
                End If

            End If


            ' Fetches the next page of a search that was started elsewhere; exfilesversion is
            ' passed along with the header flag.
            Dim searchpage As XmlElement = xrouter.GetNextSearchPage(irauth, False, getheaders, False, False, exfilesversion)
            If searchpage.GetAttribute("success") = "true" Then
                ' LastPage is upper-cased so that it has the same form as the "TRUE" stored by the
                ' failure branch.
                exlastpage = searchpage.GetAttribute("LastPage").ToUpper
                For Each folderresult As XmlElement In searchpage.GetElementsByTagName("folder")
                    Dim getname As String = folderresult.GetAttribute("Name")
                    ' Folder names ending in ".email" get ".eml" added. For example, "Inbox.email"
                    ' becomes "Inbox.email.eml".
                    If getname.EndsWith(".email") Then getname = getname & ".eml"
                    Dim getpath As String = folderresult.GetAttribute("Path")
                    Dim xdom As String = getpath.Split("\")(1)
                    Dim xpath As String = getpath.Remove(0, xdom.Length + 1)
                    Dim getdesc As String = folderresult.GetAttribute("Description")
                    'basic folder
                    Dim checkfolder As Boolean = True
                    ' In mode "1" a folder is kept only if its path equals, ignoring case, the Tag
                    ' of any node in exwhat. In every other mode all folders pass this check.
                    If firstnode.Text = "1" Then
                        checkfolder = False
                        For Each nod1 As TreeNode In exwhat.Nodes
                            Dim cp2check = CType(nod1.Tag, String)
                            cp2check = cp2check.ToLower
                            Dim cp1check = getpath.ToLower
                            If cp2check = cp1check Then
                                checkfolder = True
                                Exit For
                            End If
                        Next
                    End If

                    ' Each folder is written once. It is skipped if it is already in
                    ' foldershandled (added by the starting-folder or document branches) or in
                    ' folderlistexport (added by this loop).
                    If checkfolder And Not foldershandled.Items.Contains(getpath) And Not folderlistexport.Contains(getpath) Then
                        Dim xy = exportmanifest.CreateElement("folder")
                        xy.SetAttribute("Name", getname)
                        xy.SetAttribute("DomainName", xdom)
                        xy.SetAttribute("Path", replaceslashes(xpath))
                        xy.SetAttribute("Description", getdesc)
                        xy.SetAttribute("FolderID", folderresult.GetAttribute("FolderID"))
                        If exfolderscp Then
                            For Each psets As XmlElement In folderresult.GetElementsByTagName("propertyset")
                                Dim gett = psets.GetAttribute("Name")
                                If Not psetlist.Items.Contains(gett) Then psetlist.Items.Add(gett)
                                For Each rows1 As XmlElement In psets.GetElementsByTagName("propertyrow")
                                    savefoldermeta(rows1, exsaveloc & getpath, gett)
                                Next
                            Next
                            xy.InnerXml = folderresult.GetElementsByTagName("Propertysets").Item(0).OuterXml
                        End If
                        exportmanifest.DocumentElement.AppendChild(xy)
                        'folder path
                        createlocalfolders(getpath)
                        ' folderlistexport is what marks this folder as done for later pages;
                        ' foldershandled is not updated in this loop.
                        If Not folderlistexport.Contains(getpath) Then
                            folderlistexport.Add(getpath)
                        End If
                    End If
                Next
                For Each h As XmlElement In searchpage.GetElementsByTagName("document")
                    ' When exfiles is off, documents are skipped entirely, while the folders above
                    ' are still exported.
                    If Not exfiles Then Exit For
                    Dim ffname As String = h.GetAttribute("Name")
                    Dim ssname As String = ffname
                    ' Each pass turns pairs of spaces into one, so a run of n spaces becomes
                    ' ceil(n/2). Five passes reduce any run of up to 32 spaces to a single space;
                    ' for example, four spaces become two, then one. The collapsed name is what
                    ' goes into the manifest.
                    ssname = ssname.Replace("  ", " ")
                    ssname = ssname.Replace("  ", " ")
                    ssname = ssname.Replace("  ", " ")
                    ssname = ssname.Replace("  ", " ")
                    ssname = ssname.Replace("  ", " ")
                    Dim ffname1 = ssname
                    ' The local file name comes from DocumentID plus the original extension, not
                    ' from the display name. Example: ID "42" with "Mail.email" gives "42.email",
                    ' which the next step turns into "42.eml".
                    ssname = h.GetAttribute("DocumentID") & Path.GetExtension(ffname)
                    If ffname.EndsWith(".email") Then
                        ssname = ssname.Replace(".email", ".eml")
                    End If
                    Dim tpath = h.GetAttribute("Path")
                    ' Files are mirrored under exsaveloc\Files only when both createlocalpath and
                    ' exfolders1 are set; in that case createlocalfolders replaces
                    ' currentsavefolder with the folder it creates. Otherwise every document goes
                    ' flat into Files\.
                    currentsavefolder = exsaveloc & "\Files" & tpath
                    If Not createlocalpath Then
                        currentsavefolder = exsaveloc & "\Files\"
                    Else
                        If exfolders1 Then
                            createlocalfolders(h.GetAttribute("Path"))
                        Else
                            currentsavefolder = exsaveloc & "\Files\"
                        End If
                    End If
                    ' The trailing backslash is needed because the file name ssname is appended
                    ' straight onto this folder.
                    If Not currentsavefolder.EndsWith("\") Then currentsavefolder = currentsavefolder & "\"
                    currentsavefolder = removedoublespaces(currentsavefolder)
                    curitemexport = ffname
                    ' foldershandled holds folders already written. A document's parent folder is
                    ' fetched and added to the manifest at most once, the first time one of its
                    ' documents is seen.
                    If Not foldershandled.Items.Contains(tpath) Then
                        foldershandled.Items.Add(tpath)
                        If exfolderscp Then
                            ' The folder record is fetched only so its properties can be exported;
                            ' without exfolderscp the path is just marked as handled.
                            Dim xxeldrtre As XmlElement = xrouter.GetFolder(irauth, tpath, False, True, False, False)

                            Dim xxeldrt As XmlElement = xxeldrtre.FirstChild
                            Dim getname As String = xxeldrt.GetAttribute("Name")
                            Dim getpath As String = xxeldrt.GetAttribute("Path")
                            Dim xdom As String = getpath.Split("\")(1)
                            Dim xpath As String = getpath.Remove(0, xdom.Length + 1)
                            Dim getdesc As String = xxeldrt.GetAttribute("Description")
                            Dim xx = exportmanifest.CreateElement("folder")
                            xx.SetAttribute("Name", getname)
                            xx.SetAttribute("DomainName", xdom)
                            xx.SetAttribute("Path", replaceslashes(xpath))
                            xx.SetAttribute("Description", getdesc)
                            xx.SetAttribute("FolderID", xxeldrt.GetAttribute("FolderID"))
                            xx.InnerXml = xxeldrt.GetElementsByTagName("Propertysets").Item(0).OuterXml
                            exportmanifest.DocumentElement.AppendChild(xx)
                            For Each psets As XmlElement In xxeldrt.GetElementsByTagName("propertyset")
                                Dim gett = psets.GetAttribute("Name")
                                If Not psetlist.Items.Contains(gett) Then psetlist.Items.Add(gett)
                                For Each rows1 As XmlElement In psets.GetElementsByTagName("propertyrow")
                                    savefoldermeta(rows1, exsaveloc & getpath, gett)
                                Next
                            Next
                        End If
                    End If
                    ' A Size above Integer.MaxValue (2,147,483,647) is passed on as
                    ' Integer.MaxValue.
                    Dim xsize As Integer = CInt(Math.Min(CLng(h.GetAttribute("Size")), Integer.MaxValue))
                    ' The domain and remainder are split as for folders. The manifest Path is the
                    ' remainder plus the collapsed name, so "\Dom\Sub" with "A B.pdf" gives
                    ' "\Sub\A B.pdf".
                    Dim x1 As String = tpath.Split("\")(1)
                    Dim fpath1 As String = tpath.Remove(0, x1.Length + 1)
                    Dim xy = exportmanifest.CreateElement("document")
                    xy.SetAttribute("Name", ffname1)
                    xy.SetAttribute("Path", replaceslashes(fpath1 & "\" & ffname1))
                    xy.SetAttribute("DomainName", x1)
                    xy.SetAttribute("Description", h.GetAttribute("Description"))
                    xy.SetAttribute("FileID", h.GetAttribute("DocumentID"))
                    ' From here on, tpath is the document's full server path, used for the
                    ' download, metadata and comments. The folder check above used the folder
                    ' path.
                    If Not tpath.EndsWith("\") Then tpath = tpath & "\"
                    tpath = tpath & ffname
                    ' With exfilescp set, the document's Propertysets are copied into the manifest
                    ' element. Each property row is then saved against the local file path, except
                    ' rows of the SYSTBL_EMAIL set.
                    If exfilescp Then

                        xy.InnerXml = h.GetElementsByTagName("Propertysets").Item(0).OuterXml
                        exportmanifest.DocumentElement.AppendChild(xy)
                        downloadfile(tpath, currentsavefolder & ssname, ffname, xy, xsize)
                        For Each psets As XmlElement In h.GetElementsByTagName("propertyset")
                            If psets.GetAttribute("Name") <> "SYSTBL_EMAIL" Then
                                Dim gett = psets.GetAttribute("Name")
                                If Not psetlist.Items.Contains(gett) Then psetlist.Items.Add(gett)
                                For Each rows1 As XmlElement In psets.GetElementsByTagName("propertyrow")
                                    savefilemetadata(rows1, currentsavefolder & ssname, gett, tpath, h.GetAttribute("DocumentID"))
                                Next
                            End If
                        Next

                        ' Comments are exported only when exfilescc is set, and only after the
                        ' download and metadata steps.
                        If exfilescc Then
                            savefilecomments(currentsavefolder & ssname, tpath, xy)
                        End If
                    Else
                        exportmanifest.DocumentElement.AppendChild(xy)
                        downloadfile(tpath, currentsavefolder & ssname, ffname, xy, xsize)
                        If exfilescc Then
                            savefilecomments(currentsavefolder & ssname, tpath, xy)
                        End If

                    End If
                    'download file version
                    downloadversions(h)
                Next

            Else
                ' A failed page sets the message and ends the paging.
                curmessage = "ERROR(SR):" & searchpage.GetAttribute("error")
                exlastpage = "TRUE"
            End If
            searchpage = Nothing
        Catch ex As Exception
            ' Any exception, such as a missing attribute or a path without a domain segment, ends
            ' the rest of this page. exlastpage keeps its previous value.
            curmessage = "ERROR(SR2):" & ex.Message
        Finally
            xrouter = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns the distinct DocumentIDs of documents whose property cpfield, in property set
    ''' cpname, equals cpvalue, optionally limited to folderpath1. It builds a search element with
    ''' ITEM children, starts the search, then reads every result page until LastPage is TRUE. On a
    ''' failure it sets curmessage and returns the IDs gathered so far, which may be none.
    ''' </summary>
    Private Function getfileids(cpname As String, cpfield As String, cpvalue As String, folderpath1 As String) As Generic.List(Of String)
        Dim fileids As New Generic.List(Of String)

        Dim xdoccc As XmlDocument = New XmlDocument
        xdoccc.LoadXml("<search/>")

        Dim xaatt As XmlElement
        xaatt = xdoccc.CreateElement("ITEM")
        xaatt.SetAttribute("NAME", "SEARCHSCOPE")
        xaatt.SetAttribute("VALUE", "ALL")
        xdoccc.DocumentElement.AppendChild(xaatt)

        xaatt = xdoccc.CreateElement("ITEM")
        xaatt.SetAttribute("NAME", "SEARCHFOR")
        xaatt.SetAttribute("VALUE", "DOCUMENTSONLY")
        xdoccc.DocumentElement.AppendChild(xaatt)
        If folderpath1 <> "" Then
            xaatt = xdoccc.CreateElement("ITEM")
            xaatt.SetAttribute("NAME", "FOLDER")
            xaatt.SetAttribute("VALUE", folderpath1)
            xdoccc.DocumentElement.AppendChild(xaatt)
        End If
        ' The ATTR child is built as raw text and set through InnerXml, so the field and value are
        ' escaped by hand. For example, a value A&B<C becomes A&amp;B&lt;C. The SetAttribute calls
        ' do their own escaping.
        Dim attval As String = "<ATTR NAME=" & Chr(34) & System.Security.SecurityElement.Escape(cpfield) & Chr(34) &
                                            " OPERATOR=" & Chr(34) & "EQ" & Chr(34) &
                                            " VALUE=" & Chr(34) & System.Security.SecurityElement.Escape(cpvalue) & Chr(34) & "/>"
        xaatt = xdoccc.CreateElement("ITEM")
        xaatt.SetAttribute("NAME", "PROPERTYSETNAME")
        xaatt.SetAttribute("VALUE", cpname)
        xaatt.InnerXml = attval
        xdoccc.DocumentElement.AppendChild(xaatt)

        Dim xrouter As New pririvik.Srv
        xrouter.Url = ircurrenturl
        ' The Search reply is checked only for success. Documents are collected from the
        ' GetNextSearchPage calls that follow, starting with the first page.
        Dim result As XmlElement = xrouter.Search(irauth, xdoccc.OuterXml, "DOCUMENTNAME", True)
        If result.GetAttribute("success") = "true" Then
            Dim islastpage_ = "false"
            ' islastpage_ starts as "false", so the loop runs at least once. It ends when the
            ' upper-cased LastPage is "TRUE" or when a page fails.
            Do While islastpage_ <> "TRUE"
                result = xrouter.GetNextSearchPage(irauth, False, False, False, False, False)
                If result.GetAttribute("success") = "true" Then
                    islastpage_ = result.GetAttribute("LastPage").ToUpper
                    For Each h As XmlElement In result.GetElementsByTagName("document")
                        ' The Contains check keeps each ID only once, even if it shows up on more
                        ' than one page.
                        If Not fileids.Contains(h.GetAttribute("DocumentID")) Then fileids.Add(h.GetAttribute("DocumentID"))
                    Next
                Else
                    curmessage = "ERROR(SR):" & result.GetAttribute("error")
                    Exit Do
                End If
            Loop
        Else
            curmessage = "ERROR(0): Unable to retrieve content. (IR)" & Environment.NewLine & "Error: " & result.GetAttribute("error")
        End If
        result = Nothing

        Return fileids
    End Function

    ''' <summary>
    ''' Creates the local mirror of a server folder under exsaveloc\Files and points
    ''' currentsavefolder at it. A missing leading backslash is added, so "Dom\Sub" and "\Dom\Sub"
    ''' give the same folder. If the resolved path leaves Files, for example through "..", it
    ''' reports ERROR(F4) and returns with currentsavefolder unchanged.
    ''' </summary>
    Private Sub createlocalfolders(foldnname As String)
        Dim fpath As String = exsaveloc & "\Files"
        My.Computer.FileSystem.CreateDirectory(fpath)
        curitemexport = foldnname
        Dim z1 As String = foldnname
        If Not z1.StartsWith("\") Then z1 = "\" & z1
        z1 = fpath & z1
        z1 = removedoublespaces(z1)
        If Not isunderfolder(fpath, z1) Then
            curmessage = "ERROR(F4): Local folder is outside the export folder"
            exportwork.ReportProgress(plfoldercount)
            Return
        End If
        My.Computer.FileSystem.CreateDirectory(z1)
        currentsavefolder = z1 & "\"
    End Sub
    ''' <summary>
    ''' Exports every document directly in one server folder by requesting numbered pages until the
    ''' count of documents seen reaches the server's itemcount. Each document is fetched again with
    ''' GetDocument to get its full record. It then goes through the same manifest, download,
    ''' metadata, comment and version steps as in exportnextPages. Any exception stops the folder
    ''' with ERROR(FP).
    ''' </summary>
    Private Sub exportfolderfiles(pririvikpath As String)
        If Not exfiles Then Return
        If Not pririvikpath.StartsWith("\") Then pririvikpath = "\" & pririvikpath
        Dim filecounter = 0
        ' -1 can never equal the counter at the start, so the first page is always requested.
        ' Example: an itemcount of 120 served in pages of 50 gives counts of 50, 100 and 120, and
        ' the loop stops after page 3.
        Dim totalitemcount As Integer = -1
        Dim documentspage As Integer = 1
        Dim irrouter As New pririvik.Srv
        irrouter.Url = ircurrenturl
        Try
            Do Until filecounter = totalitemcount
                Dim xele As XmlElement = irrouter.GetDocumentsByPage(irauth, pririvikpath, "", documentspage)
                documentspage += 1
                ' A failed page ends this folder without a message; documents already exported
                ' stay in the manifest.
                If xele.GetAttribute("success") = "true" Then
                    ' itemcount is converted to Integer implicitly, so a non-numeric value throws
                    ' into the Catch.
                    totalitemcount = xele.GetAttribute("itemcount")

                    For Each h As XmlElement In xele.GetElementsByTagName("d")
                        filecounter += 1
                        Dim fname As String = h.GetAttribute("n")
                        Dim sname As String = fname
                        sname = sname.Replace("  ", " ")
                        sname = sname.Replace("  ", " ")
                        sname = sname.Replace("  ", " ")
                        sname = sname.Replace("  ", " ")
                        sname = sname.Replace("  ", " ")
                        Dim fname1 = sname
                        sname = h.GetAttribute("id") & Path.GetExtension(fname)
                        If fname.EndsWith(".email") Then
                            sname = sname.Replace(".email", ".eml")
                        End If
                        ' The server path is the folder plus the raw name; the collapsed name
                        ' fname1 is used only in the manifest.
                        Dim tpath = pririvikpath & "\" & fname
                        ' The save folder follows the same flags as in exportnextPages, but no
                        ' folder is created here. With both flags set, the target is the mirror of
                        ' pririvikpath, which exportnextPages creates with createlocalfolders
                        ' before calling this method.
                        currentsavefolder = exsaveloc & "\Files" & pririvikpath
                        If Not createlocalpath Then
                            currentsavefolder = exsaveloc & "\Files\"
                        Else
                            If Not exfolders1 Then
                                currentsavefolder = exsaveloc & "\Files\"
                            End If
                        End If
                        currentsavefolder = removedoublespaces(currentsavefolder)
                        Dim ffmsc As XmlElement = irrouter.GetDocument(irauth, tpath, True, False, False, exfilesversion)
                        If ffmsc.GetAttribute("success") = "true" Then
                            Dim ffmsc1 As XmlElement = ffmsc.FirstChild

                            ' The path may use "/" after the domain. Example: "\Dom/Sub" gives
                            ' xdom "Dom" and xpath "/Sub", which replaceslashes later turns into
                            ' "\Sub".
                            Dim xdom As String = pririvikpath.Split("\")(1)
                            xdom = xdom.Split("/")(0)
                            Dim xpath As String = pririvikpath.Remove(0, xdom.Length + 1)
                            ' When the folder is the domain itself, for example "\Dom", the
                            ' remainder is empty and the whole path is used instead.
                            If xpath = "" Then xpath = pririvikpath
                            ' Sizes above Integer.MaxValue are capped the same way as in
                            ' exportnextPages.
                            Dim xsize As Integer = CInt(Math.Min(CLng(ffmsc1.GetAttribute("Size")), Integer.MaxValue))

                            Dim xy = exportmanifest.CreateElement("document")
                            xy.SetAttribute("Name", fname1)
                            xy.SetAttribute("Path", replaceslashes(xpath & "\" & fname1))
                            xy.SetAttribute("DomainName", xdom)
                            xy.SetAttribute("Description", ffmsc1.GetAttribute("Description"))
                            xy.SetAttribute("FileID", ffmsc1.GetAttribute("DocumentID"))
                            If exfilescp Then

                                xy.InnerXml = ffmsc1.GetElementsByTagName("Propertysets").Item(0).OuterXml
                                exportmanifest.DocumentElement.AppendChild(xy)
                                downloadfile(tpath, currentsavefolder & "\" & sname, fname, xy, xsize)
                                For Each psets As XmlElement In ffmsc1.GetElementsByTagName("propertyset")
                                    ' Rows of the SYSTBL_EMAIL set are left out of the metadata
                                    ' files, although the set remains in the Propertysets copied
                                    ' into the manifest.
                                    If psets.GetAttribute("Name") <> "SYSTBL_EMAIL" Then
                                        Dim gett = psets.GetAttribute("Name")
                                        If Not psetlist.Items.Contains(gett) Then psetlist.Items.Add(gett)
                                        For Each rows1 As XmlElement In psets.GetElementsByTagName("propertyrow")
                                            savefilemetadata(rows1, currentsavefolder & "\" & sname, gett, tpath, ffmsc1.GetAttribute("DocumentID"))
                                        Next
                                    End If
                                Next
                                If exfilescc Then
                                    savefilecomments(currentsavefolder & "\" & sname, tpath, xy)
                                End If
                            Else

                                exportmanifest.DocumentElement.AppendChild(xy)
                                downloadfile(tpath, currentsavefolder & "\" & sname, fname, xy, xsize)
                                If exfilescc Then
                                    savefilecomments(currentsavefolder & "\" & sname, tpath, xy)
                                End If
                            End If
                            'download file version
                            downloadversions(ffmsc1)
                        Else
                            ' A failed lookup is reported and the loop moves on. The document has
                            ' already been counted, so paging still ends at itemcount.
                            curmessage = "ERROR(FP02): " & ffmsc.GetAttribute("error")
                            curitemexport = tpath
                            exportwork.ReportProgress(plfoldercount)
                            Thread.Sleep(100)
                        End If
                    Next
                Else
                    Exit Do
                End If
                xele = Nothing
            Loop
        Catch ex As Exception
            Dim xx As String = ""
            curmessage = "ERROR(FP): " & ex.Message
            curitemexport = pririvikpath
            exportwork.ReportProgress(plfoldercount)
            Thread.Sleep(100)
        Finally
            irrouter = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Tells whether localpath resolves to basefolder or to something inside it. Both paths are
    ''' made absolute by GetFullPath, which also resolves ".." segments, and each gets one trailing
    ''' backslash. That way "C:\Exp\Files2\a" is not taken as under "C:\Exp\Files". The comparison
    ''' ignores case.
    ''' </summary>
    Private Function isunderfolder(basefolder As String, localpath As String) As Boolean
        Dim basefull As String = Path.GetFullPath(basefolder).TrimEnd("\"c) & "\"
        Dim targetfull As String = Path.GetFullPath(localpath).TrimEnd("\"c) & "\"
        Return targetfull.Replace("/", "\").StartsWith(basefull.Replace("/", "\"), StringComparison.OrdinalIgnoreCase)
    End Function
    ''' <summary>
    ''' Turns forward slashes into backslashes and collapses runs of spaces. Each of the eight
    ''' passes halves a run, rounding up, so runs of up to 256 spaces end as a single space.
    ''' Example: "a/b   c" becomes "a\b c".
    ''' </summary>
    Private Function replaceslashes(ts1 As String) As String
        ts1 = ts1.Replace("/", "\")
        ts1 = ts1.Replace("/", "\")
        ts1 = ts1.Replace("/", "\")
        ts1 = ts1.Replace("  ", " ")
        ts1 = ts1.Replace("  ", " ")
        ts1 = ts1.Replace("  ", " ")
        ts1 = ts1.Replace("  ", " ")
        ts1 = ts1.Replace("  ", " ")
        ts1 = ts1.Replace("  ", " ")
        ts1 = ts1.Replace("  ", " ")
        ts1 = ts1.Replace("  ", " ")
        Return ts1
    End Function
    ''' <summary>
    ''' For one document record, downloads every listed version whose Number differs from
    ''' PublishedVersionNumber into exsaveloc\Versions\&lt;DocumentID&gt;\. Each file is named after
    ''' the document with the version added; for example, "Report.docx" version "2" becomes
    ''' "Report_2.docx". Numbers are compared as strings, and nothing happens unless exfilesversion
    ''' is set.
    ''' </summary>
    Private Sub downloadversions(xmldoc1 As XmlElement)
        If exfilesversion Then
            Dim flocation As String = exsaveloc & "\Versions\" & xmldoc1.GetAttribute("DocumentID") & "\"
            Dim vnumb As String = xmldoc1.GetAttribute("PublishedVersionNumber")
            Dim fname1 As String = xmldoc1.GetAttribute("Name")
            ' The server path for each version request is rebuilt from the record's Path and Name.
            Dim irpath As String = xmldoc1.GetAttribute("Path") & "\" & fname1
            For Each v1 As XmlElement In xmldoc1.GetElementsByTagName("Version")
                Dim vn1 = v1.GetAttribute("Number")
                If vn1 <> vnumb Then
                    ' Errors while creating the folder are ignored. downloadfileversion checks the
                    ' path again, and a write that then fails ends up in its ERROR(DV2).
                    Try
                        If isunderfolder(exsaveloc & "\Versions", flocation) Then
                            My.Computer.FileSystem.CreateDirectory(flocation)
                        End If
                    Catch ex As Exception

                    End Try
                    Dim zlocfile As String = flocation & Path.GetFileNameWithoutExtension(fname1) & "_" & vn1 & Path.GetExtension(fname1)
                    downloadfileversion(irpath, vn1, zlocfile)
                End If
            Next

        End If

    End Sub
    ''' <summary>
    ''' Writes one version to slocalfile. An existing file there is overwritten, unlike
    ''' downloadfile, which picks a new name.
    ''' </summary>
    Private Sub downloadfileversion(serverpath As String, vnumber As String, slocalfile As String)
        Dim irrouter As New pririvik.Srv
        irrouter.Url = ircurrenturl
        Try
            ' Containment is checked before the service is contacted, so a rejected path triggers
            ' no download.
            If Not isunderfolder(exsaveloc & "\Versions", slocalfile) Then
                curmessage = "ERROR(DV4): Local file is outside the export folder"
                curitemexport = serverpath
                exportwork.ReportProgress(plfoldercount)
                Thread.Sleep(100)
                Return
            End If
            Dim dlfile = irrouter.DownloadDocumentVersion(irauth, serverpath, vnumber)
            ' A reply that is not an array means the download failed. GetDownloadInfo is then
            ' asked for the server's error text, which replaces the generic message when success
            ' is not TRUE.
            If IsArray(dlfile) Then
                Dim wdoc1 As FileStream = New FileStream(slocalfile, FileMode.Create, FileAccess.ReadWrite)
                Dim bwdoc1 As BinaryWriter = New BinaryWriter(wdoc1)
                Try
                    bwdoc1.Write(dlfile)
                Finally
                    bwdoc1.Close()
                    wdoc1.Close()
                End Try
                bwdoc1 = Nothing
                wdoc1 = Nothing
                ' Existence is checked after both streams are closed; a missing file is reported
                ' as ERROR(DV3).
                If My.Computer.FileSystem.FileExists(slocalfile) Then
                Else
                    curmessage = "ERROR(DV3): Local file not found"
                    curitemexport = serverpath
                    exportwork.ReportProgress(plfoldercount)
                    Thread.Sleep(100)
                End If
            Else
                'doc version was not downloaded
                curmessage = "ERROR(DV): Unable to download file version"
                Dim dlinfo = irrouter.GetDownloadInfo(irauth, serverpath)
                ' The reply must carry a success attribute. If it is absent, the access throws and
                ' ERROR(DV2) is reported instead.
                If dlinfo.Attributes("success").Value.ToUpperInvariant <> "TRUE" Then
                    curmessage = "ERROR(DV): " & dlinfo.Attributes("error").Value
                Else
                End If
                curitemexport = serverpath
                exportwork.ReportProgress(plfoldercount)
                Thread.Sleep(100)
                dlinfo = Nothing
            End If
        Catch ex As Exception
            curmessage = "ERROR(DV2): " & ex.Message
            curitemexport = serverpath
            exportwork.ReportProgress(plfoldercount)
            Thread.Sleep(100)
        End Try
    End Sub
    ''' <summary>
    ''' Downloads one document to savelocation. On success it records the final local name and path on
    ''' the manifest element as LName and LPath. Elements without LPath are the documents that did
    ''' not reach disk.
    ''' </summary>
    Private Sub downloadfile(serverpath As String, savelocation As String, displayname As String, manifestelement As XmlElement, sizefile As Integer)
        ' Slashes are normalised first, so the rename loop, the containment check and the write
        ' all use the same path.
        savelocation = replaceslashes(savelocation)
        curmessage = "File: " & displayname
        exportwork.ReportProgress(plfoldercount)

        Dim irrouter As New pririvik.Srv
        irrouter.Url = ircurrenturl
        ' An existing file is never overwritten; a "(n)" prefix is added until the name is free.
        ' The prefix stacks on the current name, so if "42.pdf" and "(1)42.pdf" both exist, the
        ' result is "(2)(1)42.pdf".
        Dim additionalsuffix As Integer = 1
        Do While My.Computer.FileSystem.FileExists(savelocation)
            Dim z1name = My.Computer.FileSystem.GetName(savelocation)
            Dim z2name = My.Computer.FileSystem.GetParentPath(savelocation) & "\(" & additionalsuffix.ToString & ")" & z1name
            savelocation = z2name
            additionalsuffix = additionalsuffix + 1
        Loop

        Try
            ' The check runs on the final, possibly renamed path, before anything is downloaded.
            If Not isunderfolder(exsaveloc & "\Files", savelocation) Then
                curmessage = "ERROR(D4): Local file is outside the export folder"
                curitemexport = serverpath
                exportwork.ReportProgress(plfoldercount)
                Thread.Sleep(100)
                Return
            End If
            Dim dfile = irrouter.DownloadDocument(irauth, serverpath)
            If IsArray(dfile) Then
                Dim wdoc1 As FileStream = New FileStream(savelocation, FileMode.Create, FileAccess.ReadWrite)
                Dim bwdoc1 As BinaryWriter = New BinaryWriter(wdoc1)
                Try
                    bwdoc1.Write(dfile)
                Finally
                    bwdoc1.Close()
                    wdoc1.Close()
                End Try
                bwdoc1 = Nothing
                wdoc1 = Nothing
                ' LName and LPath are set only once the file is confirmed on disk. If
                ' manifestelement is Nothing, the file is still written but nothing is recorded.
                If My.Computer.FileSystem.FileExists(savelocation) Then
                    Dim x88 As XmlElement = manifestelement
                    If x88 Is Nothing Then
                    Else
                        manifestelement.SetAttribute("LName", My.Computer.FileSystem.GetName(savelocation))
                        manifestelement.SetAttribute("LPath", replaceslashes(savelocation))
                    End If
                Else
                    curmessage = "ERROR(D3): Local file not found"
                    curitemexport = serverpath
                    exportwork.ReportProgress(plfoldercount)
                    Thread.Sleep(100)
                End If
            Else
                'doc was not downloaded
                curmessage = "ERROR(D): Unable to download file"
                ' As for versions, the server's download info is asked for the reason, and its
                ' error text replaces the generic message when success is not TRUE.
                Dim dlinfo = irrouter.GetDownloadInfo(irauth, serverpath)
                If dlinfo.Attributes("success").Value.ToUpperInvariant <> "TRUE" Then
                    curmessage = "ERROR(D): " & dlinfo.Attributes("error").Value
                Else
                End If
                curitemexport = serverpath
                exportwork.ReportProgress(plfoldercount)
                Thread.Sleep(100)
                dlinfo = Nothing
            End If
        Catch ex As Exception
            curmessage = "ERROR(D2): " & ex.Message
            curitemexport = serverpath
            exportwork.ReportProgress(plfoldercount)
            Thread.Sleep(100)
        End Try
    End Sub

End Class

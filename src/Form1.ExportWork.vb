' Runs an export on a background worker: the first node of exwhat picks the mode, which either
' gathers folders through a server search paged by exportnextPages or reads document IDs from a
' text list, then downloads through exportfolderfiles or singlefilesdownload. singlefilesdownload
' fetches each document record from pririvik.Srv, saves the file under its DocumentID in a local
' Files tree and appends folder and document elements to exportmanifest. Form fields carry state
' between the calls: folderlistexport holds the folders to walk, foldershandled and psetlist
' deduplicate folder metadata and property set names, and curmessage with ReportProgress carries
' status. Property set definitions, optional deletion and the manifest save run only after every
' download.
Imports System.IO
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the worker's DoWork. The Text of the first exwhat node chooses the mode: "0" exports
    ''' the folder tree under its Tag, "1" treats every node as a folder or a document according to
    ''' exfolderordocs, "TXT" reads a list file named by the Tag, and any other value runs the "DO"
    ''' search built from the form's search fields.
    ''' </summary>
    Private Sub exportwork_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles exportwork.DoWork
        ' Per-run state is rebuilt here, so a second run starts with empty dedup lists and a fresh
        ' manifest whose root is DATA.
        erroroverallcheck = False
        foldershandled = New ListBox
        folderlistexport = New List(Of String)
        psetlist = New ListBox
        Dim xmlItem As TreeNode = exwhat.Nodes.Item(0)
        exportmanifest = New XmlDocument
        exportmanifest.LoadXml("<DATA/>")
        curmessage = "OK"
        If xmlItem.Text = "0" Then
            getfolderssearch("ALL", xmlItem.Tag)
            exlastpage = "FALSE"
            ' Both "=" operators have equal precedence and bind left to right, so this reads
            ' (exlastpage = "TRUE") = False and loops until a page sets exlastpage to "TRUE".
            Do While exlastpage = "TRUE" = False
                exportnextPages()
                xmlItem.Text = "2"
            Loop
            exportfilesfromfolderlist()
        ElseIf xmlItem.Text = "1" Then
            For Each trowDS1 As TreeNode In exwhat.Nodes
                If exfolderordocs = "FOLDERS" Then
                    getfolderssearch("ALL", trowDS1.Tag)
                    exlastpage = "FALSE"
                    Do While exlastpage = "TRUE" = False
                        exportnextPages()
                    Loop
                    ' Folder lists from every node build up in folderlistexport, and the files are
                    ' exported once, after the last node's search has been paged through.
                    If trowDS1 Is exwhat.Nodes(exwhat.Nodes.Count - 1) Then exportfilesfromfolderlist()
                Else
                    'Get Documents
                    singlefilesdownload(trowDS1.Tag)
                End If
            Next
        ElseIf xmlItem.Text = "TXT" Then
            ' List format: if the first line starts with "CP", it fixes custom-property mode for
            ' the whole file and each later line is a value to look up. Otherwise every line is
            ' read as a numeric document ID.
            Dim sr As New StreamReader(xmlItem.Tag.ToString)
            Dim prevcp As String = "NO"
            Dim prevcpfld As String = ""
            Dim prevcpdsc As String = ""
            faileditem1s = 0
            Do While sr.EndOfStream = False
                Dim curitem As String = sr.ReadLine
                ' prevcp starts as "NO", so only the first line is inspected. After that it holds
                ' either a property set name or "", and a later "CP" line is skipped by the check
                ' further down.
                If prevcp = "NO" Then
                    If curitem.StartsWith("CP") Then
                        ' Example: "CP_Invoices_Number_Main" gives prevcp "Invoices", prevcpfld
                        ' "Number" and prevcpdsc "Main". With only three parts, index 3 throws,
                        ' the error is swallowed and prevcpdsc stays "".
                        prevcp = curitem.Split("_")(1)
                        prevcpfld = curitem.Split("_")(2)
                        Try
                            prevcpdsc = curitem.Split("_")(3)
                        Catch ex As Exception

                        End Try
                    Else
                        prevcp = ""
                        prevcpfld = ""
                    End If
                End If
                If prevcp = "" Then
                    Dim ffid As Integer = 0
                    Try
                        ' Implicit string-to-Integer conversion. A line such as "123" gives 123
                        ' and is requested as "~D123"; a blank or non-numeric line throws, becomes
                        ' 0 and is skipped.
                        ffid = curitem
                    Catch ex As Exception
                        ffid = 0
                    End Try
                    If ffid > 0 Then
                        curitem = "~D" & ffid.ToString
                        singlefilesdownload(curitem)
                    End If
                Else
                    If curitem.StartsWith("CP") = False Then
                        ' Each value line is resolved to zero or more document IDs through
                        ' getfileids, using the set, field and description from the header line,
                        ' and every match is downloaded.
                        Dim cpfileids As List(Of String) = getfileids(prevcp, prevcpfld, curitem.Trim, prevcpdsc)
                        If cpfileids.Count > 0 Then
                            For Each cpfiled1 As String In cpfileids
                                singlefilesdownload("~D" & cpfiled1)
                            Next
                        Else
                            ' When the value matches nothing, it is reported with the AA1000
                            ' message code followed by the value, and the worker pauses for one
                            ' second.
                            curitemexport = curitem.Trim
                            curmessage = "AA1000¬" & curitem.Trim
                            exportwork.ReportProgress(plfoldercount)
                            Threading.Thread.Sleep(1000)
                        End If
                    End If
                End If

            Loop
            sr.Close()
        Else
            getfolderssearch("DO", xmlItem.Tag)
            exlastpage = "FALSE"
            Do While exlastpage = "TRUE" = False
                exportnextPages()
            Loop
            ' The loop below calls searches that may add to folderlistexport, and adding to a List
            ' during For Each would raise InvalidOperationException, so the loop walks a snapshot
            ' instead.
            Dim curfullpaths As New List(Of String)
            For Each fullpath As String In folderlistexport
                curfullpaths.Add(fullpath)
            Next
            For Each subfolds As String In curfullpaths
                exlastpage = "FALSE"
                getfolderssearch("ALL", subfolds)
                Do While exlastpage = "TRUE" = False
                    exportnextPages()
                Loop
            Next
            exportfilesfromfolderlist()
        End If
        logfilemode = False
        ' psetlist is filled during the downloads, so definitions are fetched once for each
        ' distinct property set name seen in this run.
        If psetlist.Items.Count > 0 Then
            curmessage = "----------------------------------------------------------------------"
            exportwork.ReportProgress(plfoldercount)
            Threading.Thread.Sleep(100)
            curmessage = "Retrieving Custom Properties Defenitions"
            exportwork.ReportProgress(plfoldercount)
            For Each pssetnms As String In psetlist.Items
                loadandsavecp(pssetnms)
            Next
            curmessage = "----------------------------------------------------------------------"
            exportwork.ReportProgress(plfoldercount)
            Threading.Thread.Sleep(1000)
        End If
        ' Deletion is skipped when any step set erroroverallcheck. It also uses exporttimestamp,
        ' which must already be set for this run.
        If erroroverallcheck = False Then
            If exfilesdel = True Or exfoldersdel = True Then
                curmessage = "Deleting Folder(s) and/or File(s)"
                exportwork.ReportProgress(plfoldercount)
                Threading.Thread.Sleep(1000)
                deletefilesandfolders(exporttimestamp)
            End If
        End If
        ' The manifest is written even after errors, so it records whatever was appended before
        ' the failure.
        exportmanifest.Save(exsaveloc & "\" & "infoExportData.xml")
    End Sub

    ''' <summary>
    ''' Exports one document named by filepath1, a server path or "~D" plus a DocumentID. Nothing
    ''' happens when exfiles is off, and that includes its folder metadata.
    ''' </summary>
    Private Sub singlefilesdownload(filepath1 As String)
        If Not exfiles Then Return
        Dim ir As New pririvik.Srv
        ir.Url = ircurrenturl
        Dim results As XmlElement = ir.GetDocument(irauth, filepath1, True, False, False, exfilesversion)
        Dim downloadfilepath As String = ""
        If results.GetAttribute("success") = "true" Then
            Dim document As XmlElement = results.FirstChild
            Dim fullpath As String = document.GetAttribute("Path")
            Dim fileids As String = document.GetAttribute("DocumentID")
            downloadfilepath = fullpath & "\" & document.GetAttribute("Name")
            ' Default target mirrors the server folder under exsaveloc\Files. A false
            ' createlocalpath flattens it to Files\. Otherwise exfolders1 keeps the mirror via
            ' createlocalfolders, or a false exfolders1 flattens it and creates the folder,
            ' ignoring any error.
            currentsavefolder = exsaveloc & "\" & "Files" & fullpath
            If createlocalpath = False Then
                currentsavefolder = exsaveloc & "\" & "Files" & "\"
            Else
                If exfolders1 = True Then
                    createlocalfolders(fullpath)
                Else
                    currentsavefolder = exsaveloc & "\" & "Files" & "\"
                    currentsavefolder = removedoublespaces(currentsavefolder)
                    Try
                        My.Computer.FileSystem.CreateDirectory(currentsavefolder)
                    Catch ex As Exception

                    End Try
                End If
                If currentsavefolder.EndsWith("\") = False Then
                    currentsavefolder = currentsavefolder & "\"
                End If
            End If
            currentsavefolder = removedoublespaces(currentsavefolder)
            ' foldershandled records folders already handled, so a folder's metadata goes into the
            ' manifest once however many of its documents are exported.
            If foldershandled.Items.Contains(fullpath) = False Then
                foldershandled.Items.Add(fullpath)
                If exfolderscp = True Then
                    ' Folder metadata comes from a second service call and is requested only the
                    ' first time a folder is seen.
                    Dim foldermeta As XmlElement = ir.GetFolder(irauth, fullpath, False, True, False, False)
                    Dim foldermeta1 As XmlElement = foldermeta.FirstChild
                    Dim newfolfname As String = foldermeta1.GetAttribute("Name")
                    Dim newfolfpath As String = foldermeta1.GetAttribute("Path")
                    curitemexport = newfolfname
                    Dim domainname As String() = newfolfpath.Split("\")
                    ' Strips the leading domain segment. Example: "\Dom\A\B" splits to "", "Dom",
                    ' "A", "B", and Remove(0, 4) leaves "\A\B" while "Dom" becomes DomainName.
                    Dim newfolofpath As String = newfolfpath.Remove(0, domainname(1).Length + 1)
                    Dim newfoldesc As String = foldermeta1.GetAttribute("Description")
                    Dim newfldXmlE As XmlElement = exportmanifest.CreateElement("folder")
                    newfldXmlE.SetAttribute("Name", newfolfname)
                    newfldXmlE.SetAttribute("DomainName", domainname(1))
                    newfldXmlE.SetAttribute("Path", replaceslashes(newfolofpath))
                    newfldXmlE.SetAttribute("Description", newfoldesc)
                    newfldXmlE.SetAttribute("FolderID", foldermeta1.GetAttribute("FolderID"))
                    newfldXmlE.InnerXml = foldermeta1.GetElementsByTagName("Propertysets").Item(0).OuterXml
                    exportmanifest.DocumentElement.AppendChild(newfldXmlE)
                    'Load Custom Properties()
                    For Each pset As XmlElement In foldermeta1.GetElementsByTagName("propertyset")
                        Dim psetname As String = pset.GetAttribute("Name")
                        If psetlist.Items.Contains(psetname) = False Then
                            psetlist.Items.Add(psetname)
                        End If
                        For Each pss As XmlElement In pset.GetElementsByTagName("propertyrow")
                            ' Per-row folder metadata is saved under exsaveloc plus the full
                            ' server path, domain segment included, unlike the manifest Path.
                            savefoldermeta(pss, exsaveloc & newfolfpath, psetname)
                        Next
                    Next
                End If
            End If
            If downloadfilepath <> "" Then
                Dim downloadfilepath1 As String = My.Computer.FileSystem.GetName(downloadfilepath)
                Dim filedownload As String = downloadfilepath1
                ' Each pass turns a run of n spaces into ceil(n/2). Example: 8 becomes 4, 2, then
                ' 1, so five passes collapse runs of up to 32.
                filedownload = filedownload.Replace("  ", " ")
                filedownload = filedownload.Replace("  ", " ")
                filedownload = filedownload.Replace("  ", " ")
                filedownload = filedownload.Replace("  ", " ")
                filedownload = filedownload.Replace("  ", " ")
                Dim xmldocname As String = filedownload
                ' The local file is named by DocumentID plus the original extension, while the
                ' manifest keeps the cleaned display name. Example: "Report  Q1.docx" with ID 57
                ' is saved as "57.docx" and recorded as "Report Q1.docx".
                filedownload = fileids & System.IO.Path.GetExtension(downloadfilepath)
                ' Example: "57.email" becomes "57.eml".
                If downloadfilepath1.EndsWith(".email") = True Then
                    filedownload = filedownload.Replace(".email", ".eml")
                End If
                curitemexport = downloadfilepath1
                ' A Size above Integer.MaxValue (2,147,483,647) is passed on as
                ' Integer.MaxValue.
                Dim filesizedd As Integer = CInt(Math.Min(CLng(document.GetAttribute("Size")), Integer.MaxValue))
                ''To Export
                Dim domainname As String() = downloadfilepath.Split("\")
                ' downloadfilepath is fullpath plus "\" and the name, so its second segment is the
                ' same domain that is removed from fullpath here.
                Dim newdocpath As String = fullpath.Remove(0, domainname(1).Length + 1)
                Dim xmlele As XmlElement = exportmanifest.CreateElement("document")
                xmlele.SetAttribute("Name", xmldocname)
                xmlele.SetAttribute("Path", replaceslashes(newdocpath & "\" & xmldocname))
                xmlele.SetAttribute("DomainName", domainname(1))
                xmlele.SetAttribute("Description", document.GetAttribute("Description"))
                xmlele.SetAttribute("FileID", document.GetAttribute("DocumentID"))
                If fullpath.EndsWith("\") = False Then
                    fullpath = fullpath & "\"
                End If
                fullpath = fullpath & downloadfilepath1
                ' The element is appended before the download so that downloadfile receives a
                ' node already in the manifest.
                If exfilescp = True Then

                    ' The document's first Propertysets element is copied into the manifest node
                    ' before downloadfile and the per-row metadata saves use it.
                    xmlele.InnerXml = document.GetElementsByTagName("Propertysets").Item(0).OuterXml
                    exportmanifest.DocumentElement.AppendChild(xmlele)
                    downloadfile(downloadfilepath, currentsavefolder & filedownload, downloadfilepath1, xmlele, filesizedd)
                    For Each pset As XmlElement In document.GetElementsByTagName("propertyset")
                        ' A set named SYSTBL_EMAIL stays in the copied manifest XML, but it is
                        ' kept out of psetlist and gets no per-row metadata file.
                        If pset.GetAttribute("Name") <> "SYSTBL_EMAIL" Then
                            Dim psetname As String = pset.GetAttribute("Name")
                            If psetlist.Items.Contains(psetname) = False Then
                                psetlist.Items.Add(psetname)
                            End If
                            For Each pss As XmlElement In pset.GetElementsByTagName("propertyrow")
                                savefilemetadata(pss, currentsavefolder & filedownload, psetname, downloadfilepath, document.GetAttribute("DocumentID"))
                            Next
                        End If

                    Next
                    If exfilescc = True Then
                        savefilecomments(currentsavefolder & filedownload, fullpath, xmlele)
                    End If
                Else
                    exportmanifest.DocumentElement.AppendChild(xmlele)
                    downloadfile(fullpath, currentsavefolder & filedownload, downloadfilepath1, xmlele, filesizedd)
                    If exfilescc = True Then
                        savefilecomments(currentsavefolder & filedownload, fullpath, xmlele)
                    End If
                End If
            End If
            downloadversions(document)
        Else
            ' On failure, the error text from the service is reported with the requested path, and
            ' no file, folder or manifest entry is written.
            curmessage = "ERROR(FP01): " & results.GetAttribute("error")
            curitemexport = filepath1
            exportwork.ReportProgress(plfoldercount)
            Threading.Thread.Sleep(100)
        End If
    End Sub

    ''' <summary>
    ''' Each pass turns a run of n spaces into ceil(n/2), so 27 passes reduce any run of up to 2^27
    ''' spaces to one. The string is otherwise unchanged.
    ''' </summary>
    Private Function removedoublespaces(ByVal txt1 As String) As String
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        txt1 = txt1.Replace("  ", " ")
        Return txt1
    End Function

    ''' <summary>
    ''' Walks folderlistexport in order and exports each folder's files. It must run after the
    ''' folder search paging has finished filling the list.
    ''' </summary>
    Private Sub exportfilesfromfolderlist()
        For Each currentfold As String In folderlistexport
            exportfolderfiles(currentfold)
        Next
    End Sub

    ''' <summary>
    ''' Builds a search request and sends it to the service. "ALL" asks for folders only under
    ''' serverpath. Any other stype uses the form fields searchfor, searchloc, searchname,
    ''' searchdate and searchcp, and ignores serverpath.
    ''' </summary>
    Private Sub getfolderssearch(ByVal stype As String, serverpath As String)
        Dim searchstring1 As XmlDocument = New XmlDocument()
        searchstring1.LoadXml("<search/>")
        Dim xmlitem As XmlElement
        Try
            ' Paths go to the service with forward slashes. A null serverpath throws here, the
            ' error is swallowed and the value stays Nothing.
            serverpath = serverpath.Replace("\", "/")
        Catch ex As Exception
        End Try

        xmlitem = searchstring1.CreateElement("ITEM")
        xmlitem.SetAttribute("NAME", "SEARCHSCOPE")
        xmlitem.SetAttribute("VALUE", "ALL")
        searchstring1.DocumentElement.AppendChild(xmlitem)
        If stype = "ALL" Then
            xmlitem = searchstring1.CreateElement("ITEM")
            xmlitem.SetAttribute("NAME", "SEARCHFOR")
            xmlitem.SetAttribute("VALUE", "FOLDERSONLY")
            searchstring1.DocumentElement.AppendChild(xmlitem)
            xmlitem = searchstring1.CreateElement("ITEM")
            xmlitem.SetAttribute("NAME", "FOLDER")
            xmlitem.SetAttribute("VALUE", serverpath)
            searchstring1.DocumentElement.AppendChild(xmlitem)
        Else
            xmlitem = searchstring1.CreateElement("ITEM")
            xmlitem.SetAttribute("NAME", "SEARCHFOR")
            xmlitem.SetAttribute("VALUE", searchfor)
            searchstring1.DocumentElement.AppendChild(xmlitem)
            xmlitem = searchstring1.CreateElement("ITEM")
            xmlitem.SetAttribute("NAME", "FOLDER")
            xmlitem.SetAttribute("VALUE", searchloc)
            searchstring1.DocumentElement.AppendChild(xmlitem)
            If searchname <> "" Then
                xmlitem = searchstring1.CreateElement("ITEM")
                xmlitem.SetAttribute("NAME", "DOCUMENTNAME")
                xmlitem.SetAttribute("VALUE", searchname)
                searchstring1.DocumentElement.AppendChild(xmlitem)
            End If
            ' searchdate "4" adds no date filter. "0" gives CREATED between sdate1 and sdate2,
            ' joined by "|", "1" on or after sdate1, "2" on or before sdate1 and "3" equal to
            ' sdate1.
            If searchdate <> "4" Then
                If searchdate = "0" Then
                    xmlitem = searchstring1.CreateElement("ITEM")
                    xmlitem.SetAttribute("NAME", "DATECRITERIA")
                    xmlitem.SetAttribute("SUBTYPE", "CREATED")
                    xmlitem.SetAttribute("OPERATOR", "BETWEEN")
                    xmlitem.SetAttribute("VALUE", sdate1 & "|" & sdate2)
                    searchstring1.DocumentElement.AppendChild(xmlitem)
                End If
                If searchdate = "1" Then
                    xmlitem = searchstring1.CreateElement("ITEM")
                    xmlitem.SetAttribute("NAME", "DATECRITERIA")
                    xmlitem.SetAttribute("SUBTYPE", "CREATED")
                    xmlitem.SetAttribute("OPERATOR", "EQGT")
                    xmlitem.SetAttribute("VALUE", sdate1)
                    searchstring1.DocumentElement.AppendChild(xmlitem)
                End If
                If searchdate = "2" Then
                    xmlitem = searchstring1.CreateElement("ITEM")
                    xmlitem.SetAttribute("NAME", "DATECRITERIA")
                    xmlitem.SetAttribute("SUBTYPE", "CREATED")
                    xmlitem.SetAttribute("OPERATOR", "EQLT")
                    xmlitem.SetAttribute("VALUE", sdate1)
                    searchstring1.DocumentElement.AppendChild(xmlitem)
                End If
                If searchdate = "3" Then
                    xmlitem = searchstring1.CreateElement("ITEM")
                    xmlitem.SetAttribute("NAME", "DATECRITERIA")
                    xmlitem.SetAttribute("SUBTYPE", "CREATED")
                    xmlitem.SetAttribute("OPERATOR", "EQ")
                    xmlitem.SetAttribute("VALUE", sdate1)
                    searchstring1.DocumentElement.AppendChild(xmlitem)
                End If
            End If

            If searchcp <> "NO" Then
                xmlitem = searchstring1.CreateElement("ITEM")
                xmlitem.SetAttribute("NAME", "PROPERTYSETNAME")
                xmlitem.SetAttribute("VALUE", spsetname)
                ' searchcp is inserted as raw XML, so it has to be a well-formed fragment or
                ' setting InnerXml throws XmlException.
                xmlitem.InnerXml = searchcp
                searchstring1.DocumentElement.AppendChild(xmlitem)
            End If
        End If
        Dim handlerz As New pririvik.Srv
        handlerz.Url = ircurrenturl
        Dim resulttxt As XmlElement = handlerz.Search(irauth, searchstring1.OuterXml, "DOCUMENTNAME", True)
        ' The returned element is not read on success. Only a failure leaves a mark, as an
        ' ERROR(0) curmessage, and callers then page with exportnextPages until exlastpage is
        ' "TRUE".
        If resulttxt.GetAttribute("success") = "true" Then

        Else
            curmessage = "ERROR(0): Unable to retrieve content. (IR)" & Environment.NewLine & "Error: " & resulttxt.GetAttribute("error")
        End If
        resulttxt = Nothing
    End Sub


End Class

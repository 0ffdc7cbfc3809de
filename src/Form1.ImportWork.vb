' Imports the folders and documents listed in an export data XML file into a remote store, through
' a web service client. The click handler checks the inputs, locks the form, copies the chosen
' options into shared fields and starts a background worker. DoWork loads the XML and reports the
' counts. It then creates property set definitions from a CP_Defenitions folder beside the file,
' walks every "folder" element and then every "document" element. For each it ensures a library
' and folder path, uploads the file and any versions, and adds descriptions, property rows and
' comments. The helpers share state through fields: uploadstatus carries each call's outcome,
' imcurrentitemimport holds the target path that addcprows and addfilescomments read, and
' immessaged holds the text sent out with ReportProgress.
Imports System.IO
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the form, disables the controls, starts fresh logs and copies every checkbox into
    ''' an im* field before starting the worker, so DoWork reads plain fields and never touches
    ''' controls from the background thread.
    ''' </summary>
    Private Sub iiimportdo_Click(sender As Object, e As EventArgs) Handles iiimportdo.Click
        ' An empty path or a file that does not exist stops the handler before any control is
        ' disabled, so the form stays usable.
        If iiinfoexportdata.Text = "" Or My.Computer.FileSystem.FileExists(iiinfoexportdata.Text) = False Then
            MsgBox("Please select a infoExport Data File")
            Exit Sub
        End If
        ' At least one of the folder or file options must be checked, otherwise the import would
        ' have nothing to do.
        If iifolders.Checked = False And iifiles.Checked = False Then
            MsgBox("Please select folder(s) or file(s) to import")
            Exit Sub
        End If
        ' Disabling the menu, panels and options keeps the user from changing the settings while
        ' the worker runs.
        menustrip.Enabled = False
        iiconpanel.Enabled = False
        iinavpanel.Enabled = False
        iimportoptions.Enabled = False
        iiprocomplete.Visible = False
        iiprogif.Visible = True
        iiproclose.Visible = False
        ' Both log lists are cleared and headed with a timestamp banner, so each run starts its
        ' own log.
        iiplogdes.Items.Clear()
        iiplogdes.Items.Add("********************* " & System.DateTime.Now.ToShortDateString & " " & System.DateTime.Now.ToShortTimeString & " ************************* ")
        iiplogdes.Items.Add(" ")
        iiplogdes.Items.Add("Processing folder(s)/file(s) to import...")
        iiplogdes.Items.Add(" ")
        iiplogdes.Items.Add(" ")
        iiplogdes.Items.Add(" ")
        iiplogerror.Items.Clear()
        iiplogerror.Items.Add("********************* " & System.DateTime.Now.ToShortDateString & " " & System.DateTime.Now.ToShortTimeString & " ************************* ")
        iiplogerror.Items.Add(" ")
        iiplogerror.Items.Add("Error(s): ")
        iiplogerror.Items.Add(" ")
        iiimportprogress.Visible = True
        ' From here on the worker uses these fields only; changing a checkbox later has no effect
        ' on a run that has already started.
        imxmlfile = iiinfoexportdata.Text
        ' Earlier versions are looked up in the "Versions" folder beside the data file, with one
        ' subfolder per document named by its FileID.
        imversfolder = Path.GetDirectoryName(imxmlfile) & "\Versions\"
        imfolders = iifolders.Checked
        imfolderscp = iifolderscp.Checked
        imfoldersdesc = iifoldersdesc.Checked
        imfiles = iifiles.Checked
        imfilescc = iifilescc.Checked
        imfilescp = iifilescp.Checked
        imfilesdesc = iifilesdesc.Checked
        imcreatecp = iicreatecustom.Checked
        imversions = iiversions.Checked
        ' "?" marks "no target chosen"; DoWork then puts each item under a library named by its
        ' DomainName attribute. With the selected-path option the node Tag up to the first "%"
        ' becomes the root, e.g. Tag "\Lib\Sub%7" gives "\Lib\Sub".
        imwhereto = "?"
        If iiselectedpath.Checked Then
            ' Expects a node to be selected in the tree whenever the selected-path option is
            ' checked.
            imwhereto = iirnav.SelectedNode.Tag
            imwhereto = imwhereto.Split("%")(0)
        End If
        ' imuploadcount is the progress value passed with every ReportProgress call during the
        ' run.
        imuploadcount = 0
        ' RunWorkerAsync returns at once, so the assignments below run while DoWork may already be
        ' under way.
        iiimportwork.RunWorkerAsync()

        filecounttotal = 0
        logfilemode = False
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Every message is written to immessaged and then raised with
    ''' ReportProgress; the 100 ms sleep after each one gives the progress event time to run before
    ''' the next message overwrites the field.
    ''' </summary>
    Private Sub iiimportwork_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles iiimportwork.DoWork


        ' The CP definition folder is looked for beside the data file, in the same directory as
        ' the Versions folder.
        Dim ixfolder As DirectoryInfo = My.Computer.FileSystem.GetDirectoryInfo(My.Computer.FileSystem.GetParentPath(imxmlfile))
        Dim ixcp As String = ixfolder.FullName & "\CP_Defenitions\"

        Dim xSec As New XmlDocument

        Dim xxmlelement As XmlElement
        Dim xlocalFile As String
        Dim xnode88 As XmlElement
        Dim cpcount As Integer

        ' The whole file is loaded into memory; a missing or malformed file throws here, which
        ' ends DoWork before any item is processed.
        xSec.Load(imxmlfile)
        logfilemode = True
        '*** count folder --------------------------------------------------------
        Dim xccfolder As Integer = xSec.GetElementsByTagName("folder").Count
        Dim xccdoc As Integer = xSec.GetElementsByTagName("document").Count
        If imfolders = True Then
            immessaged = "*** " & xccfolder.ToString & " Folder(s) to import"
            iiimportwork.ReportProgress(imuploadcount)
            Threading.Thread.Sleep(100)
        End If
        If imfiles = True Then
            immessaged = "*** " & xccdoc.ToString & " Files(s) to import"
            iiimportwork.ReportProgress(imuploadcount)
            Threading.Thread.Sleep(100)
        End If
        immessaged = "----------------------------------------------------------------"
        iiimportwork.ReportProgress(imuploadcount)
        Threading.Thread.Sleep(100)
        '*** check custom properties --------------------------------------------------------
        If imfolderscp = True Or imfilescp = True Then
            immessaged = "Checking Custom Properties"
            iiimportwork.ReportProgress(imuploadcount)
            Threading.Thread.Sleep(100)
            checkcreatecp(ixcp)
            immessaged = "----------------------------------------------------------------"
            iiimportwork.ReportProgress(imuploadcount)
            Threading.Thread.Sleep(100)
        End If
        '*** CREATE folders --------------------------------------------------------
        If imfolders = True Then
            immessaged = "Creating Folder(s)"
            iiimportwork.ReportProgress(imuploadcount)
            Threading.Thread.Sleep(100)
            ' Each folder goes through three steps: library, folder path, then description and
            ' property rows. logg turns False when a step fails, which skips the rest of that
            ' folder only; the loop goes on with the next element.
            For Each xxmlelement In xSec.GetElementsByTagName("folder")
                imcurrentitemimport = xxmlelement.GetAttribute("Path")
                Dim xpoddess As String = xxmlelement.GetAttribute("Description")
                Dim xpname As String = xxmlelement.GetAttribute("Name")
                Dim logg As Boolean = True
                immessaged = "Folder: " & imcurrentitemimport
                iiimportwork.ReportProgress(imuploadcount)
                Threading.Thread.Sleep(100)
                '*** CREATE LIBRARY --------------------------------------------------------
                If imwhereto = "?" Then
                    uploadstatus = "OK"
                    Dim xlibraryname As String = xxmlelement.GetAttribute("DomainName")
                    ' The helper leaves "OK" when the library exists or the name holds a slash,
                    ' and "CREATED" when it made one; any other text is treated as an error.
                    checkcreatedomain(xlibraryname)
                    If uploadstatus = "OK" Then
                        imcurrentitemimport = "\" & xlibraryname & imcurrentitemimport
                    Else
                        If uploadstatus = "CREATED" Then
                            imcurrentitemimport = "\" & xlibraryname & imcurrentitemimport
                            immessaged = "++ Created Library: " & xlibraryname
                            iiimportwork.ReportProgress(imuploadcount)
                            Threading.Thread.Sleep(100)
                        Else
                            immessaged = uploadstatus
                            iiimportwork.ReportProgress(imuploadcount)
                            Threading.Thread.Sleep(100)
                            logg = False
                        End If
                    End If
                Else
                    ' With a chosen root the exported Path is appended to it, so the exported
                    ' hierarchy is rebuilt under that root.
                    imcurrentitemimport = imwhereto & imcurrentitemimport
                End If
                '*** CREATE folderpath --------------------------------------------------------
                If logg = True Then
                    uploadstatus = "OK"
                    Dim xfolderpath As String = imcurrentitemimport
                    ' The full path, library included, is checked and created in one call.
                    checkcreatefolderpath1(xfolderpath)
                    If uploadstatus = "OK" Then
                    Else
                        If uploadstatus = "CREATED" Then
                            immessaged = "Folder Created: " & xfolderpath
                            iiimportwork.ReportProgress(imuploadcount)
                            Threading.Thread.Sleep(100)
                        Else
                            immessaged = uploadstatus
                            iiimportwork.ReportProgress(imuploadcount)
                            Threading.Thread.Sleep(100)
                            logg = False
                        End If
                    End If
                End If
                '*** add description folder and docs --------------------------------------------------------
                If logg = True Then
                    ' A description is only sent when the option is on and the exported text is
                    ' non-empty.
                    If imfoldersdesc = True And xpoddess <> "" Then
                        uploadstatus = "OK"
                        Dim xppp3 As String = imcurrentitemimport
                        addfolderanddocsdesc(imcurrentitemimport, xpname, xpoddess, "FF")
                        If uploadstatus = "OK" Then
                            immessaged = "Description Added"
                            iiimportwork.ReportProgress(imuploadcount)
                            Threading.Thread.Sleep(100)
                        Else
                            immessaged = uploadstatus
                            iiimportwork.ReportProgress(imuploadcount)
                            Threading.Thread.Sleep(100)
                        End If
                    End If
                    'cp
                    If imfolderscp = True Then
                        uploadstatus = "OK"
                        ' The folder element is expected to contain a Propertysets child here;
                        ' only its propertyset children are counted.
                        xnode88 = xxmlelement.GetElementsByTagName("Propertysets")(0)
                        cpcount = xnode88.GetElementsByTagName("propertyset").Count
                        If cpcount > 0 Then
                            ' addcprows sends its rows to imcurrentitemimport, so that field must
                            ' still hold this folder's full path at this point.
                            addcprows(xnode88)
                            If uploadstatus = "OK" Then
                                immessaged = "Custom Property Row(s) Added"
                                iiimportwork.ReportProgress(imuploadcount)
                                Threading.Thread.Sleep(100)
                            Else
                                immessaged = uploadstatus
                                iiimportwork.ReportProgress(imuploadcount)
                                Threading.Thread.Sleep(100)
                            End If
                        End If
                    End If
                End If
            Next
            immessaged = "----------------------------------------------------------------"
            iiimportwork.ReportProgress(imuploadcount)
            Threading.Thread.Sleep(100)
        End If

        '*** upload files --------------------------------------------------------
        If imfiles = True Then
            immessaged = "Uploading File(s)"
            iiimportwork.ReportProgress(imuploadcount)
            Threading.Thread.Sleep(100)
            ' Documents follow the same library and folder-path steps as folders, then the upload,
            ' versions, description, property rows and comments. logg again limits a failure to
            ' the current document.
            For Each xxmlelement In xSec.GetElementsByTagName("document")
                imcurrentitemimport = xxmlelement.GetAttribute("Path")
                Dim xfoddess As String = xxmlelement.GetAttribute("Description")
                Dim xpname As String = xxmlelement.GetAttribute("Name")
                ' Names ending in ".email" are uploaded as ".eml", e.g. "note.email" becomes
                ' "note.eml" in both the name and the target path; the path is switched back
                ' before the later calls.
                If xpname.EndsWith(".email") Then
                    xpname = xpname.Replace(".email", ".eml")
                    imcurrentitemimport = imcurrentitemimport.Replace(".email", ".eml")
                End If
                ' LPath is the local file whose content is uploaded; it is also shown in the log.
                xlocalFile = xxmlelement.GetAttribute("LPath")
                immessaged = "Local File: " & xlocalFile
                iiimportwork.ReportProgress(imuploadcount)
                Threading.Thread.Sleep(100)
                Dim logg As Boolean = True
                '*** CREATE LIBRARY --------------------------------------------------------
                If imwhereto = "?" Then
                    Dim xlibraryname As String = xxmlelement.GetAttribute("DomainName")
                    checkcreatedomain(xlibraryname)
                    If uploadstatus = "OK" Then
                        imcurrentitemimport = "\" & xlibraryname & imcurrentitemimport
                    Else
                        If uploadstatus = "CREATED" Then
                            imcurrentitemimport = "\" & xlibraryname & imcurrentitemimport
                            immessaged = "++ Created Library: " & xlibraryname
                            iiimportwork.ReportProgress(imuploadcount)
                            Threading.Thread.Sleep(100)
                        Else
                            immessaged = uploadstatus
                            iiimportwork.ReportProgress(imuploadcount)
                            Threading.Thread.Sleep(100)
                            logg = False
                        End If
                    End If
                Else
                    ' When folders are imported too, the exported Path keeps the hierarchy. In
                    ' files-only mode every file lands directly in the chosen root, e.g. root
                    ' "\Lib\Sub" and Name "a.pdf" give "\Lib\Sub\a.pdf".
                    If imfolders = True Then
                        imcurrentitemimport = imwhereto & imcurrentitemimport
                    Else
                        If (imwhereto.EndsWith("\") = False) Then
                            imwhereto = imwhereto & "\"
                        End If
                        imcurrentitemimport = imwhereto & xpname
                    End If
                End If
                '*** CREATE folderpath --------------------------------------------------------
                If logg = True Then
                    uploadstatus = "OK"
                    ' The folder part is found by removing the name from the full path, e.g.
                    ' "\Lib\Docs\a.pdf" gives "\Lib\Docs\". Unlike the folder loop, a created path
                    ' is not logged here.
                    Dim xfolderpath As String = imcurrentitemimport.Replace(xpname, "")
                    checkcreatefolderpath1(xfolderpath)
                    If uploadstatus = "OK" Then
                    Else
                        If uploadstatus = "CREATED" Then
                        Else
                            immessaged = uploadstatus
                            iiimportwork.ReportProgress(imuploadcount)
                            Threading.Thread.Sleep(100)
                            logg = False
                        End If
                    End If
                End If
                '*** upload file --------------------------------------------------------
                If logg = True Then
                    uploadstatus = "OK"
                    Dim versionsuploaded As Boolean = False
                    ' Versions go up before the current file, and only when a FileID folder exists
                    ' under the Versions folder; versionsuploaded then tells uploadfile that
                    ' versions were sent first.
                    If imversions = True Then
                        Dim versionfilefolder As String = ""
                        Try
                            ' GetAttribute returns an empty string for a missing attribute, so a
                            ' document without FileID simply skips the version step.
                            versionfilefolder = xxmlelement.GetAttribute("FileID")
                        Catch ex As Exception
                            versionfilefolder = ""
                        End Try
                        If versionfilefolder <> "" Then
                            Dim vefolder As String = imversfolder & versionfilefolder
                            If My.Computer.FileSystem.DirectoryExists(vefolder) Then
                                immessaged = "Uploading versions..."
                                iiimportwork.ReportProgress(imuploadcount)
                                Threading.Thread.Sleep(100)
                                uploadversions(imcurrentitemimport, versionfilefolder, vefolder)
                                versionsuploaded = True
                            End If
                        End If
                    End If
                    ' uploadstatus is the single status channel for the helpers. It holds "OK",
                    ' "CREATED", "OK%n" or an error text, and callers set it to "OK" before each
                    ' call they check.
                    uploadfile(imcurrentitemimport, xlocalFile, versionsuploaded)
                    If uploadstatus = "OK" Then
                        immessaged = "Uploaded to: " & imcurrentitemimport
                        iiimportwork.ReportProgress(imuploadcount)
                        Threading.Thread.Sleep(100)
                    Else
                        immessaged = uploadstatus
                        iiimportwork.ReportProgress(imuploadcount)
                        Threading.Thread.Sleep(100)
                        logg = False
                    End If
                End If
                '*** desc/cp/cc file --------------------------------------------------------
                If imcurrentitemimport.EndsWith(".eml") Then
                    imcurrentitemimport = imcurrentitemimport.Replace(".eml", ".email")
                End If
                If logg = True Then
                    'add desc file
                    If imfilesdesc = True And xfoddess <> "" Then
                        uploadstatus = "OK"
                        addfolderanddocsdesc(imcurrentitemimport, xpname, xfoddess, "AA")
                        If uploadstatus = "OK" Then
                            immessaged = "Description Added"
                            iiimportwork.ReportProgress(imuploadcount)
                            Threading.Thread.Sleep(100)
                        Else
                            immessaged = uploadstatus
                            iiimportwork.ReportProgress(imuploadcount)
                            Threading.Thread.Sleep(100)
                            logg = False
                        End If
                    End If
                    'add cp file
                    If imfilescp = True Then
                        uploadstatus = "OK"
                        ' As in the folder loop, the document element is expected to hold a
                        ' Propertysets child.
                        Dim xnode3 As XmlElement = xxmlelement.GetElementsByTagName("Propertysets")(0)
                        Dim cpcount3 As Integer = xnode3.GetElementsByTagName("propertyset").Count
                        If cpcount3 > 0 Then
                            addcprows(xnode3)
                            If uploadstatus = "OK" Then
                            Else
                                ' On success addcprows leaves "OK%n", where n is the number of
                                ' rows added, e.g. "OK%3" is logged as "3 Custom Property Row(s)
                                ' Added".
                                If uploadstatus.Contains("OK%") Then
                                    immessaged = uploadstatus.Split("%")(1) & " Custom Property Row(s) Added"
                                    iiimportwork.ReportProgress(imuploadcount)
                                    Threading.Thread.Sleep(100)
                                Else
                                    immessaged = uploadstatus
                                    iiimportwork.ReportProgress(imuploadcount)
                                    Threading.Thread.Sleep(100)
                                End If
                            End If
                        End If
                    End If

                    'add comments file
                    If imfilescc = True Then
                        uploadstatus = "OK"
                        ' Comments is optional: when the element is absent or holds no Comment
                        ' children, nothing is sent.
                        Dim xnoced3 As XmlElement = xxmlelement.GetElementsByTagName("Comments")(0)
                        If xnoced3 IsNot Nothing Then
                            Dim coccc As Integer = xnoced3.GetElementsByTagName("Comment").Count
                            If coccc > 0 Then
                                addfilescomments(xnoced3)
                                If uploadstatus = "OK" Then
                                    immessaged = "Comment(s) Added"
                                    iiimportwork.ReportProgress(imuploadcount)
                                    Threading.Thread.Sleep(100)
                                Else
                                    immessaged = uploadstatus
                                    iiimportwork.ReportProgress(imuploadcount)
                                    Threading.Thread.Sleep(100)
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            ' logfilemode stays True from the load until the files loop ends.
            logfilemode = False
            immessaged = "----------------------------------------------------------------"
            iiimportwork.ReportProgress(imuploadcount)
            Threading.Thread.Sleep(100)
        End If
    End Sub

    ''' <summary>
    ''' Uploads every file under the version folder, subfolders included, to the same target path,
    ''' in the order GetFiles returns them. A failed version is logged with its local path, and the
    ''' loop goes on with the next one.
    ''' </summary>
    Private Sub uploadversions(irpath1 As String, irfileid As String, versiondir As String)
        For Each ffff In My.Computer.FileSystem.GetFiles(versiondir, FileIO.SearchOption.SearchAllSubDirectories, {"*"})
            'upload file
            uploadfile(irpath1, ffff, True)
            If uploadstatus = "OK" Then
            Else
                immessaged = uploadstatus & " - VERSION Upload: " & ffff
                iiimportwork.ReportProgress(imuploadcount)
                Threading.Thread.Sleep(100)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Names holding "/" or "\" are not sent to the server and count as "OK". Other names are
    ''' checked first and created only when missing; "CREATED" is set only after a successful
    ''' create.
    ''' </summary>
    Private Sub checkcreatedomain(fpatha As String)
        If fpatha.Contains("/") = False And fpatha.Contains("\") = False Then
            Dim auth11 As New pririvik.Srv
            auth11.Url = ircurrenturl
            Dim xnodea3 As XmlElement = auth11.DomainExists(irauth, fpatha)
            If xnodea3.GetAttribute("success") = "true" Then
                uploadstatus = "OK"
            Else
                Dim xnodea4 As XmlElement = auth11.CreateDomain(irauth, fpatha, False, False, "")
                If xnodea4.GetAttribute("success") = "true" Then
                    uploadstatus = "CREATED"
                End If
            End If
            auth11 = Nothing
            xnodea3 = Nothing
        Else
            uploadstatus = "OK"
        End If
    End Sub
    ''' <summary>
    ''' Same check-then-create pattern for a full folder path: "OK" when it exists, "CREATED" after
    ''' a successful create.
    ''' </summary>
    Private Sub checkcreatefolderpath1(fpatha As String)
        Dim auth11 As New pririvik.Srv
        auth11.Url = ircurrenturl
        Dim xnodea3 As XmlElement = auth11.FolderExists(irauth, fpatha)
        If xnodea3.GetAttribute("success") = "true" Then
            uploadstatus = "OK"
        Else
            Dim xnodea4 As XmlElement = auth11.CreateFolder(irauth, fpatha)
            If xnodea4.GetAttribute("success") = "true" Then
                uploadstatus = "CREATED"
            End If
        End If
        auth11 = Nothing
        xnodea3 = Nothing
    End Sub

    ''' <summary>
    ''' "FF" updates folder properties, and any other type updates document properties. A failure
    ''' sets uploadstatus to the server's error attribute.
    ''' </summary>
    Private Sub addfolderanddocsdesc(irpppaa As String, ffiiname As String, dddess As String, ttyppe As String)
        ' For documents the name goes back from ".eml" to ".email" before the call. A success
        ' leaves uploadstatus unchanged, so the "OK" the caller set beforehand stands.
        Dim auth11 As New pririvik.Srv
        auth11.Url = ircurrenturl
        Dim xnodea3 As XmlElement
        If ttyppe = "FF" Then
            xnodea3 = auth11.UpdateFolderProperties(irauth, irpppaa, ffiiname, dddess)
        Else
            If ffiiname.EndsWith(".eml") = True Then
                ffiiname = ffiiname.Replace(".eml", ".email")
            End If
            xnodea3 = auth11.UpdateDocumentProperties(irauth, irpppaa, ffiiname, dddess, "")
        End If
        If xnodea3.GetAttribute("success") = "true" Then
        Else
            uploadstatus = "ERROR(Adding Description): " & xnodea3.GetAttribute("error")
        End If
        auth11 = Nothing
        xnodea3 = Nothing
    End Sub

    ''' <summary>
    ''' Each top-level "*.defenition" file names a set by its file name without the extension. The
    ''' set counts as present only when the server's InnerXml matches the file's InnerXml exactly;
    ''' otherwise the set is created and its fields are added. Because the match is textual, any
    ''' difference in layout also leads to a create attempt.
    ''' </summary>
    Private Sub checkcreatecp(cpfoldll As String)
        If My.Computer.FileSystem.DirectoryExists(cpfoldll) Then
            For Each ffff In My.Computer.FileSystem.GetFiles(cpfoldll, FileIO.SearchOption.SearchTopLevelOnly, {"*.defenition"})
                Dim cpname As String = My.Computer.FileSystem.GetName(ffff)
                cpname = cpname.Replace(".defenition", "")
                Dim cpdefexists As Boolean = False
                Dim cpxmldoc As New XmlDocument
                cpxmldoc.Load(ffff)

                Dim auth11 As New pririvik.Srv
                auth11.Url = ircurrenturl
                Dim xnodea3 As XmlElement = auth11.GetPropertySetDefinition(irauth, cpname)
                If xnodea3.GetAttribute("success") = "true" Then
                    If xnodea3.InnerXml = cpxmldoc.InnerXml Then
                        cpdefexists = True
                    End If
                End If
                xnodea3 = Nothing
                If cpdefexists = False Then
                    Dim xnode As XmlElement = cpxmldoc.GetElementsByTagName("PropertySet")(0)
                    Dim psCaption As String = xnode.GetAttribute("Caption")
                    ' These attributes go through Visual Basic's string-to-Boolean conversion, so
                    ' they must read like "True" or "False"; other text throws and ends the
                    ' worker.
                    Dim psAppliesToDocuments As Boolean = xnode.GetAttribute("AppliesToDocuments")
                    Dim psAppliesToFolders As Boolean = xnode.GetAttribute("AppliesToFolders")
                    Dim psAppliesToUsers As Boolean = xnode.GetAttribute("AppliesToUsers")
                    Dim psdomain As String = ""
                    Dim xnode2 As XmlElement = xnode.GetElementsByTagName("DomainRestrictions")(0)
                    ' Global "false" in any case restricts the set to the listed domains, joined
                    ' with commas, e.g. domains A and B give "A,B"; otherwise an empty string is
                    ' passed.
                    If xnode2.GetAttribute("Global").ToUpper = "FALSE" Then
                        For Each xnode99 As XmlElement In xnode2.GetElementsByTagName("Domain")
                            If psdomain = "" Then
                                psdomain = xnode99.GetAttribute("Name")
                            Else
                                psdomain = psdomain & "," & xnode99.GetAttribute("Name")
                            End If
                        Next
                    End If
                    Dim cpCreateA As XmlElement = auth11.CreatePropertySetDefinition(irauth, cpname, psCaption, psAppliesToDocuments, psAppliesToFolders, psAppliesToUsers, psdomain)
                    ' Fields are added only after the set was created; each field's own result is
                    ' not acted on.
                    If cpCreateA.GetAttribute("success") = "true" Then
                        Dim xnode99 As XmlElement
                        xnode99 = xnode.GetElementsByTagName("Fields")(0)
                        For Each xnode55 As XmlElement In xnode99.GetElementsByTagName("field")
                            Dim FieldName As String = xnode55.GetAttribute("FieldName")
                            Dim Caption As String = xnode55.GetAttribute("Caption")
                            Dim DataType As String = xnode55.GetAttribute("DataType")
                            ' Integer attributes are converted the same way, so non-numeric text
                            ' throws here.
                            Dim DataLength As Integer = xnode55.GetAttribute("DataLength")
                            Dim Required As Boolean = xnode55.GetAttribute("Required")
                            Dim ControlSize As Integer = xnode55.GetAttribute("ControlSize")
                            Dim ControlOrder As Integer = xnode55.GetAttribute("ControlOrder")
                            Dim ControlType As String = xnode55.GetAttribute("ControlType")
                            cpCreateA = auth11.AddPropertySetField(irauth, cpname, FieldName, Caption, DataType, DataLength, Required, ControlSize, ControlOrder, ControlType)
                            If cpCreateA.GetAttribute("success") = "true" Then
                            End If
                        Next
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Sends every propertyrow as its own XML fragment to the item in imcurrentitemimport.
    ''' SYSTBL_EMAIL sets and the RowNbr attribute are skipped. The counter covers successful rows
    ''' across all sets, and the first failure ends the whole method with an error status. With no
    ''' rows to send, uploadstatus is left as the caller set it.
    ''' </summary>
    Private Sub addcprows(xnode88 As XmlElement)
        Dim cpcount88 As Integer = xnode88.GetElementsByTagName("propertyset").Count
        If cpcount88 > 0 Then
            cpcount88 = 0
            Dim auth11 As New pririvik.Srv
            auth11.Url = ircurrenturl
            For Each xxx3 As XmlElement In xnode88.GetElementsByTagName("propertyset")
                If xxx3.GetAttribute("Name") <> "SYSTBL_EMAIL" Then
                    For Each xmlrow As XmlElement In xxx3.GetElementsByTagName("propertyrow")
                        ' E.g. set "Info" with a row Author="Ann" yields
                        ' <Propertysets><propertyset Name="Info"><propertyrow Author="Ann"
                        ' /></propertyset></Propertysets>.
                        Dim pspre As String = "<Propertysets><propertyset Name=""" & xxx3.GetAttribute("Name") & """><propertyrow"
                        For Each xmlatt As XmlAttribute In xmlrow.Attributes
                            If xmlatt.Name <> "RowNbr" Then
                                Dim xvv As String = xmlatt.Value
                                ' "&" is escaped first, so the entities added by the later
                                ' replacements are not escaped again. For example, "a<b" becomes
                                ' "a&lt;b".
                                xvv = xvv.Replace("&", "&amp;")
                                xvv = xvv.Replace("'", "&apos;")
                                xvv = xvv.Replace("<", "&lt;")
                                xvv = xvv.Replace(">", "&gt;")
                                xvv = xvv.Replace("""", "&quot;")
                                ' The pound and degree signs are written as numeric character
                                ' references.
                                xvv = xvv.Replace("£", "&#163;")
                                xvv = xvv.Replace("°", "&#x00B0;")
                                pspre = pspre & " " & xmlatt.Name & "=""" & xvv & """"
                            End If
                        Next
                        pspre = pspre & " /></propertyset></Propertysets>"
                        ' Each pass shrinks runs of spaces by half, so three passes reduce up to
                        ' eight spaces to one, e.g. 8 to 4 to 2 to 1. The shared field itself is
                        ' changed, so the later comment call uses the reduced path too.
                        imcurrentitemimport = imcurrentitemimport.Replace("  ", " ")
                        imcurrentitemimport = imcurrentitemimport.Replace("  ", " ")
                        imcurrentitemimport = imcurrentitemimport.Replace("  ", " ")
                        Dim xnode66 As XmlElement = auth11.AddPropertySetRow(irauth, imcurrentitemimport, pspre)
                        If xnode66.GetAttribute("success") = "true" Then
                            cpcount88 = cpcount88 + 1
                            uploadstatus = "OK%" & cpcount88.ToString
                        Else
                            uploadstatus = "ERROR(Adding PSET): " & xnode66.GetAttribute("error")
                            Exit Sub
                        End If
                    Next
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds each Comment element's text in document order to the item in imcurrentitemimport. The
    ''' first failure stops the loop with an error status, and later comments are not sent.
    ''' </summary>
    Private Sub addfilescomments(xnode88 As XmlElement)
        Dim auth11 As New pririvik.Srv
        auth11.Url = ircurrenturl
        Dim xxx3 As String
        For Each xmlcomment As XmlElement In xnode88.GetElementsByTagName("Comment")
            xxx3 = xmlcomment.InnerText
            Dim xnode66 As XmlElement = auth11.AddDocumentComment(irauth, imcurrentitemimport, xxx3)
            If xnode66.GetAttribute("success") = "true" Then
                uploadstatus = "OK"
            Else
                uploadstatus = "ERROR(Adding Comment): " & xnode66.GetAttribute("error")
                Exit Sub
            End If
        Next
    End Sub


End Class

' Sends local files to a remote document service through pririvik.Srv and runs several form
' actions against that service: an import worker's progress and completion reporting, a folder
' reorganisation, and a users export and import. Files over 2 MB go up in checksummed chunks
' through an upload handler and are then committed as one document; smaller files go up in one
' call. Either way the outcome is left in the shared uploadstatus field. Every service call first
' sets its client's Url from ircurrenturl and passes irauth. The domainlist field caches domain
' membership across calls during a users export.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "From pririvik"
    ''' <summary>
    ''' Uploads localpath to the service path irpath and leaves the outcome in uploadstatus.
    ''' Exceptions inside the main Try are caught and stored as the status, so the caller must read
    ''' uploadstatus rather than expect an exception.
    ''' </summary>
    Private Sub uploadfile(ByVal irpath As String, ByVal localpath As String, ByVal isversion As Boolean)
        ' Each pass halves a run of spaces, so three passes collapse a run of up to 8 spaces to
        ' one: 8 becomes 4, then 2, then 1. A run of 9 becomes 5, then 3, then 2.
        irpath = irpath.Replace("  ", " ")
        irpath = irpath.Replace("  ", " ")
        irpath = irpath.Replace("  ", " ")
        Dim ir_Srv As New pririvik.Srv
        ir_Srv.Url = ircurrenturl
        ' uploadstatus is the result read after the call: "OK", an "ERROR(...)" text or an exception
        ' message. "FF" stays only if no branch below sets it.
        uploadstatus = "FF" 'canc file folder exists in the same path
        ' For a version upload the target is locked first. Lock is outside the Try, so a failing
        ' Lock propagates to the caller and the upload is not attempted.
        If isversion Then ir_Srv.Lock(irauth, irpath)
        Try
            If File.Exists(localpath) Then
                Dim file01 As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(localpath)
                ' The limit is 2 * 1024 * 1024 = 2,097,152 bytes. A file of exactly that size
                ' still takes the single-call branch below.
                If file01.Length > (2 * 1024 * 1024) Then 'more then 2MB
                    Dim ir_obj As pririvik.Srv
                    Dim objcrc32 As CRC32
                    Dim fs As FileStream = Nothing
                    Try
                        ' The existence check is repeated because this inner Try reports a missing
                        ' file with its own ERROR(UL) status.
                        If File.Exists(localpath) Then
                            Dim bytebuffer() As Byte
                            Dim uplhandler As String = ""
                            Dim chunksize As Integer = 500000
                            ir_obj = New pririvik.Srv
                            ir_obj.Url = ircurrenturl
                            ' 500000 is only the requested chunk size. On success the ChunkSize
                            ' the server returns replaces it, and every later read and last-chunk
                            ' test uses the server's value.
                            Dim result As System.Xml.XmlElement = ir_obj.CreateUploadHandler(irauth, chunksize)
                            If result.GetAttribute("success") = "true" Then
                                uplhandler = result.GetAttribute("UploadHandler")
                                chunksize = Integer.Parse(result.GetAttribute("ChunkSize"))
                                fs = New FileStream(localpath, FileMode.Open, FileAccess.Read)
                                Dim readstream As BinaryReader = New BinaryReader(fs)
                                Dim bytesread As Integer = 0
                                ' Files of 2 GB or more do not fit an Integer, so CInt throws here
                                ' and the catch below puts the exception message in uploadstatus.
                                Dim filesize As Integer = CInt(fs.Length)
                                Dim localCRC As Long = 0
                                Dim ServerReturnedCRC As Long = 0
                                Dim buffercrc As Integer = 0
                                objcrc32 = New CRC32
                                localCRC = objcrc32.GetCrc32(fs) 'locked stream so DO Not Leave unattended
                                ' Seeking back to the start makes the chunk reads begin at byte 0,
                                ' wherever the whole-file checksum pass left the stream position.
                                fs.Seek(0, SeekOrigin.Begin)
                                Do
                                    bytebuffer = readstream.ReadBytes(chunksize)
                                    If bytebuffer.Length > 0 Then
                                        buffercrc = objcrc32.GetCrc32(bytebuffer)
                                        ' The counter grows by a full chunksize even for a short
                                        ' final chunk. That is harmless, because a short chunk is
                                        ' already flagged as last by its length.
                                        bytesread = bytesread + chunksize
                                        While True 'Retry this chunk until it's resend correct.
                                            Dim resendchunk As Boolean = False 'Should we retry this chunk until it's resend correctly.
                                            Dim errmessage As String = ""
                                            ' With a server chunk size of 500000, a 1,200,000-byte
                                            ' file is sent as 500000, 500000 and 200000 bytes, and
                                            ' the third chunk is last because it is short. A
                                            ' 1,000,000-byte file ends on a full chunk, so only
                                            ' filesize = bytesread (1,000,000) flags it as last.
                                            Dim lastchunk1 As Boolean = (bytebuffer.Length < chunksize) Or filesize = bytesread
                                            ' Each chunk carries its own CRC. On the last chunk
                                            ' uploadchunk also fills ServerReturnedCRC with the
                                            ' server's checksum of the whole file.
                                            If Not uploadchunk(ir_obj, uplhandler, bytebuffer, resendchunk, errmessage, lastchunk1, buffercrc, ServerReturnedCRC) Then
                                                If resendchunk Then
                                                    Dim SelectedDialogItem As Integer = MsgBox(errmessage, MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "error")
                                                    If SelectedDialogItem = MsgBoxResult.Retry Then Continue While
                                                    Exit Do
                                                Else 'Message allready handled. Set last error to return message for a complete upload and than exit.
                                                    uploadstatus = errmessage : Exit Do
                                                End If
                                            Else
                                                If lastchunk1 Then
                                                    ' The upload counts as good only when the server's
                                                    ' whole-file checksum equals the one computed
                                                    ' locally before sending. A mismatch ends the loop
                                                    ' with an ERROR(UC) status.
                                                    If ServerReturnedCRC = localCRC Then
                                                        uploadstatus = "OK"
                                                    Else : uploadstatus = "ERROR(UC): Server returned checksum is different than local file checksum." : Exit Do
                                                    End If
                                                End If
                                            End If
                                            ' Leaves the retry loop once the chunk has gone
                                            ' through, and the outer Do moves on to the next read.
                                            Exit While 'Sucess
                                        End While
                                    End If
                                Loop While bytebuffer.Length <> 0
                                readstream.Close()
                                fs.Close()
                                objcrc32 = Nothing
                                readstream = Nothing
                                ' Clearing fs here keeps the Finally block from closing the stream
                                ' a second time after a normal run.
                                fs = Nothing
                                ' The document is committed from the handler only when every chunk
                                ' went through and the checksums matched. Any other status is kept
                                ' as the result.
                                If uploadstatus = "OK" Then
                                    ' The commit goes through ir_Srv, the client that holds the
                                    ' lock for version uploads, not through the chunk client.
                                    Dim result2 As System.Xml.XmlElement = ir_Srv.UploadDocumentWithHandler(irauth, irpath, uplhandler)
                                    If result2.Attributes("success").Value.ToUpperInvariant = "TRUE" Then
                                        uploadstatus = "OK"
                                    Else : uploadstatus = "ERROR(UiR): " & result2.GetAttribute("error")
                                    End If
                                End If
                            Else : uploadstatus = "ERROR(UiR): " & result.GetAttribute("error")
                            End If
                            result = Nothing
                        Else
                            uploadstatus = "ERROR(UL): Local file not found: " & localpath
                        End If
                    Catch ex As Exception
                        uploadstatus = ex.Message
                    Finally
                        objcrc32 = Nothing
                        ir_obj = Nothing
                        ' Closes the file when an exception left the stream open partway through
                        ' the chunk loop.
                        If fs IsNot Nothing Then fs.Close()
                    End Try
                Else
                    Dim arr_FileByte As Byte()
                    ' Small files are read fully into memory. Convert.ToInt32 cannot overflow here
                    ' because the length is at most 2,097,152 bytes.
                    Dim fs As New FileStream(localpath, FileMode.Open, FileAccess.Read)
                    Dim br As BinaryReader = New BinaryReader(fs)
                    arr_FileByte = br.ReadBytes(Convert.ToInt32(fs.Length))
                    br.Close()
                    fs.Close()
                    br = Nothing
                    fs = Nothing
                    'uploads file in one step
                    Dim Result As System.Xml.XmlElement = ir_Srv.UploadDocument(irauth, irpath, arr_FileByte)
                    If Result.Attributes("success").Value.ToUpperInvariant = "TRUE" Then
                        uploadstatus = "OK"
                    Else : uploadstatus = "ERROR(UiR): " & Result.GetAttribute("error")
                    End If
                    Result = Nothing
                End If
            Else
                uploadstatus = "ERROR(UL): Local file not found: " & localpath
            End If
        Catch ex As Exception
            uploadstatus = ex.Message
        Finally
        End Try
        ' Runs after any caught failure too, so a version upload that was locked is unlocked even
        ' when the upload itself failed.
        If isversion Then ir_Srv.UnLock(irauth, irpath, True)
    End Sub
    ''' <summary>
    ''' Sends one chunk through the upload handler and reports a resend request through tryagain and
    ''' the server's error text through errmessage. tryagain is reset on entry, so a value left from
    ''' an earlier call never carries over.
    ''' </summary>
    Public Function uploadchunk(ByRef ir_obj As pririvik.Srv, ByVal uplhandler As String, ByRef buffer() As Byte, ByRef tryagain As Boolean, ByRef errmessage As String, ByVal lastchunk As Boolean, ByRef intcrc As Integer,
                             ByRef ReturnedFileCRC As Integer) As Boolean
        Dim Result As System.Xml.XmlElement = Nothing
        Try
            tryagain = False
            ' The CRC goes as hex text from VB Hex. For example, 255 is sent as "FF", and a
            ' negative value such as -1 is sent as its 32-bit pattern "FFFFFFFF".
            Result = ir_obj.UploadFileChunk(irauth, uplhandler, buffer, Hex(intcrc).ToString, lastchunk)
            If Result.GetAttribute("success") = "true" Then
                ' Parsing with HexNumber reads the 32-bit pattern back. "FFFFFFFF" becomes -1, so
                ' it matches a local CRC held as a negative Integer.
                If lastchunk = True Then ReturnedFileCRC = Integer.Parse(Result.GetAttribute("filehexcrc"), System.Globalization.NumberStyles.HexNumber)
                Return True 'With Success
            End If
            ' A failed chunk is resent only when the server sets tryagain; the server error is
            ' stored in errmessage for the caller.
            errmessage = "ERROR(UiR): " & Result.GetAttribute("error")
            If Result.GetAttribute("tryagain") = "true" Then tryagain = True
        Catch ex As Exception
            errmessage = ex.Message
        Finally
            Result = Nothing
        End Try
        Return ReturnedFileCRC
    End Function

#End Region

#Region "Import"
    ''' <summary>
    ''' Reports one import step. A message containing "ERROR(" (the prefix the upload statuses use)
    ''' goes to the error list and is appended to Import_Error_log.txt. Any other message goes to
    ''' the description list.
    ''' </summary>
    Private Sub iiimportwork_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles iiimportwork.ProgressChanged
        If immessaged.Contains("ERROR(") Then
            ' After a run ends, the blank " " line is selected, so the first error of a new run is
            ' appended below it. Later errors first remove the previous item and message pair, so
            ' the list shows only the latest error while the file keeps every one.
            If Not iiplogerror.SelectedItem = " " Then
                iiplogerror.Items.RemoveAt(iiplogerror.Items.Count - 1)
                iiplogerror.Items.RemoveAt(iiplogerror.Items.Count - 1)
            End If
            ' The error log is written in the folder that holds the import XML file (imxmlfile),
            ' and each entry is appended to that file.
            Dim fsi As System.IO.DirectoryInfo = My.Computer.FileSystem.GetDirectoryInfo(My.Computer.FileSystem.GetParentPath(imxmlfile))
            Dim tpathde As String = fsi.FullName
            Dim file1 As System.IO.StreamWriter
            file1 = New System.IO.StreamWriter(tpathde & "\Import_Error_log.txt", True)
            With file1
                .WriteLine(imcurrentitemimport)
                .WriteLine(immessaged)
                .WriteLine("------------------------------------------------------------------------")
            End With
            file1.Close()
            iiplogerror.Items.Add(imcurrentitemimport)
            iiplogerror.Items.Add(immessaged)
            iiplogerror.SelectedIndex = iiplogerror.Items.Count - 1
        Else
            ' Both branches replace the latest description line in the same way as the error list.
            ' Only log-file mode also counts the message in filecounttotal.
            If logfilemode Then
                filecounttotal += 1
                If Not iiplogdes.SelectedItem = " " Then iiplogdes.Items.RemoveAt(iiplogdes.Items.Count - 1)
                iiplogdes.Items.Add(immessaged)
                iiplogdes.SelectedIndex = iiplogdes.Items.Count - 1
            Else
                If Not iiplogdes.SelectedItem = " " Then iiplogdes.Items.RemoveAt(iiplogdes.Items.Count - 1)
                iiplogdes.Items.Add(immessaged)
                iiplogdes.SelectedIndex = iiplogdes.Items.Count - 1
            End If

        End If
    End Sub

    ''' <summary>
    ''' Closes an import run. It stamps both lists with a time line followed by a " " line and
    ''' selects the " " line, which the progress handler uses as its start-of-run marker. Then it
    ''' re-enables the panels, shows the completion controls and refreshes the navigation tree.
    ''' </summary>
    Private Sub iiimportwork_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles iiimportwork.RunWorkerCompleted
        iiplogdes.Items.Add("********************* " & DateTime.Now.ToShortDateString & " " & DateTime.Now.ToShortTimeString & " ************************* ")
        iiplogdes.Items.Add(" ")
        iiplogdes.SelectedIndex = iiplogdes.Items.Count - 1
        iiplogerror.Items.Add("********************* " & DateTime.Now.ToShortDateString & " " & DateTime.Now.ToShortTimeString & " ************************* ")
        iiplogerror.Items.Add(" ")
        iiplogerror.SelectedIndex = iiplogerror.Items.Count - 1
        menustrip.Enabled = True
        iiconpanel.Enabled = True
        iinavpanel.Enabled = True
        iimportoptions.Enabled = True
        iiprocomplete.Visible = True
        iiprogif.Visible = False
        iiproclose.Visible = True
        iifoldoptions.Visible = True
        'Saving log file
        Dim fsi As System.IO.DirectoryInfo = My.Computer.FileSystem.GetDirectoryInfo(My.Computer.FileSystem.GetParentPath(imxmlfile))
        Dim tpathde As String = fsi.FullName
        Dim file1 As System.IO.StreamWriter
        ' False overwrites Import_log.txt, so it holds the whole current content of the
        ' description list rather than accumulating across runs.
        file1 = New System.IO.StreamWriter(tpathde & "\Import_log.txt", False)
        For Each item As String In iiplogdes.Items
            file1.WriteLine(item)
        Next
        file1.Close()

        Dim snode As TreeNode = iirnav.SelectedNode
        If Not snode Is Nothing Then
            snode.Nodes.Clear()
            Dim itags As String = snode.Tag
            ' Only the text before the first "%" is kept and the suffix is reset to "1". For
            ' example, "abc%0" becomes "abc%1", and "x%y%z" becomes "x%1".
            snode.Tag = itags.Split("%")(0) + "%1"
            irnavdoaa()
        Else
            ' With no node selected, the domain list is reloaded instead of the selected branch.
            iiloaddomains()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Builds a sibling folder named currentpath plus "2/" (for example "/Docs/A" becomes
    ''' "/Docs/A2/"). Each subfolder of currentpath is recreated under it with its name's space runs
    ''' collapsed, and its documents are moved there.
    ''' </summary>
    Private Sub renamefolders_Click(sender As Object, e As EventArgs) Handles renamefolders.Click
        Dim ir_Srv As New pririvik.Srv
        ir_Srv.Url = ircurrenturl
        Dim Result As System.Xml.XmlElement
        ' The appended "2/" assumes currentpath has no trailing slash. With "/Docs/A/" the new
        ' path would be "/Docs/A/2/", a child folder rather than a sibling.
        Dim cpath As String = currentpath + "2/"
        createfolder(cpath)
        MsgBox(currentpath & Environment.NewLine & cpath)
        Result = ir_Srv.GetFolders(irauth, currentpath, False, False, False, False)
        If Result.GetAttribute("success") = "true" Then
            For Each NODE As System.Xml.XmlElement In Result.GetElementsByTagName("folder")
                Dim fname As String = NODE.GetAttribute("Name")
                Dim fpath As String = NODE.GetAttribute("Path")
                ' A subfolder named "Q1   Report" is recreated as cpath + "Q1 Report".
                Dim respaceName As String = respace(fname)
                Dim newfold As String = cpath + respaceName
                createfolder(newfold)
                movefilesfromfolder(fpath, newfold)
            Next
        Else

        End If
        Result = Nothing
        MsgBox("Done")
    End Sub

    Private Sub writelog(msg1 As String)
        ' Appends to renamelog.log under the machine-wide application data folder in infoExport.
        ' The folder must already exist, because StreamWriter does not create directories.
        Dim lfilename As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\infoExport\renamelog.log"
        Dim file As System.IO.StreamWriter
        file = New System.IO.StreamWriter(lfilename, True)
        file.WriteLine(msg1)
        file.Close()
    End Sub
    Private Sub writeerrorlog(msg1 As String)
        ' Service failures from renamefolder and movefolder are appended to this file, which is
        ' the only place they are recorded.
        Dim lfilename As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\infoExport\renamelog_error.log"
        Dim file As System.IO.StreamWriter
        file = New System.IO.StreamWriter(lfilename, True)
        file.WriteLine(msg1)
        file.Close()
    End Sub
    ''' <summary>
    ''' msg is never changed, so callers cannot tell success from failure by the return value.
    ''' Failures are logged, and exceptions are swallowed.
    ''' </summary>
    Public Function renamefolder(folderpath As String, newname As String) As String
        Dim msg As String = "OK"
        Dim ir_Srv As New pririvik.Srv
        ir_Srv.Url = ircurrenturl
        Try
            Dim Result As System.Xml.XmlElement = ir_Srv.UpdateFolderProperties(irauth, folderpath, newname, "")
            If Result.GetAttribute("success").ToLower = "true" Then
            Else
                writeerrorlog("Rename folder: " + folderpath + " to: " + newname + " ERROR: " + Result.GetAttribute("error"))
            End If
            Result = Nothing
        Catch ex As Exception
        End Try
        Return msg
    End Function

    ''' <summary>
    ''' Moves a service item from frompath to topath and logs a service failure to the error log.
    ''' Exceptions are swallowed.
    ''' </summary>
    Public Function movefolder(frompath As String, topath As String) As String
        Dim msg As String = "OK"
        Dim ir_Srv As New pririvik.Srv
        ir_Srv.Url = ircurrenturl
        Try
            Dim Result As System.Xml.XmlElement = ir_Srv.Move(irauth, frompath, topath)
            If Result.GetAttribute("success").ToLower = "true" Then
            Else
                writeerrorlog("Move folder from: " + frompath + " to: " + topath + " ERROR: " + Result.GetAttribute("error"))
            End If
            Result = Nothing
        Catch ex As Exception
        End Try
        Return msg
    End Function
    ''' <summary>
    ''' Creates a service folder. A failure or exception leaves no trace, so callers can call this
    ''' for a folder that may already exist without stopping.
    ''' </summary>
    Public Function createfolder(fpath11 As String) As String
        Dim msg As String = "OK"
        Dim ir_Srv As New pririvik.Srv
        ir_Srv.Url = ircurrenturl
        Try
            Dim Result As System.Xml.XmlElement = ir_Srv.CreateFolder(irauth, fpath11)
            If Result.GetAttribute("success").ToLower = "true" Then
            End If
            Result = Nothing
        Catch ex As Exception
        End Try

        Return msg
    End Function

    ''' <summary>
    ''' Each Replace pass halves every run of spaces (n spaces become ceil(n/2)). The 48 passes
    ''' reduce any run of up to 2^48 spaces to a single space. For example, 5 spaces become 3, then
    ''' 2, then 1.
    ''' </summary>
    Private Function respace(txt1 As String) As String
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
    ''' Moves every document found under currentfolder1 into the matching place under newfolder1.
    ''' Each target folder is created before its move.
    ''' </summary>
    Private Sub movefilesfromfolder(currentfolder1 As String, newfolder1 As String)

        Dim x_Search As New System.Xml.XmlDocument
        ' The criteria document has the form <search><ITEM NAME=... VALUE=.../>...</search>, one
        ' ITEM per setting.
        x_Search.LoadXml("<search/>")

        Dim ITEMNode As System.Xml.XmlElement
        ITEMNode = x_Search.CreateElement("ITEM")
        ITEMNode.SetAttribute("NAME", "SEARCHSCOPE")
        ITEMNode.SetAttribute("VALUE", "ALL")
        x_Search.DocumentElement.AppendChild(ITEMNode)

        ITEMNode = x_Search.CreateElement("ITEM")
        ITEMNode.SetAttribute("NAME", "SEARCHFOR")
        ITEMNode.SetAttribute("VALUE", "DOCUMENTSONLY")
        x_Search.DocumentElement.AppendChild(ITEMNode)

        ITEMNode = x_Search.CreateElement("ITEM")
        ITEMNode.SetAttribute("NAME", "FOLDER")
        ITEMNode.SetAttribute("VALUE", currentfolder1)
        x_Search.DocumentElement.AppendChild(ITEMNode)

        Dim ir_Srv As New pririvik.Srv
        ir_Srv.Url = ircurrenturl

        ' Search only starts the query. Documents are read solely from the pages that
        ' GetNextSearchPage returns.
        Dim Result As System.Xml.XmlElement = ir_Srv.Search(irauth, x_Search.OuterXml, "DOCUMENTNAME", True)

        If Result.GetAttribute("success") = "true" Then


            Dim CurrentPage As String = "NO"

            ' Pages are fetched until the service marks one as LastPage "TRUE". A failed page
            ' request also ends the loop, so the move can stop partway.
            While Not (CurrentPage = "TRUE")
                Result = ir_Srv.GetNextSearchPage(irauth, False, False, False, False, False)

                If Result.GetAttribute("success") = "true" Then

                    CurrentPage = Result.GetAttribute("LastPage").ToUpper()


                    For Each NODE As System.Xml.XmlElement In Result.GetElementsByTagName("document")

                        Dim itemname As String = NODE.GetAttribute("Name")
                        Dim replacedpath As String = NODE.GetAttribute("Path")


                        ' With currentfolder1 "/A/B", newfolder1 "/A/B2/B" and a document path
                        ' "/A/B/sub", the target becomes "/A/B2/B/sub/" and then "\A\B2\B\sub\".
                        ' Replace changes every occurrence of currentfolder1 in the path, not only
                        ' the leading one.
                        Dim modifiedpath As String = replacedpath.Replace(currentfolder1, newfolder1) + "/"
                        ' Three halving passes reduce a run of up to 8 slashes to one, the same
                        ' way respace treats spaces.
                        modifiedpath = modifiedpath.Replace("//", "/")
                        modifiedpath = modifiedpath.Replace("//", "/")
                        modifiedpath = modifiedpath.Replace("//", "/")
                        modifiedpath = modifiedpath.Replace("/", "\")
                        modifiedpath = respace(modifiedpath)
                        createfolder(modifiedpath)
                        modifiedpath = modifiedpath + itemname
                        ' The source path keeps the service's original spacing, and only the
                        ' target has its spaces collapsed.
                        replacedpath = replacedpath + "\" + itemname
                        movefolder(replacedpath, modifiedpath)
                    Next

                Else
                    CurrentPage = "TRUE"
                End If

            End While

        End If

        Result = Nothing


    End Sub

#Region "Export Users"
    ''' <summary>
    ''' Exports all users except sysadmin into a timestamped folder as Users.XML. Each User element
    ''' is extended with its group memberships and domains.
    ''' </summary>
    Private Sub exportusers_Click(sender As Object, e As EventArgs) Handles exportusers.Click
        exsaveloc = ""
        exsaveloc = Me.esaveloc.Text
        If exsaveloc = "" Then
            MsgBox("Please select a save to location")
            Exit Sub
        End If
        If My.Computer.FileSystem.DirectoryExists(exsaveloc) = False Then
            MsgBox("Unable to find path: " + exsaveloc)
            Exit Sub
        End If

        Dim hh As Integer = DateTime.Now.Hour
        Dim hh1 As String = hh.ToString
        If hh < 10 Then hh1 = "0" + hh.ToString
        Dim mm As Integer = DateTime.Now.Minute
        Dim mm1 As String = mm.ToString
        If mm < 10 Then mm1 = "0" + mm.ToString
        Dim ss As Integer = DateTime.Now.Second
        Dim ss1 As String = ss.ToString
        If ss < 10 Then ss1 = "0" + ss.ToString
        ' Month and day are not zero-padded, while hour, minute and second are. So month 3, day 7
        ' at 9:05:04 gives the year followed by "37_090504".
        exporttimestamp = DateTime.Today.Year.ToString + DateTime.Today.Month.ToString + DateTime.Today.Day.ToString + "_" + hh1 + mm1 + ss1
        exsaveloc = exsaveloc + "\pririVik_Export_" + exporttimestamp
        ' CreateDirectory does not fail when the folder already exists, so the existence check
        ' after it is what confirms the folder is usable.
        My.Computer.FileSystem.CreateDirectory(exsaveloc)
        If My.Computer.FileSystem.DirectoryExists(exsaveloc) = False Then
            MsgBox("Unable to create local folder: " + exsaveloc)
            Exit Sub
        End If
        Dim cxmlDoc As New System.Xml.XmlDocument
        cxmlDoc.LoadXml("<DATA/>")
        Dim root As System.Xml.XmlElement
        root = cxmlDoc.CreateElement("Users")
        Dim out1 As String = ""
        Dim ir_Srv As New pririvik.Srv
        ir_Srv.Url = ircurrenturl
        Dim Result As System.Xml.XmlElement = ir_Srv.GetAllUsers(irauth)
        ' When GetAllUsers fails, out1 stays empty, and an empty Users element is still saved with
        ' the "Users exported" message.
        If Result.GetAttribute("success").ToLower = "true" Then

            For Each NODE As System.Xml.XmlElement In Result.GetElementsByTagName("User")
                Dim itemname As String = NODE.GetAttribute("UserName")
                ' The name is compared case-insensitively, so "SysAdmin" is skipped as well.
                If itemname.ToLower = "sysadmin" Then Continue For

                Dim result1 As System.Xml.XmlElement = ir_Srv.GetGroupMembershipsOfUser(irauth, itemname)
                Dim out_gg As String = "<usergroups>"
                For Each NODE11 As System.Xml.XmlElement In result1.GetElementsByTagName("usergroup")
                    out_gg = out_gg + NODE11.OuterXml
                Next
                out_gg = out_gg + "</usergroups>"
                Dim out_user_domain As String = getuserdomain(itemname)
                ' The original attributes are kept, and the <usergroups> and <Domains> blocks are
                ' appended as children. The file has the form <DATA><Users><User
                ' ...>...</User></Users></DATA>.
                NODE.InnerXml = NODE.InnerXml + out_gg + out_user_domain
                out1 = out1 + NODE.OuterXml
            Next
        End If
        root.InnerXml = out1
        cxmlDoc.DocumentElement.AppendChild(root)
        cxmlDoc.Save(exsaveloc + "\Users.XML")
        MsgBox("Users exported")

    End Sub

    ''' <summary>
    ''' Returns a &lt;Domains&gt; block listing each domain whose user list contains username,
    ''' compared case-insensitively.
    ''' </summary>
    Private Function getuserdomain(username As String) As String
        Dim out As String = "<Domains>"
        Dim ir_Srv As New pririvik.Srv
        ir_Srv.Url = ircurrenturl
        ' domainlist is filled only while it is empty, so the first user's call fetches every
        ' domain and its users and later calls reuse that cache. If GetDomains fails, nothing is
        ' cached and the next call fetches again.
        If domainlist.Count = 0 Then
            Dim Result As System.Xml.XmlElement = ir_Srv.GetDomains(irauth)
            If Result.GetAttribute("success").ToLower = "true" Then
                For Each NODE As System.Xml.XmlElement In Result.GetElementsByTagName("domain")
                    Dim dname As String = NODE.GetAttribute("DomainName")
                    Dim Result1 As System.Xml.XmlElement = ir_Srv.GetDomainUsers(irauth, dname)
                    Dim users As String = ""
                    For Each Node1 As System.Xml.XmlElement In Result1.GetElementsByTagName("User")
                        users = users + "," + Node1.GetAttribute("UserName")
                    Next
                    ' Entries look like "Sales¬,ann,Bob". The user list starts with a comma, so
                    ' splitting it gives an empty first element before "ann" and "Bob".
                    domainlist.Add(dname + "¬" + users)
                Next
            End If
        End If
        For Each uname111 In domainlist
            Dim names() As String = uname111.Split("¬")(1).Split(",")
            Dim suser As Boolean = False
            For Each uname112 In names
                ' For example, "BOB" matches "Bob" in the Sales entry, which adds
                ' <domain>Sales</domain>.
                If uname112.ToLower = username.ToLower Then
                    suser = True
                    Exit For
                End If
            Next
            If suser Then
                out = out + "<domain>" + uname111.Split("¬")(0) + "</domain>"
            End If
        Next
        out = out + "</Domains>"
        Return out
    End Function
#End Region
#Region "Import Users"
    ''' <summary>
    ''' Recreates users from a file produced by the export. The file must be named users.xml in any
    ''' letter case, which the exported Users.XML satisfies.
    ''' </summary>
    Private Sub importuser1_Click(sender As Object, e As EventArgs) Handles importuser1.Click
        Dim tfileUpload As String
        tfileUpload = iiopenfiles.FileName
        Dim tfileupload11 As String = My.Computer.FileSystem.GetName(tfileUpload).ToLower()
        If Not tfileupload11 = "users.xml" Then
            MsgBox("Invalid Users Data File")
            Exit Sub
        Else

            Dim xmlDoc As System.Xml.XmlDocument
            xmlDoc = New System.Xml.XmlDocument()
            ' With no resolver, loading does not fetch external DTDs or entities named in the
            ' file.
            xmlDoc.XmlResolver = Nothing
            Dim uCount As Integer
            Try
                xmlDoc.Load(tfileUpload)
                uCount = 0
                uCount = xmlDoc.GetElementsByTagName("User").Count

                If uCount > 0 Then
                    For Each userNodea As System.Xml.XmlElement In xmlDoc.GetElementsByTagName("User")
                        ' Each user is created in its own Try, so one failing user does not stop
                        ' the rest. The final message appears even if every creation failed.
                        Try
                            createuser(userNodea)
                        Catch ex As Exception
                        End Try
                    Next

                    MsgBox("User(s) created")
                Else
                    MsgBox("Data file does not contain valid data")
                    Exit Sub
                End If

            Catch ex As Exception
                ' A file that cannot be loaded as XML lands here and is reported as invalid, with
                ' no users created.
                MsgBox("Invalid Users Data File")
                Exit Sub
            End Try


        End If

    End Sub
#End Region

End Class

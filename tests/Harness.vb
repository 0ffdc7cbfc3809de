Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports DocServerStub

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs a test's body on its own UI thread with Form1 as the program shows it, and answers the
' message boxes that the program shows, keeping their texts.
Public Class Harness
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public Server As StubServer
    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "infoExportTest_" & Guid.NewGuid().ToString("N"))
    Public Form As Form1
    Private watcher As Timer

    Public Const Password As String = "secret"
    Public Shared ReadOnly UrlsFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "infoExport", "irurls.txt")

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Root, "store"))
    End Sub

    ' Writes a file of the stand-in's store, relative to its folder ("Lib/Sub/a.txt").
    Public Sub StoreFile(ByVal relative As String, Optional ByVal content As String = "data")
        Dim full = Path.Combine(Root, "store", relative)
        Directory.CreateDirectory(Path.GetDirectoryName(full))
        File.WriteAllText(full, content)
    End Sub

    Public Sub StoreFolder(ByVal relative As String)
        Directory.CreateDirectory(Path.Combine(Root, "store", relative))
    End Sub

    Public Sub StartServer(Optional ByVal pageSize As Integer = 50)
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Server = New StubServer(port, Path.Combine(Root, "store"), Password, pageSize)
        Server.Start()
    End Sub

    ' The proxy as the program makes it, logged in as sysadmin, for putting data into the stand-in.
    Public Function Client(ByRef ticket As String) As pririvik.Srv
        Dim srv As New pririvik.Srv With {.Url = Server.Url}
        ticket = CType(srv.AuthenticateUser("sysadmin", Password), XmlElement).GetAttribute("ticket")
        Return srv
    End Function

    ' Runs body on a new STA thread with a shown Form1; rethrows what it throws.
    Public Sub Run(ByVal body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim t As New Threading.Thread(
            Sub()
                Try
                    watcher = New Timer With {.Interval = 50}
                    AddHandler watcher.Tick, AddressOf AnswerMessageBoxes
                    watcher.Start()
                    ' Mono posts to one static control made on the first UI thread; aim it at this thread.
                    Dim invoker As New Control()
                    invoker.CreateControl()
                    GetType(WindowsFormsSynchronizationContext).GetField("invoke_control", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, invoker)
                    Form = New Form1()
                    Form.Show()
                    Pump()
                    body()
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                Finally
                    watcher.Stop()
                    If Form IsNot Nothing Then Form.Dispose()
                End Try
            End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ' The file that the next file dialog picks; Nothing cancels it.
    Public NextFile As String

    Private Sub AnswerMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        Const flags = BindingFlags.NonPublic Or BindingFlags.Instance
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", flags).GetValue(f)))
                f.DialogResult = DialogResult.OK
                f.Close()
            ElseIf f.GetType().Name = "DialogForm" Then
                For Each dialog In {Form.iiopenfiles, Form.tfopenfile1}
                    If GetType(FileDialog).GetField("form", flags).GetValue(dialog) Is f Then
                        CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), Control).Text = NextFile
                        CType(GetType(FileDialog).GetField(If(NextFile Is Nothing, "cancelButton", "openSaveButton"), flags).GetValue(dialog), Button).PerformClick()
                        NextFile = Nothing
                    End If
                Next
            End If
        Next
    End Sub

    Public Sub Pump()
        For i = 1 To 5
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Next
    End Sub

    ' Lets the program's workers and events run until cond holds; fails the test after seconds.
    Public Sub WaitFor(ByVal cond As Func(Of Boolean), Optional ByVal what As String = "condition", Optional ByVal seconds As Integer = 60)
        Dim until = Date.Now.AddSeconds(seconds)
        While Not cond()
            If Date.Now > until Then Throw New TimeoutException("Timed out waiting for " & what & ". Messages: " & String.Join(" | ", Messages))
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
        Pump()
    End Sub

    ' Waits until none of the program's background workers is busy and their completions ran.
    Public Sub WaitIdle(Optional ByVal what As String = "the program's workers")
        Dim workers = GetType(Form1).GetFields(BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).
            Where(Function(f) f.FieldType Is GetType(ComponentModel.BackgroundWorker)).
            Select(Function(f) CType(f.GetValue(Form), ComponentModel.BackgroundWorker)).ToList()
        For i = 1 To 3
            WaitFor(Function() workers.All(Function(w) w Is Nothing OrElse Not w.IsBusy), what)
        Next
    End Sub

    ' Selects a node as a click would, and lets what it starts finish.
    Public Sub SelectNode(ByVal tree As TreeView, ByVal node As TreeNode)
        tree.SelectedNode = node
        WaitIdle("loading " & node.Text)
    End Sub

    ' Export login by the button, as a person would.
    Public Sub ExportLogin()
        Form.eurls.Text = Server.Url
        Form.epass.Text = Password
        Form.elogin.PerformClick()
        WaitFor(Function() Form.emainp.Visible AndAlso Not Form.preload.Visible, "export login")
    End Sub

    Public Sub ImportLogin()
        Form.importb.PerformClick()
        Form.iurls.Text = Server.Url
        Form.ipass.Text = Password
        Form.ilogin.PerformClick()
        WaitFor(Function() Form.imainp.Visible AndAlso Not Form.preload.Visible, "import login")
    End Sub

    Public Function NodeNames(ByVal nodes As TreeNodeCollection) As String()
        Return nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Server IsNot Nothing Then Server.Stop()
        Try
            Directory.Delete(Root, True)
        Catch ex As IOException
        End Try
    End Sub

End Class

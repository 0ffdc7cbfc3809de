' Drives a remote service through the pririvik Srv proxy; each method creates its own proxy,
' points it at ircurrenturl and passes the shared irauth value on every call. createuser sets up
' an account from an XML element. It applies the preferences, groups and domains only when
' creation succeeds. Two batch handlers read IDs line by line from fixed local files and make one
' service call per ID through deleteversion or purgefile.
Imports System.Xml
Imports System.Xml.XPath
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports infoExport.pririvik


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private Sub createuser(ByVal x3 As XmlElement)

        Dim newuser As New infoExport.pririvik.Srv()
        newuser.Url = ircurrenturl
        Dim usrget = CType(newuser.CreateUser(irauth, "", x3.GetAttribute("UserName"), x3.GetAttribute("FirstName"), x3.GetAttribute("LastName"), x3.GetAttribute("Email"), "CHANGE_ME_PASSWORD", CBool(False), "PRIRIVIK"), XmlElement)

        ' A missing success attribute yields an empty string, so it counts as failure and nothing
        ' further is applied.
        If usrget.GetAttribute("success").ToLower = "true" Then
            ' At least one Preferences child is needed, since indexing an empty node list gives
            ' Nothing and OuterXml then throws.
            usrget = CType(newuser.UpdateUserPreferences(irauth, x3.GetAttribute("UserName"), x3.GetElementsByTagName("Preferences")(0).OuterXml), XmlElement)
            Dim i2 As XmlElement
            ' Each reply overwrites usrget and is not checked, so a failed group does not stop the
            ' remaining ones.
            For Each i2 In x3.GetElementsByTagName("usergroup")
                usrget = CType(newuser.AddUsergroupMember(irauth, "", i2.GetAttribute("GroupName"), x3.GetAttribute("UserName")), XmlElement)
            Next
            Dim i3 As XmlElement
            For Each i3 In x3.GetElementsByTagName("domain")
                ' The domain element's text is taken as the domain name.
                usrget = CType(newuser.AddUserAsDomainMember(irauth, i3.InnerText, x3.GetAttribute("UserName")), XmlElement)
                Dim homedomain As String = ""
            Next

        End If
    End Sub


    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)

        ' Each line holds one bare document ID. The "~D" prefix is added in deleteversion.
        Using txtfile As New System.IO.StreamReader("d:\1ver.txt")
            Dim line As String
            While txtfile.EndOfStream = False
                line = txtfile.ReadLine
                deleteversion(line)


            End While
        End Using


        MsgBox("OK")

    End Sub
    Private Sub deleteversion(ByVal docid As String)
        Dim newdel As New infoExport.pririvik.Srv()
        newdel.Url = ircurrenturl
        Dim usrget = CType(newdel.DeleteDocumentVersion(irauth, "~D" + docid, "1000000"), XmlElement)
        If usrget.GetAttribute("success").ToLower = "true" Then

        Else
            Dim i As String = ""
        End If

    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)
        Dim filelist As String = "d:\todel.csv"
        Dim errs As New System.Text.StringBuilder()
        Using txtfile As New System.IO.StreamReader(filelist)
            Dim line As String
            While txtfile.EndOfStream = False
                line = txtfile.ReadLine
                ' purgefile returns "NO" on success and the service's error text otherwise.
                Dim res As String = purgefile(line)
                If res <> "NO" Then errs.AppendLine(line & ": " & res)


            End While
            txtfile.Close()
        End Using
        ' An empty builder means every line was purged.
        If errs.Length = 0 Then
            MsgBox("OK")
        Else
            MsgBox(errs.ToString())
        End If
    End Sub
    Public Function purgefile(ByVal docid As String) As String
        purgefile = "NO"

        Dim newdel As New infoExport.pririvik.Srv()
        newdel.Url = ircurrenturl
        ' This uses the prefix "D", whereas deleteversion uses "~D".
        Dim usrget = CType(newdel.PurgeRecycleBinItem(irauth, "D" + docid), XmlElement)
        If usrget.GetAttribute("success").ToLower = "true" Then

        Else
            ' If the reply has no error attribute, this returns "", which differs from "NO", so
            ' the caller records the line with an empty message.
            purgefile = usrget.GetAttribute("error")
        End If
    End Function

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

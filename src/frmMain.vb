Option Strict Off
Option Explicit On
Imports System.Net

Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub Form_Initialize_Renamed()
    End Sub

    ''' <summary>
    ''' Re-reads CopyDomain on every activation, not only at load, so the checkbox matches the saved
    ''' setting again whenever the form regains focus, for example after frmOptions closes.
    ''' </summary>
    Private Sub frmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Check1.Checked = My.Settings.CopyDomain
    End Sub

    Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The update check starts only when the setting allows it, and runs on the BWupd
        ' background worker so loading does not wait for the network. lblStatus2 is hidden below
        ' and is shown again only by BWupd_RunWorkerCompleted.
        If My.Settings.CheckForUpdates Then BWupd.RunWorkerAsync()
        Me.Text = My.Application.Info.Title
        cmdAbout.Text = "About " & My.Application.Info.Title
        If My.Settings.TopMost Then
            TopMost = True
        Else
            TopMost = False
        End If
        Check1.Checked = My.Settings.CopyDomain
        lblStatus2.Visible = False
    End Sub

    Private Sub frmMain_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Escape closes the form only when CloseWithEsc is enabled. Plain And evaluates both
        ' operands, which is harmless here.
        If My.Settings.CloseWithEsc And eventArgs.KeyChar = Chr(Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    Public Sub About_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAbout.Click
        frmAbout.ShowDialog()
    End Sub

    Public Sub FileMenuItem1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FileMenuItem1.Click
        Me.Close()
    End Sub

    'PasteBTN
    Private Sub PasteBTN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' The long URL box is changed only when the clipboard holds text. Otherwise it keeps its
        ' current contents.
        If My.Computer.Clipboard.ContainsText = True Then
            LongURLBox.Text = My.Computer.Clipboard.GetText
        End If

    End Sub


    'SnipBTN
    Private Sub SnipBTN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim strFinalUrl As String
        Dim strFinalUrlNoh As String
        Dim strLongUrl As String = LongURLBox.Text
        Dim strUrlEncoded As String
        Dim strFinalApi As String
        Dim strDomainOnly As String = ""
        Dim strResponse As String
        Dim arrSplt() As String


        If strLongUrl = "" Then
            MsgBox("The long URL is required.", MsgBoxStyle.Critical, "Error")
        ElseIf Not Strings.Left(strLongUrl, 4) = "http" Or Strings.Left(strLongUrl, 12) = "http://is.gd" Or Strings.Left(strLongUrl, 6) = "http:\" Then
            MsgBox("Please check that long (!) URL.", MsgBoxStyle.Exclamation, "Warning")
        Else

            ' The "..." placeholder and disabled buttons stay until DownloadString returns,
            ' because that call blocks the UI thread.
            ShortURLBox.Text = "..."
            SnipBTN.Enabled = False
            PasteBTN.Enabled = False

            strUrlEncoded = Uri.EscapeUriString(strLongUrl)
            strFinalApi = "http://is.gd/api.php?longurl=" & Uri.EscapeDataString(strLongUrl)

            ' Replace removes every occurrence of the scheme text, not only the prefix. A URL that
            ' starts with "http" but with neither scheme, such as "httpx", leaves strDomainOnly
            ' empty, and the tag below becomes "[]".
            If Strings.Left(strUrlEncoded, 7) = "http://" Then
                strDomainOnly = strUrlEncoded.Replace("http://", "")
            ElseIf Strings.Left(strUrlEncoded, 8) = "https://" Then
                strDomainOnly = strUrlEncoded.Replace("https://", "")
            End If

            ' Only WebException is caught. On that path the buttons are re-enabled and the handler
            ' exits, leaving the short URL box and clipboard untouched.
            Try
                Using client As New WebClient
                    strResponse = client.DownloadString(strFinalApi)
                End Using
            Catch ex As WebException
                MsgBox("Something went wrong (" & ex.Message & ").", MsgBoxStyle.Critical, "Error")
                PasteBTN.Enabled = True
                SnipBTN.Enabled = True
                Exit Sub
            End Try

            'Check the domain name
            arrSplt = Split(strDomainOnly, "/")
            strFinalUrlNoh = Replace(arrSplt(0), ".", "_")

            strFinalUrl = strResponse & "  [" & strFinalUrlNoh & "]"


            My.Computer.Clipboard.Clear()

            ' Check1 picks what goes to the clipboard, the tagged form "short  [host]" or the bare
            ' response. ShortURLBox always shows the bare response.
            If Check1.Checked Then
                My.Computer.Clipboard.SetText(strFinalUrl)
            Else
                My.Computer.Clipboard.SetText(strResponse)
            End If

            ShortURLBox.Text = strResponse
            Status1.Text = "The short URL was copied to the clipboard."


            PasteBTN.Enabled = True
            SnipBTN.Enabled = True
            PasteBTN.Focus()

        End If
    End Sub

    Private Sub Check1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check1.CheckedChanged
        ' Writes the setting on every toggle. The Load and Activated handlers read it back into
        ' the checkbox.
        My.Settings.CopyDomain = Check1.Checked
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        frmOptions.ShowDialog()
    End Sub

    Private Sub lblStatus2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStatus2.Click
        frmUpdateApp.ShowDialog()
    End Sub

    Private Sub PasteBTN_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteBTN.Click
        If My.Computer.Clipboard.ContainsText = True Then
            LongURLBox.Text = My.Computer.Clipboard.GetText
        End If
    End Sub

    ''' <summary>
    ''' This is the handler wired to SnipBTN by its Handles clause. SnipBTN_Click has none. The two
    ''' differ only in what ShortURLBox shows while the request is pending.
    ''' </summary>
    Private Sub SnipBTN_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SnipBTN.Click
        Dim strFinalUrl As String
        Dim strFinalUrlNoh As String
        Dim strLongUrl As String = LongURLBox.Text
        Dim strUrlEncoded As String
        Dim strFinalApi As String
        Dim strDomainOnly As String = ""
        Dim strResponse As String
        Dim arrSplt() As String


        If strLongUrl = "" Then
            MsgBox("The long URL is required.", MsgBoxStyle.Critical, "Error")
        ElseIf Not Strings.Left(strLongUrl, 4) = "http" Or Strings.Left(strLongUrl, 12) = "http://is.gd" Or Strings.Left(strLongUrl, 6) = "http:\" Then
            MsgBox("Please check that long (!) URL.", MsgBoxStyle.Exclamation, "Warning")
        Else

            ' The box is blanked rather than set to "...", so on a WebException it stays empty.
            ShortURLBox.Text = ""
            SnipBTN.Enabled = False
            PasteBTN.Enabled = False

            strUrlEncoded = Uri.EscapeUriString(strLongUrl)
            strFinalApi = "http://is.gd/api.php?longurl=" & Uri.EscapeDataString(strLongUrl)

            If Strings.Left(strUrlEncoded, 7) = "http://" Then
                strDomainOnly = strUrlEncoded.Replace("http://", "")
            ElseIf Strings.Left(strUrlEncoded, 8) = "https://" Then
                strDomainOnly = strUrlEncoded.Replace("https://", "")
            End If

            Try
                Using client As New WebClient
                    strResponse = client.DownloadString(strFinalApi)
                End Using
            Catch ex As WebException
                MsgBox("Something went wrong (" & ex.Message & ").", MsgBoxStyle.Critical, "Error")
                PasteBTN.Enabled = True
                SnipBTN.Enabled = True
                Exit Sub
            End Try

            'Check the domain name
            arrSplt = Split(strDomainOnly, "/")
            strFinalUrlNoh = Replace(arrSplt(0), ".", "_")

            strFinalUrl = strResponse & "  [" & strFinalUrlNoh & "]"


            My.Computer.Clipboard.Clear()

            If Check1.Checked Then
                My.Computer.Clipboard.SetText(strFinalUrl)
            Else
                My.Computer.Clipboard.SetText(strResponse)
            End If

            ShortURLBox.Text = strResponse
            Status1.Text = "The short URL was copied to the clipboard."


            PasteBTN.Enabled = True
            SnipBTN.Enabled = True
            PasteBTN.Focus()

        End If
    End Sub

    Private Sub BWupd_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWupd.DoWork
        ' Runs on the worker thread and only stores the raw text in a form-level field. A network
        ' failure is not caught here; it surfaces as e.Error in RunWorkerCompleted.
        Using wbCli As WebClient = New WebClient()
            strCurrentVersTxtOnline = wbCli.DownloadString("http://updates.example/bin/FyadThisURL/currentvers.txt")
        End Using

    End Sub

    Private Sub BWupd_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWupd.RunWorkerCompleted
        Dim arrSplt() As String

        ' The expected text is a version and a download address joined by "/////". Splitting
        ' happens before the error check, so if the download failed, the field's earlier value is
        ' what gets split.
        arrSplt = Split(strCurrentVersTxtOnline, "/////")

        If e.Error Is Nothing AndAlso arrSplt.Length > 1 AndAlso My.Application.Info.Version.ToString <> arrSplt(0) Then
            lblStatus2.Visible = True
            ' The online version and address are kept in form-level fields, and clicking the
            ' now-visible lblStatus2 opens frmUpdateApp.
            strVersioneOnline = arrSplt(0)
            strUrlVersioneOnline = arrSplt(1)
        End If
    End Sub
End Class

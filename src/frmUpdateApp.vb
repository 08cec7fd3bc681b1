' Shows the version found online next to the running version and lets the user download the update
' archive. Load fills both labels from SomeConst.strVersioneOnline and the application info. The
' download button asks for a save path and fetches SomeConst.strUrlVersioneOnline to it. On
' success, it closes itself and hides a status label on the main form.
Imports System.Net
Public Class frmUpdateApp

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmUpdateApp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    Private Sub frmUpdateApp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If frmMain.TopMost = True Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
        Me.lblVersioneOnline.Text = "A new version is available: " & SomeConst.strVersioneOnline
        Me.lblVersioneInUso.Text = "You're using " & My.Application.Info.Title & " " & My.Application.Info.Version.ToString
    End Sub

    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        ' If the title is App and the online version text is 2.1, the proposed name is
        ' App-2.1.zip.
        SaveFileDialog.FileName = My.Application.Info.Title & "-" & SomeConst.strVersioneOnline & ".zip"
        Dim dlgRes As Windows.Forms.DialogResult = Nothing

        dlgRes = SaveFileDialog.ShowDialog
        If dlgRes = Windows.Forms.DialogResult.OK Then
            Try
                ' DownloadFile is synchronous, so the form stops responding until the file is
                ' written; Using disposes the client even when it throws.
                Using objWebClient As New WebClient()
                    objWebClient.DownloadFile(SomeConst.strUrlVersioneOnline, SaveFileDialog.FileName)
                End Using
                MessageBox.Show("Done. Your update is here: " & Environment.NewLine & SaveFileDialog.FileName & Environment.NewLine & Environment.NewLine & "You'll need to extract the files from the archive and replace the old ones.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
                ' Close does not end this method, so this line still runs.
                frmMain.lblStatus2.Visible = False
            Catch ex As Exception
                MessageBox.Show("Something went wrong (" & ex.Message & ").", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
End Class

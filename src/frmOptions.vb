''' <summary>
''' Dialog that edits four boolean user settings through check boxes. Load copies each saved setting
''' into its box, and OK writes the boxes back and persists them with My.Settings.Save. Cancel and
''' Escape close without writing anything. However the dialog closes, FormClosed applies the saved
''' TopMost value to the main form, so only OK can change the main window's stacking.
''' </summary>
Public Class frmOptions

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The settings are assigned and saved before Close because the FormClosed handler reads
        ' My.Settings.TopMost and must see the new value.
        My.Settings.CheckForUpdates = Me.chkUpd.Checked
        My.Settings.TopMost = Me.chkTopMost.Checked
        My.Settings.CopyDomain = Me.chkCopyDomainToo.Checked
        My.Settings.CloseWithEsc = Me.chkCloseWithEsc.Checked
        My.Settings.Save()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub frmOptions_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If My.Settings.TopMost = True Then
            frmMain.TopMost = True
        Else
            frmMain.TopMost = False
        End If
    End Sub
    Private Sub frmOptions_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Closing this way sets no DialogResult and writes nothing to the settings.
        If e.KeyChar = Chr(Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Matching the main form's TopMost keeps this dialog from being drawn behind a topmost
        ' main window.
        If frmMain.TopMost = True Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If

        chkUpd.Checked = My.Settings.CheckForUpdates
        chkTopMost.Checked = My.Settings.TopMost
        chkCopyDomainToo.Checked = My.Settings.CopyDomain
        chkCloseWithEsc.Checked = My.Settings.CloseWithEsc

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        MessageBox.Show("If selected, the program will attempt to determine which version is available online. If an update is found, a notification in the statusbar will show up. By clicking on it, you will be able to download the update. You can always manually check Softpedia.com for updates.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


End Class

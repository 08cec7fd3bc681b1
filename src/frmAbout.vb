Public Class frmAbout

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmAbout_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The setting is copied only at load, so a later change to the main window's TopMost does
        ' not reach a dialog that is already open.
        If frmMain.TopMost = True Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
        Me.Text = "About " & My.Application.Info.Title
        Me.lblTitle.Text = My.Application.Info.Title & " " & My.Application.Info.Version.ToString
        Me.lblAuthor.Text = "(C) " & SomeConst.CurrentYear & " " & SomeConst.Author
    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdateApp
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblVersioneOnline = New System.Windows.Forms.Label
        Me.lblVersioneInUso = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnDownload = New System.Windows.Forms.Button
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblVersioneOnline
        '
        Me.lblVersioneOnline.AutoSize = True
        Me.lblVersioneOnline.Location = New System.Drawing.Point(90, 47)
        Me.lblVersioneOnline.Name = "lblVersioneOnline"
        Me.lblVersioneOnline.Size = New System.Drawing.Size(172, 13)
        Me.lblVersioneOnline.TabIndex = 1
        Me.lblVersioneOnline.Text = "A new version is available: X.Y.Z.A"
        '
        'lblVersioneInUso
        '
        Me.lblVersioneInUso.AutoSize = True
        Me.lblVersioneInUso.Location = New System.Drawing.Point(90, 26)
        Me.lblVersioneInUso.Name = "lblVersioneInUso"
        Me.lblVersioneInUso.Size = New System.Drawing.Size(68, 13)
        Me.lblVersioneInUso.TabIndex = 5
        Me.lblVersioneInUso.Text = "You're using "
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.FyadThisURL.My.Resources.Resources.Actions_edit_redo_icon
        Me.PictureBox1.Location = New System.Drawing.Point(19, 18)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'btnDownload
        '
        Me.btnDownload.Image = Global.FyadThisURL.My.Resources.Resources.button_round_arrow_down_icon
        Me.btnDownload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDownload.Location = New System.Drawing.Point(93, 80)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(90, 28)
        Me.btnDownload.TabIndex = 3
        Me.btnDownload.Text = "Download"
        Me.btnDownload.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDownload.UseVisualStyleBackColor = True
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.Title = "Save"
        '
        'frmUpdateApp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(278, 122)
        Me.Controls.Add(Me.lblVersioneInUso)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnDownload)
        Me.Controls.Add(Me.lblVersioneOnline)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpdateApp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Update available"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblVersioneOnline As System.Windows.Forms.Label
    Friend WithEvents btnDownload As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblVersioneInUso As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog

End Class

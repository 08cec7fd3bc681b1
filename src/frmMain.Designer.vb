<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Form_Initialize_Renamed()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents ShortURLBox As System.Windows.Forms.TextBox
    Public WithEvents LongURLBox As System.Windows.Forms.TextBox
    Public WithEvents ShortURLLabel As System.Windows.Forms.Label
    Public WithEvents PutBLabel As System.Windows.Forms.Label
    Public WithEvents FileMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents cmdAbout As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ShortURLBox = New System.Windows.Forms.TextBox
        Me.LongURLBox = New System.Windows.Forms.TextBox
        Me.ShortURLLabel = New System.Windows.Forms.Label
        Me.PutBLabel = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.MainMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.Check1 = New System.Windows.Forms.CheckBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Status1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblStatus2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.SnipBTN = New System.Windows.Forms.Button
        Me.PasteBTN = New System.Windows.Forms.Button
        Me.BWupd = New System.ComponentModel.BackgroundWorker
        Me.MainMenu1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ShortURLBox
        '
        Me.ShortURLBox.AcceptsReturn = True
        Me.ShortURLBox.BackColor = System.Drawing.SystemColors.Window
        Me.ShortURLBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ShortURLBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ShortURLBox.Location = New System.Drawing.Point(12, 107)
        Me.ShortURLBox.MaxLength = 0
        Me.ShortURLBox.Name = "ShortURLBox"
        Me.ShortURLBox.ReadOnly = True
        Me.ShortURLBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShortURLBox.Size = New System.Drawing.Size(290, 20)
        Me.ShortURLBox.TabIndex = 5
        '
        'LongURLBox
        '
        Me.LongURLBox.AcceptsReturn = True
        Me.LongURLBox.BackColor = System.Drawing.SystemColors.Window
        Me.LongURLBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LongURLBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LongURLBox.Location = New System.Drawing.Point(12, 53)
        Me.LongURLBox.MaxLength = 0
        Me.LongURLBox.Name = "LongURLBox"
        Me.LongURLBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LongURLBox.Size = New System.Drawing.Size(290, 20)
        Me.LongURLBox.TabIndex = 1
        '
        'ShortURLLabel
        '
        Me.ShortURLLabel.AutoSize = True
        Me.ShortURLLabel.BackColor = System.Drawing.SystemColors.Control
        Me.ShortURLLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ShortURLLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShortURLLabel.Location = New System.Drawing.Point(9, 89)
        Me.ShortURLLabel.Name = "ShortURLLabel"
        Me.ShortURLLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShortURLLabel.Size = New System.Drawing.Size(60, 13)
        Me.ShortURLLabel.TabIndex = 4
        Me.ShortURLLabel.Text = "Short URL:"
        '
        'PutBLabel
        '
        Me.PutBLabel.AutoSize = True
        Me.PutBLabel.BackColor = System.Drawing.SystemColors.Control
        Me.PutBLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.PutBLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PutBLabel.Location = New System.Drawing.Point(9, 34)
        Me.PutBLabel.Name = "PutBLabel"
        Me.PutBLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PutBLabel.Size = New System.Drawing.Size(59, 13)
        Me.PutBLabel.TabIndex = 0
        Me.PutBLabel.Text = "Long URL:"
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MainMenu, Me.HelpMenu})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(442, 24)
        Me.MainMenu1.TabIndex = 8
        '
        'MainMenu
        '
        Me.MainMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.FileMenuItem1})
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(46, 20)
        Me.MainMenu.Text = "Main"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Image = My.Resources.Resources.Settings_L_icon
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.OptionsToolStripMenuItem.Text = "Settings"
        '
        'FileMenuItem1
        '
        Me.FileMenuItem1.Image = My.Resources.Resources.Sign_Error_icon
        Me.FileMenuItem1.Name = "FileMenuItem1"
        Me.FileMenuItem1.Size = New System.Drawing.Size(116, 22)
        Me.FileMenuItem1.Text = "Exit"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdAbout})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(24, 20)
        Me.HelpMenu.Text = "?"
        '
        'cmdAbout
        '
        Me.cmdAbout.Image = My.Resources.Resources.About_icon2
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(107, 22)
        Me.cmdAbout.Text = "About"
        '
        'Check1
        '
        Me.Check1.AutoSize = True
        Me.Check1.Location = New System.Drawing.Point(12, 133)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(244, 17)
        Me.Check1.TabIndex = 9
        Me.Check1.Text = "Include the original domain in the copied string"
        Me.Check1.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Status1, Me.lblStatus2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 165)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(442, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 10
        '
        'Status1
        '
        Me.Status1.Name = "Status1"
        Me.Status1.Size = New System.Drawing.Size(322, 17)
        Me.Status1.Text = "The short URL will be automatically copied to the clipboard."
        '
        'lblStatus2
        '
        Me.lblStatus2.IsLink = True
        Me.lblStatus2.Name = "lblStatus2"
        Me.lblStatus2.Size = New System.Drawing.Size(105, 17)
        Me.lblStatus2.Spring = True
        Me.lblStatus2.Text = "Update available"
        Me.lblStatus2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SnipBTN
        '
        Me.SnipBTN.Image = My.Resources.Resources.navigate_up_icon
        Me.SnipBTN.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SnipBTN.Location = New System.Drawing.Point(339, 52)
        Me.SnipBTN.Name = "SnipBTN"
        Me.SnipBTN.Size = New System.Drawing.Size(92, 22)
        Me.SnipBTN.TabIndex = 12
        Me.SnipBTN.Text = "Make it short"
        Me.SnipBTN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SnipBTN.UseVisualStyleBackColor = True
        '
        'PasteBTN
        '
        Me.PasteBTN.Image = My.Resources.Resources.paste
        Me.PasteBTN.Location = New System.Drawing.Point(308, 52)
        Me.PasteBTN.Name = "PasteBTN"
        Me.PasteBTN.Size = New System.Drawing.Size(26, 22)
        Me.PasteBTN.TabIndex = 11
        Me.PasteBTN.UseVisualStyleBackColor = True
        '
        'BWupd
        '
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(442, 187)
        Me.Controls.Add(Me.SnipBTN)
        Me.Controls.Add(Me.PasteBTN)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Check1)
        Me.Controls.Add(Me.ShortURLBox)
        Me.Controls.Add(Me.LongURLBox)
        Me.Controls.Add(Me.ShortURLLabel)
        Me.Controls.Add(Me.PutBLabel)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(10, 29)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Caption"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Check1 As System.Windows.Forms.CheckBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Status1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblStatus2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PasteBTN As System.Windows.Forms.Button
    Friend WithEvents SnipBTN As System.Windows.Forms.Button
    Friend WithEvents BWupd As System.ComponentModel.BackgroundWorker
#End Region
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.flbUserNames = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox()
        Me.flbPasswords = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnGenerate = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.txtReg = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ExportRegListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserNamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasswordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreatePWDModToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateUNameModToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblPercent = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'flbUserNames
        '
        Me.flbUserNames.FormattingEnabled = True
        Me.flbUserNames.Location = New System.Drawing.Point(40, 105)
        Me.flbUserNames.Name = "flbUserNames"
        Me.flbUserNames.Pattern = "*.*"
        Me.flbUserNames.Size = New System.Drawing.Size(198, 264)
        Me.flbUserNames.TabIndex = 5
        '
        'flbPasswords
        '
        Me.flbPasswords.FormattingEnabled = True
        Me.flbPasswords.Location = New System.Drawing.Point(281, 105)
        Me.flbPasswords.Name = "flbPasswords"
        Me.flbPasswords.Pattern = "*.*"
        Me.flbPasswords.Size = New System.Drawing.Size(198, 264)
        Me.flbPasswords.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(37, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "User Names:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(278, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Passwords:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(101, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Number Needed:"
        '
        'btnGenerate
        '
        Me.btnGenerate.Location = New System.Drawing.Point(313, 42)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(75, 23)
        Me.btnGenerate.TabIndex = 15
        Me.btnGenerate.Text = "Generate"
        Me.btnGenerate.UseVisualStyleBackColor = True
        '
        'txtReg
        '
        Me.txtReg.Location = New System.Drawing.Point(40, 390)
        Me.txtReg.Multiline = True
        Me.txtReg.Name = "txtReg"
        Me.txtReg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtReg.Size = New System.Drawing.Size(439, 10)
        Me.txtReg.TabIndex = 17
        Me.txtReg.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(38, 374)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Reg Assign List"
        Me.Label3.Visible = False
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(195, 43)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(108, 20)
        Me.txtTotal.TabIndex = 13
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.LightGray
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportRegListToolStripMenuItem, Me.HelpToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(510, 24)
        Me.MenuStrip1.TabIndex = 19
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ExportRegListToolStripMenuItem
        '
        Me.ExportRegListToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegListToolStripMenuItem, Me.UserNamesToolStripMenuItem, Me.PasswordsToolStripMenuItem, Me.CreatePWDModToolStripMenuItem, Me.CreateUNameModToolStripMenuItem})
        Me.ExportRegListToolStripMenuItem.Name = "ExportRegListToolStripMenuItem"
        Me.ExportRegListToolStripMenuItem.Size = New System.Drawing.Size(97, 20)
        Me.ExportRegListToolStripMenuItem.Text = "&Export Options"
        '
        'RegListToolStripMenuItem
        '
        Me.RegListToolStripMenuItem.Name = "RegListToolStripMenuItem"
        Me.RegListToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.RegListToolStripMenuItem.Text = "&Reg List"
        '
        'UserNamesToolStripMenuItem
        '
        Me.UserNamesToolStripMenuItem.Name = "UserNamesToolStripMenuItem"
        Me.UserNamesToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.UserNamesToolStripMenuItem.Text = "&UserNames"
        '
        'PasswordsToolStripMenuItem
        '
        Me.PasswordsToolStripMenuItem.Name = "PasswordsToolStripMenuItem"
        Me.PasswordsToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.PasswordsToolStripMenuItem.Text = "&Passwords"
        '
        'CreatePWDModToolStripMenuItem
        '
        Me.CreatePWDModToolStripMenuItem.Name = "CreatePWDModToolStripMenuItem"
        Me.CreatePWDModToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.CreatePWDModToolStripMenuItem.Text = "&Create PWD Mod"
        Me.CreatePWDModToolStripMenuItem.Visible = False
        '
        'CreateUNameModToolStripMenuItem
        '
        Me.CreateUNameModToolStripMenuItem.Name = "CreateUNameModToolStripMenuItem"
        Me.CreateUNameModToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.CreateUNameModToolStripMenuItem.Text = "Create Uname &Mod"
        Me.CreateUNameModToolStripMenuItem.Visible = False
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(346, 172)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 20
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 406)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(510, 22)
        Me.ProgressBar1.TabIndex = 21
        Me.ProgressBar1.Visible = False
        '
        'lblPercent
        '
        Me.lblPercent.AutoSize = True
        Me.lblPercent.Location = New System.Drawing.Point(9, 391)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(0, 13)
        Me.lblPercent.TabIndex = 22
        Me.lblPercent.Visible = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(510, 429)
        Me.Controls.Add(Me.lblPercent)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtReg)
        Me.Controls.Add(Me.btnGenerate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.flbPasswords)
        Me.Controls.Add(Me.flbUserNames)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TextBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MainForm"
        Me.Text = "Username And Password Generator by ElroNo, LLC"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents flbUserNames As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Friend WithEvents flbPasswords As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnGenerate As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtReg As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ExportRegListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserNamesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasswordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreatePWDModToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateUNameModToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblPercent As System.Windows.Forms.Label
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class

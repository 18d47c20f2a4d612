<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFramework40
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
        Me.txtZipFile = New System.Windows.Forms.TextBox()
        Me.btnBrowseForZip = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnShowContents = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSourceFolder = New System.Windows.Forms.TextBox()
        Me.txtExtractFolder = New System.Windows.Forms.TextBox()
        Me.btnBrowseForSourceFolder = New System.Windows.Forms.Button()
        Me.btnBrowseForExtractFolder = New System.Windows.Forms.Button()
        Me.btnCreateZipFile = New System.Windows.Forms.Button()
        Me.btnExtractZipFile = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.rbNormal = New System.Windows.Forms.RadioButton()
        Me.rbMaximum = New System.Windows.Forms.RadioButton()
        Me.rbFast = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rbNotCompressed = New System.Windows.Forms.RadioButton()
        Me.rbSuperFast = New System.Windows.Forms.RadioButton()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtZipFile
        '
        Me.txtZipFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZipFile.Location = New System.Drawing.Point(88, 35)
        Me.txtZipFile.Name = "txtZipFile"
        Me.txtZipFile.Size = New System.Drawing.Size(369, 20)
        Me.txtZipFile.TabIndex = 0
        '
        'btnBrowseForZip
        '
        Me.btnBrowseForZip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowseForZip.Location = New System.Drawing.Point(463, 33)
        Me.btnBrowseForZip.Name = "btnBrowseForZip"
        Me.btnBrowseForZip.Size = New System.Drawing.Size(34, 23)
        Me.btnBrowseForZip.TabIndex = 1
        Me.btnBrowseForZip.Text = "..."
        Me.btnBrowseForZip.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(38, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Zip File:"
        '
        'btnShowContents
        '
        Me.btnShowContents.Location = New System.Drawing.Point(88, 207)
        Me.btnShowContents.Name = "btnShowContents"
        Me.btnShowContents.Size = New System.Drawing.Size(116, 23)
        Me.btnShowContents.TabIndex = 3
        Me.btnShowContents.Text = "Show Zip Contents"
        Me.btnShowContents.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(15, 240)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(481, 199)
        Me.ListBox1.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Extract Folder:"
        '
        'Label3
        '
        Me.Label3.AllowDrop = True
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Source Folder:"
        '
        'txtSourceFolder
        '
        Me.txtSourceFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSourceFolder.Location = New System.Drawing.Point(88, 61)
        Me.txtSourceFolder.Name = "txtSourceFolder"
        Me.txtSourceFolder.Size = New System.Drawing.Size(369, 20)
        Me.txtSourceFolder.TabIndex = 7
        '
        'txtExtractFolder
        '
        Me.txtExtractFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExtractFolder.Location = New System.Drawing.Point(88, 87)
        Me.txtExtractFolder.Name = "txtExtractFolder"
        Me.txtExtractFolder.Size = New System.Drawing.Size(369, 20)
        Me.txtExtractFolder.TabIndex = 8
        '
        'btnBrowseForSourceFolder
        '
        Me.btnBrowseForSourceFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowseForSourceFolder.Location = New System.Drawing.Point(463, 59)
        Me.btnBrowseForSourceFolder.Name = "btnBrowseForSourceFolder"
        Me.btnBrowseForSourceFolder.Size = New System.Drawing.Size(34, 23)
        Me.btnBrowseForSourceFolder.TabIndex = 9
        Me.btnBrowseForSourceFolder.Text = "..."
        Me.btnBrowseForSourceFolder.UseVisualStyleBackColor = True
        '
        'btnBrowseForExtractFolder
        '
        Me.btnBrowseForExtractFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowseForExtractFolder.Location = New System.Drawing.Point(463, 85)
        Me.btnBrowseForExtractFolder.Name = "btnBrowseForExtractFolder"
        Me.btnBrowseForExtractFolder.Size = New System.Drawing.Size(34, 23)
        Me.btnBrowseForExtractFolder.TabIndex = 10
        Me.btnBrowseForExtractFolder.Text = "..."
        Me.btnBrowseForExtractFolder.UseVisualStyleBackColor = True
        '
        'btnCreateZipFile
        '
        Me.btnCreateZipFile.Location = New System.Drawing.Point(210, 207)
        Me.btnCreateZipFile.Name = "btnCreateZipFile"
        Me.btnCreateZipFile.Size = New System.Drawing.Size(116, 23)
        Me.btnCreateZipFile.TabIndex = 11
        Me.btnCreateZipFile.Text = "Create Zip File"
        Me.btnCreateZipFile.UseVisualStyleBackColor = True
        '
        'btnExtractZipFile
        '
        Me.btnExtractZipFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExtractZipFile.Location = New System.Drawing.Point(332, 207)
        Me.btnExtractZipFile.Name = "btnExtractZipFile"
        Me.btnExtractZipFile.Size = New System.Drawing.Size(116, 23)
        Me.btnExtractZipFile.TabIndex = 12
        Me.btnExtractZipFile.Text = "Extract Zip File"
        Me.btnExtractZipFile.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(508, 24)
        Me.MenuStrip1.TabIndex = 14
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'rbNormal
        '
        Me.rbNormal.AutoSize = True
        Me.rbNormal.Location = New System.Drawing.Point(222, 164)
        Me.rbNormal.Name = "rbNormal"
        Me.rbNormal.Size = New System.Drawing.Size(58, 17)
        Me.rbNormal.TabIndex = 37
        Me.rbNormal.Text = "Normal"
        Me.rbNormal.UseVisualStyleBackColor = True
        '
        'rbMaximum
        '
        Me.rbMaximum.AutoSize = True
        Me.rbMaximum.Location = New System.Drawing.Point(222, 141)
        Me.rbMaximum.Name = "rbMaximum"
        Me.rbMaximum.Size = New System.Drawing.Size(69, 17)
        Me.rbMaximum.TabIndex = 36
        Me.rbMaximum.Text = "Maximum"
        Me.rbMaximum.UseVisualStyleBackColor = True
        '
        'rbFast
        '
        Me.rbFast.AutoSize = True
        Me.rbFast.Checked = True
        Me.rbFast.Location = New System.Drawing.Point(222, 118)
        Me.rbFast.Name = "rbFast"
        Me.rbFast.Size = New System.Drawing.Size(45, 17)
        Me.rbFast.TabIndex = 35
        Me.rbFast.Text = "Fast"
        Me.rbFast.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(85, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(131, 13)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "Optimize Compression For:"
        '
        'rbNotCompressed
        '
        Me.rbNotCompressed.AutoSize = True
        Me.rbNotCompressed.Location = New System.Drawing.Point(313, 118)
        Me.rbNotCompressed.Name = "rbNotCompressed"
        Me.rbNotCompressed.Size = New System.Drawing.Size(103, 17)
        Me.rbNotCompressed.TabIndex = 38
        Me.rbNotCompressed.Text = "Not Compressed"
        Me.rbNotCompressed.UseVisualStyleBackColor = True
        '
        'rbSuperFast
        '
        Me.rbSuperFast.AutoSize = True
        Me.rbSuperFast.Location = New System.Drawing.Point(313, 141)
        Me.rbSuperFast.Name = "rbSuperFast"
        Me.rbSuperFast.Size = New System.Drawing.Size(76, 17)
        Me.rbSuperFast.TabIndex = 39
        Me.rbSuperFast.Text = "Super Fast"
        Me.rbSuperFast.UseVisualStyleBackColor = True
        '
        'frmFramework40
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(508, 454)
        Me.Controls.Add(Me.rbSuperFast)
        Me.Controls.Add(Me.rbNotCompressed)
        Me.Controls.Add(Me.rbNormal)
        Me.Controls.Add(Me.rbMaximum)
        Me.Controls.Add(Me.rbFast)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnExtractZipFile)
        Me.Controls.Add(Me.btnCreateZipFile)
        Me.Controls.Add(Me.btnBrowseForExtractFolder)
        Me.Controls.Add(Me.btnBrowseForSourceFolder)
        Me.Controls.Add(Me.txtExtractFolder)
        Me.Controls.Add(Me.txtSourceFolder)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.btnShowContents)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnBrowseForZip)
        Me.Controls.Add(Me.txtZipFile)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmFramework40"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ".NET Framework v4.0 Zip"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtZipFile As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseForZip As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnShowContents As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSourceFolder As System.Windows.Forms.TextBox
    Friend WithEvents txtExtractFolder As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseForSourceFolder As System.Windows.Forms.Button
    Friend WithEvents btnBrowseForExtractFolder As System.Windows.Forms.Button
    Friend WithEvents btnCreateZipFile As System.Windows.Forms.Button
    Friend WithEvents btnExtractZipFile As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbNormal As System.Windows.Forms.RadioButton
    Friend WithEvents rbMaximum As System.Windows.Forms.RadioButton
    Friend WithEvents rbFast As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rbNotCompressed As System.Windows.Forms.RadioButton
    Friend WithEvents rbSuperFast As System.Windows.Forms.RadioButton

End Class

Imports System.Windows.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFramework45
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
        Me.btnExtractZipFile = New System.Windows.Forms.Button()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnCreateZipFile = New System.Windows.Forms.Button()
        Me.btnBrowseForExtractFolder = New System.Windows.Forms.Button()
        Me.btnBrowseForSourceFolder = New System.Windows.Forms.Button()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtExtractFolder = New System.Windows.Forms.TextBox()
        Me.txtSourceFolder = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.btnShowContents = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnBrowseForZip = New System.Windows.Forms.Button()
        Me.txtZipFile = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rbLeastSize = New System.Windows.Forms.RadioButton()
        Me.rbFastestSpeed = New System.Windows.Forms.RadioButton()
        Me.rbNoCompression = New System.Windows.Forms.RadioButton()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExtractZipFile
        '
        Me.btnExtractZipFile.Location = New System.Drawing.Point(379, 204)
        Me.btnExtractZipFile.Name = "btnExtractZipFile"
        Me.btnExtractZipFile.Size = New System.Drawing.Size(116, 23)
        Me.btnExtractZipFile.TabIndex = 27
        Me.btnExtractZipFile.Text = "Extract Zip File"
        Me.btnExtractZipFile.UseVisualStyleBackColor = True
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
        'btnCreateZipFile
        '
        Me.btnCreateZipFile.Location = New System.Drawing.Point(197, 204)
        Me.btnCreateZipFile.Name = "btnCreateZipFile"
        Me.btnCreateZipFile.Size = New System.Drawing.Size(116, 23)
        Me.btnCreateZipFile.TabIndex = 26
        Me.btnCreateZipFile.Text = "Create Zip File"
        Me.btnCreateZipFile.UseVisualStyleBackColor = True
        '
        'btnBrowseForExtractFolder
        '
        Me.btnBrowseForExtractFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowseForExtractFolder.Location = New System.Drawing.Point(463, 91)
        Me.btnBrowseForExtractFolder.Name = "btnBrowseForExtractFolder"
        Me.btnBrowseForExtractFolder.Size = New System.Drawing.Size(34, 23)
        Me.btnBrowseForExtractFolder.TabIndex = 25
        Me.btnBrowseForExtractFolder.Text = "..."
        Me.btnBrowseForExtractFolder.UseVisualStyleBackColor = True
        '
        'btnBrowseForSourceFolder
        '
        Me.btnBrowseForSourceFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowseForSourceFolder.Location = New System.Drawing.Point(463, 65)
        Me.btnBrowseForSourceFolder.Name = "btnBrowseForSourceFolder"
        Me.btnBrowseForSourceFolder.Size = New System.Drawing.Size(34, 23)
        Me.btnBrowseForSourceFolder.TabIndex = 24
        Me.btnBrowseForSourceFolder.Text = "..."
        Me.btnBrowseForSourceFolder.UseVisualStyleBackColor = True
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
        'txtExtractFolder
        '
        Me.txtExtractFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExtractFolder.Location = New System.Drawing.Point(88, 93)
        Me.txtExtractFolder.Name = "txtExtractFolder"
        Me.txtExtractFolder.Size = New System.Drawing.Size(369, 20)
        Me.txtExtractFolder.TabIndex = 23
        '
        'txtSourceFolder
        '
        Me.txtSourceFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSourceFolder.Location = New System.Drawing.Point(88, 67)
        Me.txtSourceFolder.Name = "txtSourceFolder"
        Me.txtSourceFolder.Size = New System.Drawing.Size(369, 20)
        Me.txtSourceFolder.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.AllowDrop = True
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Source Folder:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Extract Folder:"
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(15, 233)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(481, 186)
        Me.ListBox1.TabIndex = 19
        '
        'btnShowContents
        '
        Me.btnShowContents.Location = New System.Drawing.Point(15, 204)
        Me.btnShowContents.Name = "btnShowContents"
        Me.btnShowContents.Size = New System.Drawing.Size(116, 23)
        Me.btnShowContents.TabIndex = 18
        Me.btnShowContents.Text = "Show Zip Contents"
        Me.btnShowContents.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(38, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Zip File:"
        '
        'btnBrowseForZip
        '
        Me.btnBrowseForZip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowseForZip.Location = New System.Drawing.Point(463, 39)
        Me.btnBrowseForZip.Name = "btnBrowseForZip"
        Me.btnBrowseForZip.Size = New System.Drawing.Size(34, 23)
        Me.btnBrowseForZip.TabIndex = 16
        Me.btnBrowseForZip.Text = "..."
        Me.btnBrowseForZip.UseVisualStyleBackColor = True
        '
        'txtZipFile
        '
        Me.txtZipFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZipFile.Location = New System.Drawing.Point(88, 41)
        Me.txtZipFile.Name = "txtZipFile"
        Me.txtZipFile.Size = New System.Drawing.Size(369, 20)
        Me.txtZipFile.TabIndex = 15
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(509, 24)
        Me.MenuStrip1.TabIndex = 29
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(85, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(131, 13)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Optimize Compression For:"
        '
        'rbLeastSize
        '
        Me.rbLeastSize.AutoSize = True
        Me.rbLeastSize.Checked = True
        Me.rbLeastSize.Location = New System.Drawing.Point(222, 124)
        Me.rbLeastSize.Name = "rbLeastSize"
        Me.rbLeastSize.Size = New System.Drawing.Size(74, 17)
        Me.rbLeastSize.TabIndex = 31
        Me.rbLeastSize.TabStop = True
        Me.rbLeastSize.Text = "Least Size"
        Me.rbLeastSize.UseVisualStyleBackColor = True
        '
        'rbFastestSpeed
        '
        Me.rbFastestSpeed.AutoSize = True
        Me.rbFastestSpeed.Location = New System.Drawing.Point(222, 147)
        Me.rbFastestSpeed.Name = "rbFastestSpeed"
        Me.rbFastestSpeed.Size = New System.Drawing.Size(93, 17)
        Me.rbFastestSpeed.TabIndex = 32
        Me.rbFastestSpeed.Text = "Fastest Speed"
        Me.rbFastestSpeed.UseVisualStyleBackColor = True
        '
        'rbNoCompression
        '
        Me.rbNoCompression.AutoSize = True
        Me.rbNoCompression.Location = New System.Drawing.Point(222, 170)
        Me.rbNoCompression.Name = "rbNoCompression"
        Me.rbNoCompression.Size = New System.Drawing.Size(102, 17)
        Me.rbNoCompression.TabIndex = 33
        Me.rbNoCompression.Text = "No Compression"
        Me.rbNoCompression.UseVisualStyleBackColor = True
        '
        'frmFramework45
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(509, 431)
        Me.Controls.Add(Me.rbNoCompression)
        Me.Controls.Add(Me.rbFastestSpeed)
        Me.Controls.Add(Me.rbLeastSize)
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
        Me.Name = "frmFramework45"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ".NET Framework v4.5 Zip"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExtractZipFile As System.Windows.Forms.Button
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnCreateZipFile As System.Windows.Forms.Button
    Friend WithEvents btnBrowseForExtractFolder As System.Windows.Forms.Button
    Friend WithEvents btnBrowseForSourceFolder As System.Windows.Forms.Button
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtExtractFolder As System.Windows.Forms.TextBox
    Friend WithEvents txtSourceFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents btnShowContents As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnBrowseForZip As System.Windows.Forms.Button
    Friend WithEvents txtZipFile As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rbLeastSize As System.Windows.Forms.RadioButton
    Friend WithEvents rbFastestSpeed As System.Windows.Forms.RadioButton
    Friend WithEvents rbNoCompression As System.Windows.Forms.RadioButton
End Class

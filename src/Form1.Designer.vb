<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnGenerate = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExampleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.picBottomAd = New System.Windows.Forms.PictureBox()
        Me.picRightAd = New System.Windows.Forms.PictureBox()
        Me.picLeftAd = New System.Windows.Forms.PictureBox()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.txtSetbacksOvercome = New System.Windows.Forms.TextBox()
        Me.lblSetbacksOvercome = New System.Windows.Forms.Label()
        Me.txtOtherPeopleGoodAt = New System.Windows.Forms.TextBox()
        Me.lblOtherPeopleGoodAt = New System.Windows.Forms.Label()
        Me.txtFavoriteHobbies = New System.Windows.Forms.TextBox()
        Me.lblFavoriteHobbies = New System.Windows.Forms.Label()
        Me.txtWhatProblemsSolve = New System.Windows.Forms.TextBox()
        Me.lblWhatProblemsSolve = New System.Windows.Forms.Label()
        Me.txtWhatSkills = New System.Windows.Forms.TextBox()
        Me.lblWhatSkills = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.picBottomAd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRightAd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLeftAd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnGenerate
        '
        Me.btnGenerate.BackColor = System.Drawing.Color.LightGreen
        Me.btnGenerate.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.btnGenerate.Location = New System.Drawing.Point(300, 455)
        Me.btnGenerate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(133, 36)
        Me.btnGenerate.TabIndex = 5
        Me.btnGenerate.Text = "GENERATE"
        Me.btnGenerate.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ExampleToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1089, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(93, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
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
        'ExampleToolStripMenuItem
        '
        Me.ExampleToolStripMenuItem.Name = "ExampleToolStripMenuItem"
        Me.ExampleToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.ExampleToolStripMenuItem.Text = "Example"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'picBottomAd
        '
        Me.picBottomAd.Location = New System.Drawing.Point(181, 545)
        Me.picBottomAd.Name = "picBottomAd"
        Me.picBottomAd.Size = New System.Drawing.Size(728, 90)
        Me.picBottomAd.TabIndex = 438
        Me.picBottomAd.TabStop = False
        '
        'picRightAd
        '
        Me.picRightAd.Location = New System.Drawing.Point(919, 35)
        Me.picRightAd.Name = "picRightAd"
        Me.picRightAd.Size = New System.Drawing.Size(160, 600)
        Me.picRightAd.TabIndex = 439
        Me.picRightAd.TabStop = False
        '
        'picLeftAd
        '
        Me.picLeftAd.Location = New System.Drawing.Point(11, 35)
        Me.picLeftAd.Name = "picLeftAd"
        Me.picLeftAd.Size = New System.Drawing.Size(160, 600)
        Me.picLeftAd.TabIndex = 440
        Me.picLeftAd.TabStop = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtSetbacksOvercome)
        Me.pnlMain.Controls.Add(Me.lblSetbacksOvercome)
        Me.pnlMain.Controls.Add(Me.txtOtherPeopleGoodAt)
        Me.pnlMain.Controls.Add(Me.lblOtherPeopleGoodAt)
        Me.pnlMain.Controls.Add(Me.txtFavoriteHobbies)
        Me.pnlMain.Controls.Add(Me.lblFavoriteHobbies)
        Me.pnlMain.Controls.Add(Me.txtWhatProblemsSolve)
        Me.pnlMain.Controls.Add(Me.lblWhatProblemsSolve)
        Me.pnlMain.Controls.Add(Me.txtWhatSkills)
        Me.pnlMain.Controls.Add(Me.lblWhatSkills)
        Me.pnlMain.Controls.Add(Me.btnGenerate)
        Me.pnlMain.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlMain.Location = New System.Drawing.Point(181, 34)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(728, 510)
        Me.pnlMain.TabIndex = 441
        '
        'txtSetbacksOvercome
        '
        Me.txtSetbacksOvercome.Location = New System.Drawing.Point(49, 379)
        Me.txtSetbacksOvercome.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSetbacksOvercome.Multiline = True
        Me.txtSetbacksOvercome.Name = "txtSetbacksOvercome"
        Me.txtSetbacksOvercome.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSetbacksOvercome.Size = New System.Drawing.Size(633, 58)
        Me.txtSetbacksOvercome.TabIndex = 4
        '
        'lblSetbacksOvercome
        '
        Me.lblSetbacksOvercome.AutoSize = True
        Me.lblSetbacksOvercome.Location = New System.Drawing.Point(46, 358)
        Me.lblSetbacksOvercome.Name = "lblSetbacksOvercome"
        Me.lblSetbacksOvercome.Size = New System.Drawing.Size(282, 17)
        Me.lblSetbacksOvercome.TabIndex = 27
        Me.lblSetbacksOvercome.Text = "What setbacks in life have you overcome?"
        '
        'txtOtherPeopleGoodAt
        '
        Me.txtOtherPeopleGoodAt.Location = New System.Drawing.Point(49, 293)
        Me.txtOtherPeopleGoodAt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOtherPeopleGoodAt.Multiline = True
        Me.txtOtherPeopleGoodAt.Name = "txtOtherPeopleGoodAt"
        Me.txtOtherPeopleGoodAt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOtherPeopleGoodAt.Size = New System.Drawing.Size(633, 58)
        Me.txtOtherPeopleGoodAt.TabIndex = 3
        '
        'lblOtherPeopleGoodAt
        '
        Me.lblOtherPeopleGoodAt.AutoSize = True
        Me.lblOtherPeopleGoodAt.Location = New System.Drawing.Point(46, 272)
        Me.lblOtherPeopleGoodAt.Name = "lblOtherPeopleGoodAt"
        Me.lblOtherPeopleGoodAt.Size = New System.Drawing.Size(284, 17)
        Me.lblOtherPeopleGoodAt.TabIndex = 25
        Me.lblOtherPeopleGoodAt.Text = "What do other people think you're good at?"
        '
        'txtFavoriteHobbies
        '
        Me.txtFavoriteHobbies.Location = New System.Drawing.Point(49, 207)
        Me.txtFavoriteHobbies.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtFavoriteHobbies.Multiline = True
        Me.txtFavoriteHobbies.Name = "txtFavoriteHobbies"
        Me.txtFavoriteHobbies.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFavoriteHobbies.Size = New System.Drawing.Size(633, 58)
        Me.txtFavoriteHobbies.TabIndex = 2
        '
        'lblFavoriteHobbies
        '
        Me.lblFavoriteHobbies.AutoSize = True
        Me.lblFavoriteHobbies.Location = New System.Drawing.Point(46, 186)
        Me.lblFavoriteHobbies.Name = "lblFavoriteHobbies"
        Me.lblFavoriteHobbies.Size = New System.Drawing.Size(214, 17)
        Me.lblFavoriteHobbies.TabIndex = 23
        Me.lblFavoriteHobbies.Text = "What are your favorite hobbies?"
        '
        'txtWhatProblemsSolve
        '
        Me.txtWhatProblemsSolve.Location = New System.Drawing.Point(49, 121)
        Me.txtWhatProblemsSolve.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtWhatProblemsSolve.Multiline = True
        Me.txtWhatProblemsSolve.Name = "txtWhatProblemsSolve"
        Me.txtWhatProblemsSolve.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWhatProblemsSolve.Size = New System.Drawing.Size(633, 58)
        Me.txtWhatProblemsSolve.TabIndex = 1
        '
        'lblWhatProblemsSolve
        '
        Me.lblWhatProblemsSolve.AutoSize = True
        Me.lblWhatProblemsSolve.Location = New System.Drawing.Point(46, 100)
        Me.lblWhatProblemsSolve.Name = "lblWhatProblemsSolve"
        Me.lblWhatProblemsSolve.Size = New System.Drawing.Size(209, 17)
        Me.lblWhatProblemsSolve.TabIndex = 21
        Me.lblWhatProblemsSolve.Text = "What problems can you solve?"
        '
        'txtWhatSkills
        '
        Me.txtWhatSkills.Location = New System.Drawing.Point(49, 35)
        Me.txtWhatSkills.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtWhatSkills.Multiline = True
        Me.txtWhatSkills.Name = "txtWhatSkills"
        Me.txtWhatSkills.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWhatSkills.Size = New System.Drawing.Size(633, 58)
        Me.txtWhatSkills.TabIndex = 0
        '
        'lblWhatSkills
        '
        Me.lblWhatSkills.AutoSize = True
        Me.lblWhatSkills.Location = New System.Drawing.Point(46, 14)
        Me.lblWhatSkills.Name = "lblWhatSkills"
        Me.lblWhatSkills.Size = New System.Drawing.Size(169, 17)
        Me.lblWhatSkills.TabIndex = 19
        Me.lblWhatSkills.Text = "What skills do you have?"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1089, 645)
        Me.Controls.Add(Me.picLeftAd)
        Me.Controls.Add(Me.picRightAd)
        Me.Controls.Add(Me.picBottomAd)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.pnlMain)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Idea Goldmine"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.picBottomAd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRightAd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLeftAd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnGenerate As Button
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents picBottomAd As PictureBox
    Friend WithEvents picRightAd As PictureBox
    Friend WithEvents picLeftAd As PictureBox
    Friend WithEvents pnlMain As Panel
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents txtWhatSkills As TextBox
    Friend WithEvents lblWhatSkills As Label
    Friend WithEvents txtSetbacksOvercome As TextBox
    Friend WithEvents lblSetbacksOvercome As Label
    Friend WithEvents txtOtherPeopleGoodAt As TextBox
    Friend WithEvents lblOtherPeopleGoodAt As Label
    Friend WithEvents txtFavoriteHobbies As TextBox
    Friend WithEvents lblFavoriteHobbies As Label
    Friend WithEvents txtWhatProblemsSolve As TextBox
    Friend WithEvents lblWhatProblemsSolve As Label
    Friend WithEvents ExampleToolStripMenuItem As ToolStripMenuItem
End Class

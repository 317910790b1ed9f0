<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnQuit = New System.Windows.Forms.Button()
        Me.grpOptions = New System.Windows.Forms.GroupBox()
        Me.btnTagEdit = New System.Windows.Forms.Button()
        Me.chkTag = New System.Windows.Forms.CheckBox()
        Me.radAudio = New System.Windows.Forms.RadioButton()
        Me.radVidAud = New System.Windows.Forms.RadioButton()
        Me.grpFile = New System.Windows.Forms.GroupBox()
        Me.btnConvert = New System.Windows.Forms.Button()
        Me.lblOutput = New System.Windows.Forms.Label()
        Me.lblInput = New System.Windows.Forms.Label()
        Me.btnOutBrowse = New System.Windows.Forms.Button()
        Me.txtOutput = New System.Windows.Forms.TextBox()
        Me.btnInBrowse = New System.Windows.Forms.Button()
        Me.txtInput = New System.Windows.Forms.TextBox()
        Me.btnAbout = New System.Windows.Forms.Button()
        Me.lnkTallarix = New System.Windows.Forms.LinkLabel()
        Me.millionseegg = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.grpTags = New System.Windows.Forms.GroupBox()
        Me.txtGenre = New System.Windows.Forms.TextBox()
        Me.txtAlbum = New System.Windows.Forms.TextBox()
        Me.txtArtist = New System.Windows.Forms.TextBox()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.chkGap = New System.Windows.Forms.CheckBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblGenre = New System.Windows.Forms.Label()
        Me.lblAlbum = New System.Windows.Forms.Label()
        Me.lblArtist = New System.Windows.Forms.Label()
        Me.grpConsole = New System.Windows.Forms.GroupBox()
        Me.txtConsoleOutput = New System.Windows.Forms.TextBox()
        Me.opezyeegg = New System.Windows.Forms.PictureBox()
        Me.grpOptions.SuspendLayout()
        Me.grpFile.SuspendLayout()
        CType(Me.millionseegg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTags.SuspendLayout()
        Me.grpConsole.SuspendLayout()
        CType(Me.opezyeegg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnQuit
        '
        Me.btnQuit.Location = New System.Drawing.Point(662, 335)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(75, 22)
        Me.btnQuit.TabIndex = 17
        Me.btnQuit.Text = "&Quit"
        Me.btnQuit.UseVisualStyleBackColor = True
        '
        'grpOptions
        '
        Me.grpOptions.Controls.Add(Me.btnTagEdit)
        Me.grpOptions.Controls.Add(Me.chkTag)
        Me.grpOptions.Controls.Add(Me.radAudio)
        Me.grpOptions.Controls.Add(Me.radVidAud)
        Me.grpOptions.Location = New System.Drawing.Point(358, 7)
        Me.grpOptions.Name = "grpOptions"
        Me.grpOptions.Size = New System.Drawing.Size(143, 140)
        Me.grpOptions.TabIndex = 3
        Me.grpOptions.TabStop = False
        Me.grpOptions.Text = "Options"
        '
        'btnTagEdit
        '
        Me.btnTagEdit.Enabled = False
        Me.btnTagEdit.Location = New System.Drawing.Point(7, 108)
        Me.btnTagEdit.Name = "btnTagEdit"
        Me.btnTagEdit.Size = New System.Drawing.Size(130, 22)
        Me.btnTagEdit.TabIndex = 9
        Me.btnTagEdit.Text = "Open &Tag Editor"
        Me.btnTagEdit.UseVisualStyleBackColor = True
        '
        'chkTag
        '
        Me.chkTag.AutoSize = True
        Me.chkTag.Location = New System.Drawing.Point(7, 76)
        Me.chkTag.Name = "chkTag"
        Me.chkTag.Size = New System.Drawing.Size(84, 17)
        Me.chkTag.TabIndex = 8
        Me.chkTag.Text = "&Modify Tags"
        Me.chkTag.UseVisualStyleBackColor = True
        '
        'radAudio
        '
        Me.radAudio.AutoSize = True
        Me.radAudio.Checked = True
        Me.radAudio.Location = New System.Drawing.Point(7, 20)
        Me.radAudio.Name = "radAudio"
        Me.radAudio.Size = New System.Drawing.Size(76, 17)
        Me.radAudio.TabIndex = 6
        Me.radAudio.TabStop = True
        Me.radAudio.Text = "Audio Only"
        Me.radAudio.UseVisualStyleBackColor = True
        '
        'radVidAud
        '
        Me.radVidAud.AutoSize = True
        Me.radVidAud.Location = New System.Drawing.Point(7, 43)
        Me.radVidAud.Name = "radVidAud"
        Me.radVidAud.Size = New System.Drawing.Size(103, 17)
        Me.radVidAud.TabIndex = 7
        Me.radVidAud.Text = "Video and Audio"
        Me.radVidAud.UseVisualStyleBackColor = True
        '
        'grpFile
        '
        Me.grpFile.Controls.Add(Me.btnConvert)
        Me.grpFile.Controls.Add(Me.lblOutput)
        Me.grpFile.Controls.Add(Me.lblInput)
        Me.grpFile.Controls.Add(Me.btnOutBrowse)
        Me.grpFile.Controls.Add(Me.txtOutput)
        Me.grpFile.Controls.Add(Me.btnInBrowse)
        Me.grpFile.Controls.Add(Me.txtInput)
        Me.grpFile.Location = New System.Drawing.Point(16, 7)
        Me.grpFile.Name = "grpFile"
        Me.grpFile.Size = New System.Drawing.Size(329, 140)
        Me.grpFile.TabIndex = 4
        Me.grpFile.TabStop = False
        Me.grpFile.Text = "File"
        '
        'btnConvert
        '
        Me.btnConvert.Location = New System.Drawing.Point(8, 99)
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Size = New System.Drawing.Size(314, 32)
        Me.btnConvert.TabIndex = 5
        Me.btnConvert.Text = "&Convert Now"
        Me.btnConvert.UseVisualStyleBackColor = True
        '
        'lblOutput
        '
        Me.lblOutput.AutoSize = True
        Me.lblOutput.Location = New System.Drawing.Point(6, 56)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Size = New System.Drawing.Size(39, 13)
        Me.lblOutput.TabIndex = 6
        Me.lblOutput.Text = "Output"
        '
        'lblInput
        '
        Me.lblInput.AutoSize = True
        Me.lblInput.Location = New System.Drawing.Point(6, 20)
        Me.lblInput.Name = "lblInput"
        Me.lblInput.Size = New System.Drawing.Size(31, 13)
        Me.lblInput.TabIndex = 5
        Me.lblInput.Text = "Input"
        '
        'btnOutBrowse
        '
        Me.btnOutBrowse.Location = New System.Drawing.Point(242, 50)
        Me.btnOutBrowse.Name = "btnOutBrowse"
        Me.btnOutBrowse.Size = New System.Drawing.Size(81, 19)
        Me.btnOutBrowse.TabIndex = 3
        Me.btnOutBrowse.Text = "Browse..."
        Me.btnOutBrowse.UseVisualStyleBackColor = True
        '
        'txtOutput
        '
        Me.txtOutput.Location = New System.Drawing.Point(42, 50)
        Me.txtOutput.Name = "txtOutput"
        Me.txtOutput.Size = New System.Drawing.Size(190, 20)
        Me.txtOutput.TabIndex = 2
        '
        'btnInBrowse
        '
        Me.btnInBrowse.Location = New System.Drawing.Point(242, 16)
        Me.btnInBrowse.Name = "btnInBrowse"
        Me.btnInBrowse.Size = New System.Drawing.Size(81, 19)
        Me.btnInBrowse.TabIndex = 1
        Me.btnInBrowse.Text = "Browse..."
        Me.btnInBrowse.UseVisualStyleBackColor = True
        '
        'txtInput
        '
        Me.txtInput.Location = New System.Drawing.Point(42, 16)
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(190, 20)
        Me.txtInput.TabIndex = 0
        '
        'btnAbout
        '
        Me.btnAbout.Location = New System.Drawing.Point(580, 335)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(76, 22)
        Me.btnAbout.TabIndex = 16
        Me.btnAbout.Text = "&About"
        Me.btnAbout.UseVisualStyleBackColor = True
        '
        'lnkTallarix
        '
        Me.lnkTallarix.AutoSize = True
        Me.lnkTallarix.Location = New System.Drawing.Point(21, 347)
        Me.lnkTallarix.Name = "lnkTallarix"
        Me.lnkTallarix.Size = New System.Drawing.Size(91, 13)
        Me.lnkTallarix.TabIndex = 15
        Me.lnkTallarix.TabStop = True
        Me.lnkTallarix.Text = "OP-EZY Software"
        '
        'millionseegg
        '
        Me.millionseegg.Location = New System.Drawing.Point(0, 361)
        Me.millionseegg.Name = "millionseegg"
        Me.millionseegg.Size = New System.Drawing.Size(15, 8)
        Me.millionseegg.TabIndex = 7
        Me.millionseegg.TabStop = False
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.Filter = "Supported Files|*.flv; *.mp4|Flash Video Files|*.flv|MPEG 4 Files|*.mp4|All Files" & _
            "|*.*"
        Me.OpenFileDialog.RestoreDirectory = True
        '
        'SaveFileDialog
        '
        '
        'grpTags
        '
        Me.grpTags.Controls.Add(Me.txtGenre)
        Me.grpTags.Controls.Add(Me.txtAlbum)
        Me.grpTags.Controls.Add(Me.txtArtist)
        Me.grpTags.Controls.Add(Me.txtTitle)
        Me.grpTags.Controls.Add(Me.chkGap)
        Me.grpTags.Controls.Add(Me.lblTitle)
        Me.grpTags.Controls.Add(Me.lblGenre)
        Me.grpTags.Controls.Add(Me.lblAlbum)
        Me.grpTags.Controls.Add(Me.lblArtist)
        Me.grpTags.Location = New System.Drawing.Point(522, 7)
        Me.grpTags.Name = "grpTags"
        Me.grpTags.Size = New System.Drawing.Size(214, 140)
        Me.grpTags.TabIndex = 8
        Me.grpTags.TabStop = False
        Me.grpTags.Text = "Tag Editor"
        '
        'txtGenre
        '
        Me.txtGenre.Location = New System.Drawing.Point(39, 86)
        Me.txtGenre.Name = "txtGenre"
        Me.txtGenre.Size = New System.Drawing.Size(167, 20)
        Me.txtGenre.TabIndex = 13
        '
        'txtAlbum
        '
        Me.txtAlbum.Location = New System.Drawing.Point(39, 63)
        Me.txtAlbum.Name = "txtAlbum"
        Me.txtAlbum.Size = New System.Drawing.Size(167, 20)
        Me.txtAlbum.TabIndex = 12
        '
        'txtArtist
        '
        Me.txtArtist.Location = New System.Drawing.Point(39, 39)
        Me.txtArtist.Name = "txtArtist"
        Me.txtArtist.Size = New System.Drawing.Size(167, 20)
        Me.txtArtist.TabIndex = 11
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(39, 13)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(167, 20)
        Me.txtTitle.TabIndex = 10
        '
        'chkGap
        '
        Me.chkGap.AutoSize = True
        Me.chkGap.Checked = True
        Me.chkGap.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGap.Location = New System.Drawing.Point(9, 108)
        Me.chkGap.Name = "chkGap"
        Me.chkGap.Size = New System.Drawing.Size(64, 17)
        Me.chkGap.TabIndex = 14
        Me.chkGap.Text = "&Gapless"
        Me.chkGap.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(6, 19)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(27, 13)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Title"
        '
        'lblGenre
        '
        Me.lblGenre.AutoSize = True
        Me.lblGenre.Location = New System.Drawing.Point(6, 89)
        Me.lblGenre.Name = "lblGenre"
        Me.lblGenre.Size = New System.Drawing.Size(36, 13)
        Me.lblGenre.TabIndex = 0
        Me.lblGenre.Text = "Genre"
        '
        'lblAlbum
        '
        Me.lblAlbum.AutoSize = True
        Me.lblAlbum.Location = New System.Drawing.Point(6, 66)
        Me.lblAlbum.Name = "lblAlbum"
        Me.lblAlbum.Size = New System.Drawing.Size(36, 13)
        Me.lblAlbum.TabIndex = 0
        Me.lblAlbum.Text = "Album"
        '
        'lblArtist
        '
        Me.lblArtist.AutoSize = True
        Me.lblArtist.Location = New System.Drawing.Point(6, 43)
        Me.lblArtist.Name = "lblArtist"
        Me.lblArtist.Size = New System.Drawing.Size(30, 13)
        Me.lblArtist.TabIndex = 0
        Me.lblArtist.Text = "Artist"
        '
        'grpConsole
        '
        Me.grpConsole.Controls.Add(Me.txtConsoleOutput)
        Me.grpConsole.Location = New System.Drawing.Point(17, 153)
        Me.grpConsole.Name = "grpConsole"
        Me.grpConsole.Size = New System.Drawing.Size(719, 173)
        Me.grpConsole.TabIndex = 9
        Me.grpConsole.TabStop = False
        Me.grpConsole.Text = "Console"
        '
        'txtConsoleOutput
        '
        Me.txtConsoleOutput.BackColor = System.Drawing.Color.Black
        Me.txtConsoleOutput.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsoleOutput.ForeColor = System.Drawing.Color.White
        Me.txtConsoleOutput.Location = New System.Drawing.Point(6, 16)
        Me.txtConsoleOutput.Multiline = True
        Me.txtConsoleOutput.Name = "txtConsoleOutput"
        Me.txtConsoleOutput.ReadOnly = True
        Me.txtConsoleOutput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtConsoleOutput.Size = New System.Drawing.Size(707, 151)
        Me.txtConsoleOutput.TabIndex = 0
        Me.txtConsoleOutput.Text = "Lossless YouTube to iPod Converter by OP-EZY..." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'opezyeegg
        '
        Me.opezyeegg.Location = New System.Drawing.Point(739, 0)
        Me.opezyeegg.Name = "opezyeegg"
        Me.opezyeegg.Size = New System.Drawing.Size(13, 13)
        Me.opezyeegg.TabIndex = 18
        Me.opezyeegg.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(749, 369)
        Me.Controls.Add(Me.opezyeegg)
        Me.Controls.Add(Me.grpConsole)
        Me.Controls.Add(Me.grpTags)
        Me.Controls.Add(Me.millionseegg)
        Me.Controls.Add(Me.lnkTallarix)
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.grpFile)
        Me.Controls.Add(Me.grpOptions)
        Me.Controls.Add(Me.btnQuit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "An OP-EZY Program"
        Me.grpOptions.ResumeLayout(False)
        Me.grpOptions.PerformLayout()
        Me.grpFile.ResumeLayout(False)
        Me.grpFile.PerformLayout()
        CType(Me.millionseegg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTags.ResumeLayout(False)
        Me.grpTags.PerformLayout()
        Me.grpConsole.ResumeLayout(False)
        Me.grpConsole.PerformLayout()
        CType(Me.opezyeegg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents grpOptions As System.Windows.Forms.GroupBox
    Friend WithEvents grpFile As System.Windows.Forms.GroupBox
    Friend WithEvents txtOutput As System.Windows.Forms.TextBox
    Friend WithEvents btnInBrowse As System.Windows.Forms.Button
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents radAudio As System.Windows.Forms.RadioButton
    Friend WithEvents radVidAud As System.Windows.Forms.RadioButton
    Friend WithEvents btnOutBrowse As System.Windows.Forms.Button
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents lblOutput As System.Windows.Forms.Label
    Friend WithEvents lblInput As System.Windows.Forms.Label
    Friend WithEvents lnkTallarix As System.Windows.Forms.LinkLabel
    Friend WithEvents btnTagEdit As System.Windows.Forms.Button
    Friend WithEvents chkTag As System.Windows.Forms.CheckBox
    Friend WithEvents millionseegg As System.Windows.Forms.PictureBox
    Friend WithEvents btnConvert As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents grpTags As System.Windows.Forms.GroupBox
    Friend WithEvents grpConsole As System.Windows.Forms.GroupBox
    Friend WithEvents txtConsoleOutput As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblArtist As System.Windows.Forms.Label
    Friend WithEvents txtGenre As System.Windows.Forms.TextBox
    Friend WithEvents txtAlbum As System.Windows.Forms.TextBox
    Friend WithEvents txtArtist As System.Windows.Forms.TextBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents chkGap As System.Windows.Forms.CheckBox
    Friend WithEvents lblGenre As System.Windows.Forms.Label
    Friend WithEvents lblAlbum As System.Windows.Forms.Label
    Friend WithEvents opezyeegg As System.Windows.Forms.PictureBox
End Class

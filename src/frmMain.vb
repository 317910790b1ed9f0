' Converts a chosen media file into an MP4 or M4A by running command-line tools from the external
' folder one after another on a shared temporary file. The radio buttons and check boxes set form
' fields such as ConvertTo, tags, notags and brandingtag. btnConvert_Click reads those fields to
' pick the tool chain and build the AtomicParsley arguments. Each tool runs through runcmd, which
' keeps the UI responsive while two background threads copy the tool's stdout and stderr into the
' console box through Invoke. frmMain_Load reads command-line switches, sets the narrow layout and
' disables options whose tools are missing, and closing the form kills a tool that is still
' running.
Imports System.Threading

Public Class frmMain

#Region "frmMain"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Version and title feed both the window caption and the optional "Converted with ..." comment
    ''' tag.
    ''' </summary>
    Private Version As String = My.Application.Info.Version.ToString
    Private title As String = My.Application.Info.Title
    ''' <summary>
    ''' tageditflag is True while the form is in the wide tag editor layout; btnTagEdit_Click flips
    ''' it and chkTag_CheckedChanged clears it when tagging is turned off.
    ''' </summary>
    Private tageditflag As Boolean = False
    ''' <summary>
    ''' tags mirrors chkTag.Checked, and btnConvert_Click uses it to decide whether the text box tag
    ''' values go into tagargs.
    ''' </summary>
    Private tags As Boolean = False
    Private tagargs As String = ""
    Private tagtitle As String = ""
    Private tagartist As String = ""
    Private tagalbum As String = ""
    Private taggenre As String = ""
    Private taggap As String = ""
    Private inputfile As String = ""
    Private outputfile As String = ""
    ''' <summary>
    ''' ConvertTo holds "A", "AV" or "V" as set by the radio handlers and Load; btnConvert_Click
    ''' runs a tool chain only for "A" and "AV".
    ''' </summary>
    Private ConvertTo As String = ""
    ''' <summary>
    ''' checkexe and brandingtag start True and are turned off only by the --disable-check and
    ''' --disable-comment switches read in frmMain_Load.
    ''' </summary>
    Private checkexe As Boolean = True
    Private brandingtag As Boolean = True
    ''' <summary>
    ''' hasrun is set on the first Convert click, so MainForm_Closing touches m_Process only after a
    ''' conversion has been attempted.
    ''' </summary>
    Private hasrun As Boolean = False
    ''' <summary>
    ''' notags is set when AtomicParsley.exe is missing at startup and makes both tool chains skip
    ''' the tagging step.
    ''' </summary>
    Private notags As Boolean = False
#End Region

#Region "runcmd() function"

    ''' <summary>
    ''' Each runcmd call replaces m_Process, and the reader threads and StreamInput always act on
    ''' the current one.
    ''' </summary>
    Private m_Process As Process
    Private m_OutputThread As Thread
    Private m_ErrorThread As Thread

    ''' <summary>
    ''' Writes one line to the running tool's stdin and flushes it at once, so the tool gets the
    ''' line without waiting for the buffer to fill; it needs a process started by runcmd, which
    ''' redirects stdin.
    ''' </summary>
    Private Sub StreamInput(ByVal Text As String)
        m_Process.StandardInput.WriteLine(Text)
        m_Process.StandardInput.Flush()
    End Sub

    Private Function ConvertFromOem(ByVal Text As String) As String
        Dim OemEncoding As System.Text.Encoding

        OemEncoding = System.Text.Encoding.GetEncoding(System.Globalization.CultureInfo.InstalledUICulture.TextInfo.OEMCodePage)

        ' Turns the line back into bytes with Encoding.Default and decodes those bytes again with
        ' the OEM code page of the installed UI culture. Only stdout lines pass through here;
        ' stderr lines are shown as read.
        Return OemEncoding.GetString(System.Text.Encoding.Default.GetBytes(Text))
    End Function

    ' Escapes a value so that it stays a single quoted command line argument
    Private Function EscapeArg(ByVal value As String) As String
        ' The first replacement doubles any backslashes before a double quote and escapes that
        ' quote. The second doubles trailing backslashes so they cannot escape the closing quote
        ' the caller adds. For example, Say "Hi" becomes Say \"Hi\", and C:\Music\ becomes
        ' C:\Music\\.
        Return System.Text.RegularExpressions.Regex.Replace(System.Text.RegularExpressions.Regex.Replace(value, "(\\*)""", "$1$1\"""), "(\\+)$", "$1$1")
    End Function

    ''' <summary>
    ''' Starts the tool at path text with arguments arg, with no shell or window and all three
    ''' standard streams redirected. It returns only after the tool has exited and both reader
    ''' threads have drained its output.
    ''' </summary>
    Private Sub runcmd(ByVal text As String, Optional ByVal arg As String = "")

        ' The previous tool has exited and its output has been read, so it is released here.
        If m_Process IsNot Nothing Then m_Process.Close()
        m_Process = New Process()

        With m_Process.StartInfo
            .FileName = text
            .Arguments = arg
            ' UseShellExecute must be False for the stream redirection below to be allowed.
            .UseShellExecute = False
            .CreateNoWindow = True
            .RedirectStandardOutput = True
            .RedirectStandardError = True
            .RedirectStandardInput = True

        End With

        m_Process.Start()

        ' Stdout and stderr are read on separate threads, because reading one stream to its end
        ' while the other pipe fills would leave the tool blocked on its write. IsBackground keeps
        ' these threads from holding the application open.
        m_ErrorThread = New Thread(AddressOf StreamError)
        m_ErrorThread.IsBackground = True
        m_ErrorThread.Start()

        m_OutputThread = New Thread(AddressOf StreamOutput)
        m_OutputThread.IsBackground = True
        m_OutputThread.Start()

        ' Blocks the caller until the tool exits and its output has been read, while still pumping
        ' UI messages. The conversion steps rely on this, since each tool reads the file left by the
        ' previous one. Convert is disabled meanwhile, so a second click cannot start a nested run.
        btnConvert.Enabled = False
        ' Waiting for the reader threads too keeps a tool's late output from arriving after the
        ' next tool starts. DoEvents lets the UI thread handle the Invoke calls from AddText; a
        ' plain blocking wait here would leave the reader threads stuck in Invoke.
        Do While m_Process.HasExited = False OrElse m_OutputThread.IsAlive OrElse m_ErrorThread.IsAlive
            Application.DoEvents()
        Loop
        btnConvert.Enabled = True


    End Sub
    ''' <summary>
    ''' Runs on m_OutputThread and forwards each non-empty stdout line to the console box. The loop
    ''' condition never fails by itself: at end of stream ReadLine returns Nothing, reading its
    ''' Length throws, and the Catch ends the thread, which is what runcmd's IsAlive check waits
    ''' for.
    ''' </summary>
    Private Sub StreamOutput()
        ' Read each line from STDOUT
        Dim Line As String = m_Process.StandardOutput.ReadLine
        Try
            Do While Line.Length >= 0
                If Line.Length > 0 Then
                    ' Display the line
                    AddText(ConvertFromOem(Line))
                End If

                ' Read the next line
                Line = m_Process.StandardOutput.ReadLine
            Loop
        Catch
            ' pipe may be closed by the other thread, exit this thread
        End Try
    End Sub

    ''' <summary>
    ''' Works like StreamOutput for stderr on m_ErrorThread, without the OEM conversion, and it also
    ''' ends through the caught exception when ReadLine returns Nothing.
    ''' </summary>
    Private Sub StreamError()
        ' Read each line from STDERR
        Dim Line As String = m_Process.StandardError.ReadLine
        Try


            Do While Line.Length >= 0

                If Line.Length > 0 Then
                    ' Display the line
                    AddText(Line)
                End If

                Line = m_Process.StandardError.ReadLine
            Loop

        Catch
            ' pipe may be closed by the other thread, exit this thread
        End Try

    End Sub

    ''' <summary>
    ''' Invoke is synchronous, so the reader thread waits until the line has been appended before it
    ''' reads the next one.
    ''' </summary>
    Private Sub AddText(ByVal Text As String)
        ' Run AddTextToTextbox on UI thread, as only it may acces the form (and its underlying textbox)
        Me.Invoke(New Action(Of String)(AddressOf Me.AddTextToTextBox), Text)
    End Sub

    Private Sub AddTextToTextBox(ByVal Text As String)


        txtConsoleOutput.AppendText(Text & vbCrLf)
        ' Moving the caret to the end keeps the newest output at the caret.
        txtConsoleOutput.SelectionStart = txtConsoleOutput.Text.Length
    End Sub

#End Region

#Region "RadioButtonChecks"

    ''' <summary>
    ''' Each radio handler sets the save dialog's filter and the ConvertTo code read by
    ''' btnConvert_Click; Video and Audio offers only .mp4.
    ''' </summary>
    Private Sub radVidAud_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radVidAud.CheckedChanged

        SaveFileDialog.Filter = "MPEG 4 File|*.mp4|All Files|*.*"
        ConvertTo = "AV"


    End Sub

    Private Sub radAudio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radAudio.CheckedChanged

        ' Audio Only lists .m4a first, so it is the default save type.
        SaveFileDialog.Filter = "MPEG 4 Audio File|*.m4a|MPEG 4 File|*.mp4|All Files|*.*"
        ConvertTo = "A"

    End Sub
    ''' <summary>
    ''' Sets "V", which btnConvert_Click sends to its Coming Soon branch.
    ''' </summary>
    Private Sub radVideo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SaveFileDialog.Filter = "MPEG 4 File|*.mp4|All Files|*.*"
        ConvertTo = "V"

    End Sub

#End Region

#Region "Button Clicks"

    ''' <summary>
    ''' Shows Tag Editing options for the end user
    ''' </summary>
    Private Sub btnTagEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTagEdit.Click

        ' The wide layout adds 235 pixels: the form goes from 520 to 755 wide, Quit moves from 427
        ' to 662, and the console box grows from 472 to 707. The narrow values are repeated in
        ' chkTag_CheckedChanged and frmMain_Load, so all three places must change together.
        If tageditflag = False Then
            tageditflag = True
            Me.Size = New Size(755, 397)
            btnQuit.Location = New Point(662, 335)
            btnAbout.Location = New Point(580, 335)
            grpConsole.Size = New Size(718, 173)
            txtConsoleOutput.Size = New Size(707, 151)
            btnTagEdit.Text = "Close &Tag Editor"

        Else
            tageditflag = False
            Me.Size = New Size(520, 397)
            btnQuit.Location = New Point(427, 335)
            btnAbout.Location = New Point(345, 335)
            grpConsole.Size = New Size(484, 173)
            txtConsoleOutput.Size = New Size(472, 151)
            btnTagEdit.Text = "Open &Tag Editor"

        End If

    End Sub

    ''' <summary>
    ''' Shows open file dialog
    ''' </summary>
    Private Sub btnInBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInBrowse.Click


        ' The dialog result is not checked; the chosen path reaches txtInput only through
        ' OpenFileDialog_FileOk, which runs when the user confirms.
        OpenFileDialog.ShowDialog()

    End Sub

    ''' <summary>
    ''' Opens up the save dialog browse menu
    ''' </summary>
    Private Sub btnOutBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutBrowse.Click

        ' txtOutput is filled by SaveFileDialog_FileOk, and the dialog offers whichever filter the
        ' radio buttons or Load last set.
        SaveFileDialog.ShowDialog()

    End Sub

    ''' <summary>
    ''' Shows somewhat information about the application
    ''' </summary>
    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click

        Dim frm As New frmAbout
        frm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Quits the application
    ''' </summary>
    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click

        ' Application.Exit raises the form's Closing event, so MainForm_Closing still stops a
        ' running tool.
        Application.Exit()

    End Sub
#End Region

#Region "CheckBox Checks"

    ''' <summary>
    ''' Enables or disables tag editing
    ''' </summary>
    Private Sub chkTag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTag.CheckedChanged
        ' Unchecking also forces the narrow layout and clears tageditflag. The tag editor
        ' therefore cannot stay open while tagging is off, and the next Tag Editor click opens it
        ' again.
        If chkTag.Checked Then
            tags = True
        Else
            tags = False
            Me.Size = New Size(520, 397)
            btnQuit.Location = New Point(427, 335)
            btnAbout.Location = New Point(345, 335)
            grpConsole.Size = New Size(484, 173)
            txtConsoleOutput.Size = New Size(472, 151)
            btnTagEdit.Text = "Open &Tag Editor"
            tageditflag = False
        End If

        If Not tags Then
            btnTagEdit.Enabled = False
        Else
            btnTagEdit.Enabled = True
        End If
    End Sub


#End Region

#Region "File Dialog Events"

    ''' <summary>
    ''' Used to output the name of the file choosen in the browse window
    ''' </summary>
    Private Sub OpenFileDialog_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog.FileOk

        txtInput.Text = OpenFileDialog.FileName

    End Sub

    ''' <summary>
    ''' Used to output the name of the file choosen in the save window
    ''' </summary>
    Private Sub SaveFileDialog_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog.FileOk

        txtOutput.Text = SaveFileDialog.FileName

    End Sub
#End Region

#Region "btnConvert - The Converter..."

    ''' <summary>
    ''' Converts the source file with the external tools
    ''' </summary>
    Private Sub btnConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click

        ' tagargs is built on every click, before the source and target checks below.
        hasrun = True
        inputfile = txtInput.Text
        outputfile = txtOutput.Text

        ' With tags on, each text box value is escaped and wrapped in quotes. With tags off, only
        ' --gapless true and the optional comment are written, for example --overWrite --gapless
        ' true --comment "Converted with <title> Version: <version>".
        If tags Then

            tagtitle = txtTitle.Text
            tagartist = txtArtist.Text
            tagalbum = txtAlbum.Text
            taggenre = txtGenre.Text

            If chkGap.Checked Then
                ' Passed to AtomicParsley in lower case, since it reads "False" as true.
                taggap = "true"
            Else
                taggap = "false"
            End If

            ' brandingtag is False only after --disable-comment, and then the --comment tag is
            ' left out.
            If Not brandingtag Then
                tagargs = "--overWrite --title """ & EscapeArg(tagtitle) & """ --artist """ _
                & EscapeArg(tagartist) & """ --album """ & EscapeArg(tagalbum) & """ --genre """ _
                & EscapeArg(taggenre) & """ --gapless """ & taggap & """"
            Else
                tagargs = "--overWrite --title """ & EscapeArg(tagtitle) & """ --artist """ _
                & EscapeArg(tagartist) & """ --album """ & EscapeArg(tagalbum) & """ --genre """ _
                & EscapeArg(taggenre) & """ --gapless """ & taggap & """ --comment ""Converted with " & title & " Version: " & Version & """"
            End If


        Else
            If Not brandingtag Then
                tagargs = "--overWrite --gapless true"
            Else
                tagargs = "--overWrite --gapless true --comment ""Converted with " & title & " Version: " & Version & """"
            End If
        End If


        If inputfile = "" Then
            MessageBox.Show("Error: No source file selected", "No File Selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf outputfile = "" Then
            MessageBox.Show("Error: No target file to write to", "No Target Selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else

            ' The intermediate files tmp.mp4 and tmp.aac are relative paths, and each step depends
            ' on the previous tool having left its file there.
            If ConvertTo = "A" Then


                ' Removing an old tmp.mp4 keeps ffmpeg from finding an existing output file. It
                ' also means the final Exists check reflects this run only.
                If System.IO.File.Exists("tmp.mp4") Then
                    System.IO.File.Delete("tmp.mp4")
                End If
                runcmd("external\ffmpeg.exe", "-i """ & inputfile & """ -acodec copy -vcodec copy tmp.mp4")
                ' faad is run to produce tmp.aac from the remuxed tmp.mp4.
                runcmd("external\faad.exe", "-a tmp.aac tmp.mp4")
                ' tmp.mp4 is deleted so that MP4Box builds a new file holding only the track from
                ' tmp.aac instead of adding to the old one.
                If System.IO.File.Exists("tmp.mp4") Then
                    System.IO.File.Delete("tmp.mp4")
                End If
                runcmd("external\MP4Box.exe", "-add tmp.aac tmp.mp4")
                If System.IO.File.Exists("tmp.aac") Then
                    System.IO.File.Delete("tmp.aac")
                End If
                If Not notags Then
                    ' --overWrite makes AtomicParsley write the tags into tmp.mp4 itself, which
                    ' mp4creator and the move below expect.
                    runcmd("external\AtomicParsley.exe", "tmp.mp4 " & tagargs)
                End If
                runcmd("external\mp4creator.exe", "-optimize tmp.mp4")
                If System.IO.File.Exists("tmp.mp4") Then
                    ' If an earlier tool produced no tmp.mp4, the old output stays and no completion
                    ' message is added. File.Move throws if the destination already exists, so the
                    ' old output is removed only now.
                    If System.IO.File.Exists(outputfile) Then
                        System.IO.File.Delete(outputfile)
                    End If
                    System.IO.File.Move("tmp.mp4", outputfile)
                    AddText("Processing complete, you can now import this audio to iTunes")
                End If

            ElseIf ConvertTo = "AV" Then

                ' Same steps as Audio Only, but it keeps ffmpeg's remuxed file with all its
                ' streams and skips faad and MP4Box.
                If System.IO.File.Exists("tmp.mp4") Then
                    System.IO.File.Delete("tmp.mp4")
                End If

                runcmd("external\ffmpeg.exe", "-i """ & inputfile & """ -acodec copy -vcodec copy tmp.mp4")

                If Not notags Then
                    runcmd("external\AtomicParsley.exe", "tmp.mp4 " & tagargs)
                End If

                runcmd("external\mp4creator.exe", "-optimize tmp.mp4")
                If System.IO.File.Exists("tmp.mp4") Then
                    If System.IO.File.Exists(outputfile) Then
                        System.IO.File.Delete(outputfile)
                    End If
                    System.IO.File.Move("tmp.mp4", outputfile)
                    AddText("Processing complete, you can now import this video to iTunes")
                End If

            Else

                ' Reached for "V" or any other ConvertTo value.
                MessageBox.Show("Coming Soon", "Coming Soon", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If
        End If
    End Sub
#End Region

#Region "Activity on close of the application"

    Private Sub MainForm_Closing(ByVal sender As Object, _
                    ByVal e As System.ComponentModel.CancelEventArgs) _
                    Handles Me.Closing
        ' A tool can still be running if the form is closed during runcmd's wait loop; Kill stops
        ' it and Close releases the process handle.
        If hasrun AndAlso m_Process IsNot Nothing Then
            If Not m_Process.HasExited Then
                m_Process.Kill()
            End If
            m_Process.Close()
        End If
    End Sub

#End Region

#Region "EasterEgg"

    ''' <summary>
    ''' Shows the hidden form when Video and Audio is selected
    ''' </summary>
    Private Sub opezyeegg_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles opezyeegg.DoubleClick


        ' The hidden form opens only in Video and Audio mode.
        If ConvertTo = "AV" Then

            Dim frmopezyeegg As New opezyeegg
            frmopezyeegg.ShowDialog()

        End If

    End Sub

    Private Sub millionseegg_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles millionseegg.DoubleClick
        If chkTag.Checked Then
            MessageBox.Show("'...and so, by making simple programs in VB.NET, I was able to start making some serious cash. I just had to be sure that everything was written in good England, with the occasional deliberate mistake...' - John Deary (An excerpt from his book 'How I Made My Millions, The John Deary Story')", "How I Made My Millions", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
    End Sub

    Private Sub lnkTallarix_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkTallarix.LinkClicked

        Dim url As String = "http://www.op-ezy.example/"

        ' The address is handed to Process.Start, which relies on the shell to open it.
        Process.Start(url)

    End Sub
#End Region

#Region "Startup"

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Checks Command Line Arguments
        Dim args() As String = Environment.GetCommandLineArgs()
        Dim i As Integer

        ' Index 0 holds the program path, which matches neither switch. ToLower makes the
        ' comparison ignore case, so --Disable-Check also works.
        For i = 0 To UBound(args)
            ' Disable check for binaries
            If args(i).ToLower = "--disable-check" Then
                checkexe = False
            End If
            ' Disable comment in tags
            If args(i).ToLower = "--disable-comment" Then
                brandingtag = False
            End If
        Next

        ' The narrow layout and Audio Only defaults are set before the tool checks, which may then
        ' override the mode.
        Me.Text = title & " - Version: " & Version
        Me.Size = New Size(520, 397)
        btnQuit.Location = New Point(427, 335)
        btnAbout.Location = New Point(345, 335)
        grpConsole.Size = New Size(484, 173)
        txtConsoleOutput.Size = New Size(472, 151)
        SaveFileDialog.Filter = "MPEG 4 Audio File|*.m4a|MPEG 4 File|*.mp4|All Files|*.*"
        ConvertTo = "A"

        'If User has chosen to check for binaries
        'then notify what binaries are missing
        If checkexe Then
            ' A missing ffmpeg.exe or mp4creator.exe closes the program. Otherwise a missing
            ' AtomicParsley.exe disables tagging, and then a missing faad.exe or MP4Box.exe disables
            ' Audio Only.
            If Not System.IO.File.Exists("external\ffmpeg.exe") Then
                MessageBox.Show("ffmpeg.exe can't be found, please ensure a copy is located in the ""External"" folder. Program will now close", "Missing FFMPEG Executable", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Application.Exit does not end this method, so Exit Sub is needed to skip the
                ' remaining checks.
                Application.Exit()
                Exit Sub
            ElseIf Not System.IO.File.Exists("external\mp4creator.exe") Then
                MessageBox.Show("mp4creator.exe can't be found, please ensure a copy is located in the ""External"" folder. Program will now close", "Missing MP4 Creator Executable", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Application.Exit()
                Exit Sub
            ElseIf Not System.IO.File.Exists("external\AtomicParsley.exe") Then
                MessageBox.Show("AtomicParsley.exe can't be found, please ensure a copy is located in the ""External"" folder. Tagging options have been disabled for this session", "Missing Atomic Parsley Executable", MessageBoxButtons.OK, MessageBoxIcon.Information)
                chkTag.Enabled = False
                ' Disabling chkTag keeps tags False, and notags makes both chains skip
                ' AtomicParsley.
                notags = True
            End If
            If Not System.IO.File.Exists("external\faad.exe") Then
                MessageBox.Show("faad.exe can't be found, please ensure a copy is located in the ""External"" folder. ""Audio Only"" option has been disabled for this session", "Missing faad Executable", MessageBoxButtons.OK, MessageBoxIcon.Information)
                SaveFileDialog.Filter = "MPEG 4 File|*.mp4|All Files|*.*"
                ConvertTo = "AV"
                radAudio.Enabled = False
                ' Checking radVidAud raises its CheckedChanged if the state changes, and that
                ' handler sets the same filter and ConvertTo, so the values above hold either way.
                radVidAud.Checked = True
            ElseIf Not System.IO.File.Exists("external\MP4Box.exe") Then
                MessageBox.Show("MP4Box.exe can't be found, please ensure a copy is located in the ""External"" folder. ""Audio Only"" option has been disabled for this session", "Missing MP4 Box Executable", MessageBoxButtons.OK, MessageBoxIcon.Information)
                SaveFileDialog.Filter = "MPEG 4 File|*.mp4|All Files|*.*"
                ConvertTo = "AV"
                radAudio.Enabled = False
                radVidAud.Checked = True
            End If
        End If
    End Sub
#End Region

End Class

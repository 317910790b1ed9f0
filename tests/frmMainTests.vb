<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives frmMain as the program shows it, with stubs/ as the current folder, where its tools are.
Public Class frmMainTests
    Implements IDisposable

    ''' <summary>
    ''' The path climbs four folders from the test build output to stubs, and GetFullPath collapses
    ''' the .. segments so the stored path stays absolute when the current folder later changes.
    ''' </summary>
    Private ReadOnly stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))
    Private main As frmMain

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test starts with stubs as the current
    ''' folder even if an earlier test moved it.
    ''' </summary>
    Public Sub New()
        Environment.CurrentDirectory = stubs
    End Sub

    ''' <summary>
    ''' xUnit calls this after each test, and the form is disposed only when the test started one.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If main IsNot Nothing Then main.Dispose()
    End Sub

    ''' <summary>
    ''' Show raises the form's Load event, so any dialog its startup checks open appears inside this
    ''' call; tests that expect one wrap Start in DialogOf.
    ''' </summary>
    Private Sub Start()
        main = New frmMain
        main.Show()
    End Sub

    ' Runs action, pressing the OK button of each modal dialog it opens, and returns the first of them, if any.
    Private Function DialogOf(ByVal action As Action) As Form
        ' Forms already handled are remembered so a later tick does not press the same dialog
        ' again while it is still closing.
        Dim answered As New List(Of Form)
        ' This timer has a Tick event and ticks on the UI thread, so it still runs inside the
        ' message loop a modal dialog pumps while action is blocked showing it.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Modal AndAlso Not answered.Contains(f) Then
                                           answered.Add(f)
                                           If f.AcceptButton IsNot Nothing Then f.AcceptButton.PerformClick() Else f.Close()
                                           ' Only one dialog is handled per tick, and any dialog
                                           ' it opens in turn is caught on a later tick.
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        ' Disposing stops the timer so no stray tick answers a dialog from a later call;
        ' FirstOrDefault gives Nothing when action opened no modal form.
        timer.Dispose()
        Return answered.FirstOrDefault()
    End Function

    ' Runs a program of the machine's and returns what it printed.
    Private Function Run(ByVal program As String, ByVal arguments As String) As String
        ' Only standard output is captured, so callers read just what the program writes there.
        Dim info As New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(info)
            ' Reading to the end before WaitForExit keeps the child from stalling on a full output
            ' pipe.
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function

    ' Converts a 2-second H.264/AAC FLV, made here by ffmpeg, to the file named output.
    Private Sub Convert(ByVal output As String)
        Dim input As String = Path.Combine(Path.GetTempPath(), "YouTube2iPod-in.flv")
        ' The lavfi test pattern and sine tone give 2 seconds of 160x120 video with sound, the
        ' .flv name picks the FLV container, -y overwrites the file from an earlier run and
        ' -nostdin stops ffmpeg from waiting on input.
        Run("ffmpeg", "-nostdin -y -loglevel error -f lavfi -i testsrc=duration=2:size=160x120 -f lavfi -i sine=duration=2 -c:v libx264 -c:a aac """ & input & """")
        main.txtInput.Text = input
        main.txtOutput.Text = output
        ' The tests check the results as soon as this returns, so they rely on the conversion
        ' finishing within the click.
        main.btnConvert.PerformClick()
    End Sub

    Private Sub DoubleClick(ByVal control As Control)
        ' OnDoubleClick is protected, so reflection calls it to raise the control's DoubleClick
        ' event without a real mouse.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub StartShowsTheCollapsedFormInAudioOnly()
        Start()
        Assert.Equal("YouTube2iPod - Version: 1.0.0.0", main.Text)
        ' The form is 520 wide with the tag editor collapsed and 755 with it open.
        Assert.Equal(520, main.Width)
        Assert.True(main.radAudio.Checked)
    End Sub

    <Fact>
    Public Sub TagEditorOpensAndClosesWithModifyTags()
        Start()
        Assert.False(main.btnTagEdit.Enabled)
        main.chkTag.Checked = True
        Assert.True(main.btnTagEdit.Enabled)
        main.btnTagEdit.PerformClick()
        Assert.Equal(755, main.Width)
        main.btnTagEdit.PerformClick()
        Assert.Equal(520, main.Width)

        ' Unchecking Modify Tags with the editor open must collapse the form and reset the button
        ' caption, so rechecking shows the Open text again.
        main.btnTagEdit.PerformClick()
        main.chkTag.Checked = False
        Assert.Equal(520, main.Width)
        Assert.False(main.btnTagEdit.Enabled)
        main.chkTag.Checked = True
        Assert.Equal("Open &Tag Editor", main.btnTagEdit.Text)
    End Sub

    <Fact>
    Public Sub VideoAndAudioOffersOnlyMp4()
        Start()
        main.radVidAud.Checked = True
        Assert.Equal("MPEG 4 File|*.mp4|All Files|*.*", main.SaveFileDialog.Filter)
    End Sub

    <Fact>
    Public Sub ConvertRejectsEmptyInputThenEmptyOutput()
        Start()
        ' Input is checked first: with both boxes empty only the input message appears.
        Assert.Equal("No File Selected", DialogOf(Sub() main.btnConvert.PerformClick()).Text)
        main.txtInput.Text = "in.flv"
        Assert.Equal("No Target Selected", DialogOf(Sub() main.btnConvert.PerformClick()).Text)
    End Sub

    <Fact>
    Public Sub MissingFaadDisablesAudioOnly()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        For Each tool As String In {"ffmpeg", "mp4creator", "AtomicParsley", "MP4Box"}
            File.WriteAllText(Path.Combine(folder, "external\" & tool & ".exe"), "")
        Next
        Environment.CurrentDirectory = folder
        Assert.Equal("Missing faad Executable", DialogOf(Sub() Start()).Text)
        Assert.False(main.radAudio.Enabled)
        Assert.True(main.radVidAud.Checked)
        Assert.True(main.chkTag.Enabled)

        ' With AtomicParsley.exe missing as well, both tagging and Audio Only are disabled.
        File.Delete(Path.Combine(folder, "external\AtomicParsley.exe"))
        ' The first form is disposed so that Start builds a new one whose Load checks see the
        ' changed folder.
        main.Dispose()
        Assert.Equal("Missing Atomic Parsley Executable", DialogOf(Sub() Start()).Text)
        Assert.False(main.chkTag.Enabled)
        Assert.False(main.radAudio.Enabled)
        ' The current folder is moved back before deleting, since Windows will not delete a folder
        ' that is a process's current directory.
        Environment.CurrentDirectory = stubs
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersion()
        Start()
        ' DialogOf pressed OK, so the About form is hidden by now but its label can still be read.
        Dim about As frmAbout = DialogOf(Sub() main.btnAbout.PerformClick())
        Assert.Equal("Version: 1.0.0.0", about.lblVersion.Text)
        Assert.False(about.Visible)
    End Sub

    <Fact>
    Public Sub HiddenCornerOpensOnlyInVideoAndAudio()
        Start()
        ' In the starting Audio Only mode a double-click opens no modal form, so DialogOf returns
        ' Nothing.
        Assert.Null(DialogOf(Sub() DoubleClick(main.opezyeegg)))
        main.radVidAud.Checked = True
        Assert.IsType(Of opezyeegg)(DialogOf(Sub() DoubleClick(main.opezyeegg)))
    End Sub

    <Fact>
    Public Sub MillionsCornerAnswersOnlyWithModifyTags()
        Start()
        Assert.Null(DialogOf(Sub() DoubleClick(main.millionseegg)))
        main.chkTag.Checked = True
        Assert.Equal("How I Made My Millions", DialogOf(Sub() DoubleClick(main.millionseegg)).Text)
    End Sub

    <Fact>
    Public Sub AudioOnlyMakesAGaplessM4a()
        Dim output As String = Path.Combine(Path.GetTempPath(), "YouTube2iPod-out.m4a")
        Start()
        ' A second click on Convert while the first tool runs starts no nested conversion.
        Dim clicked As Boolean = False
        ' The handler clicks Convert once on the first console text, while conversion is under
        ' way; the flag stops it clicking again on later output.
        AddHandler main.txtConsoleOutput.TextChanged, Sub()
                                                          If clicked Then Return
                                                          clicked = True
                                                          main.btnConvert.PerformClick()
                                                      End Sub
        Convert(output)
        ' ffmpeg stands in for four of the five tools, and each tool runs once.
        Assert.Equal(4, System.Text.RegularExpressions.Regex.Matches(main.txtConsoleOutput.Text, "ffmpeg version").Count)
        ' ffprobe prints one codec_type per stream, so a lone audio line shows the video stream
        ' was left out.
        Assert.Equal("audio", Run("ffprobe", "-v error -show_entries stream=codec_type -of csv=p=0 """ & output & """").Trim())
        ' AtomicParsley's -t option lists each stored atom with its value.
        Dim tags As String = Run("AtomicParsley", """" & output & """ -t")
        Assert.Contains("Atom ""©cmt"" contains: Converted with YouTube2iPod Version: 1.0.0.0", tags)
        ' chkGap is left as the form starts, which here asks for the gapless-playback atom.
        Assert.Contains("Atom ""pgap"" contains: true", tags)
        Assert.Contains("Stream mapping:", main.txtConsoleOutput.Text)
        ' Each tool's output is shown to its last line, before the next tool starts.
        Assert.Contains("Finished writing to temp file.", main.txtConsoleOutput.Text)
        Assert.Contains("Processing complete, you can now import this audio to iTunes", main.txtConsoleOutput.Text)
        ' Relative names resolve against stubs, the current folder, and neither tmp file may
        ' remain there after conversion.
        Assert.False(File.Exists("tmp.mp4") OrElse File.Exists("tmp.aac"))
    End Sub

    <Fact>
    Public Sub VideoAndAudioTakesTheTypedTags()
        Dim output As String = Path.Combine(Path.GetTempPath(), "YouTube2iPod-out.mp4")
        Start()
        main.radVidAud.Checked = True
        main.chkTag.Checked = True
        ' The quotes in the title check that it reaches the tags unchanged after being passed to a
        ' tool.
        main.txtTitle.Text = "Say ""hi"""
        main.txtArtist.Text = "The Artist"
        main.txtAlbum.Text = "The Album"
        main.txtGenre.Text = "Pop"
        main.chkGap.Checked = False
        Convert(output)
        ' ffprobe lists streams in file order, so video must be the first stream and audio the
        ' second.
        Assert.Equal("video" & vbLf & "audio", Run("ffprobe", "-v error -show_entries stream=codec_type -of csv=p=0 """ & output & """").Trim())
        Dim tags As String = Run("AtomicParsley", """" & output & """ -t")
        Assert.Contains("Atom ""©nam"" contains: Say ""hi""", tags)
        Assert.Contains("Atom ""©ART"" contains: The Artist", tags)
        Assert.Contains("Atom ""©alb"" contains: The Album", tags)
        Assert.Contains("Atom ""©gen"" contains: Pop", tags)
        ' With chkGap unchecked no pgap atom is written at all, rather than one set to false.
        Assert.DoesNotContain("pgap", tags)
    End Sub
End Class

Imports System.Reflection
Imports iTunesLib

' The settings menu and its restart, voiceover, the tray icon, closing, the developer menu and dragging, and the rules that the display rests on.
Public Class ProgramTests

    ''' <summary>
    ''' Calls Form1's non-public Application_ApplicationExit by reflection, with a null sender and
    ''' empty arguments, so a test can run the exit handling without ending the process.
    ''' </summary>
    Private Shared Sub ApplicationExit(f As iTunesController.Form1)
        GetType(iTunesController.Form1).GetMethod("Application_ApplicationExit", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Checks the file every 100 ms, 40 times, so text written after the action that causes it has
    ''' about 4 s to appear; gives False if it never does.
    ''' </summary>
    Private Shared Function WaitForLine(path As String, text As String) As Boolean
        For i = 1 To 40
            If IO.File.Exists(path) AndAlso IO.File.ReadAllText(path).Contains(text) Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    <Fact>
    Public Sub SettingsMenuSetsTopMostEcoModeAndOpacity()
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   f.Menu_TopMost.PerformClick()
                   Assert.Equal(f.Menu_TopMost.Checked, f.TopMost)
                   f.Menu_TopMost.PerformClick()
                   Assert.Equal(f.Menu_TopMost.Checked, f.TopMost)
                   f.Menu_EcoMode.PerformClick()
                   ' The expected interval follows the state after each click, so the test holds
                   ' whichever way EcoMode started: checked gives 1000 ms, unchecked 200 ms.
                   Assert.Equal(If(f.Menu_EcoMode.Checked, 1000, 200), f.RefreshTimer.Interval)
                   f.Menu_EcoMode.PerformClick()
                   Assert.Equal(If(f.Menu_EcoMode.Checked, 1000, 200), f.RefreshTimer.Interval)
                   ' Menu_Opacity is set through Checked rather than clicked; deactivation must
                   ' dim the window to 0.5 and activation restore 1.0, and the item is unchecked
                   ' afterwards so later tests see full opacity.
                   f.Menu_Opacity.Checked = True
                   Ui.Raise(f, "OnDeactivate", EventArgs.Empty)
                   Assert.Equal(0.5, f.Opacity)
                   Ui.Raise(f, "OnActivated", EventArgs.Empty)
                   Assert.Equal(1.0, f.Opacity)
                   f.Menu_Opacity.Checked = False
               End Sub)
    End Sub

    ''' <summary>Menu states and colours go to My.Settings on exit and come back on the next start; AutoQuit quits the player.</summary>
    <Fact>
    Public Sub MenuStatesAndColoursAreKeptAcrossARestart()
        Ui.Run(Sub()
                   Dim f As New iTunesController.Form1()
                   f.Show()
                   f.Menu_TopMost.Checked = False
                   ' Form7's default instance is used here; after the restart its CheckBox1 must
                   ' still be checked and the window TopMost.
                   Ui.Forms.Form7.Show()
                   Ui.Forms.Form7.CheckBox1.Checked = True
                   Ui.Forms.Form7.Close()
                   f.Menu_EcoMode.Checked = Not f.Menu_EcoMode.Checked
                   f.hidden_kinou.Checked = True
                   f.Menu_AutoQuit.Checked = True
                   f.BackColor = Color.Navy
                   ' With AutoQuit checked the exit handler must quit the player, so reading
                   ' SoundVolume afterwards has to throw.
                   ApplicationExit(f)
                   Assert.Throws(Of InvalidOperationException)(Function() f.app.SoundVolume)
                   ' g must still show AutoQuit checked, so clearing it here and closing f must
                   ' not rewrite the value that the exit handler saved.
                   f.Menu_AutoQuit.Checked = False
                   f.Close()
                   ' Save and then Reload make g read the stored values rather than the ones held
                   ' in memory.
                   iTunesController.My.Settings.Save()
                   iTunesController.My.Settings.Reload()
                   Dim g As New iTunesController.Form1()
                   g.Show()
                   Try
                       ' The first two expected values are taken from f, so they hold whatever
                       ' those menus were; hidden_kinou and AutoQuit were set to True above.
                       Assert.Equal({f.Menu_TopMost.Checked, f.Menu_EcoMode.Checked, True, True}, {g.Menu_TopMost.Checked, g.Menu_EcoMode.Checked, g.hidden_kinou.Checked, g.Menu_AutoQuit.Checked})
                       Assert.Equal(g.Menu_TopMost.Checked, g.TopMost)
                       Assert.Equal(If(g.Menu_EcoMode.Checked, 1000, 200), g.RefreshTimer.Interval)
                       Assert.Equal(Color.Navy.ToArgb, g.BackColor.ToArgb)
                       Assert.True(Ui.Forms.Form7.CheckBox1.Checked)
                       Assert.True(Ui.Forms.Form7.TopMost)
                   Finally
                       g.Menu_AutoQuit.Checked = False
                       g.Close()
                       Ui.Forms.Form7.Dispose()
                       ' Reset returns the settings to their defaults so that values from this
                       ' test do not reach later runs.
                       iTunesController.My.Settings.Reset()
                   End Try
               End Sub)
    End Sub

    ''' <summary>The track is spoken through ComSpec, from a path with a space; with voiceovervl the volume is halved for 6 s, never from a halved volume.</summary>
    <Fact>
    Public Sub VoiceoverSpeaksTheTrackAndHalvesTheVolumeForSixSeconds()
        Dim f As iTunesController.Form1 = Nothing
        Ui.Run(Sub()
                   ' SPEAK_WAV names the file that the test expects the speech program to write;
                   ' deleting it first means a size over 1000 bytes can only come from this run.
                   Dim wav = Environment.GetEnvironmentVariable("SPEAK_WAV")
                   IO.File.Delete(wav)
                   f = Ui.Track(1)
                   f.app.SoundVolume = 80
                   f.voiceoveren = True
                   f.voiceovervl = True
                   ' The speech program sits in a folder whose name has a space, as under Program Files.
                   f.rtexepath = IO.Path.Combine(IO.Path.GetTempPath(), "itc speech", "speak")
                   IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(f.rtexepath))
                   IO.File.Copy(IO.Path.Combine(Ui.Root, "stubs", "speak"), f.rtexepath, True)
                   Try
                       f.NextTr.PerformClick()
                       f.ScreenRefresh()
                       Assert.True(New IO.FileInfo(wav).Length > 1000)
                       ' 80 halved gives 40; a second voiceover while the volume is halved must
                       ' keep 40 rather than halve it again to 20.
                       Assert.Equal(40, f.app.SoundVolume)
                       f.voiceover()
                       Assert.Equal(40, f.app.SoundVolume)
                   Finally
                       f.voiceoveren = False
                       f.voiceovervl = False
                   End Try
               End Sub)
        ' The test thread waits 7 s, past the 6 s of halving, before checking that the volume is
        ' back at 80.
        Threading.Thread.Sleep(7000)
        Ui.Run(Sub() Assert.Equal(80, f.app.SoundVolume))
    End Sub

    <Fact>
    Public Sub TrayIconBringsTheWindowForwardAndItsMenuResetsWindowPlaces()
        Dim activated = False
        Ui.Run(Sub()
                   ' Form7 is shown and activated first, so the main window is inactive when the
                   ' tray icon is double-clicked and its Activated event can be observed.
                   Ui.Forms.Form7.Show()
                   Ui.Forms.Form7.Activate()
               End Sub)
        Threading.Thread.Sleep(500)
        Ui.Run(Sub()
                   AddHandler Ui.Main().Activated, Sub() activated = True
                   Ui.Raise(Ui.Main().NotifyIcon1, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
               End Sub)
        Threading.Thread.Sleep(500)
        Ui.Run(Sub()
                   Assert.True(activated)
                   Dim f = Ui.Track(1)
                   f.TrackChanged()
                   Assert.Equal("Aoi Sora - Morning Light", f.ToolStripMenuItem1.Text)
                   Dim others As Form() = {Ui.Forms.Form2, Ui.Forms.Form3, Ui.Forms.Form7}
                   For Each w In others.Concat({f})
                       w.Show()
                       w.Location = New Point(120, 90)
                   Next
                   ' All four windows were moved to (120, 90); ToolStripMenuItem14 must put each
                   ' one back at Point.Empty, after which all but f are closed.
                   f.ToolStripMenuItem14.PerformClick()
                   For Each w In others.Concat({f})
                       Assert.Equal(Point.Empty, w.Location)
                       If w IsNot f Then w.Close()
                   Next
               End Sub)
    End Sub

    ''' <summary>The close button and the tray's quit item end the window and release the tray icon; the player goes on.</summary>
    <Fact>
    Public Sub CloseButtonAndTrayQuitCloseTheWindow()
        Ui.Run(Sub()
                   ' Both ways of closing run the same checks, each on a new Form1.
                   For Each close As Action(Of iTunesController.Form1) In {Sub(w As iTunesController.Form1) w.CloseButton.PerformClick(), Sub(w As iTunesController.Form1) w.ToolStripMenuItem13.PerformClick()}
                       Dim f As New iTunesController.Form1()
                       Dim trayReleased = False
                       AddHandler f.NotifyIcon1.Disposed, Sub() trayReleased = True
                       f.Show()
                       close(f)
                       Assert.True(f.IsDisposed)
                       Assert.True(trayReleased)
                       ' Reading SoundVolume without an exception shows the player was not quit,
                       ' since the stub throws after Quit.
                       Assert.Equal(100, f.app.SoundVolume)
                   Next
               End Sub)
    End Sub

    ''' <summary>Auto-tweet hands rubyw the track on a change and on encore; the other developer items work.</summary>
    <Fact>
    Public Sub DeveloperMenuAutoTweetTrackChangedAndDebugForm()
        ' RUBYW_LOG names the file that the test expects rubyw's input to be logged to; it is
        ' deleted so WaitForLine finds only this run's lines.
        Dim log = Environment.GetEnvironmentVariable("RUBYW_LOG")
        IO.File.Delete(log)
        Dim f As iTunesController.Form1 = Nothing
        Ui.Run(Sub()
                   f = Ui.Track(1)
                   f.dev_autotwit.Checked = True
                   f.TrackChangedToolStripMenuItem.PerformClick()
               End Sub)
        Assert.True(WaitForLine(log, "Aoi Sora - Morning Light / First Album #nowplaying"))
        Ui.Run(Sub()
                   ' Encore at position 10 sets repeat One, and one Repeat click then turns One
                   ' into Off, which the debug listing must show.
                   f.app.PlayerPosition = 10
                   f.encorebt.PerformClick()
                   f.Repeat.PerformClick()
                   f.dev_autotwit.Checked = False
                   f.DebugFormToolStripMenuItem.PerformClick()
                   Assert.Contains("Name: Morning Light", Ui.Forms.DebugForm.TextBox1.Text)
                   Assert.Contains("SongRepeat: ITPlaylistRepeatModeOff", Ui.Forms.DebugForm.TextBox1.Text)
                   Ui.Forms.DebugForm.Close()
               End Sub)
        Assert.True(WaitForLine(log, "アンコール再生を予約しました→「Morning Light」"))
    End Sub

    <Fact>
    Public Sub DraggingTheBackgroundOrTheArtworkMovesTheWindow()
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   For Each c As Control In {f, f.PictureBox4}
                       f.Location = New Point(100, 100)
                       ' Pressing at (5, 5) and moving to (25, 15) is a shift of (20, 10), so the
                       ' window must go from (100, 100) to (120, 110), for the form and for
                       ' PictureBox4 alike.
                       Ui.Raise(c, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                       Ui.Raise(c, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 25, 15, 0))
                       Assert.Equal(New Point(120, 110), f.Location)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub BpmZeroStopsTheBeatAndABpmSetsItsPeriod()
        Ui.Run(Sub()
                   Dim f = Ui.Track(2)
                   Assert.Equal("00 BPM", f.bpm.Text)
                   Assert.False(f.beat.Enabled)
                   f = Ui.Track(1)
                   Assert.Equal("120 BPM", f.bpm.Text)
                   Assert.True(f.beat.Enabled)
                   ' At 120 BPM a beat comes every 60000 / 120 = 500 ms.
                   Assert.Equal(500, f.beat.Interval)
               End Sub)
    End Sub

    <Fact>
    Public Sub WithNoCurrentTrackTheButtonsThatNeedOneAreDisabled()
        Ui.Run(Sub()
                   Dim f = Ui.Track(3)
                   ' Under repeat Off only the last track stops when it reaches its Finish, so
                   ' Ui.Track(3) must give the last track for CurrentTrack to become Nothing.
                   f.app.CurrentPlaylist.SongRepeat = ITPlaylistRepeatMode.ITPlaylistRepeatModeOff
                   f.app.PlayerPosition = f.app.CurrentTrack.Finish
                   Assert.Null(f.app.CurrentTrack)
                   f.ScreenRefresh()
                   ' All seven controls that need a track, Form3's encore item among them, must be
                   ' off once ScreenRefresh finds no track; with track 1 the tweet button is on
                   ' again.
                   Assert.Equal({False, False, False, False, False, False, False},
                                {f.tweet.Enabled, f.Shuffle.Enabled, f.SeekBar.Enabled, f.encorebt.Enabled, f.Repeat.Enabled, f.ToolStripMenuItem6.Enabled, Ui.Forms.Form3.ToolStripMenuItem7.Enabled})
                   f = Ui.Track(1)
                   Assert.True(f.tweet.Enabled)
               End Sub)
    End Sub
End Class

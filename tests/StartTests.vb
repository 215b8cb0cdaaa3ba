Imports iTunesLib

' The main window and its transport.
Public Class StartTests

    ''' <summary>
    ''' Redraws the window and copies PictureBox5's image, so two calls give two snapshots of the
    ''' title strip that can be compared.
    ''' </summary>
    Private Shared Function Strip(f As iTunesController.Form1) As Bitmap
        f.ScreenRefresh()
        ' New Bitmap copies the pixels, so a later redraw cannot change this snapshot.
        Return New Bitmap(f.PictureBox5.Image)
    End Function

    ''' <summary>
    ''' Compares every pixel over a's size; b must be at least as large, or GetPixel throws.
    ''' </summary>
    Private Shared Function Same(a As Bitmap, b As Bitmap) As Boolean
        For x = 0 To a.Width - 1
            For y = 0 To a.Height - 1
                If a.GetPixel(x, y) <> b.GetPixel(x, y) Then Return False
            Next
        Next
        Return True
    End Function

    <Fact>
    Public Sub StartShowsTheCurrentTrack()
        Ui.Run(Sub()
                   Dim f = Ui.Track(1)
                   ' Position 10 with -00:01:05 remaining makes the track 10 + 65 = 75 s long,
                   ' which is also the Finish that the seek bar's Maximum must equal.
                   f.app.PlayerPosition = 10
                   f.app.SoundVolume = 70
                   f.ScreenRefresh()
                   Dim cur = f.app.CurrentTrack
                   Assert.Equal(cur.Name, f.TrName.Text)
                   Assert.Equal(cur.Artist, f.TrArtist.Text)
                   Assert.Equal(cur.Album, f.TrAlbum.Text)
                   Assert.Equal(cur.Finish, f.SeekBar.Maximum)
                   Assert.Equal("00:00:10", f.NowTime.Text)
                   Assert.Equal("-00:01:05", f.nokori.Text)
                   Assert.Equal("1/3", f.trct.Text)
                   Assert.Equal("1", f.discnum.Text)
                   Assert.Equal("120 BPM", f.bpm.Text)
                   Assert.Equal(70, f.VolumeBar.Value)
                   Assert.False(f.Shuffle.Checked)
                   Assert.True(f.tweet.Enabled)
                   ' A title under 220 px stands still; a wider one scrolls.
                   Assert.True(Same(Strip(f), Strip(f)))
                   f.app.NextTrack()
                   f.ScreenRefresh()
                   ' After NextTrack the new title is wide enough to scroll, so two snapshots must
                   ' differ.
                   Assert.False(Same(Strip(f), Strip(f)))
               End Sub)
    End Sub

    <Fact>
    Public Sub TransportButtonsMoveThroughTheTracks()
        Dim f As iTunesController.Form1 = Nothing
        Ui.Run(Sub()
                   f = Ui.Track(1)
                   ' Over the three tracks the steps go from 1 to 2 with NextTr, to 3 with
                   ' ToolStripMenuItem3, back to 2 and then 1, and then through the buttons of
                   ' Form4 and Form7.
                   f.NextTr.PerformClick()
                   Assert.Equal(2, f.app.CurrentTrack.TrackNumber)
                   f.ToolStripMenuItem3.PerformClick()
                   Assert.Equal(3, f.app.CurrentTrack.TrackNumber)
                   f.BackTr.PerformClick()
                   Assert.Equal(2, f.app.CurrentTrack.TrackNumber)
                   f.ToolStripMenuItem2.PerformClick()
                   Assert.Equal(1, f.app.CurrentTrack.TrackNumber)
                   f.TrackChanged()
                   Ui.Forms.Form4.Button1.PerformClick()
                   Assert.Equal(2, f.app.CurrentTrack.TrackNumber)
                   f.Lyricswin.PerformClick()
                   Ui.Forms.Form7.Button3.PerformClick()
                   Assert.Equal(1, f.app.CurrentTrack.TrackNumber)
                   Ui.Forms.Form7.Button2.PerformClick()
                   Assert.Equal(2, f.app.CurrentTrack.TrackNumber)
                   Ui.Forms.Form7.Button3.PerformClick()
                   Ui.Forms.Form7.Button5.PerformClick()
                   Assert.Equal(30, f.app.PlayerPosition)
                   Ui.Forms.Form7.Close()
                   ' PlayerPosition counts whole seconds, so 30 plus the 1.1 s wait reads 31; once
                   ' ToolStripMenuItem4 has paused the player, the value must stay below 33 after
                   ' another 1.1 s.
                   f.Play.PerformClick()
               End Sub)
        Threading.Thread.Sleep(1100)
        Ui.Run(Sub()
                   Assert.True(f.app.PlayerPosition >= 31)
                   f.ToolStripMenuItem4.PerformClick()
               End Sub)
        Threading.Thread.Sleep(1100)
        Ui.Run(Sub() Assert.True(f.app.PlayerPosition < 33))
    End Sub

    <Fact>
    Public Sub VolumeSliderSetsThePlayersVolume()
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   ' Setting Value does not raise the TrackBar's Scroll event, so OnScroll is
                   ' raised by hand to run the handler that sends the value to the player.
                   f.VolumeBar.Value = 40
                   Ui.Raise(f.VolumeBar, "OnScroll", EventArgs.Empty)
                   Assert.Equal(40, f.app.SoundVolume)
               End Sub)
    End Sub

    <Fact>
    Public Sub SeekMovesThePlayerAndThePollLeavesTheThumbForASecond()
        Dim f As iTunesController.Form1 = Nothing
        Ui.Run(Sub()
                   f = Ui.Track(1)
                   f.SeekBar.Value = 12
                   ' A ThumbPosition scroll to 12 stands for releasing the thumb at 12 s; both the
                   ' player and NowTime must follow.
                   Ui.Raise(f.SeekBar, "OnScroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, 12))
                   Assert.Equal(12, f.app.PlayerPosition)
                   Assert.Equal("00:00:12", f.NowTime.Text)
                   ' Right after a seek, a poll must leave the thumb at 12 even though the player
                   ' now reports 20; after 1.3 s, past the one-second hold, the thumb must follow
                   ' to 20.
                   f.app.PlayerPosition = 20
                   f.ScreenRefresh()
                   Assert.Equal(12, f.SeekBar.Value)
               End Sub)
        Threading.Thread.Sleep(1300)
        Ui.Run(Sub()
                   f.ScreenRefresh()
                   Assert.Equal(20, f.SeekBar.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub ShuffleToggleSetsThePlaylist()
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   ' Changing Checked, without a click, must already reach the playlist.
                   f.Shuffle.Checked = True
                   Assert.True(f.app.CurrentPlaylist.Shuffle)
                   f.Shuffle.Checked = False
                   Assert.False(f.app.CurrentPlaylist.Shuffle)
               End Sub)
    End Sub

    <Fact>
    Public Sub RepeatCyclesAllOneOff()
        ' Starting from the stub's default of All, three clicks cycle from All to One, then to
        ' Off, and back to All.
        Ui.Run(Sub()
                   Dim f = Ui.Track(1)
                   Dim pl = f.app.CurrentPlaylist
                   f.Repeat.PerformClick()
                   Assert.Equal(ITPlaylistRepeatMode.ITPlaylistRepeatModeOne, pl.SongRepeat)
                   f.Repeat.PerformClick()
                   Assert.Equal(ITPlaylistRepeatMode.ITPlaylistRepeatModeOff, pl.SongRepeat)
                   f.Repeat.PerformClick()
                   Assert.Equal(ITPlaylistRepeatMode.ITPlaylistRepeatModeAll, pl.SongRepeat)
               End Sub)
    End Sub

    ''' <summary>
    ''' Encore from each of its four places sets repeat One; the earlier mode comes back once the
    ''' track restarts, or when the track changes first; a repeat click cancels it.
    ''' </summary>
    <Fact>
    Public Sub EncorePlaysTheTrackOnceMoreThenRestoresRepeat()
        Ui.Run(Sub()
                   Dim f = Ui.Track(1)
                   Dim pl = f.app.CurrentPlaylist
                   ' Encore at position 10 sets One; moving to Finish restarts track 1 under One,
                   ' and the next refresh must put back All, the mode it had before encore.
                   f.app.PlayerPosition = 10
                   f.encorebt.PerformClick()
                   Assert.Equal(ITPlaylistRepeatMode.ITPlaylistRepeatModeOne, pl.SongRepeat)
                   f.ScreenRefresh()
                   Assert.Equal(ITPlaylistRepeatMode.ITPlaylistRepeatModeOne, pl.SongRepeat)
                   f.app.PlayerPosition = f.app.CurrentTrack.Finish
                   Assert.Equal(1, f.app.CurrentTrack.TrackNumber)
                   f.ScreenRefresh()
                   Assert.Equal(ITPlaylistRepeatMode.ITPlaylistRepeatModeAll, pl.SongRepeat)

                   ' Here the earlier mode is Off and the track changes before it can restart;
                   ' after NextTr the refresh must restore Off.
                   pl.SongRepeat = ITPlaylistRepeatMode.ITPlaylistRepeatModeOff
                   f.app.PlayerPosition = 10
                   f.ToolStripMenuItem6.PerformClick()
                   Assert.Equal(ITPlaylistRepeatMode.ITPlaylistRepeatModeOne, pl.SongRepeat)
                   f.NextTr.PerformClick()
                   f.ScreenRefresh()
                   Assert.Equal(ITPlaylistRepeatMode.ITPlaylistRepeatModeOff, pl.SongRepeat)

                   f.app.PlayerPosition = 10
                   f.TrackChanged()
                   Ui.Forms.Form4.encorebt.PerformClick()
                   Assert.Equal(ITPlaylistRepeatMode.ITPlaylistRepeatModeOne, pl.SongRepeat)
                   f.Repeat.PerformClick()
                   f.app.PlayerPosition = 0
                   f.ScreenRefresh()
                   Assert.Equal(ITPlaylistRepeatMode.ITPlaylistRepeatModeOff, pl.SongRepeat)

                   pl.SongRepeat = ITPlaylistRepeatMode.ITPlaylistRepeatModeAll
                   f.app.PlayerPosition = 10
                   ' Form3's item gives encore from the artwork window; position 0 then counts as
                   ' the restart, after which All must return.
                   Ui.Forms.Form3.ToolStripMenuItem7.PerformClick()
                   Assert.Equal(ITPlaylistRepeatMode.ITPlaylistRepeatModeOne, pl.SongRepeat)
                   f.app.PlayerPosition = 0
                   f.ScreenRefresh()
                   Assert.Equal(ITPlaylistRepeatMode.ITPlaylistRepeatModeAll, pl.SongRepeat)
               End Sub)
    End Sub

    ''' <summary>With the embedded browser on, the tweet button, the tray item and the popup's button open Form2.</summary>
    <Fact>
    Public Sub TweetOpensTheEmbeddedBrowser()
        Ui.Run(Sub()
                   Dim f = Ui.Track(1)
                   ' Menu_EBrowser is unchecked in Finally so that a failed assertion does not
                   ' leave the browser option on for later tests.
                   f.Menu_EBrowser.Checked = True
                   f.TrackChanged()
                   Try
                       ' Each of the three clicks must show Form2; closing it between them makes
                       ' each Visible check depend on its own click.
                       For Each click As Action In {New Action(AddressOf f.tweet.PerformClick), AddressOf f.ToolStripMenuItem5.PerformClick, AddressOf Ui.Forms.Form4.Tweet.PerformClick}
                           click()
                           Assert.True(Ui.Forms.Form2.Visible)
                           Ui.Forms.Form2.Close()
                       Next
                   Finally
                       f.Menu_EBrowser.Checked = False
                   End Try
               End Sub)
    End Sub
End Class

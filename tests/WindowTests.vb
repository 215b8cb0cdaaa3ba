' The windows that Form1 opens.
Public Class WindowTests

    ''' <summary>
    ''' The popup is checked across three Ui.Run calls because each sleep must run off the UI
    ''' thread, so Form4's timers can tick in between.
    ''' </summary>
    <Fact>
    Public Sub PopupShowsTheNewTrackThenFadesOut()
        Ui.Run(Sub()
                   Dim f = Ui.Track(3)
                   Assert.True(f.Menu_Balloon.Checked)
                   ' A disposed My.Forms default instance is rebuilt on next access, so the popup
                   ' read after the click is a fresh Form4 and not one left by an earlier test.
                   Ui.Forms.Form4.Dispose()
                   f.NextTr.PerformClick()
                   f.ScreenRefresh()
                   Dim p = Ui.Forms.Form4
                   Assert.True(p.Visible)
                   ' These are track 1's values, the title Ui.Track(1) gives in the lyrics test,
                   ' so the click after track 3 wraps round under the repeat-all mode that
                   ' Ui.Track sets.
                   Assert.Equal({"Morning Light", "Aoi Sora", "First Album", "Ken Mori", "Pop", "1/3", "1"},
                                {p.title.Text, p.artist.Text, p.album.Text, p.composer.Text, p.genre.Text, p.trct.Text, p.Label1.Text})
                   Assert.Equal(100, p.PictureBox1.Image.Width)
                   Dim screen = Windows.Forms.Screen.GetWorkingArea(p)
                   ' The popup sits in the bottom-right corner of the working area: with a
                   ' 1920×1040 area and a 300×120 popup, it is expected at (1620, 920).
                   Assert.Equal(New Point(screen.Width - p.Width, screen.Height - p.Height), p.Location)
               End Sub)
        Threading.Thread.Sleep(1000)
        ' One second in, the popup has faded fully in.
        Ui.Run(Sub() Assert.Equal(1.0, Ui.Forms.Form4.Opacity))
        Threading.Thread.Sleep(6500)
        ' By 7.5 seconds it has faded out and hidden itself.
        Ui.Run(Sub() Assert.False(Ui.Forms.Form4.Visible))
    End Sub

    ''' <summary>Artwork, or noimg for a track without; the title overlay goes after 4 s.</summary>
    <Fact>
    Public Sub ArtworkWindowShowsTheArtworkAndTheTitleForFourSeconds()
        ' Declared outside the lambdas so the second Ui.Run can reach the same form.
        Dim f As iTunesController.Form1 = Nothing
        Ui.Run(Sub()
                   f = Ui.Track(1)
                   f.ArtworkShow.Checked = True
                   Dim a = Ui.Forms.Form3
                   Assert.True(a.Visible)
                   ' Track 1 carries 100-pixel-wide artwork.
                   Assert.Equal(100, a.PictureBox1.Image.Width)
                   f.NextTr.PerformClick()
                   f.ScreenRefresh()
                   ' Track 2 has no artwork. Each read of a My.Resources image gives a new Bitmap,
                   ' so the fallback is matched by size, not by reference.
                   Assert.Equal(iTunesController.My.Resources.noimg.Size, a.PictureBox1.Image.Size)
                   Assert.Equal(iTunesController.My.Resources.noimg.Size, f.PictureBox4.Image.Size)
                   Assert.True(a.Label1.Visible)
                   Assert.Equal(f.TrName.Text, a.Label1.Text)
                   ' The menu caption is the artist, " - ", then the title.
                   Assert.Equal("The Long Names - " & f.TrName.Text, a.ToolStripMenuItem1.Text)
               End Sub)
        ' The sleep of five seconds outlasts the four-second overlay.
        Threading.Thread.Sleep(5000)
        Ui.Run(Sub()
                   Assert.False(Ui.Forms.Form3.Label1.Visible)
                   f.ArtworkShow.Checked = False
                   Assert.False(Ui.Forms.Form3.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub LyricsWindowShowsSavesCopiesAndKeepsItsFont()
        Ui.Run(Sub()
                   Dim f = Ui.Track(1)
                   f.Menu_Lyrics.PerformClick()
                   Dim l = Ui.Forms.Form7
                   Assert.True(l.Visible)
                   ' Calling TrackChanged directly makes the open lyrics window load the current
                   ' track's fields.
                   f.TrackChanged()
                   Assert.Equal({"Morning Light", "Aoi Sora", "Ken Mori", "La la la, morning light" & vbCrLf & "Shine on me"},
                                {l.title.Text, l.artist.Text, l.composer.Text, l.TextBox1.Text})
                   ' The lyrics are put back after the save check, because later tests read the
                   ' same sample library.
                   Dim saved = f.app.CurrentTrack.Lyrics
                   l.TextBox1.Text = "New words"
                   l.Button1.PerformClick()
                   Assert.Equal("New words", f.app.CurrentTrack.Lyrics)
                   f.app.CurrentTrack.Lyrics = saved
                   l.Button6.PerformClick()
                   ' Button6 copies the artist and title, joined by a space.
                   Assert.Equal("Aoi Sora Morning Light", Clipboard.GetText())
                   l.CheckBox1.Checked = True
                   Assert.True(l.TopMost)
                   l.CheckBox1.Checked = False
                   Assert.False(l.TopMost)
                   Dim font As New Font(FontFamily.GenericMonospace, 12)
                   l.TextBox1.Font = font
                   ' Font equality compares family, size and style, so this shows the setting took
                   ' the new font's values.
                   Assert.Equal(font, iTunesController.My.Settings.lyricwinfont)
                   l.Close()
               End Sub)
    End Sub

    ''' <summary>Form6 shows Form1's voiceover fields and its OK writes them back.</summary>
    <Fact>
    Public Sub VoiceoverSettingsWriteBackToForm1()
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   ' Set beforehand to show that Form6 reads Form1's fields when it opens.
                   f.voiceoverspd = 3
                   f.Menu_voiceover.PerformClick()
                   Dim v = Ui.Forms.Form6
                   Assert.Equal(3D, v.NumericUpDown1.Value)
                   v.CheckBox1.Checked = True
                   v.TextBox1.Text = "/usr/bin/speak"
                   ' A negative speed must be accepted and written back as "-2".
                   v.NumericUpDown1.Value = -2
                   v.CheckBox2.Checked = True
                   v.Button2.PerformClick()
                   Assert.False(v.Visible)
                   Assert.Equal({"True", "/usr/bin/speak", "-2", "True"}, {f.voiceoveren.ToString, f.rtexepath, f.voiceoverspd.ToString, f.voiceovervl.ToString})
                   ' Both flags are reset so that later tests on the shared Form1 run with
                   ' voiceover off.
                   f.voiceoveren = False
                   f.voiceovervl = False
               End Sub)
    End Sub

    ''' <summary>Form5's apply sets the track's BPM, Form1's label and the beat; taps measure the tempo.</summary>
    <Fact>
    Public Sub BpmWindowSetsTheTracksBpmTypedOrTapped()
        Dim w As iTunesController.Form5 = Nothing
        Ui.Run(Sub()
                   Dim f = Ui.Track(1)
                   ' The label has no public double-click, so its protected raiser is called.
                   Ui.Raise(f.bpm, "OnDoubleClick", EventArgs.Empty)
                   w = Ui.Forms.Form5
                   Assert.True(w.Visible)
                   Assert.Equal(120D, w.NumericUpDown1.Value)
                   w.NumericUpDown1.Value = 150
                   w.Button2.PerformClick()
                   Assert.Equal(150, f.app.CurrentTrack.BPM)
                   Assert.Equal("150 BPM", f.bpm.Text)
                   ' The beat timer fires once per beat: 60000 ms / 150 BPM = 400 ms.
                   Assert.Equal(400, f.beat.Interval)
                   Assert.Equal(1, w.bpmcount)
                   w.Button1.PerformClick()
               End Sub)
        ' Three more taps, 500 ms apart, after the first. 500 ms is 120 BPM. Delays from Ui.Run
        ' can only lengthen the gaps, so the measured tempo lands at or below 120.
        For i = 1 To 3
            Threading.Thread.Sleep(500)
            Ui.Run(Sub() w.Button1.PerformClick())
        Next
        Ui.Run(Sub()
                   Assert.InRange(w.NumericUpDown1.Value, 100D, 120D)
                   ' Applying 120 again restores track 1's BPM for later tests.
                   w.NumericUpDown1.Value = 120
                   w.Button2.PerformClick()
                   w.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTheAssemblyInformation()
        Ui.Run(Sub()
                   Ui.Main().Menu_About.PerformClick()
                   Dim a = Ui.Forms.AboutBox1
                   Assert.True(a.Visible)
                   Assert.Equal("iTunesController", a.LabelProductName.Text)
                   Assert.Equal("バージョン 1.0.0.0", a.LabelVersion.Text)
                   Assert.Contains("Copyright", a.LabelCopyright.Text)
                   Assert.NotEqual("", a.TextBoxDescription.Text)
                   ' OK hides the box rather than leaving it open.
                   a.OKButton.PerformClick()
                   Assert.False(a.Visible)
               End Sub)
    End Sub
End Class

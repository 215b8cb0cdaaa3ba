' Runs a small player window that remote-controls an iTunesLib application object. Buttons and
' menu items send play, skip, volume, seek, shuffle and repeat commands to the player.
' RefreshTimer polls the player through ScreenRefresh, which redraws the scrolling text panel with
' lcdref and calls TrackChanged when the shown title or artist no longer match. TrackChanged
' pushes track details, artwork and BPM into this form and into Form3, Form4, Form5 and Form7, and
' may start speech through voiceover. Menu states and a few fields are read from My.Settings in
' Form1_Load and written back on application exit. The encore flag set by encoreenb forces
' single-track repeat until the next track change restores the earlier mode.
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports System.IO
Public Class Form1
    ''' <summary>
    ''' Shared player object used by nearly every handler; it is Friend so other forms can drive the
    ''' same instance.
    ''' </summary>
    Friend app As New iTunesLib.iTunesApp
    ''' <summary>
    ''' Elapsed and remaining play time, rebuilt from SeekBar.Value on each refresh or seek.
    ''' </summary>
    Dim plpos, nokorits As TimeSpan
    ''' <summary>
    ''' Grab offset inside the control, set in Form1_MouseDown and read by Form1_MouseMove.
    ''' </summary>
    Dim mousePoint As Point
    ''' <summary>
    ''' encore is True while a one-shot repeat of the current track is pending. encres records
    ''' whether the playlist was in repeat-all mode before that, so the mode can be restored.
    ''' </summary>
    Dim encore, encres As Boolean
    ''' <summary>
    ''' Set by SeekBar_Scroll and cleared by seekst_Tick. While it is True, ScreenRefresh does not
    ''' copy the player position into SeekBar, so the thumb does not jump back during a drag.
    ''' </summary>
    Dim seekp As Boolean = False
    ''' <summary>
    ''' Volume saved before voiceover halves it; Timer2_Tick puts it back.
    ''' </summary>
    Dim volcl As Integer

    ''' <summary>
    ''' Fixed 230x39 canvas that lcdref repaints on every refresh and shows in PictureBox5; lcd
    ''' draws on it for the life of the form.
    ''' </summary>
    Dim canvaslcd As New Bitmap(230, 39)
    Dim lcd As Graphics = Graphics.FromImage(canvaslcd)

    ''' <summary>
    ''' scr and scr3 are the x offsets of two copies of the title line; scr2 and scr4 do the same
    ''' for the artist/album line. The starting value 500 keeps the second copies off the 230-pixel
    ''' canvas until TrackChanged resets them.
    ''' </summary>
    Dim scr, scr2 As Integer
    Dim scr3 As Integer = 500
    Dim scr4 As Integer = 500
    Dim fnt As New Font("MS UI Gothic", 8)
    ''' <summary>
    ''' Pixels scrolled per lcdref call: 5 px per second in eco mode (1000 ms ticks), 25 px per
    ''' second otherwise (200 ms ticks).
    ''' </summary>
    Dim scrspd As Integer = 5

    ''' <summary>
    ''' One-shot latches so that each scrolling copy is moved back to the right only once per lap.
    ''' </summary>
    Dim o1, o2, o3, o4 As Boolean

    ''' <summary>
    ''' rtexepath is the program that voiceover starts through the command shell.
    ''' </summary>
    Friend rtexepath, rtexeip As String
    Friend voiceoveren As Boolean

    ''' <summary>
    ''' voiceoverspd is only loaded and saved here; voiceovervl decides whether the volume is
    ''' lowered while speech plays.
    ''' </summary>
    Friend voiceoverspd As Integer
    Friend voiceovervl As Boolean = False

    Public Sub New()
        InitializeComponent()
        ' Mono's NotifyIcon(IContainer) does not add itself to components; dispose it with the form.
        components.Add(NotifyIcon1)
        ' Both the form and PictureBox4 share the press and move handlers, so dragging the artwork
        ' also moves the window.
        AddHandler Me.MouseDown, AddressOf Form1_MouseDown
        AddHandler PictureBox4.MouseDown, AddressOf Form1_MouseDown
    End Sub

    ''' <summary>
    ''' Returns the startup folder with a trailing backslash added when it is missing, so callers
    ''' can append a file name such as "tmp.jpg" directly.
    ''' </summary>
    Public Function GetAppPath() As String
        Dim path As String = Application.StartupPath
        If Microsoft.VisualBasic.Right(path, 1) <> "\" Then
            path &= "\"
        End If
        Return path
    End Function
    Private Sub Form1_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' The form is fully opaque while active and half-transparent while inactive, but only
        ' when Menu_Opacity is on.
        If Menu_Opacity.Checked Then
            Me.Opacity = 1
        End If

    End Sub

    Private Sub Form1_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        If Menu_Opacity.Checked Then
            Me.Opacity = 0.5
        End If
    End Sub

    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The point where the left button went down is where Form1_MouseMove measures the drag from.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            mousePoint = New Point(e.X, e.Y)
        End If
    End Sub

    ''' <summary>
    ''' e.X and e.Y are relative to the control under the cursor. The window moves by the drift from
    ''' the grab point, so the grab point stays under the cursor: a grab at (10,5) with the mouse
    ''' now at (14,5) moves Left by 4.
    ''' </summary>
    Private Sub Form1_MouseMove(ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.MouseEventArgs) _
                                Handles Me.MouseMove, PictureBox4.MouseMove
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            Left += (e.X - mousePoint.X)
            Top += (e.Y - mousePoint.Y)
        End If

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' vup_setting is False only until the first load; Upgrade then brings in values from an
        ' earlier settings store, and the flag keeps it from running again.
        If My.Settings.vup_setting Then

        Else
            My.Settings.Upgrade()
            My.Settings.vup_setting = True

        End If

        ' Saving on ApplicationExit covers every way the program ends, including closing via menu
        ' or the Close button.
        AddHandler Application.ApplicationExit, AddressOf Application_ApplicationExit


        ' Each setting read here must also be written in Application_ApplicationExit, or changes
        ' to it will not persist.
        dev_autotwit.Checked = My.Settings.dev_atwi
        Menu_TopMost.Checked = My.Settings.TopMost
        Menu_Balloon.Checked = My.Settings.Balloon
        Menu_EcoMode.Checked = My.Settings.EcoMode
        Menu_AutoQuit.Checked = My.Settings.AutoQuit
        hidden_kinou.Checked = My.Settings.hidden_kinou
        Menu_Opacity.Checked = My.Settings.opacity
        Menu_EBrowser.Checked = My.Settings.EBrowser
        rtexepath = My.Settings.rtexepath
        voiceoveren = My.Settings.voiceoveren
        voiceoverspd = My.Settings.voiceoverspd
        voiceovervl = My.Settings.voiceovervl

        ' Eco mode polls the player once a second instead of five times a second, which also slows
        ' the text scrolling.
        If Menu_EcoMode.Checked Then
            RefreshTimer.Interval = 1000
        Else
            RefreshTimer.Interval = 200
        End If

        If Menu_TopMost.Checked Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If

        ' Icons are built from ForeColor, so they must be redrawn once the saved colors are in
        ' place.
        iconre()

    End Sub

    Private Sub Application_ApplicationExit(ByVal sender As Object, ByVal e As EventArgs)
        My.Settings.dev_atwi = dev_autotwit.Checked
        My.Settings.TopMost = Menu_TopMost.Checked
        My.Settings.Balloon = Menu_Balloon.Checked
        My.Settings.EcoMode = Menu_EcoMode.Checked
        My.Settings.AutoQuit = Menu_AutoQuit.Checked
        My.Settings.hidden_kinou = hidden_kinou.Checked
        My.Settings.opacity = Menu_Opacity.Checked
        My.Settings.rtexepath = rtexepath
        My.Settings.voiceoveren = voiceoveren
        My.Settings.voiceoverspd = voiceoverspd
        My.Settings.voiceovervl = voiceovervl
        My.Settings.EBrowser = Menu_EBrowser.Checked

        ' With AutoQuit on, ending this program also quits the player.
        If Menu_AutoQuit.Checked Then
            app.Quit()
        End If
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' Holding Shift while closing quits the player as well.
        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            app.Quit()
        End If
        Me.Close()
    End Sub

    Private Sub Play_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Play.Click
        app.PlayPause()
    End Sub

    Private Sub NotifyIcon1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.Click
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Me.Activate()
    End Sub

    Private Sub NextTr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextTr.Click
        app.NextTrack()
    End Sub

    Private Sub BackTr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackTr.Click
        app.BackTrack()
    End Sub

    Private Sub Volume_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VolumeBar.Scroll
        ' Writes straight to the player; ScreenRefresh reads the volume back each tick, so changes
        ' made in the player itself also show here.
        app.SoundVolume = VolumeBar.Value
    End Sub


    Private Sub SeekBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub Menu_ForeColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_ForeColor.Click
        Dim cDialog As New ColorDialog()

        cDialog.Color = Me.ForeColor
        cDialog.AllowFullOpen = True
        cDialog.SolidColorOnly = False
        ' The same sixteen custom swatches are offered in both color dialogs.
        cDialog.CustomColors = New Integer() _
              {51, 102, 153, 204, 13056, 13107, 13158, _
                  13209, 13260, 26112, 26163, 26214, 26265, _
                  26316, 39168, 39219}

        If (cDialog.ShowDialog() = DialogResult.OK) Then
            Me.ForeColor = cDialog.Color
        End If
        ' Icons carry ForeColor baked in, so they are rebuilt. BackColor needs no such step
        ' because lcdref clears with it on every tick and the icons are transparent.
        iconre()
    End Sub

    Private Sub Menu_BackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_BackColor.Click
        Dim cDialog As New ColorDialog()

        cDialog.Color = Me.BackColor
        cDialog.AllowFullOpen = True
        cDialog.SolidColorOnly = False
        cDialog.CustomColors = New Integer() _
              {51, 102, 153, 204, 13056, 13107, 13158, _
                  13209, 13260, 26112, 26163, 26214, 26265, _
                  26316, 39168, 39219}

        If (cDialog.ShowDialog() = DialogResult.OK) Then
            Me.BackColor = cDialog.Color
        End If
    End Sub

    Private Sub Menu_TopMost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_TopMost.Click
        If Menu_TopMost.Checked Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub

    Private Sub Menu_EcoMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_EcoMode.Click
        If Menu_EcoMode.Checked Then
            RefreshTimer.Interval = 1000
        Else
            RefreshTimer.Interval = 200
        End If

    End Sub

    Private Sub Menu_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_About.Click
        AboutBox1.Show()
    End Sub

    Private Sub Shuffle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shuffle.CheckedChanged
        ' This also fires when ScreenRefresh copies the player's shuffle state into the checkbox,
        ' writing the same value back.
        If Shuffle.Checked Then
            app.CurrentPlaylist.Shuffle = True
        Else
            app.CurrentPlaylist.Shuffle = False
        End If
    End Sub

    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        ' Moves this window and three helper windows to the screen origin, which brings back a
        ' window that ended up off screen.
        Dim pt As New Point(0, 0)
        Me.Location = pt
        Form2.Location = pt
        Form3.Location = pt
        Form7.Location = pt
    End Sub

    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click
        Me.Close()

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        app.PlayPause()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        app.BackTrack()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        app.NextTrack()
    End Sub

    Private Sub AllRepeat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        twit()
    End Sub

    Private Sub RefreshTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshTimer.Tick
        ScreenRefresh()
    End Sub
    ''' <summary>
    ''' Every player call is inside the Try. If any call fails, for example with no current track,
    ''' the catch disables the track-dependent controls; the next successful tick enables them
    ''' again. Always returns 0.
    ''' </summary>
    Public Function ScreenRefresh() As Integer
        Try
            ' A change is detected only by name and artist text, so two consecutive tracks with
            ' the same name and artist do not count as a change.
            If app.CurrentTrack.Name = TrName.Text AndAlso app.CurrentTrack.Artist = TrArtist.Text Then
            Else
                TrackChanged()
            End If


            lcdref()

            If seekp Then

            Else
                SeekBar.Value = app.PlayerPosition
            End If
            ' TimeSpan prints as hh:mm:ss, e.g. 83 seconds becomes 00:01:23.
            plpos = TimeSpan.FromSeconds(SeekBar.Value)
            NowTime.Text = plpos.ToString

            ' Value minus Maximum is zero or negative, so remaining time shows with a leading
            ' minus: 83 of 200 seconds gives -00:01:57.
            nokorits = TimeSpan.FromSeconds(SeekBar.Value - SeekBar.Maximum)
            nokori.Text = nokorits.ToString

            VolumeBar.Value = app.SoundVolume


            Shuffle.Checked = app.CurrentPlaylist.Shuffle

            ' The repeat image follows the player mode on every tick, which also corrects the
            ' image set by Repeat_Click.
            Select Case app.CurrentPlaylist.SongRepeat
                Case iTunesLib.ITPlaylistRepeatMode.ITPlaylistRepeatModeAll
                    Repeat.BackgroundImage = My.Resources.allrp
                Case iTunesLib.ITPlaylistRepeatMode.ITPlaylistRepeatModeOne
                    Repeat.BackgroundImage = My.Resources.trrp
                Case iTunesLib.ITPlaylistRepeatMode.ITPlaylistRepeatModeOff
                    Repeat.BackgroundImage = My.Resources.rpoff
            End Select

            ' A position under 2 seconds with encore pending means the repeated track has
            ' restarted, so the one-shot ends and the mode saved in encres is applied.
            If encore AndAlso app.PlayerPosition < 2 Then
                encorebt.Enabled = True
                encore = False
                app.CurrentPlaylist.SongRepeat = iTunesLib.ITPlaylistRepeatMode.ITPlaylistRepeatModeOff
                If encres Then
                    app.CurrentPlaylist.SongRepeat = iTunesLib.ITPlaylistRepeatMode.ITPlaylistRepeatModeAll
                Else
                    app.CurrentPlaylist.SongRepeat = iTunesLib.ITPlaylistRepeatMode.ITPlaylistRepeatModeOff
                End If
            End If
            ' Reached only when every player call above succeeded.
            tweet.Enabled = True
            Shuffle.Enabled = True
            SeekBar.Enabled = True
            encorebt.Enabled = True
            Repeat.Enabled = True
            ToolStripMenuItem6.Enabled = True
            Form3.ToolStripMenuItem7.Enabled = True

        Catch ex As Exception
            tweet.Enabled = False
            Shuffle.Enabled = False
            SeekBar.Enabled = False
            encorebt.Enabled = False
            Repeat.Enabled = False
            ToolStripMenuItem6.Enabled = False
            Form3.ToolStripMenuItem7.Enabled = False
        End Try
        Return 0
    End Function

    Public Function TrackChanged() As Integer
        ' Same encore ending as in ScreenRefresh, for when the change is seen here first.
        If encore Then
            encorebt.Enabled = True
            encore = False
            If encres Then
                app.CurrentPlaylist.SongRepeat = iTunesLib.ITPlaylistRepeatMode.ITPlaylistRepeatModeAll
            Else
                app.CurrentPlaylist.SongRepeat = iTunesLib.ITPlaylistRepeatMode.ITPlaylistRepeatModeOff
            End If
        End If
        ' A BPM of 0 means none is known, so the blink stops. Otherwise the interval is one beat
        ' in milliseconds, e.g. 120 BPM gives 1000 * 0.5 = 500 ms.
        If app.CurrentTrack.BPM = 0 Then
            bpm.Text = "00 BPM"
            beat.Stop()
        Else
            bpm.Text = app.CurrentTrack.BPM.ToString & " BPM"
            beat.Interval = 1000 * (60 / app.CurrentTrack.BPM)
            beat.Start()
        End If
        ' Form5 is primed with the new BPM and its counter restarted.
        Form5.NumericUpDown1.Value = app.CurrentTrack.BPM
        Form5.bpmcount = 1
        trct.Text = app.CurrentTrack.TrackNumber.ToString & "/" & app.CurrentTrack.TrackCount.ToString
        discnum.Text = app.CurrentTrack.DiscNumber.ToString
        TrName.Text = app.CurrentTrack.Name
        TrAlbum.Text = app.CurrentTrack.Album
        TrArtist.Text = app.CurrentTrack.Artist
        Form3.Label1.Visible = True
        Form3.Label1.Text = TrName.Text
        ' Timer1 runs once and hides the title overlay on Form3 after one interval.
        Timer1.Enabled = True
        ToolStripMenuItem1.Text = TrArtist.Text & " - " & TrName.Text
        Form3.ToolStripMenuItem1.Text = TrArtist.Text & " - " & TrName.Text
        Form7.title.Text = TrName.Text
        Form7.artist.Text = TrArtist.Text
        Form7.composer.Text = app.CurrentTrack.Composer
        Form7.TextBox1.Text = app.CurrentTrack.Lyrics

        ' Scroll positions restart: the first copy of each line is at x=0 and the second is 20 px
        ' past its end, so a 300 px title puts scr3 at 320.
        Dim sizeTr As Size = TextRenderer.MeasureText(TrName.Text, fnt)
        Dim sizeAr As Size = TextRenderer.MeasureText(TrArtist.Text & "　　/　" & TrAlbum.Text, fnt)
        scr = 0
        scr4 = 0
        scr3 = sizeTr.Width + 20
        scr2 = sizeAr.Width + 20

        'ボイスオーバー
        voiceover()


        ' The balloon form is filled and shown only when Menu_Balloon is checked.
        If Menu_Balloon.Checked Then

            Form4.title.Text = TrName.Text
            Form4.artist.Text = TrArtist.Text
            Form4.album.Text = TrAlbum.Text
            Form4.composer.Text = app.CurrentTrack.Composer
            Form4.genre.Text = app.CurrentTrack.Genre
            Form4.trct.Text = trct.Text
            Form4.Label1.Text = discnum.Text
            Form4.Show()
        End If

        Dim iITTrack As iTunesLib.IITTrack
        Dim iITArtworkColl As iTunesLib.IITArtworkCollection

        iITTrack = app.CurrentTrack
        Form3.PictureBox1.Image = Nothing

        ' The artwork collection is 1-based, so Item(1) is the first picture. It goes through
        ' tmp.jpg in the program folder, and the single loaded Image is shared by three picture
        ' boxes; without artwork the noimg resource is shown instead.
        iITArtworkColl = iITTrack.Artwork
        If iITArtworkColl.Count > 0 Then
            Dim iITArtwork As iTunesLib.IITArtwork = Nothing
            iITArtwork = iITArtworkColl.Item(1)
            iITArtwork.SaveArtworkToFile(GetAppPath() & "tmp.jpg")
            Using fs As FileStream = New FileStream(GetAppPath() & "tmp.jpg", FileMode.Open, FileAccess.Read)
                Form3.PictureBox1.Image = Image.FromStream(fs)
                PictureBox4.Image = Form3.PictureBox1.Image
                Form4.PictureBox1.Image = Form3.PictureBox1.Image
            End Using
        Else

            Form3.PictureBox1.Image = My.Resources.noimg
            PictureBox4.Image = My.Resources.noimg
            Form4.PictureBox1.Image = My.Resources.noimg
        End If
        ' Finish is in seconds, matching PlayerPosition, so the seek bar range covers the whole
        ' track.
        SeekBar.Maximum = app.CurrentTrack.Finish

        If dev_autotwit.Checked Then
            ' Double quotes are removed from the text so it stays one quoted argument for the
            ' script.
            Process.Start("rubyw", "C:\mautotwit.rb """ & Replace(TrArtist.Text & " - " & TrName.Text & " / " & TrAlbum.Text, """", "") & " #nowplaying""")
        End If

        Return 0
    End Function

    Private Sub ArtworkShow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArtworkShow.CheckedChanged
        ' Checking shows Form3 and loads the first artwork the same way TrackChanged does;
        ' unchecking closes Form3. Any failure is ignored.
        Try
            If ArtworkShow.Checked Then
                Form3.Show()

                Dim iITTrack As iTunesLib.IITTrack
                Dim iITArtworkColl As iTunesLib.IITArtworkCollection


                iITTrack = app.CurrentTrack
                Form3.PictureBox1.Image = Nothing

                iITArtworkColl = iITTrack.Artwork
                If iITArtworkColl.Count > 0 Then
                    Dim iITArtwork As iTunesLib.IITArtwork = Nothing
                    iITArtwork = iITArtworkColl.Item(1)
                    iITArtwork.SaveArtworkToFile(GetAppPath() & "tmp.jpg")
                    Using fs As FileStream = New FileStream(GetAppPath() & "tmp.jpg", FileMode.Open, FileAccess.Read)
                        Form3.PictureBox1.Image = Image.FromStream(fs)
                    End Using
                End If
            Else
                Form3.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' One-shot: disables itself, then hides the title overlay that TrackChanged showed.
        Timer1.Enabled = False
        Form3.Label1.Visible = False
    End Sub

    Private Sub RepeatCh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Repeat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Repeat.Click
        ' Clicking repeat cancels a pending encore. The mode cycles All to One to Off to All; the
        ' image set here is the one for the old mode, and ScreenRefresh replaces it on its next
        ' tick.
        encore = False
        encorebt.Enabled = True
        Select Case app.CurrentPlaylist.SongRepeat
            Case iTunesLib.ITPlaylistRepeatMode.ITPlaylistRepeatModeAll
                Repeat.BackgroundImage = My.Resources.allrp
                app.CurrentPlaylist.SongRepeat = iTunesLib.ITPlaylistRepeatMode.ITPlaylistRepeatModeOne
            Case iTunesLib.ITPlaylistRepeatMode.ITPlaylistRepeatModeOne
                Repeat.BackgroundImage = My.Resources.trrp
                app.CurrentPlaylist.SongRepeat = iTunesLib.ITPlaylistRepeatMode.ITPlaylistRepeatModeOff
            Case iTunesLib.ITPlaylistRepeatMode.ITPlaylistRepeatModeOff
                Repeat.BackgroundImage = My.Resources.rpoff
                app.CurrentPlaylist.SongRepeat = iTunesLib.ITPlaylistRepeatMode.ITPlaylistRepeatModeAll
        End Select
    End Sub

    Private Sub encorebt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles encorebt.Click
        encoreenb()

    End Sub

    Public Function encoreenb() As Integer
        ' Records in encres whether repeat-all was on, then forces repeat-one so the current track
        ' plays again. The button stays disabled until a track change or a Repeat click ends the
        ' encore.
        encore = True
        encorebt.Enabled = False
        If app.CurrentPlaylist.SongRepeat = iTunesLib.ITPlaylistRepeatMode.ITPlaylistRepeatModeAll Then
            encres = True
        Else
            encres = False
        End If
        app.CurrentPlaylist.SongRepeat = iTunesLib.ITPlaylistRepeatMode.ITPlaylistRepeatModeOne

        If dev_autotwit.Checked Then
            Process.Start("rubyw", "C:\mautotwit.rb """ & "アンコール再生を予約しました" & "→「" & Replace(TrName.Text, """", "") & "」 #quadania_iTCtrl""")
        End If
        Return 0
    End Function

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        encoreenb()
    End Sub

    Public Function twit() As Integer
        Dim tweeturi As String
        ' With hidden_kinou checked, a second hashtag is added when the joined title, artist and
        ' album contain any of the listed words.
        If hidden_kinou.Checked Then


            Dim intid As String = TrName.Text & TrArtist.Text & TrAlbum.Text
            If intid.Contains("イカ娘") Or intid.Contains("侵略ノススメ☆") Or intid.Contains("Let’s☆侵略タイム") Or intid.Contains("IKA♥LOVE") Or intid.Contains("長月早苗") Then
                tweeturi = "https://twitter.com/intent/tweet?hashtags=nowplaying,ikamusume_song&text="

            Else
                tweeturi = "https://twitter.com/intent/tweet?hashtags=nowplaying&text="
            End If
        Else
            tweeturi = "https://twitter.com/intent/tweet?hashtags=nowplaying&text="
        End If


        ' EscapeDataString percent-encodes spaces and other reserved or non-ASCII characters, so
        ' "A - B" becomes "A%20-%20B".
        Dim tweetlink As String = Uri.EscapeDataString(TrArtist.Text & " - " & TrName.Text)
        Dim tweetall As String = tweeturi & tweetlink
        ' The built-in browser in Form2 is used when Menu_EBrowser is checked; otherwise
        ' Process.Start passes the URL to the system's default handler.
        If Menu_EBrowser.Checked Then

            Form2.Show()
            Form2.WebBrowser1.Url = New Uri(tweetall)

        Else
            Process.Start(tweetall)
        End If
        Return 0
    End Function


    Private Sub SeekBar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles SeekBar.Scroll
        ' Seeks the player at once and starts seekst, so that ScreenRefresh leaves the thumb alone
        ' until seekst ticks.
        app.PlayerPosition = SeekBar.Value
        plpos = TimeSpan.FromSeconds(SeekBar.Value)
        NowTime.Text = plpos.ToString
        seekst.Enabled = True
        seekp = True
    End Sub

    Private Sub seekst_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seekst.Tick
        ' One-shot: after one interval, ScreenRefresh may again set the thumb from the player.
        seekst.Enabled = False
        seekp = False
    End Sub


    ''' <summary>
    ''' Recolors six monochrome resource icons. White is made transparent, and black is mapped to
    ''' ForeColor through the ColorMap in ImageAttributes while each icon is drawn onto a fresh
    ''' bitmap of fixed size.
    ''' </summary>
    Public Function iconre() As Integer
        Dim img_pos As New Bitmap(11, 11)
        Dim g_pos As Graphics = Graphics.FromImage(img_pos)
        Dim pos As New Bitmap(My.Resources.timer)

        Dim img_cd As New Bitmap(11, 11)
        Dim g_cd As Graphics = Graphics.FromImage(img_cd)
        Dim cd As New Bitmap(My.Resources.cd)

        Dim img_music As New Bitmap(11, 11)
        Dim g_music As Graphics = Graphics.FromImage(img_music)
        Dim music As New Bitmap(My.Resources.music)

        Dim img_play As New Bitmap(29, 24)
        Dim g_play As Graphics = Graphics.FromImage(img_play)
        Dim play As New Bitmap(My.Resources.play)

        Dim img_nx As New Bitmap(21, 24)
        Dim g_nx As Graphics = Graphics.FromImage(img_nx)
        Dim nx As New Bitmap(My.Resources.nx)

        Dim img_bk As New Bitmap(21, 24)
        Dim g_bk As Graphics = Graphics.FromImage(img_bk)
        Dim bk As New Bitmap(My.Resources.bk)

        Dim cm(1) As ColorMap
        cm(0) = New ColorMap()
        cm(1) = New ColorMap()

        cm(0).OldColor = Color.Black
        cm(0).NewColor = Me.ForeColor

        Dim ia As New ImageAttributes()
        ia.SetRemapTable(cm)

        pos.MakeTransparent(Color.White)
        cd.MakeTransparent(Color.White)
        music.MakeTransparent(Color.White)
        play.MakeTransparent(Color.White)
        nx.MakeTransparent(Color.White)
        bk.MakeTransparent(Color.White)

        ' Each icon is drawn at its own size, so any part beyond the target bitmap (11x11, 29x24
        ' or 21x24) is cut off.
        g_pos.DrawImage(pos, New Rectangle(0, 0, pos.Width, pos.Height), 0, 0, pos.Width, pos.Height, GraphicsUnit.Pixel, ia)
        g_cd.DrawImage(cd, New Rectangle(0, 0, cd.Width, cd.Height), 0, 0, cd.Width, cd.Height, GraphicsUnit.Pixel, ia)
        g_music.DrawImage(music, New Rectangle(0, 0, music.Width, music.Height), 0, 0, music.Width, music.Height, GraphicsUnit.Pixel, ia)
        g_play.DrawImage(play, New Rectangle(0, 0, play.Width, play.Height), 0, 0, play.Width, play.Height, GraphicsUnit.Pixel, ia)
        g_nx.DrawImage(nx, New Rectangle(0, 0, nx.Width, nx.Height), 0, 0, nx.Width, nx.Height, GraphicsUnit.Pixel, ia)
        g_bk.DrawImage(bk, New Rectangle(0, 0, bk.Width, bk.Height), 0, 0, bk.Width, bk.Height, GraphicsUnit.Pixel, ia)
        BackTr.BackgroundImage = img_bk
        PictureBox1.Image = img_pos
        PictureBox2.Image = img_cd
        PictureBox3.Image = img_music
        Me.Play.BackgroundImage = img_play
        NextTr.BackgroundImage = img_nx

        ' Only the Graphics objects are disposed; the new bitmaps stay in use by the controls they
        ' were given to.
        g_pos.Dispose()
        g_cd.Dispose() : g_music.Dispose() : g_play.Dispose()
        g_nx.Dispose() : g_bk.Dispose()
        Return 0
    End Function

    Private Sub beat_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles beat.Tick
        ' Each beat hides the BPM label, and bpmflash shows it again after its own interval, so
        ' the label blinks in time.
        bpm.Visible = False
        bpmflash.Start()

    End Sub


    Private Sub bpmflash_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bpmflash.Tick
        bpm.Visible = True
        bpmflash.Stop()
    End Sub

    Private Sub nokori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nokori.Click

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Form4.Show()

    End Sub

    Private Sub TrackChangedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackChangedToolStripMenuItem.Click
        TrackChanged()
    End Sub

    Private Sub bpm_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bpm.DoubleClick
        Form5.Show()
    End Sub

    Private Sub bpm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bpm.Click

    End Sub

    Private Sub Menu_voiceover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_voiceover.Click
        Form6.Show()
    End Sub

    Public Function voiceover() As Integer
        ' Speaks the track through rtexepath run by the command shell. WaitForExit holds this
        ' thread, including the timer-driven UI, until the speech program ends.
        If voiceoveren Then

            Dim p As New Process()

            ' シェルを経由して起動する
            p.StartInfo.FileName = System.Environment.GetEnvironmentVariable("ComSpec")

            p.StartInfo.UseShellExecute = False
            p.StartInfo.RedirectStandardOutput = True
            p.StartInfo.RedirectStandardInput = False

            p.StartInfo.CreateNoWindow = True

            ' SortArtist and SortName are passed through SpeechText so that the text stays inside
            ' the quoted /T argument.
            Dim tmexe As String = "/T """ + SpeechText(app.CurrentTrack.SortArtist) + "さんの、" + SpeechText(app.CurrentTrack.SortName) + "をさいせいちゅうです" + """"
            ' /cオプションで直後の文字列をコマンドとして実行
            p.StartInfo.Arguments = "/s /c """"" + rtexepath + """ " + tmexe + """"
            ' コマンドラインの起動
            p.Start()

            ' プロセス終了まで待機する
            p.WaitForExit()

            ' リソースを開放する
            p.Close()

            ' Optional ducking halves the volume, and Timer2 restores it. If Timer2 is still
            ' running from the previous track, the saved volume is put back first; otherwise the
            ' halved value would be saved. For example, 80 becomes 40, and a quick next track
            ' restores 80, then halves it to 40 again.
            If voiceovervl Then
                If Timer2.Enabled Then
                    app.SoundVolume = volcl
                    Timer2.Stop()
                End If
                volcl = app.SoundVolume
                app.SoundVolume = volcl / 2
                Timer2.Start()
            End If

        End If
        Return 0
    End Function

    ''' <summary>
    ''' Returns "" for Nothing, strips double quotes, and turns CR and LF into spaces so the text
    ''' stays one line inside one quoted argument.
    ''' </summary>
    Private Function SpeechText(ByVal s As String) As String
        If s Is Nothing Then
            Return ""
        End If
        Return Replace(Replace(Replace(s, """", ""), vbCr, " "), vbLf, " ")
    End Function

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' One-shot: restores the volume saved by voiceover.
        Timer2.Stop()
        app.SoundVolume = volcl
    End Sub

    Private Sub DebugFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebugFormToolStripMenuItem.Click
        DebugForm.Show()
    End Sub

    Private Sub StrRefresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StrRefresh.Tick

    End Sub

    ''' <summary>
    ''' Lines narrower than 220 px are drawn still at x=0. A wider line scrolls as two copies moving
    ''' left by scrspd per call; once a copy passes x&lt;0, the other copy is placed width+20 px to
    ''' the right, and the latches make that happen once per lap.
    ''' </summary>
    Public Function lcdref() As Integer
        ' キャンバスの内容を、指定された色で塗りつぶす
        lcd.Clear(Me.BackColor)
        ' 指定された色で文字描く

        Dim size As Size = TextRenderer.MeasureText(TrName.Text, fnt)
        Dim brush1 As New SolidBrush(Me.ForeColor)
        If size.Width < 220 Then

            lcd.DrawString(TrName.Text, fnt, brush1, 0, 0)

        Else
            lcd.DrawString(TrName.Text, fnt, brush1, scr, 0)
            ' Example with a 300 px title: on the second call scr is -5, so scr3 jumps to 320 and
            ' o1 latches. When scr3 later goes below 0, scr jumps to 320 and o2 latches.
            If scr < 0 Then

                If Not o1 Then
                    scr3 = size.Width + 20
                    o1 = True
                    o2 = False
                End If

            End If
            scr = scr - scrspd

            lcd.DrawString(TrName.Text, fnt, brush1, scr3, 0)
            If scr3 < 0 Then

                If Not o2 Then
                    scr = size.Width + 20
                    o1 = False
                    o2 = True
                End If
            End If
            scr3 = scr3 - scrspd
        End If

        ' The second row, at y=13, repeats the same two-copy scheme with scr2/scr4 and o3/o4.
        Dim size2 As Size = TextRenderer.MeasureText(TrArtist.Text & "　　/　" & TrAlbum.Text, fnt)
        If size2.Width < 220 Then

            lcd.DrawString(TrArtist.Text & "　　/　" & TrAlbum.Text, fnt, brush1, 0, 13)

        Else
            lcd.DrawString(TrArtist.Text & "　　/　" & TrAlbum.Text, fnt, brush1, scr2, 13)
            If scr2 < 0 Then

                If Not o3 Then
                    scr4 = size2.Width + 20
                    o3 = True
                    o4 = False
                End If

            End If
            scr2 = scr2 - scrspd

            lcd.DrawString(TrArtist.Text & "　　/　" & TrAlbum.Text, fnt, brush1, scr4, 13)
            If scr4 < 0 Then
                If Not o4 Then
                    scr2 = size2.Width + 20
                    o4 = True
                    o3 = False
                End If
            End If
            scr4 = scr4 - scrspd
        End If
        brush1.Dispose()
        ' The same bitmap is reassigned on every call so PictureBox5 shows the newly drawn
        ' contents.
        PictureBox5.Image = canvaslcd
        Return 0
    End Function


    Private Sub tweet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tweet.Click
        ' Shift+click opens the devmenu at the button's center instead of tweeting.
        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            Me.devmenu.Show(tweet, New Point(tweet.Width / 2, tweet.Height / 2))
        Else
            twit()
        End If
    End Sub

    Private Sub Menu_Lyrics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Lyrics.Click
        Form7.Show()
    End Sub

    Private Sub Lyricswin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lyricswin.Click
        Form7.Show()
    End Sub
End Class

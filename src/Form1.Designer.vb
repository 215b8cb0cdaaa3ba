<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_TopMost = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Balloon = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_EcoMode = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Opacity = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_AutoQuit = New System.Windows.Forms.ToolStripMenuItem()
        Me.hidden_kinou = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_EBrowser = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_ForeColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_BackColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_voiceover = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Lyrics = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_About = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.VolumeBar = New System.Windows.Forms.TrackBar()
        Me.NowTime = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.bpm = New System.Windows.Forms.Label()
        Me.TrArtist = New System.Windows.Forms.Label()
        Me.TrName = New System.Windows.Forms.Label()
        Me.TrAlbum = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.encorebt = New System.Windows.Forms.Button()
        Me.Lyricswin = New System.Windows.Forms.Button()
        Me.Repeat = New System.Windows.Forms.Button()
        Me.ArtworkShow = New System.Windows.Forms.CheckBox()
        Me.NextTr = New System.Windows.Forms.Button()
        Me.Play = New System.Windows.Forms.Button()
        Me.Shuffle = New System.Windows.Forms.CheckBox()
        Me.BackTr = New System.Windows.Forms.Button()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TrayIconMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SeekBar = New System.Windows.Forms.HScrollBar()
        Me.seekst = New System.Windows.Forms.Timer(Me.components)
        Me.nokori = New System.Windows.Forms.Label()
        Me.devmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.dev_autotwit = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrackChangedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DebugFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.trct = New System.Windows.Forms.Label()
        Me.discnum = New System.Windows.Forms.Label()
        Me.beat = New System.Windows.Forms.Timer(Me.components)
        Me.bpmflash = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.StrRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tweet = New System.Windows.Forms.Button()
        Me.MainMenu.SuspendLayout()
        CType(Me.VolumeBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TrayIconMenu.SuspendLayout()
        Me.devmenu.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(195, 22)
        Me.ToolStripMenuItem2.Text = "前のトラック"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(192, 6)
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(195, 22)
        Me.ToolStripMenuItem14.Text = "ウィンドウの位置を初期化"
        Me.ToolStripMenuItem14.ToolTipText = "ウィンドウが見当たらなくなった場合にお使いください" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "アートワークウィンドウを開いた状態で押すと" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ア" & _
    "ートワークウィンドウの位置も初期化されます"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(195, 22)
        Me.ToolStripMenuItem13.Text = "終了"
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_TopMost, Me.Menu_Balloon, Me.Menu_EcoMode, Me.Menu_Opacity, Me.Menu_AutoQuit, Me.hidden_kinou, Me.ToolStripSeparator1, Me.Menu_EBrowser, Me.ToolStripSeparator2, Me.Menu_ForeColor, Me.Menu_BackColor, Me.Menu_voiceover, Me.ToolStripSeparator8, Me.Menu_Lyrics, Me.ToolStripSeparator7, Me.Menu_About})
        Me.MainMenu.Name = "ContextMenuStrip2"
        Me.MainMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MainMenu.ShowCheckMargin = True
        Me.MainMenu.ShowImageMargin = False
        Me.MainMenu.Size = New System.Drawing.Size(272, 292)
        Me.MainMenu.Text = "設定"
        '
        'Menu_TopMost
        '
        Me.Menu_TopMost.CheckOnClick = True
        Me.Menu_TopMost.Name = "Menu_TopMost"
        Me.Menu_TopMost.Size = New System.Drawing.Size(271, 22)
        Me.Menu_TopMost.Text = "常に手前に表示"
        Me.Menu_TopMost.ToolTipText = "他のウィンドウに隠れずに常に手前に表示します"
        '
        'Menu_Balloon
        '
        Me.Menu_Balloon.Checked = True
        Me.Menu_Balloon.CheckOnClick = True
        Me.Menu_Balloon.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Menu_Balloon.Name = "Menu_Balloon"
        Me.Menu_Balloon.Size = New System.Drawing.Size(271, 22)
        Me.Menu_Balloon.Text = "曲名を通知"
        Me.Menu_Balloon.ToolTipText = "曲が切り替わった時に、曲名を通知します"
        '
        'Menu_EcoMode
        '
        Me.Menu_EcoMode.Checked = True
        Me.Menu_EcoMode.CheckOnClick = True
        Me.Menu_EcoMode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Menu_EcoMode.Name = "Menu_EcoMode"
        Me.Menu_EcoMode.Size = New System.Drawing.Size(271, 22)
        Me.Menu_EcoMode.Text = "低負荷モード（推奨）"
        Me.Menu_EcoMode.ToolTipText = "情報の更新を行う間隔を長くし、負荷を減らします（機能が制限される事はありません）"
        '
        'Menu_Opacity
        '
        Me.Menu_Opacity.CheckOnClick = True
        Me.Menu_Opacity.Name = "Menu_Opacity"
        Me.Menu_Opacity.Size = New System.Drawing.Size(271, 22)
        Me.Menu_Opacity.Text = "非アクティブ時に半透明化"
        '
        'Menu_AutoQuit
        '
        Me.Menu_AutoQuit.CheckOnClick = True
        Me.Menu_AutoQuit.Name = "Menu_AutoQuit"
        Me.Menu_AutoQuit.Size = New System.Drawing.Size(271, 22)
        Me.Menu_AutoQuit.Text = "終了時にiTunesも閉じる"
        Me.Menu_AutoQuit.ToolTipText = "iTunesControllerの終了と同時にiTunesを閉じます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Shiftキーを押しながらxをクリックしても、同じこと" & _
    "ができます。"
        '
        'hidden_kinou
        '
        Me.hidden_kinou.CheckOnClick = True
        Me.hidden_kinou.Name = "hidden_kinou"
        Me.hidden_kinou.Size = New System.Drawing.Size(271, 22)
        Me.hidden_kinou.Text = "隠し機能"
        Me.hidden_kinou.ToolTipText = "問題が発生した場合は無効化してください"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(268, 6)
        '
        'Menu_EBrowser
        '
        Me.Menu_EBrowser.CheckOnClick = True
        Me.Menu_EBrowser.Name = "Menu_EBrowser"
        Me.Menu_EBrowser.Size = New System.Drawing.Size(271, 22)
        Me.Menu_EBrowser.Text = "内蔵ブラウザでツイート（XP不可）"
        Me.Menu_EBrowser.ToolTipText = "外部のブラウザを起動する事無くツイートを送信します" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WindowsXPでは動作しません"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(268, 6)
        '
        'Menu_ForeColor
        '
        Me.Menu_ForeColor.Name = "Menu_ForeColor"
        Me.Menu_ForeColor.Size = New System.Drawing.Size(271, 22)
        Me.Menu_ForeColor.Text = "文字色の変更"
        '
        'Menu_BackColor
        '
        Me.Menu_BackColor.Name = "Menu_BackColor"
        Me.Menu_BackColor.Size = New System.Drawing.Size(271, 22)
        Me.Menu_BackColor.Text = "背景色の変更"
        '
        'Menu_voiceover
        '
        Me.Menu_voiceover.Name = "Menu_voiceover"
        Me.Menu_voiceover.Size = New System.Drawing.Size(271, 22)
        Me.Menu_voiceover.Text = "読み上げの設定"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(268, 6)
        '
        'Menu_Lyrics
        '
        Me.Menu_Lyrics.Name = "Menu_Lyrics"
        Me.Menu_Lyrics.Size = New System.Drawing.Size(271, 22)
        Me.Menu_Lyrics.Text = "歌詞ウィンドウ"
        Me.Menu_Lyrics.ToolTipText = "歌詞を編集したり、歌詞を見ることができます。"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(268, 6)
        '
        'Menu_About
        '
        Me.Menu_About.Name = "Menu_About"
        Me.Menu_About.Size = New System.Drawing.Size(271, 22)
        Me.Menu_About.Text = "バージョン情報・サポート"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(195, 22)
        Me.ToolStripMenuItem3.Text = "次のトラック"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(195, 22)
        Me.ToolStripMenuItem4.Text = "再生・一時停止"
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Enabled = True
        '
        'VolumeBar
        '
        Me.VolumeBar.Location = New System.Drawing.Point(76, 55)
        Me.VolumeBar.Maximum = 100
        Me.VolumeBar.Name = "VolumeBar"
        Me.VolumeBar.Size = New System.Drawing.Size(85, 45)
        Me.VolumeBar.TabIndex = 5
        Me.VolumeBar.TabStop = False
        Me.VolumeBar.TickFrequency = 20
        Me.ToolTip1.SetToolTip(Me.VolumeBar, "音量")
        '
        'NowTime
        '
        Me.NowTime.AutoSize = True
        Me.NowTime.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.NowTime.Location = New System.Drawing.Point(12, 42)
        Me.NowTime.Name = "NowTime"
        Me.NowTime.Size = New System.Drawing.Size(45, 11)
        Me.NowTime.TabIndex = 26
        Me.NowTime.Text = "00:00:00"
        Me.ToolTip1.SetToolTip(Me.NowTime, "再生時間")
        '
        'bpm
        '
        Me.bpm.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bpm.Location = New System.Drawing.Point(128, 41)
        Me.bpm.Name = "bpm"
        Me.bpm.Size = New System.Drawing.Size(47, 11)
        Me.bpm.TabIndex = 26
        Me.bpm.Text = "BPM"
        Me.bpm.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.bpm, "ダブルクリックでBPMを指定できます")
        '
        'TrArtist
        '
        Me.TrArtist.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.TrArtist.Location = New System.Drawing.Point(1, 12)
        Me.TrArtist.Name = "TrArtist"
        Me.TrArtist.Size = New System.Drawing.Size(228, 12)
        Me.TrArtist.TabIndex = 23
        Me.TrArtist.Text = "アーティスト"
        Me.TrArtist.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.TrArtist, "アーティスト名")
        '
        'TrName
        '
        Me.TrName.AutoSize = True
        Me.TrName.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.TrName.Location = New System.Drawing.Point(0, 3)
        Me.TrName.Name = "TrName"
        Me.TrName.Size = New System.Drawing.Size(27, 11)
        Me.TrName.TabIndex = 21
        Me.TrName.Text = "曲名"
        Me.ToolTip1.SetToolTip(Me.TrName, "曲名")
        '
        'TrAlbum
        '
        Me.TrAlbum.AutoSize = True
        Me.TrAlbum.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.TrAlbum.Location = New System.Drawing.Point(0, 17)
        Me.TrAlbum.Name = "TrAlbum"
        Me.TrAlbum.Size = New System.Drawing.Size(40, 11)
        Me.TrAlbum.TabIndex = 24
        Me.TrAlbum.Text = "アルバム"
        Me.ToolTip1.SetToolTip(Me.TrAlbum, "アルバム名")
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.Red
        Me.CloseButton.BackgroundImage = My.Resources.Resources.close
        Me.CloseButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Font = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.CloseButton.ForeColor = System.Drawing.Color.White
        Me.CloseButton.Location = New System.Drawing.Point(217, 0)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(13, 13)
        Me.CloseButton.TabIndex = 11
        Me.CloseButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CloseButton, "iTunesControllerを終了します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Shiftキーを押しながらクリックすると、iTunesも終了されます。")
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'encorebt
        '
        Me.encorebt.BackgroundImage = My.Resources.Resources.encore
        Me.encorebt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.encorebt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.encorebt.Font = New System.Drawing.Font("MS UI Gothic", 7.0!)
        Me.encorebt.Location = New System.Drawing.Point(170, 51)
        Me.encorebt.Name = "encorebt"
        Me.encorebt.Size = New System.Drawing.Size(13, 13)
        Me.encorebt.TabIndex = 6
        Me.encorebt.TabStop = False
        Me.ToolTip1.SetToolTip(Me.encorebt, "現在再生中の曲をもう一度だけ再生します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "このボタンを押し" & _
    "て、曲が繰り返される前に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "シークバーやリピートボタンを操作しないでください")
        Me.encorebt.UseVisualStyleBackColor = True
        '
        'Lyricswin
        '
        Me.Lyricswin.BackgroundImage = My.Resources.Resources.Lyrics
        Me.Lyricswin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Lyricswin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lyricswin.Font = New System.Drawing.Font("MS UI Gothic", 7.0!)
        Me.Lyricswin.Location = New System.Drawing.Point(156, 65)
        Me.Lyricswin.Name = "Lyricswin"
        Me.Lyricswin.Size = New System.Drawing.Size(13, 13)
        Me.Lyricswin.TabIndex = 7
        Me.Lyricswin.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Lyricswin, "歌詞表示")
        Me.Lyricswin.UseVisualStyleBackColor = True
        '
        'Repeat
        '
        Me.Repeat.BackgroundImage = My.Resources.Resources.rpoff
        Me.Repeat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Repeat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Repeat.Font = New System.Drawing.Font("MS UI Gothic", 7.0!)
        Me.Repeat.Location = New System.Drawing.Point(170, 65)
        Me.Repeat.Name = "Repeat"
        Me.Repeat.Size = New System.Drawing.Size(13, 13)
        Me.Repeat.TabIndex = 7
        Me.Repeat.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Repeat, "リピート再生")
        Me.Repeat.UseVisualStyleBackColor = True
        '
        'ArtworkShow
        '
        Me.ArtworkShow.Appearance = System.Windows.Forms.Appearance.Button
        Me.ArtworkShow.BackgroundImage = My.Resources.Resources.artwork
        Me.ArtworkShow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ArtworkShow.Checked = My.MySettings.Default.artwork
        Me.ArtworkShow.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "artwork", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArtworkShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ArtworkShow.Font = New System.Drawing.Font("MS UI Gothic", 7.0!)
        Me.ArtworkShow.Location = New System.Drawing.Point(184, 51)
        Me.ArtworkShow.Name = "ArtworkShow"
        Me.ArtworkShow.Size = New System.Drawing.Size(13, 13)
        Me.ArtworkShow.TabIndex = 8
        Me.ArtworkShow.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ArtworkShow, "アートワークウィンドウ表示")
        Me.ArtworkShow.UseVisualStyleBackColor = True
        '
        'NextTr
        '
        Me.NextTr.BackgroundImage = My.Resources.Resources.nx
        Me.NextTr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.NextTr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NextTr.Font = New System.Drawing.Font("Webdings", 12.0!)
        Me.NextTr.Location = New System.Drawing.Point(58, 54)
        Me.NextTr.Name = "NextTr"
        Me.NextTr.Size = New System.Drawing.Size(24, 24)
        Me.NextTr.TabIndex = 4
        Me.NextTr.TabStop = False
        Me.ToolTip1.SetToolTip(Me.NextTr, "次のトラック")
        Me.NextTr.UseVisualStyleBackColor = True
        '
        'Play
        '
        Me.Play.BackgroundImage = My.Resources.Resources.play
        Me.Play.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Play.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Play.Font = New System.Drawing.Font("Webdings", 12.0!)
        Me.Play.Location = New System.Drawing.Point(26, 54)
        Me.Play.Name = "Play"
        Me.Play.Size = New System.Drawing.Size(31, 24)
        Me.Play.TabIndex = 3
        Me.Play.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Play, "再生")
        Me.Play.UseVisualStyleBackColor = True
        '
        'Shuffle
        '
        Me.Shuffle.Appearance = System.Windows.Forms.Appearance.Button
        Me.Shuffle.BackgroundImage = My.Resources.Resources.shuffleoff
        Me.Shuffle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Shuffle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Shuffle.Font = New System.Drawing.Font("MS UI Gothic", 7.0!)
        Me.Shuffle.Location = New System.Drawing.Point(184, 65)
        Me.Shuffle.Name = "Shuffle"
        Me.Shuffle.Size = New System.Drawing.Size(13, 13)
        Me.Shuffle.TabIndex = 9
        Me.Shuffle.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Shuffle, "シャッフル再生")
        Me.Shuffle.UseVisualStyleBackColor = True
        '
        'BackTr
        '
        Me.BackTr.BackgroundImage = My.Resources.Resources.bk
        Me.BackTr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BackTr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BackTr.Font = New System.Drawing.Font("Webdings", 12.0!)
        Me.BackTr.Location = New System.Drawing.Point(1, 54)
        Me.BackTr.Name = "BackTr"
        Me.BackTr.Size = New System.Drawing.Size(24, 24)
        Me.BackTr.TabIndex = 2
        Me.BackTr.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BackTr, "前のトラック")
        Me.BackTr.UseVisualStyleBackColor = True
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipTitle = "再生中"
        Me.NotifyIcon1.ContextMenuStrip = Me.TrayIconMenu
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "iTunesController"
        Me.NotifyIcon1.Visible = True
        '
        'TrayIconMenu
        '
        Me.TrayIconMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripSeparator4, Me.ToolStripMenuItem4, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripSeparator3, Me.ToolStripMenuItem6, Me.ToolStripSeparator5, Me.ToolStripMenuItem5, Me.ToolStripSeparator6, Me.ToolStripMenuItem14, Me.ToolStripMenuItem13})
        Me.TrayIconMenu.Name = "ContextMenuStrip1"
        Me.TrayIconMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TrayIconMenu.ShowImageMargin = False
        Me.TrayIconMenu.Size = New System.Drawing.Size(196, 204)
        Me.TrayIconMenu.Text = "iTunesController"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Enabled = False
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(195, 22)
        Me.ToolStripMenuItem1.Text = "再生中"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(192, 6)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(192, 6)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(195, 22)
        Me.ToolStripMenuItem6.Text = "アンコール再生"
        Me.ToolStripMenuItem6.ToolTipText = "現在再生中の曲をもう一度だけ再生します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "このボタンを押し" & _
    "て、曲が繰り返される前に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "シークバーやリピートボタンを操作しないでください"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(195, 22)
        Me.ToolStripMenuItem5.Text = "ツイート"
        Me.ToolStripMenuItem5.ToolTipText = "再生中の曲をツイートします"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(192, 6)
        '
        'Timer1
        '
        Me.Timer1.Interval = 4000
        '
        'SeekBar
        '
        Me.SeekBar.Location = New System.Drawing.Point(0, 24)
        Me.SeekBar.Name = "SeekBar"
        Me.SeekBar.Size = New System.Drawing.Size(230, 16)
        Me.SeekBar.TabIndex = 33
        '
        'seekst
        '
        Me.seekst.Interval = 1000
        '
        'nokori
        '
        Me.nokori.AutoSize = True
        Me.nokori.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.nokori.Location = New System.Drawing.Point(181, 41)
        Me.nokori.Name = "nokori"
        Me.nokori.Size = New System.Drawing.Size(51, 11)
        Me.nokori.TabIndex = 26
        Me.nokori.Text = "-00:00:00"
        '
        'devmenu
        '
        Me.devmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AToolStripMenuItem, Me.dev_autotwit, Me.TrackChangedToolStripMenuItem, Me.DebugFormToolStripMenuItem})
        Me.devmenu.Name = "devmenu"
        Me.devmenu.Size = New System.Drawing.Size(185, 92)
        '
        'AToolStripMenuItem
        '
        Me.AToolStripMenuItem.Enabled = False
        Me.AToolStripMenuItem.Name = "AToolStripMenuItem"
        Me.AToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.AToolStripMenuItem.Text = "開発者向けメニュー"
        '
        'dev_autotwit
        '
        Me.dev_autotwit.CheckOnClick = True
        Me.dev_autotwit.Name = "dev_autotwit"
        Me.dev_autotwit.Size = New System.Drawing.Size(184, 22)
        Me.dev_autotwit.Text = "自動ツイート"
        Me.dev_autotwit.ToolTipText = "忘備録：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cドライブ直下にquadaniaTwe" & _
    "etOnlyをmautotwit.rbとリネームし、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "設置すると#nowplayingが自動でツイートされる。"
        '
        'TrackChangedToolStripMenuItem
        '
        Me.TrackChangedToolStripMenuItem.Name = "TrackChangedToolStripMenuItem"
        Me.TrackChangedToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.TrackChangedToolStripMenuItem.Text = "TrackChanged"
        Me.TrackChangedToolStripMenuItem.ToolTipText = "備忘録：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "曲が切り替わった時と同じ処理を" & _
    "する"
        '
        'DebugFormToolStripMenuItem
        '
        Me.DebugFormToolStripMenuItem.Name = "DebugFormToolStripMenuItem"
        Me.DebugFormToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.DebugFormToolStripMenuItem.Text = "DebugForm"
        '
        'trct
        '
        Me.trct.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.trct.Location = New System.Drawing.Point(70, 42)
        Me.trct.Name = "trct"
        Me.trct.Size = New System.Drawing.Size(36, 11)
        Me.trct.TabIndex = 26
        Me.trct.Text = "00/00"
        Me.trct.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'discnum
        '
        Me.discnum.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.discnum.Location = New System.Drawing.Point(118, 42)
        Me.discnum.Name = "discnum"
        Me.discnum.Size = New System.Drawing.Size(10, 10)
        Me.discnum.TabIndex = 35
        Me.discnum.Text = "0"
        Me.discnum.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'bpmflash
        '
        Me.bpmflash.Interval = 50
        '
        'Timer2
        '
        Me.Timer2.Interval = 6000
        '
        'StrRefresh
        '
        Me.StrRefresh.Enabled = True
        Me.StrRefresh.Interval = 300
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(230, 24)
        Me.PictureBox5.TabIndex = 38
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(200, 50)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 37
        Me.PictureBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Image = My.Resources.Resources.cd
        Me.PictureBox2.Location = New System.Drawing.Point(104, 41)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(11, 11)
        Me.PictureBox2.TabIndex = 36
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox3.Image = My.Resources.Resources.music
        Me.PictureBox3.Location = New System.Drawing.Point(58, 41)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(11, 11)
        Me.PictureBox3.TabIndex = 34
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Image = My.Resources.Resources.timer
        Me.PictureBox1.Location = New System.Drawing.Point(1, 40)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(11, 11)
        Me.PictureBox1.TabIndex = 34
        Me.PictureBox1.TabStop = False
        '
        'tweet
        '
        Me.tweet.BackgroundImage = My.Resources.Resources.tweet
        Me.tweet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tweet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tweet.Font = New System.Drawing.Font("MS UI Gothic", 7.0!)
        Me.tweet.Location = New System.Drawing.Point(156, 51)
        Me.tweet.Name = "tweet"
        Me.tweet.Size = New System.Drawing.Size(13, 13)
        Me.tweet.TabIndex = 7
        Me.tweet.TabStop = False
        Me.tweet.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = My.MySettings.Default.BackColor
        Me.ClientSize = New System.Drawing.Size(230, 80)
        Me.ContextMenuStrip = Me.MainMenu
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.discnum)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.SeekBar)
        Me.Controls.Add(Me.encorebt)
        Me.Controls.Add(Me.Lyricswin)
        Me.Controls.Add(Me.tweet)
        Me.Controls.Add(Me.Repeat)
        Me.Controls.Add(Me.ArtworkShow)
        Me.Controls.Add(Me.NextTr)
        Me.Controls.Add(Me.Play)
        Me.Controls.Add(Me.Shuffle)
        Me.Controls.Add(Me.bpm)
        Me.Controls.Add(Me.trct)
        Me.Controls.Add(Me.nokori)
        Me.Controls.Add(Me.NowTime)
        Me.Controls.Add(Me.TrAlbum)
        Me.Controls.Add(Me.TrArtist)
        Me.Controls.Add(Me.TrName)
        Me.Controls.Add(Me.BackTr)
        Me.Controls.Add(Me.VolumeBar)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "WindowLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "ForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Opacity", My.MySettings.Default, "main_toumeido", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ForeColor = My.MySettings.Default.ForeColor
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.WindowLocation
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Opacity = My.MySettings.Default.main_toumeido
        Me.ShowInTaskbar = False
        Me.Text = "　"
        Me.MainMenu.ResumeLayout(False)
        CType(Me.VolumeBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TrayIconMenu.ResumeLayout(False)
        Me.devmenu.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Menu_TopMost As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Balloon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_EcoMode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_EBrowser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_ForeColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_BackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_About As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NextTr As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Play As System.Windows.Forms.Button
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents Shuffle As System.Windows.Forms.CheckBox
    Friend WithEvents VolumeBar As System.Windows.Forms.TrackBar
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents NowTime As System.Windows.Forms.Label
    Friend WithEvents BackTr As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents TrayIconMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ArtworkShow As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_AutoQuit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Repeat As System.Windows.Forms.Button
    Friend WithEvents encorebt As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hidden_kinou As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeekBar As System.Windows.Forms.HScrollBar
    Friend WithEvents seekst As System.Windows.Forms.Timer
    Friend WithEvents nokori As System.Windows.Forms.Label
    Friend WithEvents bpm As System.Windows.Forms.Label
    Friend WithEvents devmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dev_autotwit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents trct As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents discnum As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents beat As System.Windows.Forms.Timer
    Friend WithEvents bpmflash As System.Windows.Forms.Timer
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Menu_Opacity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrackChangedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_voiceover As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents DebugFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents StrRefresh As System.Windows.Forms.Timer
    Friend WithEvents TrArtist As System.Windows.Forms.Label
    Friend WithEvents TrName As System.Windows.Forms.Label
    Friend WithEvents TrAlbum As System.Windows.Forms.Label
    Friend WithEvents tweet As System.Windows.Forms.Button
    Friend WithEvents Menu_Lyrics As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Lyricswin As System.Windows.Forms.Button

End Class

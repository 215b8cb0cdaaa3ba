<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.title = New System.Windows.Forms.Label()
        Me.artist = New System.Windows.Forms.Label()
        Me.album = New System.Windows.Forms.Label()
        Me.trct = New System.Windows.Forms.Label()
        Me.composer = New System.Windows.Forms.Label()
        Me.genre = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.encorebt = New System.Windows.Forms.Button()
        Me.Tweet = New System.Windows.Forms.Button()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'title
        '
        Me.title.AutoSize = True
        Me.title.Location = New System.Drawing.Point(114, 15)
        Me.title.Name = "title"
        Me.title.Size = New System.Drawing.Size(29, 12)
        Me.title.TabIndex = 1
        Me.title.Text = "曲名"
        '
        'artist
        '
        Me.artist.AutoSize = True
        Me.artist.Location = New System.Drawing.Point(111, 52)
        Me.artist.Name = "artist"
        Me.artist.Size = New System.Drawing.Size(57, 12)
        Me.artist.TabIndex = 1
        Me.artist.Text = "アーティスト"
        '
        'album
        '
        Me.album.AutoSize = True
        Me.album.Location = New System.Drawing.Point(29, 88)
        Me.album.Name = "album"
        Me.album.Size = New System.Drawing.Size(44, 12)
        Me.album.TabIndex = 1
        Me.album.Text = "アルバム"
        '
        'trct
        '
        Me.trct.Font = New System.Drawing.Font("MS UI Gothic", 7.0!)
        Me.trct.Location = New System.Drawing.Point(111, 4)
        Me.trct.Name = "trct"
        Me.trct.Size = New System.Drawing.Size(36, 11)
        Me.trct.TabIndex = 36
        Me.trct.Text = "00/00"
        Me.trct.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'composer
        '
        Me.composer.AutoSize = True
        Me.composer.Location = New System.Drawing.Point(111, 35)
        Me.composer.Name = "composer"
        Me.composer.Size = New System.Drawing.Size(41, 12)
        Me.composer.TabIndex = 1
        Me.composer.Text = "作曲者"
        '
        'genre
        '
        Me.genre.AutoSize = True
        Me.genre.Location = New System.Drawing.Point(111, 69)
        Me.genre.Name = "genre"
        Me.genre.Size = New System.Drawing.Size(42, 12)
        Me.genre.TabIndex = 1
        Me.genre.Text = "ジャンル"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 7.0!)
        Me.Label1.Location = New System.Drawing.Point(434, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(10, 11)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "0"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 5000
        '
        'Timer3
        '
        '
        'Button1
        '
        Me.Button1.BackgroundImage = Global.iTunesController.My.Resources.Resources.nextmini
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 7.0!)
        Me.Button1.Location = New System.Drawing.Point(431, 68)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(13, 13)
        Me.Button1.TabIndex = 38
        Me.Button1.TabStop = False
        Me.Button1.UseVisualStyleBackColor = True
        '
        'encorebt
        '
        Me.encorebt.BackgroundImage = Global.iTunesController.My.Resources.Resources.encore
        Me.encorebt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.encorebt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.encorebt.Font = New System.Drawing.Font("MS UI Gothic", 7.0!)
        Me.encorebt.Location = New System.Drawing.Point(431, 52)
        Me.encorebt.Name = "encorebt"
        Me.encorebt.Size = New System.Drawing.Size(13, 13)
        Me.encorebt.TabIndex = 38
        Me.encorebt.TabStop = False
        Me.encorebt.UseVisualStyleBackColor = True
        '
        'Tweet
        '
        Me.Tweet.BackColor = System.Drawing.SystemColors.Control
        Me.Tweet.BackgroundImage = Global.iTunesController.My.Resources.Resources.tweet
        Me.Tweet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Tweet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tweet.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tweet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Tweet.Location = New System.Drawing.Point(431, 2)
        Me.Tweet.Name = "Tweet"
        Me.Tweet.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.Tweet.Size = New System.Drawing.Size(13, 13)
        Me.Tweet.TabIndex = 37
        Me.Tweet.TabStop = False
        Me.Tweet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Tweet.UseVisualStyleBackColor = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox7.Image = Global.iTunesController.My.Resources.Resources.cd
        Me.PictureBox7.Location = New System.Drawing.Point(421, 88)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(11, 11)
        Me.PictureBox7.TabIndex = 35
        Me.PictureBox7.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Image = Global.iTunesController.My.Resources.Resources.comp
        Me.PictureBox5.Location = New System.Drawing.Point(97, 36)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(11, 11)
        Me.PictureBox5.TabIndex = 35
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox4.Image = Global.iTunesController.My.Resources.Resources.artwork
        Me.PictureBox4.Location = New System.Drawing.Point(12, 88)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(11, 11)
        Me.PictureBox4.TabIndex = 35
        Me.PictureBox4.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox6.Image = Global.iTunesController.My.Resources.Resources.genre
        Me.PictureBox6.Location = New System.Drawing.Point(97, 70)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(11, 11)
        Me.PictureBox6.TabIndex = 35
        Me.PictureBox6.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Image = Global.iTunesController.My.Resources.Resources.artist
        Me.PictureBox2.Location = New System.Drawing.Point(97, 53)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(11, 11)
        Me.PictureBox2.TabIndex = 35
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox3.Image = Global.iTunesController.My.Resources.Resources.music
        Me.PictureBox3.Location = New System.Drawing.Point(97, 10)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(11, 11)
        Me.PictureBox3.TabIndex = 35
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(79, 70)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(446, 106)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.encorebt)
        Me.Controls.Add(Me.Tweet)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.trct)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.album)
        Me.Controls.Add(Me.composer)
        Me.Controls.Add(Me.genre)
        Me.Controls.Add(Me.artist)
        Me.Controls.Add(Me.title)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Form4"
        Me.Opacity = 0R
        Me.Text = "Now playing"
        Me.TopMost = True
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents title As System.Windows.Forms.Label
    Friend WithEvents artist As System.Windows.Forms.Label
    Friend WithEvents album As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents trct As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents composer As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents genre As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Tweet As System.Windows.Forms.Button
    Friend WithEvents encorebt As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class

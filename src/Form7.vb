''' <summary>
''' A small window that controls iTunes through the shared COM object on Form1. It writes TextBox1's
''' text as the current track's lyrics, skips forward or back a track, jumps 30 seconds ahead and
''' lets the user pick TextBox1's font. It also copies or web-searches the artist and title, and
''' toggles whether the window stays on top. Each iTunes call swallows every exception, so a failed
''' action gives no feedback.
''' </summary>
Public Class Form7

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim cur As iTunesLib.IITTrack
            cur = Form1.app.CurrentTrack
            ' Going through CObj makes the Lyrics assignment late-bound. If there is no current
            ' track, or the write fails, the Catch discards the error.
            CObj(cur).Lyrics = TextBox1.Text
        Catch
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim fd As New FontDialog

        ' Seeding the dialog with the current font and colour makes it open on the present choice.
        fd.Font = TextBox1.Font

        fd.Color = TextBox1.ForeColor

        fd.FontMustExist = True
        '縦書きフォントを表示しない
        fd.AllowVerticalFonts = False
        '色の選択を表示しない場合はFalse(標準はTrue)
        fd.ShowColor = False '色は変えないからこれFalse
        '打ち消し線・下線等の色々は表示しない場合はFalse(標準はTrue)
        fd.ShowEffects = False '効果は表示しないのでFalse
        '等幅フォントのみを表示しない場合はFalse(標準はFalse)
        fd.FixedPitchOnly = False
        '指定したフォントがtureTypeの場合に許可する場合はTrue(標準はTrue)
        fd.AllowVectorFonts = True
        'OKボタンが押された場合
        'TextBox1にフォントを設定する
        If (fd.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        ' Only reached when the dialog was not cancelled.
        TextBox1.Font = fd.Font
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Form1.app.NextTrack()
        Catch
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Form1.app.PreviousTrack()
        Catch
        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            ' Adds 30 to the current playback position, so 100 becomes 130.
            Form1.app.PlayerPosition += 30
        Catch
        End Try

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' The joining space keeps the text non-empty even when both labels are blank, which
        ' Clipboard.SetText requires.
        Clipboard.SetText(artist.Text + " " + title.Text)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Escaping turns "A B" into "A%20B", so the whole string stays a single query value.
        Dim urlString As String = Uri.EscapeDataString(artist.Text + " " + title.Text)
        System.Diagnostics.Process.Start("https://www.google.co.jp/search?q=" + urlString)
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            ' The window's TopMost is bound to the lyricswintm setting, as the check box is, so it is kept.
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub

End Class

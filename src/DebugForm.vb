''' <summary>
''' Lists what the player reports for the current track and playlist when the window opens.
''' </summary>
Public Class DebugForm

    Private Sub DebugForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception, for instance from cur.Name when there is no current track and cur is
        ' Nothing, replaces the whole listing with its message.
        Try
            Dim app As iTunesLib.iTunesApp = Form1.app
            Dim cur As iTunesLib.IITTrack = app.CurrentTrack
            TextBox1.Text = "Name: " & cur.Name & vbCrLf &
                "Artist: " & cur.Artist & vbCrLf &
                "Album: " & cur.Album & vbCrLf &
                "PlayerPosition: " & app.PlayerPosition & " / Finish: " & cur.Finish & vbCrLf &
                "SoundVolume: " & app.SoundVolume & vbCrLf &
                "Shuffle: " & app.CurrentPlaylist.Shuffle & vbCrLf &
                "SongRepeat: " & app.CurrentPlaylist.SongRepeat.ToString & vbCrLf &
                "BPM: " & cur.BPM
        Catch ex As Exception
            TextBox1.Text = ex.Message
        End Try
    End Sub
End Class

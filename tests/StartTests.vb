Public Class StartTests

    <Fact>
    Public Sub StartShowsTheCurrentTrack()
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   f.ScreenRefresh()
                   Dim cur = f.app.CurrentTrack
                   Assert.Equal(cur.Name, f.TrName.Text)
                   Assert.Equal(cur.Artist, f.TrArtist.Text)
                   Assert.Equal(cur.Album, f.TrAlbum.Text)
                   Assert.Equal(cur.Finish, f.SeekBar.Maximum)
               End Sub)
    End Sub
End Class

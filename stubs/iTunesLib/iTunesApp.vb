' Stand-in for the music player's COM library (a host program that is not to be had here).
' It holds only the members that the controller calls. Its tracks come from the tab-separated
' library file that the environment variable PLAYER_LIBRARY names, one track a line:
' Name, Artist, Album, Composer, Genre, BPM, TrackNumber, TrackCount, DiscNumber, Finish (s),
' SortName, SortArtist, Artwork (image path beside the file, or empty), Lyrics (\n for a line break).
' Each command that it is given is written as one line to standard output.
Imports System.Collections.Generic
Imports System.IO

Namespace iTunesLib

    Public Enum ITPlaylistRepeatMode
        ITPlaylistRepeatModeOff = 0
        ITPlaylistRepeatModeOne = 1
        ITPlaylistRepeatModeAll = 2
    End Enum

    Public Class iTunesApp
        Private ReadOnly tracks As New List(Of IITTrack)
        Private ReadOnly playlist As New IITPlaylist
        Private ReadOnly rnd As New Random
        Private index As Integer = -1
        Private playing, closed As Boolean
        Private basePosition As Double
        Private startedAt As DateTime
        Private volume As Integer = 100

        Public Sub New()
            Dim path As String = Environment.GetEnvironmentVariable("PLAYER_LIBRARY")
            ' With no variable or no such file the track list stays empty and CurrentTrack is
            ' Nothing, whereas the player's COM library gives the player's own library.
            If String.IsNullOrEmpty(path) OrElse Not File.Exists(path) Then Return
            For Each line As String In File.ReadAllLines(path)
                Dim f As String() = line.Split(ControlChars.Tab)
                If f.Length < 14 Then Continue For
                Dim art As String = If(f(12) = "", Nothing, System.IO.Path.Combine(System.IO.Path.GetDirectoryName(System.IO.Path.GetFullPath(path)), f(12)))
                tracks.Add(New IITTrack With {.Name = f(0), .Artist = f(1), .Album = f(2), .Composer = f(3), .Genre = f(4),
                    .BPM = CInt(f(5)), .TrackNumber = CInt(f(6)), .TrackCount = CInt(f(7)), .DiscNumber = CInt(f(8)),
                    .Finish = CInt(f(9)), .SortName = f(10), .SortArtist = f(11), .Artwork = New IITArtworkCollection(art),
                    .Lyrics = f(13).Replace("\n", vbCrLf)})
            Next
            If tracks.Count > 0 Then index = 0
        End Sub

        Private Sub Command(name As String)
            ' Echoing each command to standard output belongs to this stub only; the player's COM
            ' library prints nothing.
            Console.WriteLine(name)
            CheckOpen()
        End Sub

        Private Sub CheckOpen()
            ' After Quit the app's members throw InvalidOperationException here, whereas calls
            ' through the COM library fail with a COMException once the player has gone.
            If closed Then Throw New InvalidOperationException("The player has quit.")
        End Sub

        ' Moves the clock on: a track that has reached its end restarts (repeat One) or gives way
        ' to the next one (All wraps round, Off stops after the last).
        Private Sub Advance()
            CheckOpen()
            If index < 0 Then Return
            ' The current track changes here only when a member is read and Advance catches up
            ' with the clock; no track-change event is raised, unlike the COM library's iTunesApp,
            ' which has player events.
            Dim pos As Double = Elapsed
            Do While pos >= tracks(index).Finish
                pos -= tracks(index).Finish
                startedAt = DateTime.Now.AddSeconds(-pos)
                basePosition = 0
                Select Case playlist.SongRepeat
                    Case ITPlaylistRepeatMode.ITPlaylistRepeatModeOne
                    Case ITPlaylistRepeatMode.ITPlaylistRepeatModeAll
                        index = NextIndex()
                    Case Else
                        If index = tracks.Count - 1 AndAlso Not playlist.Shuffle Then
                            index = -1
                            playing = False
                            Return
                        End If
                        index = NextIndex()
                End Select
            Loop
        End Sub

        ' Seconds into the current track, the clock running only while playing.
        Private ReadOnly Property Elapsed As Double
            Get
                Return basePosition + If(playing, (DateTime.Now - startedAt).TotalSeconds, 0)
            End Get
        End Property

        Private Function NextIndex() As Integer
            If playlist.Shuffle AndAlso tracks.Count > 1 Then
                Dim n As Integer = rnd.Next(tracks.Count - 1)
                Return If(n >= index, n + 1, n)
            End If
            Return (index + 1) Mod tracks.Count
        End Function

        Private Sub Jump(i As Integer)
            index = i
            basePosition = 0
            startedAt = DateTime.Now
        End Sub

        Public Sub PlayPause()
            Command("PlayPause")
            Advance()
            If index < 0 Then
                If tracks.Count = 0 Then Return
                Jump(0)
            End If
            basePosition = Elapsed
            startedAt = DateTime.Now
            playing = Not playing
        End Sub

        Public Sub NextTrack()
            Command("NextTrack")
            Advance()
            If index >= 0 Then Jump(NextIndex())
        End Sub

        ' Back restarts the track once it has played for 3 s or more, else goes to the previous one.
        Public Sub BackTrack()
            Command("BackTrack")
            If PlayerPosition >= 3 Then
                Jump(index)
            ElseIf index >= 0 Then
                Jump((index + tracks.Count - 1) Mod tracks.Count)
            End If
        End Sub

        Public Sub PreviousTrack()
            Command("PreviousTrack")
            Advance()
            If index >= 0 Then Jump((index + tracks.Count - 1) Mod tracks.Count)
        End Sub

        Public Sub Quit()
            Command("Quit")
            closed = True
        End Sub

        Public Property SoundVolume As Integer
            Get
                CheckOpen()
                Return volume
            End Get
            Set(value As Integer)
                CheckOpen()
                volume = Math.Max(0, Math.Min(100, value))
            End Set
        End Property

        Public Property PlayerPosition As Integer
            Get
                Advance()
                If index < 0 Then Return 0
                Return CInt(Math.Floor(Elapsed))
            End Get
            Set(value As Integer)
                Advance()
                If index < 0 Then Return
                basePosition = Math.Max(0, Math.Min(value, tracks(index).Finish))
                startedAt = DateTime.Now
                Advance()
            End Set
        End Property

        Public ReadOnly Property CurrentTrack As IITTrack
            Get
                Advance()
                Return If(index < 0, Nothing, tracks(index))
            End Get
        End Property

        Public ReadOnly Property CurrentPlaylist As IITPlaylist
            Get
                CheckOpen()
                Return playlist
            End Get
        End Property
    End Class

    Public Class IITPlaylist
        Public Property Shuffle As Boolean
        Public Property SongRepeat As ITPlaylistRepeatMode = ITPlaylistRepeatMode.ITPlaylistRepeatModeAll
    End Class

    Public Class IITTrack
        Public Property Name As String
        Public Property Artist As String
        Public Property Album As String
        Public Property Composer As String
        Public Property Genre As String
        Public Property BPM As Integer
        Public Property TrackNumber As Integer
        Public Property TrackCount As Integer
        Public Property DiscNumber As Integer
        Public Property Finish As Integer
        Public Property Lyrics As String
        Public Property SortName As String
        Public Property SortArtist As String
        Public Property Artwork As IITArtworkCollection
    End Class

    Public Class IITArtworkCollection
        Private ReadOnly path As String

        Public Sub New(path As String)
            Me.path = path
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return If(path Is Nothing, 0, 1)
            End Get
        End Property

        Public ReadOnly Property Item(index As Integer) As IITArtwork
            Get
                If index <> 1 OrElse path Is Nothing Then Throw New ArgumentOutOfRangeException(NameOf(index))
                Return New IITArtwork(path)
            End Get
        End Property
    End Class

    Public Class IITArtwork
        Private ReadOnly path As String

        Public Sub New(path As String)
            Me.path = path
        End Sub

        Public Sub SaveArtworkToFile(fileName As String)
            File.Copy(path, fileName, True)
        End Sub
    End Class
End Namespace

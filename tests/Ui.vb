Imports System.Threading

' The tests share the program's one main window, so they run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's windows on one thread with a message loop, as My.Application does: the
''' My.Forms default instances belong to the thread that made them, and the timers tick there.
''' </summary>
Module Ui
    Public ReadOnly Root As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
    Private host As Control

    Public Sub Run(action As Action)
        SyncLock Root
            If host Is Nothing Then
                Environment.SetEnvironmentVariable("PLAYER_LIBRARY", IO.Path.Combine(Root, "stubs", "sample", "library.tsv"))
                Environment.SetEnvironmentVariable("ComSpec", IO.Path.Combine(Root, "stubs", "cmd"))
                Environment.SetEnvironmentVariable("SPEAK_WAV", IO.Path.Combine(IO.Path.GetTempPath(), "itc-test-speak.wav"))
                Environment.SetEnvironmentVariable("RUBYW_LOG", IO.Path.Combine(IO.Path.GetTempPath(), "itc-test-rubyw.log"))
                Environment.SetEnvironmentVariable("PATH", IO.Path.Combine(Root, "stubs") & ":" & Environment.GetEnvironmentVariable("PATH"))
                Dim ready As New ManualResetEvent(False)
                Dim t As New Thread(Sub()
                                        host = New Control()
                                        host.CreateControl()
                                        ready.Set()
                                        Application.Run()
                                    End Sub)
                t.SetApartmentState(ApartmentState.STA)
                t.IsBackground = True
                t.Start()
                ready.WaitOne()
                ' The message loop ends before the test domain unloads, as the program's does on exit.
                AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                                     host.Invoke(New Action(AddressOf Application.ExitThread))
                                                                     t.Join()
                                                                 End Sub
            End If
        End SyncLock
        host.Invoke(action)
    End Sub

    Public ReadOnly Property Forms As Global.iTunesController.My.MyProject.MyForms
        Get
            Return Global.iTunesController.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Calls a control's protected event raiser, as a mouse or keyboard action would.</summary>
    Public Sub Raise(target As Object, name As String, e As EventArgs)
        target.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ''' <summary>Form1's default instance, shown as the program shows its main form.</summary>
    Public Function Main() As iTunesController.Form1
        Dim f As iTunesController.Form1 = Forms.Form1
        If Not f.Visible Then f.Show()
        Return f
    End Function

    ''' <summary>Starts the track at index n of the sample library from its beginning, paused, and lets Form1 see it.</summary>
    Public Function Track(n As Integer) As iTunesController.Form1
        Dim f As iTunesController.Form1 = Main()
        If f.app.CurrentTrack Is Nothing Then
            f.app.PlayPause()
            f.app.PlayPause()
        End If
        Do While f.app.CurrentTrack.TrackNumber <> n
            f.app.NextTrack()
        Loop
        f.app.PlayerPosition = 0
        f.app.CurrentPlaylist.SongRepeat = iTunesLib.ITPlaylistRepeatMode.ITPlaylistRepeatModeAll
        f.ScreenRefresh()
        Return f
    End Function
End Module

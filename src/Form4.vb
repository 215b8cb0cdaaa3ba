Public Class Form4
    ''' <summary>
    ''' Returning True lets the popup appear without taking focus from the window the user is
    ''' working in.
    ''' </summary>
    Protected Overrides ReadOnly Property ShowWithoutActivation() As Boolean
        Get
            Return True
        End Get
    End Property

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim height As Integer = Screen.GetWorkingArea(Me).Height
        Dim width As Integer = Screen.GetWorkingArea(Me).Width
        Dim winheight As Integer = Me.Size.Height
        Dim winwidth As Integer = Me.Size.Width
        ' Puts the form's outer edge against the bottom-right corner of the working area, which
        ' leaves out the taskbar.
        Me.SetDesktopLocation(width - winwidth, height - winheight)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If Me.Opacity = 1 Then
            Timer1.Stop()
        Else
            Me.Opacity += 0.2
        End If

    End Sub


    Private Sub artist_Click(sender As Object, e As EventArgs) Handles composer.Click, artist.Click, genre.Click

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Stopping here makes the five-second wait fire once, so fade-out starts only once.
        Timer2.Stop()
        Timer3.Start()
    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If Me.Opacity = 0 Then
            ' Closes only after fading has reached zero opacity.
            Me.Close()
        Else
            Me.Opacity -= 0.2
        End If
    End Sub

    Private Sub Tweet_Click(sender As Object, e As EventArgs) Handles Tweet.Click
        Form1.twit()
    End Sub

    Private Sub encorebt_Click(sender As Object, e As EventArgs) Handles encorebt.Click
        Form1.encoreenb()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form1.app.NextTrack()
    End Sub
End Class

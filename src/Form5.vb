Public Class Form5
    ''' <summary>
    ''' The number of the next tap. Form1 sets it back to 1 on each track change.
    ''' </summary>
    Public bpmcount As Integer = 1
    Dim tapstart As DateTime

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The first tap starts the clock. From the second tap on, the tempo is the beats tapped
        ' since then over the time taken: 4 taps in 1.5 s give 3 * 60 / 1.5 = 120 BPM.
        If bpmcount = 1 Then
            tapstart = DateTime.Now
        Else
            NumericUpDown1.Value = Math.Min(CDbl(NumericUpDown1.Maximum), Math.Round(60 * (bpmcount - 1) / (DateTime.Now - tapstart).TotalSeconds))
        End If
        bpmcount += 1
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' TrackChanged redraws the BPM label and restarts the beat timer from the new value.
        Form1.app.CurrentTrack.BPM = NumericUpDown1.Value
        Form1.TrackChanged()
    End Sub
End Class

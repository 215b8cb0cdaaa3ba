''' <summary>
''' The voiceover settings. They live in Form1's fields, which Form1 saves to My.Settings on exit.
''' </summary>
Public Class Form6

    ''' <summary>
    ''' Each load copies Form1's current values into the controls.
    ''' </summary>
    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckBox1.Checked = Form1.voiceoveren
        TextBox1.Text = Form1.rtexepath
        ' voiceoverspd must lie within NumericUpDown1's Minimum and Maximum, or setting Value
        ' throws.
        NumericUpDown1.Value = Form1.voiceoverspd
        CheckBox2.Checked = Form1.voiceovervl
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            TextBox1.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Only Button2 copies the choices back into Form1; closing the window any other way leaves
    ''' Form1's values as they were.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form1.voiceoveren = CheckBox1.Checked
        Form1.rtexepath = TextBox1.Text
        Form1.voiceoverspd = NumericUpDown1.Value
        Form1.voiceovervl = CheckBox2.Checked
        Me.Close()
    End Sub
End Class

''' <summary>
''' The artwork window. Form1 fills PictureBox1 and the title overlay Label1, and enables
''' ToolStripMenuItem7 with its other encore controls.
''' </summary>
Public Class Form3

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        Form1.encoreenb()
    End Sub
End Class

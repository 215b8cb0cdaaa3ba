''' <summary>
''' The embedded browser that Form1.twit opens the tweet page in while Menu_EBrowser is on.
''' </summary>
Public Class Form2

End Class

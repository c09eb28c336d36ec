''' <summary>
''' The update tests expect this window open when the served version matches.
''' </summary>
Public Class updatenotfound

End Class

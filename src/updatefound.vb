''' <summary>
''' The update tests expect this window open when the served version differs.
''' </summary>
Public Class updatefound

End Class

''' <summary>
''' Shown by Quick Bookmarks' "Your Site Here!" button.
''' </summary>
Public Class Form5
End Class

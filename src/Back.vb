''' <summary>
''' An empty class body; the tests open, inspect and close Back as a topmost window.
''' </summary>
Public Class Back

End Class

''' <summary>
''' Declares a form class that has no code of its own.
''' </summary>
Public Class Form名前入力

End Class

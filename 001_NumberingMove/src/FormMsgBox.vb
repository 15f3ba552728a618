' Declares a class that adds no members or behaviour in its own code.
Imports System.Windows.Forms
Public Class FormMsgBox

End Class

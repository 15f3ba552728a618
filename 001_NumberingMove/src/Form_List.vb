' Declares the Form_List class, which has no members in this part.
Option Explicit On

Public Class Form_List
End Class

' Declares LinkPanel, a class with no members of its own.
Imports System.Windows.Forms

Public Class LinkPanel

End Class

''' <summary>
''' Declares a panel class with no members of its own.
''' </summary>
Public Class Dockpanel

End Class

Imports System.Windows.Forms

Imports IXREZO.Framework.Components.IBase

''' <summary>
''' Dockable window titled "Favorites"; its designer file holds all setup.
''' </summary>
Public Class LinkPanel

End Class

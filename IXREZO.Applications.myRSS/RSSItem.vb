''' <summary>
''' Plain holder of four public string fields, with no behaviour of its own.
''' </summary>
Public Class RSSItem
    Public Title, Link, Description, PubDate As String
End Class

Imports System.Xml
Imports System.IO
Imports System.Net

Public Class ProxyXmlUrlResolver
    Inherits XmlUrlResolver

    ''' <summary>
    ''' This defaults to the system proxy, and callers may replace it before any resolution.
    ''' </summary>
    Public Proxy As IWebProxy = WebProxy.GetDefaultProxy()

    ''' <summary>
    ''' Every resource is fetched through WebRequest with the current Proxy. The role and
    ''' ofObjectToReturn arguments are ignored, and the raw response stream is returned.
    ''' </summary>
    Public Overrides Function GetEntity(ByVal absoluteUri As Uri, ByVal role As String, ByVal ofObjectToReturn As Type) As Object
        Dim objWebRequest As WebRequest

        objWebRequest = WebRequest.Create(absoluteUri)
        objWebRequest.Proxy = Proxy

        Return objWebRequest.GetResponse().GetResponseStream()
    End Function
End Class

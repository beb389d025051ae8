' Stand-in for the Windows COM component Microsoft.XMLHttp, which this machine doesn't have.
' It is compiled into the program, so CreateObject("Microsoft.XMLHttp") finds it by its ProgId.
' Only the members that GetHtml calls are here; the request is a real HTTP GET.
Imports System.Net
Imports System.Runtime.InteropServices

<ProgId("Microsoft.XMLHttp")> _
Public Class XMLHttp
    Dim Url As String
    Dim Body As Byte()

    Public Sub Open(ByVal bstrMethod As String, ByVal bstrUrl As String, Optional ByVal varAsync As Boolean = True)
        Url = bstrUrl
    End Sub

    Public Sub Send()
        ' The web client honours the http_proxy setting.
        Using Client As New WebClient()
            Body = Client.DownloadData(Url)
        End Using
    End Sub

    Public ReadOnly Property ResponseBody() As Byte()
        Get
            Return Body
        End Get
    End Property

    Public ReadOnly Property ResponseText() As String
        Get
            Return System.Text.Encoding.UTF8.GetString(Body)
        End Get
    End Property
End Class

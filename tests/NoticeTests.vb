Imports Bat编辑器Net2

Public Class NoticeTests
    Private Shared Function Browsed() As String()
        ' Before any link is opened the file does not exist yet, which counts as no addresses.
        Return If(File.Exists(Opened), File.ReadAllLines(Opened), New String() {})
    End Function

    Private Shared Sub ClickLink(ByVal f As Form1)
        ' Raises the link click for the label's first link, as a user's click would.
        Raise(f.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(f.LinkLabel1.Links(0)))
    End Sub

    <Fact>
    Public Sub AnotherVersionShowsTheRedNoticeAndTheLinksStep()
        Dim f As Form1 = Open()
        Try
            ' The status label becomes a link only once the notice has been fetched and parsed.
            WaitFor(Function() f.ToolStripStatusLabel1.IsLink)
            Assert.Equal("发现新版本：2.0.0.0，当前版本1.0.0.0，点击下载", f.ToolStripStatusLabel1.Text)
            Assert.Equal(Color.Red, f.ToolStripStatusLabel1.LinkColor)
            f.ToolStripStatusLabel1.PerformClick()
            WaitFor(Function() Browsed().Length = 1)
            Assert.Equal("http://forum-site.example/bbs/download.html", Browsed()(0))

            WaitFor(Function() f.LinkLabel1.Text = "BAT编辑器 1.0.0.0 使用说明")
            ClickLink(f)
            WaitFor(Function() Browsed().Length = 2)
            Assert.Equal("http://forum-site.example/bbs/thread-2865-1-1.html", Browsed()(1))
            ' The link label moves on to its second entry after a delay, hence the longer wait.
            WaitFor(Function() f.LinkLabel1.Text = "批处理命令大全", 12000)
            ClickLink(f)
            WaitFor(Function() Browsed().Length = 3)
            Assert.Equal("http://www.studio-site.example/bat.html", Browsed()(2))
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub TheSameVersionShowsTheVersionAndNoLink()
        ' Setup runs first so its one-time copy of the page cannot overwrite the page written
        ' next.
        Setup()
        ' Page format: {状态栏信息}version:::text:::address{/状态栏信息} then {文字链接}text:::address{/文字链接}.
        File.WriteAllText(Page, "{状态栏信息}1.0.0.0:::新版本:::http://forum-site.example/new{/状态栏信息}{文字链接}说明:::http://forum-site.example/a{/文字链接}")
        Dim f As Form1 = Open()
        Try
            WaitFor(Function() f.ToolStripStatusLabel1.Text = "版本信息：1.0.0.0")
            Assert.False(f.ToolStripStatusLabel1.IsLink)
            f.ToolStripStatusLabel1.PerformClick()
            ' Gives any browser launch time to happen before checking that none did.
            Pump(500)
            Assert.Empty(Browsed())
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub GetStringTakesTheTextBetweenTheMarkers()
        ' GetString returns the text between the start and end markers and Nothing when either
        ' marker is missing.
        Assert.Equal("b", GetString("a[b]c", "[", "]"))
        Assert.Null(GetString("abc]", "[", "]"))
        Assert.Null(GetString("a[bc", "[", "]"))
        Assert.Equal("x", GetString("<a href=""x"">", "href=""", """"))
    End Sub
End Class

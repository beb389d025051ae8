Imports Bat编辑器Net2

''' <summary>
''' Checks startup and shutdown: Form1 building its tree from bat.xml, its handling of a missing
''' file, program exit ending the notice thread, and the about box disabling and then re-enabling
''' the main window.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Form1OpensAndFillsItsTreeFromBatXml()
        Dim f As Form1 = Open()
        Try
            Assert.True(f.Visible)
            Assert.Equal(2, f.TVDosList.Nodes.Count)
            Dim Category As TreeNode = f.TVDosList.Nodes(0)
            ' A category node's Name is its title followed by "[Bat编辑器]分类".
            Assert.Equal("文件操作[Bat编辑器]分类", Category.Name)
            Assert.Equal("文件操作", Category.Text)
            Assert.Equal(2, Category.Nodes.Count)
            ' A command's Name joins seven attributes with "|||" in the order title, dos, i, o,
            ' MainE, MainText, oEt, keeping the raw [crlf] marker.
            Assert.Equal(Join({"列目录", "dir", "显示目录[crlf]第二行", "/s：子目录||/b：只显示名称||", "true", "C:\", "true"}, "|||"), Category.Nodes(0).Name)
            Assert.Equal("dir|列目录", Category.Nodes(0).Text)
            Assert.Equal("pause|暂停", f.TVDosList.Nodes(1).Nodes(0).Text)
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub MissingBatXmlSaysSoAndCloses()
        Dim f As Form1 = Nothing
        ' Open(Nothing) deletes bat.xml, so startup shows one message box, answered with OK, and
        ' then the form is disposed.
        Dim Seen = Answer(Sub() f = Open(Nothing), Reply(DialogResult.OK))
        Try
            Assert.Contains("缺少 bat.xml 文件或 bat.xml 文件数据有误", Seen.Single())
            Assert.True(f.IsDisposed)
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowEndsTheProgramAndItsNoticeThread()
        ' The program runs through Application.Run on its own thread here, so Setup and bat.xml
        ' are prepared directly instead of through Open.
        Setup()
        File.WriteAllText(XmlPathName, Library)
        ' With no notice page to fetch, the notice thread is still at it when the window closes.
        File.Delete(Page)
        Dim Main As Form1 = Nothing
        Dim Program As New Threading.Thread(Sub()
                                                 Main = Global.Bat编辑器Net2.My.MyProject.Forms.Form1
                                                 Global.Bat编辑器Net2.My.MyProject.Application.Run(New String() {})
                                             End Sub)
        Program.Start()
        WaitFor(Function() Main IsNot Nothing AndAlso Main.TVDosList.Nodes.Count > 0)
        ' Reads Form1's private field t, the thread that fetches the notice.
        Dim Notice As Threading.Thread = GetType(Form1).GetField("t", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Main)
        ' Close is invoked on the form's own UI thread, the one running Application.Run.
        Main.Invoke(New MethodInvoker(AddressOf Main.Close))
        Assert.True(Program.Join(10000))
        ' Both the program thread and the notice thread must end within ten seconds of the window
        ' closing.
        Assert.True(Notice.Join(10000))
        Assert.True(Main.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTheVersionAndGivesTheWindowBack()
        Dim f As Form1 = Open()
        Try
            f.关于Bat编辑器ToolStripMenuItem.PerformClick()
            Dim About As AboutBox1 = Global.Bat编辑器Net2.My.MyProject.Forms.AboutBox1
            ' While the about box is open, Form1 is expected to be disabled.
            Assert.False(f.Enabled)
            Assert.True(About.Visible)
            Assert.Equal("版本 1.0.0.0", About.LabelVersion.Text)
            About.OKButton.PerformClick()
            ' Pumping lets the close finish so the about box's FormClosed handler can re-enable
            ' Form1.
            Pump(100)
            Assert.True(About.IsDisposed)
            Assert.True(f.Enabled)
        Finally
            Close(f)
        End Try
    End Sub
End Class

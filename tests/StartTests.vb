Imports Bat编辑器Net2

Public Class StartTests
    <Fact>
    Public Sub Form1OpensAndFillsItsTreeFromBatXml()
        Dim f As Form1 = Open()
        Try
            Assert.True(f.Visible)
            Assert.Equal(2, f.TVDosList.Nodes.Count)
            Dim Category As TreeNode = f.TVDosList.Nodes(0)
            Assert.Equal("文件操作[Bat编辑器]分类", Category.Name)
            Assert.Equal("文件操作", Category.Text)
            Assert.Equal(2, Category.Nodes.Count)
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
        Dim Seen = Answer(Sub() f = Open(Nothing), Reply(DialogResult.OK))
        Try
            Assert.Contains("缺少 bat.xml 文件或 bat.xml 文件数据有误", Seen.Single())
            Assert.True(f.IsDisposed)
        Finally
            Close(f)
        End Try
    End Sub
End Class

Imports Bat编辑器Net2

''' <summary>
''' Checks how Form1 and Form3 change the command library in bat.xml through the tree's context
''' menus. Each step re-reads the file with Xml and compares titles from Titles against the form's
''' tree. Before each context-menu action a right-button mouse-down is raised on a node, so the menu
''' item works on that node. Refused input is checked by the message box text that Answer records
''' and by a bat.xml left byte-for-byte unchanged.
''' </summary>
Public Class LibraryTests
    ''' <summary>
    ''' Loads the file afresh each time, so assertions see what the form last wrote.
    ''' </summary>
    Private Shared Function Xml() As Xml.XmlDocument
        Dim d As New Xml.XmlDocument()
        d.Load(XmlPathName)
        Return d
    End Function

    Private Shared Function Titles(ByVal Path As String) As String()
        ' The XPath selects attributes, so the values come back in document order, one for each
        ' matching element.
        Return Xml().SelectNodes(Path).Cast(Of Xml.XmlAttribute)().Select(Function(a) a.Value).ToArray()
    End Function

    Private Shared Sub RightClick(ByVal f As Form1, ByVal n As TreeNode)
        Raise(f.TVDosList, "OnMouseDown", At(n, MouseButtons.Right))
    End Sub

    <Fact>
    Public Sub CategoriesAreAddedRenamedDeletedAndReloaded()
        ' The duplicate title 甲 shows that editing and deleting go by tree position: renaming node
        ' 0 must leave the third 甲 alone.
        Dim f As Form1 = Open("<batlist><battype title=""甲"" /><battype title=""乙"" /><battype title=""甲"" /></batlist>")
        Try
            RightClick(f, Node(f, 0))
            f.添加分类ToolStripMenuItem.PerformClick()
            Dim Before As String = File.ReadAllText(XmlPathName)
            ' An empty title is refused with a message box, and the next assertion shows the file
            ' was not touched.
            Assert.Contains("标题不能为空", Answer(Sub() f.确定.PerformClick(), Reply(DialogResult.OK)).Single())
            Assert.Equal(Before, File.ReadAllText(XmlPathName))
            f.标题.Text = "丙"
            f.确定.PerformClick()
            ' The new category is appended after the existing ones.
            Assert.Equal({"甲", "乙", "甲", "丙"}, Titles("/batlist/battype/@title"))
            Assert.Equal(4, f.TVDosList.Nodes.Count)
            Assert.True(f.TVDosList.Visible)

            RightClick(f, Node(f, 0))
            f.编辑分类ToolStripMenuItem.PerformClick()
            Assert.Equal("甲", f.标题.Text)
            f.标题.Text = "丁"
            f.确定.PerformClick()
            Assert.Equal({"丁", "乙", "甲", "丙"}, Titles("/batlist/battype/@title"))
            Assert.Equal("丁", Node(f, 0).Text)

            RightClick(f, Node(f, 1))
            ' Deleting node 1 asks for confirmation; Yes removes only 乙.
            Answer(Sub() f.删除分类ToolStripMenuItem.PerformClick(), Reply(DialogResult.Yes))
            Assert.Equal({"丁", "甲", "丙"}, Titles("/batlist/battype/@title"))
            Assert.Equal(3, f.TVDosList.Nodes.Count)

            ' Reloading reads the file from disk, so the tree drops to the two categories of
            ' Library.
            File.WriteAllText(XmlPathName, Library)
            f.重载列表ToolStripMenuItem.PerformClick()
            Assert.Equal("文件操作", Node(f, 0).Text)
            Assert.Equal(2, f.TVDosList.Nodes.Count)
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub Form3AddsEditsAndDeletesCommands()
        Dim f As Form1 = Open()
        Try
            ' Right-clicking command 暂停 and adding a node puts the new command in that command's
            ' category, 系统命令.
            RightClick(f, Node(f, 1, 0))
            f.添加节点ToolStripMenuItem.PerformClick()
            Dim d As Form3 = Global.Bat编辑器Net2.My.MyProject.Forms.Form3
            d.标题.Text = "查看"
            d.命令.Text = "type"
            d.命令说明.Text = "显示文件"
            d.参数.Text = "a.txt"
            ' Each optional parameter goes through the add-parameter editor and its OK button
            ' before the command is saved.
            For Each o In {"a", "b"}
                d.添加新参数ToolStripMenuItem.PerformClick()
                d.可选参数_参数.Text = o
                d.可选参数_说明.Text = o & "说明"
                d.确定.PerformClick()
            Next
            d.添加.PerformClick()
            Assert.True(d.IsDisposed)
            Dim Added As Xml.XmlElement = Xml().SelectSingleNode("/batlist/battype[@title='系统命令']/bat[@title='查看']")
            Assert.Equal("type", Added.GetAttribute("dos"))
            ' Options are stored as "parameter：description" entries, each followed by "||",
            ' including the last.
            Assert.Equal("a：a说明||b：b说明||", Added.GetAttribute("o"))
            Assert.Equal("true", Added.GetAttribute("MainE"))
            Assert.Equal("true", Added.GetAttribute("oEt"))
            ' A command node shows its dos text, a bar, then its title.
            Assert.Equal("type|查看", Node(f, 1, 1).Text)

            RightClick(f, Node(f, 1, 1))
            f.编辑节点ToolStripMenuItem.PerformClick()
            d = Global.Bat编辑器Net2.My.MyProject.Forms.Form3
            ' In edit mode the title field is disabled while the other fields come back filled
            ' from the stored attributes.
            Assert.False(d.标题.Enabled)
            Assert.Equal("a.txt", d.参数.Text)
            Assert.Equal(2, d.可选参数列表.Nodes.Count)
            d.命令.Text = "more"
            d.主参数.Checked = False
            d.添加.PerformClick()
            Dim Edited As Xml.XmlElement = Xml().SelectSingleNode("/batlist/battype[@title='系统命令']/bat[@title='查看']")
            Assert.Equal("more", Edited.GetAttribute("dos"))
            Assert.Equal("false", Edited.GetAttribute("MainE"))
            ' Changing the command and unchecking the main parameter must leave the stored options
            ' as they were.
            Assert.Equal("a：a说明||b：b说明||", Edited.GetAttribute("o"))

            RightClick(f, Node(f, 1, 1))
            Answer(Sub() f.删除命令ToolStripMenuItem.PerformClick(), Reply(DialogResult.Yes))
            Assert.Empty(Titles("/batlist/battype/bat[@title='查看']/@title"))
            Assert.Equal(1, Node(f, 1).Nodes.Count)

            Dim Before As String = File.ReadAllText(XmlPathName)
            RightClick(f, Node(f, 1, 0))
            f.添加节点ToolStripMenuItem.PerformClick()
            d = Global.Bat编辑器Net2.My.MyProject.Forms.Form3
            d.标题.Text = "不要"
            ' Cancel disposes the form and must write nothing, even with a title typed in.
            d.取消.PerformClick()
            Assert.True(d.IsDisposed)
            Assert.Equal(Before, File.ReadAllText(XmlPathName))
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub Form3ChecksItsFieldsBeforeWriting()
        Dim f As Form1 = Open()
        Try
            Dim Before As String = File.ReadAllText(XmlPathName)
            RightClick(f, Node(f, 1, 0))
            f.添加节点ToolStripMenuItem.PerformClick()
            Dim d As Form3 = Global.Bat编辑器Net2.My.MyProject.Forms.Form3
            ' Empty title, command and description are refused first, with a single message box.
            Assert.Contains("标题、命令、说明不能为空！", Answer(Sub() d.添加.PerformClick(), Reply(DialogResult.OK)).Single())
            d.标题.Text = "查看"
            d.命令.Text = "type"
            d.命令说明.Text = "显示文件"
            ' With the main parameter checked but its text empty, that is the next thing refused.
            Assert.Contains("主参数不能为空", Answer(Sub() d.添加.PerformClick(), Reply(DialogResult.OK)).Single())
            d.主参数.Checked = False
            ' With the main parameter off, an empty options list is refused next.
            Assert.Contains("可选参数不能为空", Answer(Sub() d.添加.PerformClick(), Reply(DialogResult.OK)).Single())
            d.添加新参数ToolStripMenuItem.PerformClick()
            d.可选参数_参数.Text = "a"
            ' The option editor refuses a parameter without a description; bat.xml is still
            ' untouched after all four refusals.
            Assert.Contains("参数或说明不能为空", Answer(Sub() d.确定.PerformClick(), Reply(DialogResult.OK)).Single())
            Assert.Equal(File.ReadAllText(XmlPathName), Before)

            d.可选参数_说明.Text = "x"
            d.确定.PerformClick()
            d.添加新参数ToolStripMenuItem.PerformClick()
            d.可选参数_参数.Text = "b"
            d.可选参数_说明.Text = "y"
            d.确定.PerformClick()
            Assert.Equal({"a：x", "b：y"}, d.可选参数列表.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
            ' A right-button mouse-down on the first option lets the delete item remove that
            ' option and keep the rest.
            Raise(d.可选参数列表, "OnMouseDown", At(d.可选参数列表.Nodes(0), MouseButtons.Right))
            d.删除参数ToolStripMenuItem.PerformClick()
            Assert.Equal({"b：y"}, d.可选参数列表.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))

            ' An unclosed root element makes bat.xml unreadable as XML, so the save must fail with
            ' a message, keep Form3 open and leave the file as written here.
            File.WriteAllText(XmlPathName, "<batlist>")
            Assert.Contains("命令未保存", Answer(Sub() d.添加.PerformClick(), Reply(DialogResult.OK)).Single())
            Assert.False(d.IsDisposed)
            Assert.Equal("<batlist>", File.ReadAllText(XmlPathName))
            Close(d)
        Finally
            Close(f)
        End Try
    End Sub
End Class

' Form1 is the main window of a batch-script editor. It builds a tree of categories and commands
' from the XML file at XmlPathName. Picking a command with its options appends a command line to
' RichTextBox1, which can be saved as RTF or written out as a .bat file. Right-click menus rename,
' add and delete categories and commands by rewriting the XML and reloading the tree, and editing
' a command is handed to Form3 through DosAdd_or_Edit and the selected node in DOSList. A
' background thread fetches a page through GetHtml, sets the status label from it, then starts a
' ten-second timer that cycles LinkLabel1 through text and link pairs.
Imports System.Threading
Imports System.Xml

Public Class Form1
    ''' <summary>
    ''' Path of the RTF file last saved by Save. Empty means the text has no file yet, so Save and
    ''' New ask for one. New resets it to empty each time it clears the box.
    ''' </summary>
    Dim RTextSavePath As String = ""
    ''' <summary>
    ''' Command text (index 1 of a leaf's Name) of the selected command. It is empty while a
    ''' category is selected, and then ToolStrip添加_Click adds nothing.
    ''' </summary>
    Dim BatDos As String
    Dim ADHtml As String
    ''' <summary>
    ''' Entries of the form "text:::link", cycled by timerCall using ADI as the position.
    ''' </summary>
    Dim ADHtmlTextLink As String()
    ''' <summary>
    ''' "false" is a sentinel meaning there is no update link. Any other value is what a click on
    ''' the status label opens.
    ''' </summary>
    Dim SoftNewLink As String = "false"
    Dim ADHtmlLink As String = "http://www.movie-ads.example"
    ''' <summary>
    ''' Index of the next ADHtmlTextLink entry to show. It goes back to 0 after the last entry.
    ''' </summary>
    Dim ADI As Integer = 0
    Dim t As Thread
    ''' <summary>
    ''' Shared field that holds the System.Threading.Timer created in AdHtmlGet. Keeping the
    ''' reference stops the timer from being garbage collected, which would stop its callbacks.
    ''' </summary>
    Private Shared TimerClose As System.Threading.Timer
    ''' <summary>
    ''' On Error Resume Next lets every step below run even if an earlier one throws, for example
    ''' when a form is already disposed. All windows are hidden first, then the background thread is
    ''' aborted, then the other forms are closed.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
   On Error Resume Next
        Me.Hide()
        Form2.Hide()
        Form3.Hide()
        AboutBox1.Hide()
        t.Abort()
        AboutBox1.Close()
        Form3.Close()
        Form2.Close()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AdHtmlGet and timerCall run off the UI thread and hand their label writes to it through
        ' Me.Invoke.
        Me.CheckForIllegalCrossThreadCalls = False
        返回_Click(e, e)
        ' AdHtmlGet checks Me.IsHandleCreated and calls Me.Invoke. Both depend on the window
        ' handle, so the form is shown before the thread starts.
        Me.Show()
        ToolStripStatusLabel1.Text = "版本：" & My.Application.Info.Version.ToString & " "
        t = New Thread(AddressOf AdHtmlGet)
        t.Start()
        ' Showing and then hiding Form2 creates its window without leaving it on screen.
        Form2.Show()
        Form2.Hide()
    End Sub
    ''' <summary>
    ''' Rebuilds the whole tree from the XML. Each child of the "batlist" root becomes a category
    ''' node with Name = title &amp; "[Bat编辑器]分类" and Text = title. Each of its children becomes a
    ''' leaf whose Name joins seven attributes with "|||": title, dos, i, o, MainE, MainText, oEt.
    ''' The leaf's Text is dos &amp; "|" &amp; title, so dos "copy" with title "Copy" shows
    ''' "copy|Copy". Other handlers split these strings by position.
    ''' </summary>
    Sub 重载列表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 重载列表ToolStripMenuItem.Click
        Dim xmlDoc As New XmlDocument()
        TVDosList.Nodes.Clear()
        Try
            xmlDoc.Load(XmlPathName)
        Catch ex As Exception
            ' If the file is missing or cannot be parsed, the message is shown and the main window
            ' closes.
            MsgBox("缺少 " & XmlPathName & " 文件或 " & XmlPathName & " 文件数据有误，无法正常运行，请重新下载!")
            Me.Close()
            Exit Sub
        End Try
        Dim objXmlNode As XmlNode
        ' The file must have a "batlist" root. Every child at both levels must be an element,
        ' because DirectCast throws on a comment node.
        Dim root As XmlNode = xmlDoc.SelectSingleNode("batlist")
        Dim NodeList As XmlNodeList = root.ChildNodes
        For Each objXmlNode In NodeList
            Dim elem As XmlElement = DirectCast(objXmlNode, XmlElement)
            Dim NodesList As TreeNode = TVDosList.Nodes.Add(elem.GetAttribute("title") & "[Bat编辑器]分类", elem.GetAttribute("title"))
            Dim NodeDosList As XmlNodeList = elem.ChildNodes
            For Each NodeDos As XmlNode In NodeDosList
                Dim elemDos As XmlElement = DirectCast(NodeDos, XmlElement)
                NodesList.Nodes.Add(elemDos.GetAttribute("title") & "|||" & elemDos.GetAttribute("dos") & "|||" & elemDos.GetAttribute("i") & "|||" & elemDos.GetAttribute("o") & "|||" & elemDos.GetAttribute("MainE") & "|||" & elemDos.GetAttribute("MainText") & "|||" & elemDos.GetAttribute("oEt"), elemDos.GetAttribute("dos") & "|" & elemDos.GetAttribute("title"))
            Next
        Next
        If TVDosList.Nodes.Count > 0 Then
            TVDosList.Nodes.Item(0).Expand()
            TVDosList.Nodes.Item(0).Collapse()
        End If
    End Sub
    ''' <summary>
    ''' A node with no children is treated as a command, and its fields are read back from the "|||"
    ''' parts of Name. On Error Resume Next makes any statement that fails be skipped, for example
    ''' when a Name has fewer than seven parts, and the handler carries on.
    ''' </summary>
    Private Sub TVDosList_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TVDosList.AfterSelect
   On Error Resume Next
        If e.Node.Nodes.Count < 1 Then
            Dim SplitItem() As String = Split(e.Node.Name, "|||")
            ' Part 2 is the description attribute "i". Its "[crlf]" markers become real line
            ' breaks.
            TextBox.Text = SplitItem(2).Replace("[crlf]", vbCrLf)
            MainText.Text = SplitItem(5)
            BatDos = SplitItem(1)
            ' Only "False" or "false" disables these inputs. Any other value, including an empty
            ' attribute, enables them.
            If SplitItem(4) = "False" Or SplitItem(4) = "false" Then
                MainText.Enabled = False
            Else
                MainText.Enabled = True
            End If
            If SplitItem(6) = "False" Or SplitItem(6) = "false" Then
                CheckedListBox1.Enabled = False
            Else
                CheckedListBox1.Enabled = True
            End If
            ' Part 3 lists the options separated by "||", and blank pieces are dropped. For
            ' example "/s：subdirs||/q：quiet||" gives two items.
            Dim SplitItemI() As String = Split(SplitItem(3), "||")
            CheckedListBox1.Items.Clear()
            Dim i As Integer
            For i = 0 To SplitItemI.Length - 1
                If Trim(SplitItemI(i)) <> "" Then
                    CheckedListBox1.Items.Add(SplitItemI(i))
                End If
            Next
        Else
            ' When a category is selected, BatDos is cleared so 添加 does nothing. The text box
            ' shows the category title.
            BatDos = ""
            MainText.Text = ""
            CheckedListBox1.Items.Clear()
            TextBox.Text = e.Node.Text
        End If
    End Sub

    Private Sub TVDosList_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TVDosList.MouseDoubleClick
        ' Appends only commands that take no main parameter and no options. Both MainE and oEt
        ' must be exactly lowercase "false", which is stricter than AfterSelect. The appended part
        ' is the Text before the first "|", so a leaf shown as "cls|Clear" appends "cls".
        If TVDosList.GetNodeAt(e.X, e.Y) IsNot Nothing AndAlso InStr(TVDosList.GetNodeAt(e.X, e.Y).Name, "[Bat编辑器]分类") = 0 AndAlso Split(TVDosList.GetNodeAt(e.X, e.Y).Name, "|||")(4) = "false" AndAlso Split(TVDosList.GetNodeAt(e.X, e.Y).Name, "|||")(6) = "false" Then

            RichTextBox1.AppendText(Split(TVDosList.GetNodeAt(e.X, e.Y).Text, "|")(0) & vbCrLf)
        End If

    End Sub
    '撤销
    Private Sub ToolStrip撤销_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip撤销.Click
        RichTextBox1.Undo()
    End Sub
    '恢复撤销
    Private Sub ToolStrip重做_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip重做.Click
        RichTextBox1.Redo()
    End Sub
    '导入
    Private Sub ToolStrip导入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip导入.Click
        Me.OpenFileDialog1.Filter = "Bat批处理文件|*.bat|Txt文本文件|*.txt"
        If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Replaces the text with the file's plain text, read in the system default ANSI
            ' encoding. RTextSavePath is left unchanged, so a later Save writes to the previous
            ' RTF path if one was set.
            RichTextBox1.Text = My.Computer.FileSystem.ReadAllText(Me.OpenFileDialog1.FileName, System.Text.Encoding.Default) '读取内容
        End If
    End Sub
    '打开
    Private Sub ToolStrip打开_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip打开.Click
        Me.OpenFileDialog1.Filter = "RTF文件|*.rtf"
        If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The path opened here is not stored in RTextSavePath, so Save keeps whatever path it
            ' held before.
            RichTextBox1.LoadFile(Me.OpenFileDialog1.FileName)
        End If
    End Sub
    '新建
    Private Sub ToolStrip新建_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip新建.Click
        ' Text that is blank or whitespace-only is cleared without a prompt. After Yes, cancelling
        ' the save dialog leaves the text untouched. No discards the text.
        If Trim(RichTextBox1.Text) <> "" Then
            Me.SaveFileDialog1.Filter = "RTF文件|*.rtf"
            If MsgBox("是否保存", MsgBoxStyle.YesNo, "保存提示") = MsgBoxResult.Yes Then
                If RTextSavePath = "" Then
                    If Me.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        RichTextBox1.SaveFile(Me.SaveFileDialog1.FileName)
                        RichTextBox1.Clear()
                        RTextSavePath = ""
                    End If
                Else
                    RichTextBox1.SaveFile(RTextSavePath)
                    RichTextBox1.Clear()
                    RTextSavePath = ""
                End If
            Else
                RichTextBox1.Clear()
                RTextSavePath = ""
            End If
        Else
            RichTextBox1.Clear()
            RTextSavePath = ""
        End If


    End Sub
    '保存
    Private Sub ToolStrip保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip保存.Click
        ' The first Save asks for a path and remembers it. Later saves overwrite that file without
        ' a dialog.
        If RTextSavePath = "" Then
            Me.SaveFileDialog1.Filter = "RTF文件|*.rtf"
            If Me.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                RichTextBox1.SaveFile(Me.SaveFileDialog1.FileName)
                RTextSavePath = Me.SaveFileDialog1.FileName
            End If
        Else
            RichTextBox1.SaveFile(RTextSavePath)

        End If
    End Sub
    '字体
    Private Sub ToolStrip字体_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip字体.Click

        If Me.FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RichTextBox1.SelectionFont = Me.FontDialog1.Font
        End If
    End Sub
    '颜色
    Private Sub ToolStrip颜色_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip颜色.Click
        If Me.ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RichTextBox1.SelectionColor = Me.ColorDialog1.Color

        End If
    End Sub
    '剪切
    Private Sub ToolStrip剪切_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip剪切.Click
        RichTextBox1.Cut()
    End Sub
    '粘贴
    Private Sub ToolStrip粘贴_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip粘贴.Click
        RichTextBox1.Paste()
    End Sub
    '复制
    Private Sub ToolStrip复制_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip复制.Click
        RichTextBox1.Copy()
    End Sub
    '添加
    Private Sub ToolStrip添加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip添加.Click
   
        ' Builds one command line from the selected command. Each checked option adds the part
        ' before its full-width "：", with no separator between options. Example: BatDos "dir",
        ' with "/s：subdirs" and "/b：bare" checked and MainText "C:\My Files", gives dir /s/b
        ' "C:\My Files".
        If BatDos <> "" Then
            Dim CheckedText As String = ""
            Dim i As Integer
            For i = 0 To CheckedListBox1.Items.Count - 1
                If CheckedListBox1.GetItemChecked(i) Then
                    CheckedText = CheckedText & Split(CheckedListBox1.Items.Item(i).ToString, "：")(0)
                End If
            Next
            If MainText.Enabled Then
                ' The value is quoted only when it contains both a space and ":\", that is a drive
                ' path with spaces. The test uses the trimmed text, but the untrimmed text is what
                ' gets appended.
                If InStr(Trim(MainText.Text), " ") > 0 And InStr(Trim(MainText.Text), ":\") > 0 Then
                    CheckedText = CheckedText & " """ & MainText.Text & """"
                Else
                    CheckedText = CheckedText & " " & MainText.Text
                End If

            End If

            RichTextBox1.AppendText(BatDos & " " & CheckedText & vbCrLf)
        End If
    End Sub

    Private Sub 关于Bat编辑器ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于Bat编辑器ToolStripMenuItem.Click
        ' Form1 is disabled so it ignores input while AboutBox1 is open. AboutBox1 is opened with
        ' a non-modal Show.
        Me.Enabled = False
        AboutBox1.Show()
    End Sub

    Private Sub 新建ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新建ToolStripMenuItem.Click
        ' These menu items reuse the toolbar handlers and pass e as the sender. The toolbar
        ' handlers never read their arguments.
        ToolStrip新建_Click(e, e)
    End Sub

    Private Sub 打开OToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打开OToolStripMenuItem.Click
        ToolStrip打开_Click(e, e)
    End Sub

    Private Sub 导入FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 导入FToolStripMenuItem.Click
        ToolStrip导入_Click(e, e)
    End Sub

    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem.Click
        ToolStrip保存_Click(e, e)
    End Sub

    Private Sub 生成RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 生成RToolStripMenuItem.Click
        ToolStrip生成_Click(e, e)
    End Sub

    Private Sub 蓝梦网络ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 蓝梦网络ToolStripMenuItem.Click
        Process.Start("iexplore.exe", "http://www.studio-site.example")
    End Sub

    Private Sub 小C社区ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 小C社区ToolStripMenuItem.Click
        Process.Start("iexplore.exe", "http://www.forum-site.example")
    End Sub

    Private Sub ToolStrip生成_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip生成.Click
        Me.SaveFileDialog1.Filter = "Bat批处理|*.bat"
        If Me.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Writes the text without its formatting in the system default ANSI encoding,
            ' replacing any existing file rather than appending to it.
            My.Computer.FileSystem.WriteAllText(Me.SaveFileDialog1.FileName, RichTextBox1.Text, False, System.Text.Encoding.Default)
        End If
    End Sub

    Private Sub 字体TToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 字体TToolStripMenuItem.Click
        If Me.FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RichTextBox1.SelectionFont = Me.FontDialog1.Font
        End If
    End Sub

    Private Sub 颜色CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 颜色CToolStripMenuItem.Click
        If Me.ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RichTextBox1.SelectionColor = Me.ColorDialog1.Color

        End If
    End Sub

    Private Sub 剪切ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 剪切ToolStripMenuItem.Click
        RichTextBox1.Cut()
    End Sub

    Private Sub 复制CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复制CToolStripMenuItem.Click
        RichTextBox1.Copy()
    End Sub

    Private Sub 粘贴VToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 粘贴VToolStripMenuItem.Click
        RichTextBox1.Paste()
    End Sub
    ''' <summary>
    ''' The timer runs this on a thread-pool thread every ten seconds. It re-invokes itself on the
    ''' UI thread before touching ADI or the label. The current entry is read before ADI advances,
    ''' so three entries show in the order 0, 1, 2, 0.
    ''' </summary>
    Private Sub timerCall(ByVal state As Object)

        If Me.InvokeRequired Then
            Me.Invoke(New TimerCallback(AddressOf timerCall), state)
            Exit Sub
        End If
        ' Every entry needs a ":::" separator. Part 0 is the label text and part 1 is the link.
        Dim SplitADHtml As String() = Split(ADHtmlTextLink(ADI), ":::")
        If ADI >= ADHtmlTextLink.Length - 1 Then
            ADI = 0
        Else
            ADI = ADI + 1
        End If
        If InStr(SplitADHtml(0), "[版本信息]") > 0 Then
            LinkLabel1.Text = SplitADHtml(0).Replace("[版本信息]", My.Application.Info.Version.ToString())
        Else
            LinkLabel1.Text = SplitADHtml(0)
        End If
        ADHtmlLink = SplitADHtml(1)
    End Sub
    Private Sub AdHtmlGet()
   
        ADHtml = GetHtml("http://forum-site.example/bbs/thread-2865-1-1.html", True)
        ' Repeats the call with no pause until it returns a non-empty string or the window is
        ' gone. Nothing below runs before that, but this is a background thread, so the form stays
        ' responsive.
        Do While ADHtml = "" And Me.IsHandleCreated
            ADHtml = GetHtml("http://forum-site.example/bbs/thread-2865-1-1.html", True)
        Loop
        ' On Mono, the abort from Form1_FormClosed is lost when it lands in GetHtml's On Error
        ' Resume Next, so the thread stops here once the window is gone.
        If Not Me.IsHandleCreated Then Exit Sub
        ' The status field is read as "version:::message:::link".
        Dim ADHtmlState As String = GetString(ADHtml, "{状态栏信息}", "{/状态栏信息}")
        Dim ADHtmlStates As String() = Split(ADHtmlState, ":::")
        Me.Invoke(New MethodInvoker(Sub()
        ' The update notice appears only when the field is non-empty and its version differs from
        ' the running version. Otherwise the label falls back to plain black version text, and
        ' SoftNewLink goes back to its "false" sentinel.
        If ADHtmlState <> "" And My.Application.Info.Version.ToString() <> ADHtmlStates(0) Then
            ToolStripStatusLabel1.LinkColor = Color.Red
            ToolStripStatusLabel1.IsLink = True
            If InStr(ADHtmlStates(1), "[版本信息]") > 0 Then
                ' "[最新版本信息]" becomes "：" plus the remote version. This replacement happens only
                ' when the message also contains "[版本信息]".
                ToolStripStatusLabel1.Text = ADHtmlStates(1).Replace("[最新版本信息]", "：" & ADHtmlStates(0)).Replace("[版本信息]", My.Application.Info.Version.ToString())
            Else
                ToolStripStatusLabel1.Text = ADHtmlStates(1)
            End If
            SoftNewLink = ADHtmlStates(2)
        Else
            SoftNewLink = "false"
            ToolStripStatusLabel1.IsLink = False
            ToolStripStatusLabel1.ForeColor = Color.Black
            ToolStripStatusLabel1.Text = "版本信息：" & My.Application.Info.Version.ToString()
        End If
        End Sub))
        ADHtml = GetString(ADHtml, "{文字链接}", "{/文字链接}")
        ' Text-link entries are separated by "|||". timerCall indexes into this array from its
        ' first tick onward.
        ADHtmlTextLink = Split(ADHtml, "|||")
        ' Due time 0 shows the first entry at once, then a new one every 10000 ms.
        TimerClose = New System.Threading.Timer(AddressOf timerCall, Nothing, 0, 10000)
     
    End Sub

    Private Function IsSafeLink(ByVal Link As String) As Boolean
        If InStr(Link, """") > 0 Or InStr(Link, " ") > 0 Then Return False
        Return InStr(1, Link, "http://", CompareMethod.Text) = 1 Or InStr(1, Link, "https://", CompareMethod.Text) = 1
    End Function

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        If IsSafeLink(ADHtmlLink) Then Process.Start("iexplore.exe", ADHtmlLink)
    End Sub

    ''' <summary>
    ''' On a right-click, the node under the pointer is stored in DOSList, and the context-menu
    ''' items used by the other handlers depend on it. Command nodes show the command items, and
    ''' category nodes show the category items. 添加节点 is left as it was for categories.
    ''' </summary>
    Private Sub TVDosList_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TVDosList.MouseDown
   On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If InStr(TVDosList.GetNodeAt(e.X, e.Y).Name, "[Bat编辑器]分类") <= 0 Then
                DOSList = TVDosList.GetNodeAt(e.X, e.Y)
                添加节点ToolStripMenuItem.Visible = True
                编辑节点ToolStripMenuItem.Visible = True
                删除命令ToolStripMenuItem.Visible = True
                添加分类ToolStripMenuItem.Visible = False
                编辑分类ToolStripMenuItem.Visible = False
                删除分类ToolStripMenuItem.Visible = False
                ToolStripSeparator4.Visible = False
            Else
                DOSList = TVDosList.GetNodeAt(e.X, e.Y)
                ToolStripSeparator4.Visible = True
                添加分类ToolStripMenuItem.Visible = True
                编辑分类ToolStripMenuItem.Visible = True
                删除分类ToolStripMenuItem.Visible = True
                编辑节点ToolStripMenuItem.Visible = False
                删除命令ToolStripMenuItem.Visible = False
            End If
           
        End If
    End Sub

    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click
        ' The "false" check skips the sentinel. IsSafeLink rejects any other value that is not a
        ' plain http or https link.
        If SoftNewLink <> "false" AndAlso IsSafeLink(SoftNewLink) Then Process.Start("iexplore.exe", SoftNewLink)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes the list load happen only once, on the first tick.
        Timer1.Enabled = False
        重载列表ToolStripMenuItem_Click(e, e)
    End Sub

    ''' <summary>
    ''' Finds the first category whose title equals the selected node's Text and asks for
    ''' confirmation. No leaves without saving. Yes removes the category from both the XML and the
    ''' tree, then saves. If no title matches, the file is written back unchanged.
    ''' </summary>
    Private Sub 删除分类ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除分类ToolStripMenuItem.Click
        Dim xmlDoc As New XmlDocument()

        Try
            xmlDoc.Load(XmlPathName)
        Catch ex As Exception
            MsgBox("缺少 " & XmlPathName & " 文件或 " & XmlPathName & " 文件数据有误，无法正常运行，请重新下载!")
            Me.Close()
            Exit Sub
        End Try
        Dim objXmlNode As XmlNode
        Dim root As XmlNode = xmlDoc.SelectSingleNode("batlist")
        Dim NodeList As XmlNodeList = root.ChildNodes
        For Each objXmlNode In NodeList
            Dim elem As XmlElement = DirectCast(objXmlNode, XmlElement)
            If elem.GetAttribute("title") = DOSList.Text Then

                If MsgBox("你确定要删除 " & DOSList.Text & " 吗？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    objXmlNode.ParentNode.RemoveChild(elem)
                    DOSList.Remove()
                    Exit For
                Else
                    Exit Sub
                End If

            End If
        Next
        xmlDoc.Save(XmlPathName)
    End Sub

    Private Sub 删除命令ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除命令ToolStripMenuItem.Click
        Dim xmlDoc As New XmlDocument()
        Try
            xmlDoc.Load(XmlPathName)
        Catch ex As Exception
            MsgBox("缺少 " & XmlPathName & " 文件或 " & XmlPathName & " 文件数据有误，无法正常运行，请重新下载!")
            Me.Close()
            Exit Sub
        End Try
        Dim objXmlNode As XmlNode
        Dim root As XmlNode = xmlDoc.SelectSingleNode("batlist")
        Dim NodeList As XmlNodeList = root.ChildNodes
        For Each objXmlNode In NodeList
            Dim elem As XmlElement = DirectCast(objXmlNode, XmlElement)
            ' The command is located by its category (the parent node's Text) and then by its
            ' title.
            If elem.GetAttribute("title") = DOSList.Parent.Text Then
                Dim NodeDosList As XmlNodeList = elem.ChildNodes
                For Each NodeDos As XmlNode In NodeDosList
                    Dim elemDos As XmlElement = DirectCast(NodeDos, XmlElement)
                    ' The title is the second "|" segment of the leaf Text, so "copy|Copy" gives
                    ' "Copy". On Yes the change is saved straight away and the handler returns.
                    If elemDos.GetAttribute("title") = Split(DOSList.Text, "|")(1) Then

                        If MsgBox("你确定要删除 " & Split(DOSList.Text, "|")(1) & " 吗？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            NodeDos.ParentNode.RemoveChild(NodeDos)
                            DOSList.Remove()
                            xmlDoc.Save(XmlPathName)
                            Exit Sub
                        Else
                            Exit Sub
                        End If

                    End If
                Next
            Else
                Continue For
            End If
        Next
        xmlDoc.Save(XmlPathName)
    End Sub

    Private Sub MainText_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MainText.KeyDown
        If e.KeyCode = Keys.Enter Then
            ToolStrip添加_Click(e, e)
        End If
    End Sub
    ''' <summary>
    ''' True makes 确定 add a new category. False makes it rename the category stored in DOSList. The
    ''' flag is set by 添加分类 and 编辑分类.
    ''' </summary>
    Dim TypeAdd_or_Edit As Boolean
    Private Sub 确定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 确定.Click
       
       
        If Trim(标题.Text) = "" Then
            MsgBox("标题不能为空")
        Else
            ' A new category is saved with only a title and no commands. A rename changes only the
            ' first category whose title matches.
            If TypeAdd_or_Edit Then
                Dim xmlDoc As New XmlDocument()
                xmlDoc.Load(XmlPathName)
                Dim root As XmlNode = xmlDoc.SelectSingleNode("batlist")
                Dim elem2 As XmlElement = xmlDoc.CreateElement("battype")
                elem2.SetAttribute("title", 标题.Text)
                root.AppendChild(elem2)
                xmlDoc.Save(XmlPathName)
            Else

                Dim xmlDoc As New XmlDocument()
                xmlDoc.Load(XmlPathName)
                Dim objXmlNode As XmlNode
                Dim root As XmlNode = xmlDoc.SelectSingleNode("batlist")
                Dim NodeList As XmlNodeList = root.ChildNodes
                For Each objXmlNode In NodeList
                    Dim elem As XmlElement = DirectCast(objXmlNode, XmlElement)
                    If elem.GetAttribute("title") = DOSList.Text Then

                        elem.SetAttribute("title", 标题.Text)

                        Exit For
                    End If
                Next
                xmlDoc.Save(XmlPathName)
            End If
            重载列表ToolStripMenuItem_Click(e, e)
            返回_Click(e, e)
        End If
    End Sub

    ''' <summary>
    ''' Hides the category editor controls and lets the tree fill the panel again.
    ''' </summary>
    Private Sub 返回_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 返回.Click
        Label8.Visible = False
        标题.Visible = False
        确定.Visible = False
        返回.Visible = False
        TVDosList.Visible = True
        TVDosList.Dock = DockStyle.Fill
    End Sub

    Private Sub 添加分类ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加分类ToolStripMenuItem.Click
        标题.Text = ""
        Label8.Visible = True
        标题.Visible = True
        确定.Visible = True
        返回.Visible = True
        TVDosList.Visible = False
        ' The title box starts empty, and 确定 will append a new category.
        TypeAdd_or_Edit = True
    End Sub

    Private Sub 编辑分类ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 编辑分类ToolStripMenuItem.Click
        Label8.Visible = True
        标题.Visible = True
        确定.Visible = True
        返回.Visible = True
        TVDosList.Visible = False
        标题.Text = DOSList.Text
        ' The title box is prefilled with the current name, and 确定 will rename the first category
        ' with that title.
        TypeAdd_or_Edit = False
    End Sub

    Private Sub 添加节点ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加节点ToolStripMenuItem.Click
        DosAdd_or_Edit = True
        Form3.Show()
        Form3.添加.Text = "添加"


    End Sub

    Private Sub 编辑节点ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 编辑节点ToolStripMenuItem.Click
        ' Form3 opens in edit mode and is filled from the selected leaf's Name parts. Only a
        ' lowercase "false" unchecks the two checkboxes. They are never set to True here, so
        ' otherwise they keep their previous state.
        DosAdd_or_Edit = False
        Form3.Show()
        Form3.添加.Text = "编辑"
        Dim SplitNode() As String = Split(DOSList.Name, "|||")
        If SplitNode(4) = "false" Then Form3.主参数.Checked = False
        If SplitNode(6) = "false" Then
            Form3.可选参数.Checked = False
        Else
            ' Unlike AfterSelect, blank pieces are not filtered out, so "a||b||" adds three nodes
            ' including an empty one. The list is not cleared before nodes are added.
            Dim SplitCanChange() As String = Split(SplitNode(3), "||")
            Dim i As Integer
            For i = 0 To SplitCanChange.Length - 1
                Form3.可选参数列表.Nodes.Add(SplitCanChange(i), SplitCanChange(i))
            Next
        End If
        Form3.标题.Text = SplitNode(0)
        Form3.命令.Text = SplitNode(1)
        Form3.命令说明.Text = SplitNode(2)
        Form3.参数.Text = SplitNode(5)

    End Sub

End Class

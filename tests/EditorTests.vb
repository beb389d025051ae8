Imports Bat编辑器Net2

''' <summary>
''' Checks the editing side of Form1 by driving its menu items, toolbar buttons, tree and text box
''' through the default instance that Open shows. Dialogs that a click opens are answered through
''' Answer with Pick, Reply or Accept, and files go to the per-run Work folder. Each test closes the
''' form in Finally, so the next Open starts from a fresh default instance and a freshly written
''' bat.xml.
''' </summary>
Public Class EditorTests
    ''' <summary>
    ''' Drops carriage returns so the expected strings can be written with LF alone, whatever line
    ''' endings the RichTextBox reports.
    ''' </summary>
    Private Shared Function Script(ByVal f As Form1) As String
        Return f.RichTextBox1.Text.Replace(vbCr, "")
    End Function

    <Fact>
    Public Sub GenerateMenuItemWritesTheBatFile()
        Dim f As Form1 = Open()
        Dim Bat As String = Path.Combine(Work, "ctrlu.bat")
        Try
            f.RichTextBox1.Text = "echo hi"
            ' The generate item opens a save dialog; Pick types the Bat path into it and accepts,
            ' and the file must then hold the script text exactly.
            Answer(Sub() f.生成RToolStripMenuItem.PerformClick(), Pick(Bat))
            Assert.Equal("echo hi", File.ReadAllText(Bat))
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub DoubleClickAppendsTheDosTextOfAParameterlessCommand()
        Dim f As Form1 = Open()
        Try
            ' Node (0,1) is 清屏, whose o is empty and MainE false, so a double-click appends its
            ' dos text "cls" and a line break.
            Raise(f.TVDosList, "OnMouseDoubleClick", At(Node(f, 0, 1), MouseButtons.Left, 2))
            Assert.Equal("cls" & vbLf, Script(f))
            ' Node (0,0) is 列目录, which has options and a main parameter, so the test expects the
            ' double-click to leave the script unchanged.
            Raise(f.TVDosList, "OnMouseDoubleClick", At(Node(f, 0, 0), MouseButtons.Left, 2))
            Assert.Equal("cls" & vbLf, Script(f))
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub SelectingANodeFillsOrClearsThePanes()
        Dim f As Form1 = Open()
        Try
            f.TVDosList.SelectedNode = Node(f, 0, 0)
            ' The i attribute "显示目录[crlf]第二行" is expected to show with its [crlf] marker turned
            ' into a CRLF line break.
            Assert.Equal("显示目录" & vbCrLf & "第二行", f.TextBox.Text)
            Assert.Equal("C:\", f.MainText.Text)
            ' The o value "/s：子目录||/b：只显示名称||" is expected to yield two items, without an empty
            ' one after the trailing "||".
            Assert.Equal({"/s：子目录", "/b：只显示名称"}, f.CheckedListBox1.Items.Cast(Of String)())
            Assert.True(f.MainText.Enabled AndAlso f.CheckedListBox1.Enabled)
            ' 暂停 has MainE "False" and oEt "false".
            f.TVDosList.SelectedNode = Node(f, 1, 0)
            Assert.False(f.MainText.Enabled OrElse f.CheckedListBox1.Enabled)
            ' Selecting a category node puts its title in the text box and empties the main
            ' parameter and the options list.
            f.TVDosList.SelectedNode = Node(f, 1)
            Assert.Equal("系统命令", f.TextBox.Text)
            Assert.Equal("", f.MainText.Text)
            Assert.Equal(0, f.CheckedListBox1.Items.Count)
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub AddCommandBuildsTheLineFromOptionsAndMainParameter()
        Dim f As Form1 = Open()
        Try
            f.TVDosList.SelectedNode = Node(f, 0, 0)
            f.CheckedListBox1.SetItemChecked(0, True)
            f.CheckedListBox1.SetItemChecked(1, True)
            f.MainText.Text = "C:\Program Files\x"
            f.ToolStrip添加.PerformClick()
            ' Both checked options contribute the part before "：", run together as "/s/b", and the
            ' path is expected in quotes: "dir" + " " + "/s/b" + " " + quoted path.
            Assert.Equal("dir /s/b ""C:\Program Files\x""" & vbLf, Script(f))
            f.CheckedListBox1.SetItemChecked(0, False)
            f.CheckedListBox1.SetItemChecked(1, False)
            f.MainText.Text = "a b"
            ' Enter in the main parameter box adds the command just as the add button does; with
            ' no options checked the middle part is empty, giving the double space in "dir  a b",
            ' and this value is expected without quotes.
            Raise(f.MainText, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Assert.Equal("dir /s/b ""C:\Program Files\x""" & vbLf & "dir  a b" & vbLf, Script(f))
            f.TVDosList.SelectedNode = Node(f, 1)
            ' With a category selected instead of a command, adding must leave the script as it
            ' was.
            f.ToolStrip添加.PerformClick()
            Assert.Equal("dir /s/b ""C:\Program Files\x""" & vbLf & "dir  a b" & vbLf, Script(f))
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub ToolbarAndContextMenuEditTheScript()
        Dim f As Form1 = Open()
        Try
            f.RichTextBox1.Text = "abc def"
            ' Selecting four characters takes "abc " with its space, so the cut leaves "def".
            f.RichTextBox1.Select(0, 4)
            f.ToolStrip剪切.PerformClick()
            Assert.Equal("def", Script(f))
            f.ToolStrip撤销.PerformClick()
            Assert.Equal("abc def", Script(f))
            f.ToolStrip重做.PerformClick()
            Assert.Equal("def", Script(f))
            f.RichTextBox1.Text = "xyz"
            f.RichTextBox1.Select(1, 1)
            f.复制CToolStripMenuItem.PerformClick()
            f.RichTextBox1.Select(0, 1)
            f.粘贴VToolStripMenuItem.PerformClick()
            Assert.Equal("yyz", Script(f).TrimEnd())
            f.RichTextBox1.Select(0, 2)
            f.ToolStrip复制.PerformClick()
            Assert.Equal("yy", Clipboard.GetText().TrimEnd())
            f.剪切ToolStripMenuItem.PerformClick()
            Assert.Equal("z", Script(f).TrimEnd())
            f.ToolStrip粘贴.PerformClick()
            Assert.Equal("yyz", Script(f).TrimEnd())

            f.RichTextBox1.Select(0, 3)
            ' The dialog's Font is set beforehand so that pressing OK hands this font back to be
            ' applied to the selection.
            f.FontDialog1.Font = New Font(FontFamily.GenericSansSerif, 14, FontStyle.Bold)
            Answer(Sub() f.ToolStrip字体.PerformClick(), Accept())
            Assert.Equal(14, CInt(f.RichTextBox1.SelectionFont.Size))
            Assert.True(f.RichTextBox1.SelectionFont.Bold)
            f.ColorDialog1.Color = Color.Red
            Answer(Sub() f.颜色CToolStripMenuItem.PerformClick(), Accept())
            ' Colours are compared by ARGB because Color equality also compares how the colour was
            ' named, not just its value.
            Assert.Equal(Color.Red.ToArgb(), f.RichTextBox1.SelectionColor.ToArgb())
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub NewClearsTheScriptAndSavesItWhenAsked()
        Dim f As Form1 = Open()
        Dim First As String = Path.Combine(Work, "new1.rtf")
        Dim Kept As String = Path.Combine(Work, "new2.rtf")
        Try
            f.RichTextBox1.Text = "  "
            ' Whitespace-only text counts as empty: the script is cleared with no prompt at all.
            Assert.Empty(Answer(Sub() f.ToolStrip新建.PerformClick(), Reply(DialogResult.No)))
            Assert.Equal("", f.RichTextBox1.Text)
            f.RichTextBox1.Text = "echo 1"
            ' Non-empty text brings exactly one save prompt; answering No clears without writing
            ' anything.
            Assert.Single(Answer(Sub() f.ToolStrip新建.PerformClick(), Reply(DialogResult.No)))
            Assert.Equal("", f.RichTextBox1.Text)
            f.RichTextBox1.Text = "echo 2"
            ' Answering Yes opens a save dialog, the script goes to First, and only then is the
            ' editor cleared.
            Answer(Sub() f.新建ToolStripMenuItem.PerformClick(), Reply(DialogResult.Yes), Pick(First))
            Assert.Equal("", f.RichTextBox1.Text)
            Assert.Contains("echo 2", File.ReadAllText(First))
            ' With a remembered path the script is saved there without a dialog.
            f.RichTextBox1.Text = "echo 3"
            ' New cleared any remembered path, so this save is expected to ask, and Kept becomes
            ' the path remembered for later saves.
            Answer(Sub() f.ToolStrip保存.PerformClick(), Pick(Kept))
            f.RichTextBox1.Text = "echo 4"
            ' Only the Yes/No prompt appears; the Pick answer stays unused because the save goes
            ' to Kept without a dialog.
            Assert.Single(Answer(Sub() f.ToolStrip新建.PerformClick(), Reply(DialogResult.Yes), Pick(First)))
            Assert.Contains("echo 4", File.ReadAllText(Kept))
            Assert.Equal("", f.RichTextBox1.Text)
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub SaveAsksForAPathOnceAndOpenLoadsTheRtf()
        Dim f As Form1 = Open()
        Dim Rtf As String = Path.Combine(Work, "save.rtf")
        Try
            f.RichTextBox1.Text = "one"
            ' The first save has no path yet, so it opens exactly one dialog.
            Assert.Single(Answer(Sub() f.保存ToolStripMenuItem.PerformClick(), Pick(Rtf)))
            f.RichTextBox1.Text = "two"
            ' The second save reuses the path from the first and opens no dialog.
            Assert.Empty(Answer(Sub() f.ToolStrip保存.PerformClick(), Pick(Rtf)))
            f.RichTextBox1.Clear()
            Answer(Sub() f.ToolStrip打开.PerformClick(), Pick(Rtf))
            Assert.Equal("two", Script(f).TrimEnd())
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub ImportReadsABatAndGenerateWritesPlainText()
        Dim f As Form1 = Open()
        Dim Source As String = Path.Combine(Work, "in.bat")
        Dim Bat As String = Path.Combine(Work, "out.bat")
        Try
            File.WriteAllText(Source, "echo 1" & vbLf & "pause")
            Answer(Sub() f.导入FToolStripMenuItem.PerformClick(), Pick(Source))
            ' The imported text keeps the file's lines, LF-only after Script.
            Assert.Equal("echo 1" & vbLf & "pause", Script(f))
            f.RichTextBox1.SelectAll()
            ' Bold is set on all the text so that RTF formatting exists, yet the generated file
            ' must equal the plain Text.
            f.RichTextBox1.SelectionFont = New Font(f.RichTextBox1.Font, FontStyle.Bold)
            Answer(Sub() f.ToolStrip生成.PerformClick(), Pick(Bat))
            Assert.Equal(f.RichTextBox1.Text, File.ReadAllText(Bat))
        Finally
            Close(f)
        End Try
    End Sub
End Class

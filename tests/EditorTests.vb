Imports Bat编辑器Net2

Public Class EditorTests
    Private Shared Function Script(ByVal f As Form1) As String
        Return f.RichTextBox1.Text.Replace(vbCr, "")
    End Function

    <Fact>
    Public Sub GenerateMenuItemWritesTheBatFile()
        Dim f As Form1 = Open()
        Dim Bat As String = Path.Combine(Work, "ctrlu.bat")
        Try
            f.RichTextBox1.Text = "echo hi"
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
            Raise(f.TVDosList, "OnMouseDoubleClick", At(Node(f, 0, 1), MouseButtons.Left, 2))
            Assert.Equal("cls" & vbLf, Script(f))
            Raise(f.TVDosList, "OnMouseDoubleClick", At(Node(f, 0, 0), MouseButtons.Left, 2))
            Assert.Equal("cls" & vbLf, Script(f))
        Finally
            Close(f)
        End Try
    End Sub
End Class

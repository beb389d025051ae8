''' <summary>
''' Collects a command's title, command text, description, optional main parameter and a list of
''' optional parameters, then writes them as a "bat" element under the matching category of the XML
''' list file at XmlPathName. The tree of optional parameters and an entry panel share the same
''' space: 添加新参数 shows the entry panel, and 返回 or a successful 确定 brings the tree back. The global
''' DosAdd_or_Edit decides whether 添加 appends a new element or updates the existing element with the
''' same title. On success the form closes and Form1 reloads its list.
''' </summary>
Public Class Form3
    'DosAdd_or_Edit这个全局变量用于指示主窗体使用此窗体进行的是添加操作还是修改操作
    Private Sub 主参数_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 主参数.CheckedChanged
        ' Whether this box is enabled is written as the MainE attribute, and it decides whether a
        ' blank main parameter is rejected.
        If 主参数.Checked = True Then
            参数.Enabled = True
        Else
            参数.Enabled = False
        End If
    End Sub
    Private Sub 可选参数_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 可选参数.CheckedChanged
        If 可选参数.Checked = True Then
            ' GroupBox1's enabled state becomes the oEt attribute and decides whether an empty
            ' optional-parameter list is rejected.
            GroupBox1.Enabled = True
        Else
            GroupBox1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Swaps the tree for the empty entry panel so a new optional parameter can be typed in.
    ''' </summary>
    Private Sub 添加新参数ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加新参数ToolStripMenuItem.Click

        可选参数列表.Visible = False
        可选参数_参数.Clear()
        可选参数_说明.Clear()
        Label8.Visible = True
        Label9.Visible = True
        可选参数_参数.Visible = True
        可选参数_说明.Visible = True
        确定.Visible = True
        返回.Visible = True
    End Sub

    ''' <summary>
    ''' Removes the node picked by the last right-click; if that click hit empty space the field is
    ''' Nothing and nothing is removed.
    ''' </summary>
    Private Sub 删除参数ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除参数ToolStripMenuItem.Click
        If Node可选参数 IsNot Nothing Then
            Node可选参数.Remove()
        End If
    End Sub

    ''' <summary>
    ''' Set on right-click so the context menu knows which optional-parameter node to delete.
    ''' </summary>
    Dim Node可选参数 As TreeNode
    Private Sub 可选参数列表_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 可选参数列表.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Node可选参数 = 可选参数列表.GetNodeAt(e.X, e.Y)
        End If
    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        返回_Click(e, e)
        ' In edit mode the title cannot change, because 添加 uses it to find the element to update.
        If DosAdd_or_Edit = False Then
            标题.Enabled = False
        Else
            标题.Enabled = True
        End If
        ToolTip1.SetToolTip(命令说明, "输入 [crlf] 可换行")
    End Sub

    Private Sub 返回_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 返回.Click
        可选参数列表.Visible = True
        可选参数列表.Dock = DockStyle.Fill
        Label8.Visible = False
        Label9.Visible = False
        可选参数_参数.Visible = False
        可选参数_说明.Visible = False
        确定.Visible = False
        返回.Visible = False
    End Sub

    Private Sub 确定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 确定.Click
        ' Both fields must be non-blank after trimming. The node key and text are both
        ' "parameter：description", so "/s" and "subdirs" become "/s：subdirs".
        If Trim(可选参数_参数.Text) <> "" And Trim(可选参数_说明.Text) <> "" Then
            可选参数列表.Nodes.Add(可选参数_参数.Text & "：" & 可选参数_说明.Text, 可选参数_参数.Text & "：" & 可选参数_说明.Text)
            返回_Click(e, e)
        Else
            MsgBox("参数或说明不能为空")
        End If
    End Sub

    Private Sub 取消_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 取消.Click
        Close()
    End Sub

    Private Sub 添加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加.Click
        '这里是添加的Click事件
        On Error GoTo 112
        If Trim(标题.Text) = "" Or Trim(命令.Text) = "" Or Trim(命令说明.Text) = "" Then
            MsgBox("标题、命令、说明不能为空！")
            Exit Sub
        End If
        If 参数.Enabled = True And Trim(参数.Text) = "" Then
            MsgBox("主参数不能为空，请填写主参数或设置无主参数")
            Exit Sub
        End If
        If GroupBox1.Enabled = True And 可选参数列表.Nodes.Count < 1 Then
            MsgBox("可选参数不能为空，请添加可选参数或设置无可选参数")
            Exit Sub
        End If

        ' Every node name is followed by "||", including the last one. Nodes "/a：x" and "/b：y"
        ' give "/a：x||/b：y||", and an empty list gives "".
        Dim o As String = ""
        If 可选参数列表.Nodes.Count > 1 Then
            For i2 As Integer = 0 To 可选参数列表.Nodes.Count - 2 '因为i2是数字序列，所以不能使用-1

                o = o & 可选参数列表.Nodes(i2).Name & "||"
            Next
            o = o & 可选参数列表.Nodes(可选参数列表.Nodes.Count - 1).Name & "||"
        Else
            If 可选参数列表.Nodes.Count > 0 Then
                o = o & 可选参数列表.Nodes(可选参数列表.Nodes.Count - 1).Name & "||"
            End If
        End If

        Dim xml As New Xml.XmlDocument
        ' With no resolver, the document does not fetch external resources while loading.
        xml.XmlResolver = Nothing
        xml.Load(XmlPathName)
        Dim SelectNode As Xml.XmlNodeList = xml.SelectSingleNode("batlist").ChildNodes
        Dim item As Xml.XmlNode
        Dim element As Xml.XmlElement
        For Each item In SelectNode
            element = item
            Dim comparison As String
            ' If DOSList is a category node, its own text names the category; otherwise it is a
            ' command, and its parent's text names the category.
            If InStr(DOSList.Name, "[Bat编辑器]分类") > 0 Then
                comparison = DOSList.Text
            Else
                comparison = DOSList.Parent.Text
            End If
            ' Only the first category whose title matches is changed, because of the Exit For
            ' below.
            If element.GetAttribute("title") = comparison Then
                If DosAdd_or_Edit Then
                    Dim x = xml.CreateElement("bat")
                    x.SetAttribute("title", 标题.Text)
                    x.SetAttribute("dos", 命令.Text)
                    x.SetAttribute("i", 命令说明.Text)
                    If 参数.Enabled Then
                        x.SetAttribute("MainE", "true")
                    Else
                        x.SetAttribute("MainE", "false")
                    End If
                    If GroupBox1.Enabled Then
                        x.SetAttribute("oEt", "true")
                    Else
                        x.SetAttribute("oEt", "false")
                    End If
                    x.SetAttribute("MainText", 参数.Text)
                    x.SetAttribute("o", o)
                    element.AppendChild(x)
                Else
                    ' Edit mode updates every child with a matching title but leaves the title
                    ' attribute itself unchanged.
                    For Each it1 As Xml.XmlNode In element.ChildNodes
                        Dim e1 As Xml.XmlElement = it1
                        If e1.GetAttribute("title") = 标题.Text Then
                            e1.SetAttribute("dos", 命令.Text)
                            e1.SetAttribute("i", 命令说明.Text)
                            If 参数.Enabled Then
                                e1.SetAttribute("MainE", "true")
                            Else
                                e1.SetAttribute("MainE", "false")
                            End If
                            If GroupBox1.Enabled Then
                                e1.SetAttribute("oEt", "true")
                            Else
                                e1.SetAttribute("oEt", "false")
                            End If
                            e1.SetAttribute("MainText", 参数.Text)
                            e1.SetAttribute("o", o)
                        End If
                    Next
                End If
                xml.Save(XmlPathName)
                Exit For
            End If
        Next
        ' The file is written again after the loop, so it is rewritten even when no category
        ' matched.
        xml.Save(XmlPathName)

        Close()
        ' Runs after Close so the main list shows the saved change.
        Form1.重载列表ToolStripMenuItem_Click(e, e)
        Exit Sub
112:
        ' The list file could not be read or written: the form stays open with the user's input.
        MsgBox("缺少 " & XmlPathName & " 文件或 " & XmlPathName & " 文件数据有误，命令未保存：" & Err.Description)
    End Sub

End Class

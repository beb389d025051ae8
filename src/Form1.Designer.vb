<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.TextBox = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.MainText = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.确定 = New System.Windows.Forms.Button
        Me.标题 = New System.Windows.Forms.TextBox
        Me.返回 = New System.Windows.Forms.Button
        Me.TVDosList = New System.Windows.Forms.TreeView
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.添加分类ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.编辑分类ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.删除分类ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.添加节点ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.编辑节点ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.删除命令ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.重载列表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.字体TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.颜色CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.剪切ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.复制CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.粘贴VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStrip字体 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip颜色 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip生成 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip保存 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip导入 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip打开 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip新建 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip添加 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip撤销 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip重做 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip剪切 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip复制 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip粘贴 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.新建ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.打开OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.导入FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.生成RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.设置OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.常规设置CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.帮助ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.官方网站ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.小C社区ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.蓝梦网络ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.版本更新ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.检查更新ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.更新页面ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.关于Bat编辑器ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.RichTextBox1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LinkLabel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.StatusStrip1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStrip1)
        Me.SplitContainer1.Size = New System.Drawing.Size(761, 497)
        Me.SplitContainer1.SplitterDistance = 154
        Me.SplitContainer1.TabIndex = 2
        '
        'TextBox
        '
        Me.TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.TextBox.Location = New System.Drawing.Point(248, 42)
        Me.TextBox.Multiline = True
        Me.TextBox.Name = "TextBox"
        Me.TextBox.ReadOnly = True
        Me.TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox.Size = New System.Drawing.Size(283, 112)
        Me.TextBox.TabIndex = 11
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.MainText)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(248, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(283, 42)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "主参数"
        '
        'MainText
        '
        Me.MainText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainText.ForeColor = System.Drawing.Color.Red
        Me.MainText.Location = New System.Drawing.Point(3, 17)
        Me.MainText.Name = "MainText"
        Me.MainText.Size = New System.Drawing.Size(277, 21)
        Me.MainText.TabIndex = 8
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckedListBox1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox2.Location = New System.Drawing.Point(531, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(230, 154)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "可选参数"
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.CheckOnClick = True
        Me.CheckedListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.HorizontalScrollbar = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(3, 17)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(224, 134)
        Me.CheckedListBox1.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.确定)
        Me.GroupBox1.Controls.Add(Me.标题)
        Me.GroupBox1.Controls.Add(Me.返回)
        Me.GroupBox1.Controls.Add(Me.TVDosList)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(248, 154)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "命令列表"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(6, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "标题："
        '
        '确定
        '
        Me.确定.ForeColor = System.Drawing.Color.Black
        Me.确定.Location = New System.Drawing.Point(96, 76)
        Me.确定.Name = "确定"
        Me.确定.Size = New System.Drawing.Size(70, 30)
        Me.确定.TabIndex = 12
        Me.确定.Text = "确定"
        Me.确定.UseVisualStyleBackColor = True
        '
        '标题
        '
        Me.标题.Location = New System.Drawing.Point(53, 39)
        Me.标题.Name = "标题"
        Me.标题.Size = New System.Drawing.Size(189, 21)
        Me.标题.TabIndex = 11
        '
        '返回
        '
        Me.返回.ForeColor = System.Drawing.Color.Black
        Me.返回.Location = New System.Drawing.Point(172, 76)
        Me.返回.Name = "返回"
        Me.返回.Size = New System.Drawing.Size(70, 30)
        Me.返回.TabIndex = 13
        Me.返回.Text = "返回"
        Me.返回.UseVisualStyleBackColor = True
        '
        'TVDosList
        '
        Me.TVDosList.ContextMenuStrip = Me.ContextMenuStrip2
        Me.TVDosList.Location = New System.Drawing.Point(190, 122)
        Me.TVDosList.Name = "TVDosList"
        Me.TVDosList.ShowNodeToolTips = True
        Me.TVDosList.Size = New System.Drawing.Size(52, 26)
        Me.TVDosList.TabIndex = 0
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.添加分类ToolStripMenuItem, Me.编辑分类ToolStripMenuItem, Me.删除分类ToolStripMenuItem, Me.ToolStripSeparator4, Me.添加节点ToolStripMenuItem, Me.编辑节点ToolStripMenuItem, Me.删除命令ToolStripMenuItem, Me.ToolStripSeparator3, Me.重载列表ToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(125, 170)
        '
        '添加分类ToolStripMenuItem
        '
        Me.添加分类ToolStripMenuItem.Image = My.Resources.Resources.application_put
        Me.添加分类ToolStripMenuItem.Name = "添加分类ToolStripMenuItem"
        Me.添加分类ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.添加分类ToolStripMenuItem.Text = "添加分类"
        '
        '编辑分类ToolStripMenuItem
        '
        Me.编辑分类ToolStripMenuItem.Image = My.Resources.Resources.application_edit
        Me.编辑分类ToolStripMenuItem.Name = "编辑分类ToolStripMenuItem"
        Me.编辑分类ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.编辑分类ToolStripMenuItem.Text = "编辑分类"
        '
        '删除分类ToolStripMenuItem
        '
        Me.删除分类ToolStripMenuItem.Image = My.Resources.Resources.application_delete
        Me.删除分类ToolStripMenuItem.Name = "删除分类ToolStripMenuItem"
        Me.删除分类ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.删除分类ToolStripMenuItem.Text = "删除分类"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(121, 6)
        '
        '添加节点ToolStripMenuItem
        '
        Me.添加节点ToolStripMenuItem.Image = My.Resources.Resources.page_white_put
        Me.添加节点ToolStripMenuItem.Name = "添加节点ToolStripMenuItem"
        Me.添加节点ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.添加节点ToolStripMenuItem.Text = "添加命令"
        '
        '编辑节点ToolStripMenuItem
        '
        Me.编辑节点ToolStripMenuItem.Image = My.Resources.Resources.page_white_edit
        Me.编辑节点ToolStripMenuItem.Name = "编辑节点ToolStripMenuItem"
        Me.编辑节点ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.编辑节点ToolStripMenuItem.Text = "编辑命令"
        '
        '删除命令ToolStripMenuItem
        '
        Me.删除命令ToolStripMenuItem.Image = My.Resources.Resources.page_white_delete
        Me.删除命令ToolStripMenuItem.Name = "删除命令ToolStripMenuItem"
        Me.删除命令ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.删除命令ToolStripMenuItem.Text = "删除命令"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(121, 6)
        '
        '重载列表ToolStripMenuItem
        '
        Me.重载列表ToolStripMenuItem.Image = My.Resources.Resources.arrow_refresh
        Me.重载列表ToolStripMenuItem.Name = "重载列表ToolStripMenuItem"
        Me.重载列表ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.重载列表ToolStripMenuItem.Text = "重载列表"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 40)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(761, 277)
        Me.RichTextBox1.TabIndex = 3
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.WordWrap = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.字体TToolStripMenuItem, Me.颜色CToolStripMenuItem, Me.ToolStripMenuItem1, Me.剪切ToolStripMenuItem, Me.复制CToolStripMenuItem, Me.粘贴VToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(113, 120)
        '
        '字体TToolStripMenuItem
        '
        Me.字体TToolStripMenuItem.Image = My.Resources.Resources.text_allcaps
        Me.字体TToolStripMenuItem.Name = "字体TToolStripMenuItem"
        Me.字体TToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.字体TToolStripMenuItem.Text = "字体 &T"
        '
        '颜色CToolStripMenuItem
        '
        Me.颜色CToolStripMenuItem.Image = My.Resources.Resources.FontColor
        Me.颜色CToolStripMenuItem.Name = "颜色CToolStripMenuItem"
        Me.颜色CToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.颜色CToolStripMenuItem.Text = "颜色 &C"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(109, 6)
        '
        '剪切ToolStripMenuItem
        '
        Me.剪切ToolStripMenuItem.Image = My.Resources.Resources.cut
        Me.剪切ToolStripMenuItem.Name = "剪切ToolStripMenuItem"
        Me.剪切ToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.剪切ToolStripMenuItem.Text = "剪切 &X"
        '
        '复制CToolStripMenuItem
        '
        Me.复制CToolStripMenuItem.Image = My.Resources.Resources.page_copy
        Me.复制CToolStripMenuItem.Name = "复制CToolStripMenuItem"
        Me.复制CToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.复制CToolStripMenuItem.Text = "复制 &C"
        '
        '粘贴VToolStripMenuItem
        '
        Me.粘贴VToolStripMenuItem.Image = My.Resources.Resources.page_white_paste
        Me.粘贴VToolStripMenuItem.Name = "粘贴VToolStripMenuItem"
        Me.粘贴VToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.粘贴VToolStripMenuItem.Text = "粘贴 &V"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel1.Location = New System.Drawing.Point(0, 25)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(761, 15)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "2010最新、最好看的电影，热门电影、动作片，喜剧片，恐怖片尽在电影粥 http://www.movie-ads.example"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LinkLabel1.UseCompatibleTextRendering = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 317)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(761, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(32, 17)
        Me.ToolStripStatusLabel1.Text = "版本"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(714, 17)
        Me.ToolStripStatusLabel2.Spring = True
        Me.ToolStripStatusLabel2.Text = "版权归：BRARENEX 与 calvetec 所有，翻版必究"
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip字体, Me.ToolStrip颜色, Me.ToolStrip生成, Me.ToolStrip保存, Me.ToolStrip导入, Me.ToolStrip打开, Me.ToolStrip新建, Me.ToolStrip添加, Me.ToolStripSeparator1, Me.ToolStrip撤销, Me.ToolStrip重做, Me.ToolStripButton3, Me.ToolStrip剪切, Me.ToolStrip复制, Me.ToolStrip粘贴, Me.ToolStripSeparator2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(761, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStrip字体
        '
        Me.ToolStrip字体.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip字体.Image = My.Resources.Resources.text_allcaps
        Me.ToolStrip字体.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip字体.Name = "ToolStrip字体"
        Me.ToolStrip字体.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip字体.Text = "字体"
        '
        'ToolStrip颜色
        '
        Me.ToolStrip颜色.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip颜色.Image = My.Resources.Resources.FontColor
        Me.ToolStrip颜色.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip颜色.Name = "ToolStrip颜色"
        Me.ToolStrip颜色.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip颜色.Text = "颜色"
        '
        'ToolStrip生成
        '
        Me.ToolStrip生成.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStrip生成.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip生成.Image = My.Resources.Resources.doc_page_previous
        Me.ToolStrip生成.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip生成.Name = "ToolStrip生成"
        Me.ToolStrip生成.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip生成.Text = "生成(Bat批处理文件)"
        '
        'ToolStrip保存
        '
        Me.ToolStrip保存.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStrip保存.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip保存.Image = My.Resources.Resources.disk
        Me.ToolStrip保存.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip保存.Name = "ToolStrip保存"
        Me.ToolStrip保存.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip保存.Text = "保存"
        '
        'ToolStrip导入
        '
        Me.ToolStrip导入.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStrip导入.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip导入.Image = My.Resources.Resources.doc_page
        Me.ToolStrip导入.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip导入.Name = "ToolStrip导入"
        Me.ToolStrip导入.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip导入.Text = "导入(Txt、Bat文件)"
        '
        'ToolStrip打开
        '
        Me.ToolStrip打开.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStrip打开.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip打开.Image = My.Resources.Resources.open
        Me.ToolStrip打开.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip打开.Name = "ToolStrip打开"
        Me.ToolStrip打开.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip打开.Text = "打开(RTF文件)"
        '
        'ToolStrip新建
        '
        Me.ToolStrip新建.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStrip新建.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip新建.Image = My.Resources.Resources.page
        Me.ToolStrip新建.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip新建.Name = "ToolStrip新建"
        Me.ToolStrip新建.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip新建.Text = "新建"
        '
        'ToolStrip添加
        '
        Me.ToolStrip添加.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStrip添加.Image = My.Resources.Resources.dui
        Me.ToolStrip添加.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip添加.Name = "ToolStrip添加"
        Me.ToolStrip添加.Size = New System.Drawing.Size(76, 22)
        Me.ToolStrip添加.Text = "添加命令"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStrip撤销
        '
        Me.ToolStrip撤销.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip撤销.Image = My.Resources.Resources.arrow_undo
        Me.ToolStrip撤销.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip撤销.Name = "ToolStrip撤销"
        Me.ToolStrip撤销.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip撤销.Text = "撤销"
        '
        'ToolStrip重做
        '
        Me.ToolStrip重做.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip重做.Image = My.Resources.Resources.arrow_redo
        Me.ToolStrip重做.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip重做.Name = "ToolStrip重做"
        Me.ToolStrip重做.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip重做.Text = "重做"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStrip剪切
        '
        Me.ToolStrip剪切.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip剪切.Image = My.Resources.Resources.cut
        Me.ToolStrip剪切.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip剪切.Name = "ToolStrip剪切"
        Me.ToolStrip剪切.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip剪切.Text = "剪切"
        '
        'ToolStrip复制
        '
        Me.ToolStrip复制.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip复制.Image = My.Resources.Resources.page_copy
        Me.ToolStrip复制.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip复制.Name = "ToolStrip复制"
        Me.ToolStrip复制.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip复制.Text = "复制"
        '
        'ToolStrip粘贴
        '
        Me.ToolStrip粘贴.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip粘贴.Image = My.Resources.Resources.page_white_paste
        Me.ToolStrip粘贴.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip粘贴.Name = "ToolStrip粘贴"
        Me.ToolStrip粘贴.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip粘贴.Text = "粘贴"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "文本文件|*.txt|RTF文件|*.rtf"
        Me.OpenFileDialog1.Title = "请选择要导入的文件"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowItemReorder = True
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.文件ToolStripMenuItem, Me.设置OToolStripMenuItem, Me.帮助ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(761, 25)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '文件ToolStripMenuItem
        '
        Me.文件ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新建ToolStripMenuItem, Me.打开OToolStripMenuItem, Me.导入FToolStripMenuItem, Me.ToolStripSeparator5, Me.保存ToolStripMenuItem, Me.生成RToolStripMenuItem})
        Me.文件ToolStripMenuItem.Name = "文件ToolStripMenuItem"
        Me.文件ToolStripMenuItem.Size = New System.Drawing.Size(54, 21)
        Me.文件ToolStripMenuItem.Text = "文件 &F"
        '
        '新建ToolStripMenuItem
        '
        Me.新建ToolStripMenuItem.Image = My.Resources.Resources.page
        Me.新建ToolStripMenuItem.Name = "新建ToolStripMenuItem"
        Me.新建ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.新建ToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.新建ToolStripMenuItem.Text = "新建 &N"
        '
        '打开OToolStripMenuItem
        '
        Me.打开OToolStripMenuItem.Image = My.Resources.Resources.open
        Me.打开OToolStripMenuItem.Name = "打开OToolStripMenuItem"
        Me.打开OToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.打开OToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.打开OToolStripMenuItem.Text = "打开 &O"
        '
        '导入FToolStripMenuItem
        '
        Me.导入FToolStripMenuItem.Image = My.Resources.Resources.doc_page
        Me.导入FToolStripMenuItem.Name = "导入FToolStripMenuItem"
        Me.导入FToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.导入FToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.导入FToolStripMenuItem.Text = "导入 &D"
        '
        '保存ToolStripMenuItem
        '
        Me.保存ToolStripMenuItem.Image = My.Resources.Resources.disk
        Me.保存ToolStripMenuItem.Name = "保存ToolStripMenuItem"
        Me.保存ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.保存ToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.保存ToolStripMenuItem.Text = "保存 &S"
        '
        '生成RToolStripMenuItem
        '
        Me.生成RToolStripMenuItem.Image = My.Resources.Resources.doc_page_previous
        Me.生成RToolStripMenuItem.Name = "生成RToolStripMenuItem"
        Me.生成RToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.生成RToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.生成RToolStripMenuItem.Text = "生成 &U"
        '
        '设置OToolStripMenuItem
        '
        Me.设置OToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.常规设置CToolStripMenuItem})
        Me.设置OToolStripMenuItem.Enabled = False
        Me.设置OToolStripMenuItem.Name = "设置OToolStripMenuItem"
        Me.设置OToolStripMenuItem.Size = New System.Drawing.Size(58, 21)
        Me.设置OToolStripMenuItem.Text = "设置 &O"
        '
        '常规设置CToolStripMenuItem
        '
        Me.常规设置CToolStripMenuItem.Name = "常规设置CToolStripMenuItem"
        Me.常规设置CToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.常规设置CToolStripMenuItem.Text = "常规设置 &C"
        '
        '帮助ToolStripMenuItem
        '
        Me.帮助ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.官方网站ToolStripMenuItem, Me.版本更新ToolStripMenuItem, Me.关于Bat编辑器ToolStripMenuItem})
        Me.帮助ToolStripMenuItem.Name = "帮助ToolStripMenuItem"
        Me.帮助ToolStripMenuItem.Size = New System.Drawing.Size(57, 21)
        Me.帮助ToolStripMenuItem.Text = "帮助 &H"
        '
        '官方网站ToolStripMenuItem
        '
        Me.官方网站ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.小C社区ToolStripMenuItem, Me.蓝梦网络ToolStripMenuItem})
        Me.官方网站ToolStripMenuItem.Name = "官方网站ToolStripMenuItem"
        Me.官方网站ToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.官方网站ToolStripMenuItem.Text = "官方网站 &H"
        '
        '小C社区ToolStripMenuItem
        '
        Me.小C社区ToolStripMenuItem.Name = "小C社区ToolStripMenuItem"
        Me.小C社区ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.小C社区ToolStripMenuItem.Text = "BRARENEX &C"
        '
        '蓝梦网络ToolStripMenuItem
        '
        Me.蓝梦网络ToolStripMenuItem.Name = "蓝梦网络ToolStripMenuItem"
        Me.蓝梦网络ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.蓝梦网络ToolStripMenuItem.Text = "calvetec &L"
        '
        '版本更新ToolStripMenuItem
        '
        Me.版本更新ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.检查更新ToolStripMenuItem, Me.更新页面ToolStripMenuItem})
        Me.版本更新ToolStripMenuItem.Enabled = False
        Me.版本更新ToolStripMenuItem.Name = "版本更新ToolStripMenuItem"
        Me.版本更新ToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.版本更新ToolStripMenuItem.Text = "版本更新 &U"
        '
        '检查更新ToolStripMenuItem
        '
        Me.检查更新ToolStripMenuItem.Name = "检查更新ToolStripMenuItem"
        Me.检查更新ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.检查更新ToolStripMenuItem.Text = "检查更新 &A"
        '
        '更新页面ToolStripMenuItem
        '
        Me.更新页面ToolStripMenuItem.Name = "更新页面ToolStripMenuItem"
        Me.更新页面ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.更新页面ToolStripMenuItem.Text = "更新页面 &B"
        '
        '关于Bat编辑器ToolStripMenuItem
        '
        Me.关于Bat编辑器ToolStripMenuItem.Name = "关于Bat编辑器ToolStripMenuItem"
        Me.关于Bat编辑器ToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.关于Bat编辑器ToolStripMenuItem.Text = "关于BatEdit &A"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 800
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(158, 6)
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(761, 522)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BAT编辑器(批处理编辑生成工具)"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents MainText As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip字体 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip颜色 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip保存 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip新建 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip添加 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip撤销 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip生成 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip重做 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip剪切 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip复制 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip粘贴 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip导入 As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ToolStrip打开 As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 新建ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打开OToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 导入FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 设置OToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 常规设置CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帮助ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 官方网站ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 版本更新ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关于Bat编辑器ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 蓝梦网络ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 小C社区ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 检查更新ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 更新页面ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents 生成RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 字体TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 颜色CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 剪切ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 复制CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 粘贴VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TVDosList As System.Windows.Forms.TreeView
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加分类ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 添加节点ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 编辑分类ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除分类ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 编辑节点ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除命令ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 重载列表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents 确定 As System.Windows.Forms.Button
    Friend WithEvents 标题 As System.Windows.Forms.TextBox
    Friend WithEvents 返回 As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator

End Class

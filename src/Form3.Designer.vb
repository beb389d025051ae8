<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
    '可以使用 Windows 窗体设计器修改它。它不能使用代码编辑器修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.标题 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.命令 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.主参数 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.可选参数 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.命令说明 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.参数 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.可选参数列表 = New System.Windows.Forms.TreeView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.添加新参数ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除参数ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.可选参数_说明 = New System.Windows.Forms.TextBox()
        Me.确定 = New System.Windows.Forms.Button()
        Me.可选参数_参数 = New System.Windows.Forms.TextBox()
        Me.返回 = New System.Windows.Forms.Button()
        Me.添加 = New System.Windows.Forms.Button()
        Me.取消 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "标题："
        '
        '标题
        '
        Me.标题.Location = New System.Drawing.Point(57, 34)
        Me.标题.Name = "标题"
        Me.标题.Size = New System.Drawing.Size(279, 21)
        Me.标题.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "命令："
        '
        '命令
        '
        Me.命令.Location = New System.Drawing.Point(57, 61)
        Me.命令.Name = "命令"
        Me.命令.Size = New System.Drawing.Size(279, 21)
        Me.命令.TabIndex = 3
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.Location = New System.Drawing.Point(12, 12)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "标题"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Enabled = False
        Me.CheckBox2.Location = New System.Drawing.Point(66, 12)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Text = "命令"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        '主参数
        '
        Me.主参数.AutoSize = True
        Me.主参数.Checked = True
        Me.主参数.CheckState = System.Windows.Forms.CheckState.Checked
        Me.主参数.Location = New System.Drawing.Point(198, 12)
        Me.主参数.Name = "主参数"
        Me.主参数.Size = New System.Drawing.Size(60, 16)
        Me.主参数.TabIndex = 0
        Me.主参数.Text = "主参数"
        Me.主参数.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Enabled = False
        Me.CheckBox4.Location = New System.Drawing.Point(120, 12)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox4.TabIndex = 2
        Me.CheckBox4.Text = "命令说明"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        '可选参数
        '
        Me.可选参数.AutoSize = True
        Me.可选参数.Checked = True
        Me.可选参数.CheckState = System.Windows.Forms.CheckState.Checked
        Me.可选参数.Location = New System.Drawing.Point(264, 12)
        Me.可选参数.Name = "可选参数"
        Me.可选参数.Size = New System.Drawing.Size(72, 16)
        Me.可选参数.TabIndex = 1
        Me.可选参数.Text = "可选参数"
        Me.可选参数.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "命令说明："
        '
        '命令说明
        '
        Me.命令说明.Location = New System.Drawing.Point(81, 88)
        Me.命令说明.Name = "命令说明"
        Me.命令说明.Size = New System.Drawing.Size(255, 21)
        Me.命令说明.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "参数说明："
        '
        '参数
        '
        Me.参数.Location = New System.Drawing.Point(81, 115)
        Me.参数.Name = "参数"
        Me.参数.Size = New System.Drawing.Size(255, 21)
        Me.参数.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.可选参数列表)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.可选参数_说明)
        Me.GroupBox1.Controls.Add(Me.确定)
        Me.GroupBox1.Controls.Add(Me.可选参数_参数)
        Me.GroupBox1.Controls.Add(Me.返回)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 142)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(324, 179)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "可选参数："
        '
        '可选参数列表
        '
        Me.可选参数列表.ContextMenuStrip = Me.ContextMenuStrip1
        Me.可选参数列表.Location = New System.Drawing.Point(287, 145)
        Me.可选参数列表.Name = "可选参数列表"
        Me.可选参数列表.Size = New System.Drawing.Size(34, 31)
        Me.可选参数列表.TabIndex = 10
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.添加新参数ToolStripMenuItem, Me.删除参数ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(125, 48)
        '
        '添加新参数ToolStripMenuItem
        '
        Me.添加新参数ToolStripMenuItem.Image = My.Resources.Resources.application_put
        Me.添加新参数ToolStripMenuItem.Name = "添加新参数ToolStripMenuItem"
        Me.添加新参数ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.添加新参数ToolStripMenuItem.Text = "添加参数"
        '
        '删除参数ToolStripMenuItem
        '
        Me.删除参数ToolStripMenuItem.Image = My.Resources.Resources.application_delete
        Me.删除参数ToolStripMenuItem.Name = "删除参数ToolStripMenuItem"
        Me.删除参数ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.删除参数ToolStripMenuItem.Text = "删除参数"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(6, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "说明："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(6, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "参数："
        '
        '可选参数_说明
        '
        Me.可选参数_说明.Location = New System.Drawing.Point(53, 55)
        Me.可选参数_说明.Name = "可选参数_说明"
        Me.可选参数_说明.Size = New System.Drawing.Size(265, 21)
        Me.可选参数_说明.TabIndex = 7
        '
        '确定
        '
        Me.确定.ForeColor = System.Drawing.Color.Black
        Me.确定.Location = New System.Drawing.Point(110, 127)
        Me.确定.Name = "确定"
        Me.确定.Size = New System.Drawing.Size(97, 30)
        Me.确定.TabIndex = 8
        Me.确定.Text = "确定"
        Me.确定.UseVisualStyleBackColor = True
        '
        '可选参数_参数
        '
        Me.可选参数_参数.Location = New System.Drawing.Point(53, 28)
        Me.可选参数_参数.Name = "可选参数_参数"
        Me.可选参数_参数.Size = New System.Drawing.Size(265, 21)
        Me.可选参数_参数.TabIndex = 6
        '
        '返回
        '
        Me.返回.ForeColor = System.Drawing.Color.Black
        Me.返回.Location = New System.Drawing.Point(220, 127)
        Me.返回.Name = "返回"
        Me.返回.Size = New System.Drawing.Size(97, 30)
        Me.返回.TabIndex = 9
        Me.返回.Text = "返回"
        Me.返回.UseVisualStyleBackColor = True
        '
        '添加
        '
        Me.添加.Location = New System.Drawing.Point(12, 327)
        Me.添加.Name = "添加"
        Me.添加.Size = New System.Drawing.Size(156, 40)
        Me.添加.TabIndex = 11
        Me.添加.Text = "添加"
        Me.添加.UseVisualStyleBackColor = True
        '
        '取消
        '
        Me.取消.Location = New System.Drawing.Point(174, 327)
        Me.取消.Name = "取消"
        Me.取消.Size = New System.Drawing.Size(162, 40)
        Me.取消.TabIndex = 12
        Me.取消.Text = "取消"
        Me.取消.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(337, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 12)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "*"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(337, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 12)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "*"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(337, 91)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(11, 12)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "*"
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(6, 90)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(312, 29)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "注意：如果存在多个参数，并多个参数之间需要添加空格，请自行在参数最前面加上空格。"
        '
        'ToolTip1
        '
        Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(348, 375)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.添加)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.可选参数)
        Me.Controls.Add(Me.取消)
        Me.Controls.Add(Me.主参数)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.参数)
        Me.Controls.Add(Me.命令说明)
        Me.Controls.Add(Me.命令)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.标题)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "添加编辑"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 标题 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 命令 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents 主参数 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents 可选参数 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 命令说明 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 参数 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加 As System.Windows.Forms.Button
    Friend WithEvents 取消 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents 添加新参数ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除参数ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 可选参数列表 As System.Windows.Forms.TreeView
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents 可选参数_说明 As System.Windows.Forms.TextBox
    Friend WithEvents 可选参数_参数 As System.Windows.Forms.TextBox
    Friend WithEvents 确定 As System.Windows.Forms.Button
    Friend WithEvents 返回 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class

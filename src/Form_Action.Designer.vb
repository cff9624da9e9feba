<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Action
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
        Me.components = New System.ComponentModel.Container()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tabCtl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lk_udf1 = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbo1 = New System.Windows.Forms.ComboBox()
        Me.cmbs1 = New System.Windows.Forms.ComboBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmbl3 = New System.Windows.Forms.ComboBox()
        Me.lv_second = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lblColorbk = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbo4 = New System.Windows.Forms.ComboBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblColorfont = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbo5 = New System.Windows.Forms.ComboBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cmbl6 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.cmbl7 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.cmCond = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.删除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.UcMulCal1 = New Ixdeto.ucMulCal()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lkp5 = New System.Windows.Forms.LinkLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lkp4 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1.SuspendLayout()
        Me.tabCtl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.cmCond.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(624, 445)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(86, 37)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "取消"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(50, 445)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(89, 37)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "添加"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tabCtl)
        Me.GroupBox1.Controls.Add(Me.ListView1)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(719, 422)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "编辑动作"
        '
        'tabCtl
        '
        Me.tabCtl.Controls.Add(Me.TabPage1)
        Me.tabCtl.Controls.Add(Me.TabPage3)
        Me.tabCtl.Controls.Add(Me.TabPage4)
        Me.tabCtl.Controls.Add(Me.TabPage5)
        Me.tabCtl.Controls.Add(Me.TabPage6)
        Me.tabCtl.Controls.Add(Me.TabPage7)
        Me.tabCtl.Controls.Add(Me.TabPage8)
        Me.tabCtl.Controls.Add(Me.TabPage9)
        Me.tabCtl.Location = New System.Drawing.Point(13, 199)
        Me.tabCtl.Name = "tabCtl"
        Me.tabCtl.SelectedIndex = 0
        Me.tabCtl.Size = New System.Drawing.Size(695, 209)
        Me.tabCtl.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(687, 181)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.UcMulCal1)
        Me.Panel1.Controls.Add(Me.lk_udf1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cmbo1)
        Me.Panel1.Controls.Add(Me.cmbs1)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(677, 187)
        Me.Panel1.TabIndex = 4
        '
        'lk_udf1
        '
        Me.lk_udf1.AutoSize = True
        Me.lk_udf1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lk_udf1.Location = New System.Drawing.Point(315, 108)
        Me.lk_udf1.Name = "lk_udf1"
        Me.lk_udf1.Size = New System.Drawing.Size(105, 14)
        Me.lk_udf1.TabIndex = 25
        Me.lk_udf1.TabStop = True
        Me.lk_udf1.Text = "进入高级表达式"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label4.Location = New System.Drawing.Point(315, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(245, 14)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "可输入数字、文本。下拉还有其他选项"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label1.Image = My.Resources.Resources.info1
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(295, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 14)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "  "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(276, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(21, 14)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "为"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(53, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 14)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "设置"
        '
        'cmbo1
        '
        Me.cmbo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbo1.FormattingEnabled = True
        Me.cmbo1.ItemHeight = 14
        Me.cmbo1.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "此单元格", "指定单元格"})
        Me.cmbo1.Location = New System.Drawing.Point(94, 36)
        Me.cmbo1.Name = "cmbo1"
        Me.cmbo1.Size = New System.Drawing.Size(179, 22)
        Me.cmbo1.TabIndex = 9
        '
        'cmbs1
        '
        Me.cmbs1.FormattingEnabled = True
        Me.cmbs1.ItemHeight = 14
        Me.cmbs1.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "此单元格", "指定单元格"})
        Me.cmbs1.Location = New System.Drawing.Point(299, 36)
        Me.cmbs1.Name = "cmbs1"
        Me.cmbs1.Size = New System.Drawing.Size(329, 22)
        Me.cmbs1.TabIndex = 8
        Me.cmbs1.Text = "8"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(687, 181)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cmbl3)
        Me.Panel2.Controls.Add(Me.lv_second)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(5, -3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(677, 187)
        Me.Panel2.TabIndex = 5
        '
        'cmbl3
        '
        Me.cmbl3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbl3.FormattingEnabled = True
        Me.cmbl3.Items.AddRange(New Object() {"固定单元格下方的未使用行", "固定表格的最后未使用行", "固定行"})
        Me.cmbl3.Location = New System.Drawing.Point(67, 18)
        Me.cmbl3.Name = "cmbl3"
        Me.cmbl3.Size = New System.Drawing.Size(471, 22)
        Me.cmbl3.TabIndex = 13
        '
        'lv_second
        '
        Me.lv_second.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lv_second.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lv_second.Location = New System.Drawing.Point(67, 46)
        Me.lv_second.Name = "lv_second"
        Me.lv_second.Size = New System.Drawing.Size(471, 128)
        Me.lv_second.TabIndex = 12
        Me.lv_second.UseCompatibleStateImageBehavior = False
        Me.lv_second.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "cmd"
        Me.ColumnHeader1.Width = 200
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 14)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "定位到"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(687, 181)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.lkp4)
        Me.Panel4.Controls.Add(Me.Label39)
        Me.Panel4.Controls.Add(Me.Label40)
        Me.Panel4.Controls.Add(Me.lblColorbk)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.cmbo4)
        Me.Panel4.Location = New System.Drawing.Point(5, -3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(677, 187)
        Me.Panel4.TabIndex = 5
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label39.Image = My.Resources.Resources.info1
        Me.Label39.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label39.Location = New System.Drawing.Point(369, 64)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(21, 14)
        Me.Label39.TabIndex = 24
        Me.Label39.Text = "  "
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label40.Location = New System.Drawing.Point(389, 64)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(147, 14)
        Me.Label40.TabIndex = 23
        Me.Label40.Text = "点击上方，可选择颜色"
        '
        'lblColorbk
        '
        Me.lblColorbk.AutoSize = True
        Me.lblColorbk.BackColor = System.Drawing.Color.Green
        Me.lblColorbk.Location = New System.Drawing.Point(367, 35)
        Me.lblColorbk.Name = "lblColorbk"
        Me.lblColorbk.Size = New System.Drawing.Size(35, 14)
        Me.lblColorbk.TabIndex = 22
        Me.lblColorbk.Text = "绿色"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(270, 35)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(91, 14)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "的背景颜色为"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(24, 34)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 14)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "设置"
        '
        'cmbo4
        '
        Me.cmbo4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbo4.FormattingEnabled = True
        Me.cmbo4.ItemHeight = 14
        Me.cmbo4.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "此单元格", "指定单元格"})
        Me.cmbo4.Location = New System.Drawing.Point(65, 31)
        Me.cmbo4.Name = "cmbo4"
        Me.cmbo4.Size = New System.Drawing.Size(188, 22)
        Me.cmbo4.TabIndex = 9
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Panel5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(687, 181)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.lkp5)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.lblColorfont)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Controls.Add(Me.cmbo5)
        Me.Panel5.Location = New System.Drawing.Point(5, -3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(677, 187)
        Me.Panel5.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label10.Image = My.Resources.Resources.info1
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(369, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(21, 14)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "  "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label11.Location = New System.Drawing.Point(389, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(147, 14)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "点击上方，可选择颜色"
        '
        'lblColorfont
        '
        Me.lblColorfont.AutoSize = True
        Me.lblColorfont.BackColor = System.Drawing.Color.Green
        Me.lblColorfont.Location = New System.Drawing.Point(367, 35)
        Me.lblColorfont.Name = "lblColorfont"
        Me.lblColorfont.Size = New System.Drawing.Size(35, 14)
        Me.lblColorfont.TabIndex = 22
        Me.lblColorfont.Text = "绿色"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(270, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 14)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "的字体颜色为"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(24, 34)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 14)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "设置"
        '
        'cmbo5
        '
        Me.cmbo5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbo5.FormattingEnabled = True
        Me.cmbo5.ItemHeight = 14
        Me.cmbo5.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "此单元格", "指定单元格"})
        Me.cmbo5.Location = New System.Drawing.Point(65, 31)
        Me.cmbo5.Name = "cmbo5"
        Me.cmbo5.Size = New System.Drawing.Size(188, 22)
        Me.cmbo5.TabIndex = 9
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Panel6)
        Me.TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(687, 181)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.cmbl6)
        Me.Panel6.Controls.Add(Me.Label17)
        Me.Panel6.Location = New System.Drawing.Point(5, -3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(677, 187)
        Me.Panel6.TabIndex = 6
        '
        'cmbl6
        '
        Me.cmbl6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbl6.FormattingEnabled = True
        Me.cmbl6.Items.AddRange(New Object() {"固定单元格下方的未使用行", "固定表格的最后未使用行", "固定行"})
        Me.cmbl6.Location = New System.Drawing.Point(194, 55)
        Me.cmbl6.Name = "cmbl6"
        Me.cmbl6.Size = New System.Drawing.Size(312, 22)
        Me.cmbl6.TabIndex = 13
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(41, 58)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(147, 14)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "复制此单元格所在行到"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Panel7)
        Me.TabPage7.Location = New System.Drawing.Point(4, 24)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(687, 181)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.cmbl7)
        Me.Panel7.Controls.Add(Me.Label18)
        Me.Panel7.Location = New System.Drawing.Point(5, -3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(677, 187)
        Me.Panel7.TabIndex = 7
        '
        'cmbl7
        '
        Me.cmbl7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbl7.FormattingEnabled = True
        Me.cmbl7.Items.AddRange(New Object() {"固定单元格下方的未使用行", "固定表格的最后未使用行", "固定行"})
        Me.cmbl7.Location = New System.Drawing.Point(194, 55)
        Me.cmbl7.Name = "cmbl7"
        Me.cmbl7.Size = New System.Drawing.Size(303, 22)
        Me.cmbl7.TabIndex = 13
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(41, 58)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(147, 14)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "剪切此单元格所在行到"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Panel8)
        Me.TabPage8.Location = New System.Drawing.Point(4, 24)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(687, 181)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label19)
        Me.Panel8.Location = New System.Drawing.Point(5, -3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(677, 187)
        Me.Panel8.TabIndex = 7
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(90, 52)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(133, 14)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "删除此单元格所在行"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Panel9)
        Me.TabPage9.Location = New System.Drawing.Point(4, 24)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(687, 181)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label20)
        Me.Panel9.Location = New System.Drawing.Point(5, -3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(677, 187)
        Me.Panel9.TabIndex = 8
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(90, 52)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(133, 14)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "清空此单元格所在行"
        '
        'ListView1
        '
        Me.ListView1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListView1.Location = New System.Drawing.Point(13, 22)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(691, 171)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'cmCond
        '
        Me.cmCond.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.删除ToolStripMenuItem})
        Me.cmCond.Name = "ContextMenuStrip1"
        Me.cmCond.Size = New System.Drawing.Size(101, 26)
        '
        '删除ToolStripMenuItem
        '
        Me.删除ToolStripMenuItem.Name = "删除ToolStripMenuItem"
        Me.删除ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.删除ToolStripMenuItem.Text = "删除"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label6.Image = My.Resources.Resources.info1
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(295, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 14)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "  "
        '
        'UcMulCal1
        '
        Me.UcMulCal1.Location = New System.Drawing.Point(299, 140)
        Me.UcMulCal1.Name = "UcMulCal1"
        Me.UcMulCal1.Size = New System.Drawing.Size(338, 29)
        Me.UcMulCal1.TabIndex = 26
        Me.UcMulCal1.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label7.Image = My.Resources.Resources.info1
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(369, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 14)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "  "
        '
        'lkp5
        '
        Me.lkp5.AutoSize = True
        Me.lkp5.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lkp5.Location = New System.Drawing.Point(389, 92)
        Me.lkp5.Name = "lkp5"
        Me.lkp5.Size = New System.Drawing.Size(147, 14)
        Me.lkp5.TabIndex = 36
        Me.lkp5.TabStop = True
        Me.lkp5.Text = "点击此采集单元格颜色"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label8.Image = My.Resources.Resources.info1
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(369, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 14)
        Me.Label8.TabIndex = 39
        Me.Label8.Text = "  "
        '
        'lkp4
        '
        Me.lkp4.AutoSize = True
        Me.lkp4.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lkp4.Location = New System.Drawing.Point(389, 92)
        Me.lkp4.Name = "lkp4"
        Me.lkp4.Size = New System.Drawing.Size(147, 14)
        Me.lkp4.TabIndex = 38
        Me.lkp4.TabStop = True
        Me.lkp4.Text = "点击此采集单元格颜色"
        '
        'Form_Action
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(765, 492)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Name = "Form_Action"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "动作"
        Me.GroupBox1.ResumeLayout(False)
        Me.tabCtl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.cmCond.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmbs1 As System.Windows.Forms.ComboBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents tabCtl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents cmbo1 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lv_second As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbl3 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbo4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lblColorbk As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblColorfont As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbo5 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents cmbl6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents cmbl7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmCond As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 删除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UcMulCal1 As Ixdeto.ucMulCal
    Friend WithEvents lk_udf1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lkp4 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lkp5 As System.Windows.Forms.LinkLabel
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Cond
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tabCtl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.UcMulCal1 = New Ixdeto.ucMulCal()
        Me.lk_udf1 = New System.Windows.Forms.LinkLabel()
        Me.cmbo1 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbs1 = New System.Windows.Forms.ComboBox()
        Me.cmbj1 = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.UcMulCal2 = New Ixdeto.ucMulCal()
        Me.lk2 = New System.Windows.Forms.LinkLabel()
        Me.cmbo2 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbp2 = New System.Windows.Forms.Label()
        Me.cmbs2 = New System.Windows.Forms.ComboBox()
        Me.cmbj2 = New System.Windows.Forms.ComboBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmbo3 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbs3 = New System.Windows.Forms.ComboBox()
        Me.cmbj3 = New System.Windows.Forms.ComboBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cmbo4 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tb_front = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbs4 = New System.Windows.Forms.ComboBox()
        Me.cmbj4 = New System.Windows.Forms.ComboBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cmbo5 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tb_prev = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmbs5 = New System.Windows.Forms.ComboBox()
        Me.cmbj5 = New System.Windows.Forms.ComboBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cmbo6 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.tb_tail = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmbs6 = New System.Windows.Forms.ComboBox()
        Me.cmbj6 = New System.Windows.Forms.ComboBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.cmbo7 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cmbj7 = New System.Windows.Forms.ComboBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.cmbo8 = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cmbj8 = New System.Windows.Forms.ComboBox()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.cmbo9 = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cmbj9 = New System.Windows.Forms.ComboBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.cmbo10 = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cmbj10 = New System.Windows.Forms.ComboBox()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lkp11 = New System.Windows.Forms.LinkLabel()
        Me.cmbo11 = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblColorbk = New System.Windows.Forms.Label()
        Me.cmbj11 = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lkp12 = New System.Windows.Forms.LinkLabel()
        Me.cmbo12 = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lblColorfont = New System.Windows.Forms.Label()
        Me.cmbj12 = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmb_and = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.tabCtl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel3.SuspendLayout()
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
        Me.TabPage10.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tabCtl)
        Me.GroupBox1.Controls.Add(Me.ListView1)
        Me.GroupBox1.Location = New System.Drawing.Point(36, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(710, 370)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "编辑条件"
        '
        'tabCtl
        '
        Me.tabCtl.Controls.Add(Me.TabPage1)
        Me.tabCtl.Controls.Add(Me.TabPage2)
        Me.tabCtl.Controls.Add(Me.TabPage3)
        Me.tabCtl.Controls.Add(Me.TabPage4)
        Me.tabCtl.Controls.Add(Me.TabPage5)
        Me.tabCtl.Controls.Add(Me.TabPage6)
        Me.tabCtl.Controls.Add(Me.TabPage7)
        Me.tabCtl.Controls.Add(Me.TabPage8)
        Me.tabCtl.Controls.Add(Me.TabPage9)
        Me.tabCtl.Controls.Add(Me.TabPage10)
        Me.tabCtl.Controls.Add(Me.TabPage11)
        Me.tabCtl.Controls.Add(Me.TabPage12)
        Me.tabCtl.Location = New System.Drawing.Point(22, 172)
        Me.tabCtl.Name = "tabCtl"
        Me.tabCtl.SelectedIndex = 0
        Me.tabCtl.Size = New System.Drawing.Size(670, 181)
        Me.tabCtl.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(662, 153)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.UcMulCal1)
        Me.Panel1.Controls.Add(Me.lk_udf1)
        Me.Panel1.Controls.Add(Me.cmbo1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmbs1)
        Me.Panel1.Controls.Add(Me.cmbj1)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(653, 144)
        Me.Panel1.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label18.Image = My.Resources.Resources.info1
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Location = New System.Drawing.Point(292, 90)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(21, 14)
        Me.Label18.TabIndex = 25
        Me.Label18.Text = "  "
        '
        'UcMulCal1
        '
        Me.UcMulCal1.Location = New System.Drawing.Point(295, 111)
        Me.UcMulCal1.Name = "UcMulCal1"
        Me.UcMulCal1.Size = New System.Drawing.Size(341, 25)
        Me.UcMulCal1.TabIndex = 24
        Me.UcMulCal1.Visible = False
        '
        'lk_udf1
        '
        Me.lk_udf1.AutoSize = True
        Me.lk_udf1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lk_udf1.Location = New System.Drawing.Point(316, 90)
        Me.lk_udf1.Name = "lk_udf1"
        Me.lk_udf1.Size = New System.Drawing.Size(105, 14)
        Me.lk_udf1.TabIndex = 23
        Me.lk_udf1.TabStop = True
        Me.lk_udf1.Text = "进入高级表达式"
        '
        'cmbo1
        '
        Me.cmbo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbo1.FormattingEnabled = True
        Me.cmbo1.ItemHeight = 14
        Me.cmbo1.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格", "此单元格"})
        Me.cmbo1.Location = New System.Drawing.Point(29, 30)
        Me.cmbo1.Name = "cmbo1"
        Me.cmbo1.Size = New System.Drawing.Size(146, 22)
        Me.cmbo1.TabIndex = 20
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label3.Image = My.Resources.Resources.info1
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(292, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(21, 14)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "  "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label1.Location = New System.Drawing.Point(312, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(203, 14)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "可输入数字。下拉还有其他选项"
        '
        'cmbs1
        '
        Me.cmbs1.FormattingEnabled = True
        Me.cmbs1.ItemHeight = 14
        Me.cmbs1.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格", "此单元格"})
        Me.cmbs1.Location = New System.Drawing.Point(295, 30)
        Me.cmbs1.Name = "cmbs1"
        Me.cmbs1.Size = New System.Drawing.Size(341, 22)
        Me.cmbs1.TabIndex = 8
        Me.cmbs1.Text = "8"
        '
        'cmbj1
        '
        Me.cmbj1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbj1.FormattingEnabled = True
        Me.cmbj1.Items.AddRange(New Object() {"大于", "等于", "小于", "大于等于", "小于等于", "不等于"})
        Me.cmbj1.Location = New System.Drawing.Point(181, 30)
        Me.cmbj1.Name = "cmbj1"
        Me.cmbj1.Size = New System.Drawing.Size(108, 22)
        Me.cmbj1.TabIndex = 2
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(662, 153)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.UcMulCal2)
        Me.Panel2.Controls.Add(Me.lk2)
        Me.Panel2.Controls.Add(Me.cmbo2)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.lbp2)
        Me.Panel2.Controls.Add(Me.cmbs2)
        Me.Panel2.Controls.Add(Me.cmbj2)
        Me.Panel2.Location = New System.Drawing.Point(3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(656, 144)
        Me.Panel2.TabIndex = 5
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label23.Image = My.Resources.Resources.info1
        Me.Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label23.Location = New System.Drawing.Point(300, 92)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(21, 14)
        Me.Label23.TabIndex = 27
        Me.Label23.Text = "  "
        '
        'UcMulCal2
        '
        Me.UcMulCal2.Location = New System.Drawing.Point(303, 112)
        Me.UcMulCal2.Name = "UcMulCal2"
        Me.UcMulCal2.Size = New System.Drawing.Size(331, 29)
        Me.UcMulCal2.TabIndex = 26
        Me.UcMulCal2.Visible = False
        '
        'lk2
        '
        Me.lk2.AutoSize = True
        Me.lk2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lk2.Location = New System.Drawing.Point(320, 92)
        Me.lk2.Name = "lk2"
        Me.lk2.Size = New System.Drawing.Size(105, 14)
        Me.lk2.TabIndex = 25
        Me.lk2.TabStop = True
        Me.lk2.Text = "进入高级表达式"
        '
        'cmbo2
        '
        Me.cmbo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbo2.FormattingEnabled = True
        Me.cmbo2.ItemHeight = 14
        Me.cmbo2.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格", "此单元格"})
        Me.cmbo2.Location = New System.Drawing.Point(16, 36)
        Me.cmbo2.Name = "cmbo2"
        Me.cmbo2.Size = New System.Drawing.Size(146, 22)
        Me.cmbo2.TabIndex = 21
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(251, 39)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 14)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "字符串"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label6.Image = My.Resources.Resources.info1
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(300, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 14)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "  "
        '
        'lbp2
        '
        Me.lbp2.AutoSize = True
        Me.lbp2.ForeColor = System.Drawing.Color.DarkGreen
        Me.lbp2.Location = New System.Drawing.Point(320, 68)
        Me.lbp2.Name = "lbp2"
        Me.lbp2.Size = New System.Drawing.Size(245, 14)
        Me.lbp2.TabIndex = 13
        Me.lbp2.Text = "可输入数字、文本。下拉还有高级选项"
        '
        'cmbs2
        '
        Me.cmbs2.FormattingEnabled = True
        Me.cmbs2.ItemHeight = 14
        Me.cmbs2.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格"})
        Me.cmbs2.Location = New System.Drawing.Point(303, 36)
        Me.cmbs2.Name = "cmbs2"
        Me.cmbs2.Size = New System.Drawing.Size(331, 22)
        Me.cmbs2.TabIndex = 8
        Me.cmbs2.Text = "tx"
        '
        'cmbj2
        '
        Me.cmbj2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbj2.FormattingEnabled = True
        Me.cmbj2.Items.AddRange(New Object() {"是", "不是"})
        Me.cmbj2.Location = New System.Drawing.Point(168, 36)
        Me.cmbj2.Name = "cmbj2"
        Me.cmbj2.Size = New System.Drawing.Size(79, 22)
        Me.cmbj2.TabIndex = 2
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(662, 153)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cmbo3)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.cmbs3)
        Me.Panel3.Controls.Add(Me.cmbj3)
        Me.Panel3.Location = New System.Drawing.Point(3, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(656, 144)
        Me.Panel3.TabIndex = 6
        '
        'cmbo3
        '
        Me.cmbo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbo3.FormattingEnabled = True
        Me.cmbo3.ItemHeight = 14
        Me.cmbo3.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格", "此单元格"})
        Me.cmbo3.Location = New System.Drawing.Point(14, 27)
        Me.cmbo3.Name = "cmbo3"
        Me.cmbo3.Size = New System.Drawing.Size(135, 22)
        Me.cmbo3.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(237, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 14)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "字符串"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label7.Image = My.Resources.Resources.info1
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(286, 59)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 14)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "  "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label10.Location = New System.Drawing.Point(306, 59)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(245, 14)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "可输入数字、文本。下拉还有高级选项"
        '
        'cmbs3
        '
        Me.cmbs3.FormattingEnabled = True
        Me.cmbs3.ItemHeight = 14
        Me.cmbs3.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格"})
        Me.cmbs3.Location = New System.Drawing.Point(289, 27)
        Me.cmbs3.Name = "cmbs3"
        Me.cmbs3.Size = New System.Drawing.Size(257, 22)
        Me.cmbs3.TabIndex = 8
        Me.cmbs3.Text = "tx"
        '
        'cmbj3
        '
        Me.cmbj3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbj3.FormattingEnabled = True
        Me.cmbj3.Items.AddRange(New Object() {"含有", "不含有"})
        Me.cmbj3.Location = New System.Drawing.Point(154, 27)
        Me.cmbj3.Name = "cmbj3"
        Me.cmbj3.Size = New System.Drawing.Size(79, 22)
        Me.cmbj3.TabIndex = 2
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(662, 153)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cmbo4)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.tb_front)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.cmbs4)
        Me.Panel4.Controls.Add(Me.cmbj4)
        Me.Panel4.Location = New System.Drawing.Point(3, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(656, 144)
        Me.Panel4.TabIndex = 7
        '
        'cmbo4
        '
        Me.cmbo4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbo4.FormattingEnabled = True
        Me.cmbo4.ItemHeight = 14
        Me.cmbo4.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格", "此单元格"})
        Me.cmbo4.Location = New System.Drawing.Point(8, 25)
        Me.cmbo4.Name = "cmbo4"
        Me.cmbo4.Size = New System.Drawing.Size(135, 22)
        Me.cmbo4.TabIndex = 23
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(223, 28)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 14)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = "个字符"
        '
        'tb_front
        '
        Me.tb_front.Location = New System.Drawing.Point(184, 25)
        Me.tb_front.Name = "tb_front"
        Me.tb_front.Size = New System.Drawing.Size(42, 23)
        Me.tb_front.TabIndex = 18
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(143, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 14)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "的第"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(359, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 14)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "字符:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label12.Image = My.Resources.Resources.info1
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(397, 57)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(21, 14)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "  "
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label13.Location = New System.Drawing.Point(417, 57)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(231, 14)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "可输入一个字符。下拉还有高级选项"
        '
        'cmbs4
        '
        Me.cmbs4.FormattingEnabled = True
        Me.cmbs4.ItemHeight = 14
        Me.cmbs4.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格"})
        Me.cmbs4.Location = New System.Drawing.Point(403, 25)
        Me.cmbs4.Name = "cmbs4"
        Me.cmbs4.Size = New System.Drawing.Size(231, 22)
        Me.cmbs4.TabIndex = 8
        Me.cmbs4.Text = "x"
        '
        'cmbj4
        '
        Me.cmbj4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbj4.FormattingEnabled = True
        Me.cmbj4.Items.AddRange(New Object() {"是", "不是"})
        Me.cmbj4.Location = New System.Drawing.Point(278, 25)
        Me.cmbj4.Name = "cmbj4"
        Me.cmbj4.Size = New System.Drawing.Size(77, 22)
        Me.cmbj4.TabIndex = 2
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Panel5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(662, 153)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.cmbo5)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.tb_prev)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Controls.Add(Me.cmbs5)
        Me.Panel5.Controls.Add(Me.cmbj5)
        Me.Panel5.Location = New System.Drawing.Point(3, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(656, 144)
        Me.Panel5.TabIndex = 8
        '
        'cmbo5
        '
        Me.cmbo5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbo5.FormattingEnabled = True
        Me.cmbo5.ItemHeight = 14
        Me.cmbo5.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格", "此单元格"})
        Me.cmbo5.Location = New System.Drawing.Point(5, 27)
        Me.cmbo5.Name = "cmbo5"
        Me.cmbo5.Size = New System.Drawing.Size(144, 22)
        Me.cmbo5.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(226, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 14)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "个字符"
        '
        'tb_prev
        '
        Me.tb_prev.Location = New System.Drawing.Point(187, 27)
        Me.tb_prev.Name = "tb_prev"
        Me.tb_prev.Size = New System.Drawing.Size(42, 23)
        Me.tb_prev.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(148, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 14)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "的前"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(360, 30)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 14)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "字符串"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label20.Image = My.Resources.Resources.info1
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Location = New System.Drawing.Point(412, 59)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(21, 14)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "  "
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label21.Location = New System.Drawing.Point(432, 59)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(203, 14)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "可输入文本。下拉还有高级选项"
        '
        'cmbs5
        '
        Me.cmbs5.FormattingEnabled = True
        Me.cmbs5.ItemHeight = 14
        Me.cmbs5.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格"})
        Me.cmbs5.Location = New System.Drawing.Point(412, 27)
        Me.cmbs5.Name = "cmbs5"
        Me.cmbs5.Size = New System.Drawing.Size(228, 22)
        Me.cmbs5.TabIndex = 8
        Me.cmbs5.Text = "x"
        '
        'cmbj5
        '
        Me.cmbj5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbj5.FormattingEnabled = True
        Me.cmbj5.Items.AddRange(New Object() {"是", "不是"})
        Me.cmbj5.Location = New System.Drawing.Point(281, 27)
        Me.cmbj5.Name = "cmbj5"
        Me.cmbj5.Size = New System.Drawing.Size(77, 22)
        Me.cmbj5.TabIndex = 2
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Panel6)
        Me.TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(662, 153)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.cmbo6)
        Me.Panel6.Controls.Add(Me.Label16)
        Me.Panel6.Controls.Add(Me.Label22)
        Me.Panel6.Controls.Add(Me.tb_tail)
        Me.Panel6.Controls.Add(Me.Label24)
        Me.Panel6.Controls.Add(Me.Label25)
        Me.Panel6.Controls.Add(Me.Label26)
        Me.Panel6.Controls.Add(Me.cmbs6)
        Me.Panel6.Controls.Add(Me.cmbj6)
        Me.Panel6.Location = New System.Drawing.Point(3, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(648, 144)
        Me.Panel6.TabIndex = 9
        '
        'cmbo6
        '
        Me.cmbo6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbo6.FormattingEnabled = True
        Me.cmbo6.ItemHeight = 14
        Me.cmbo6.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格", "此单元格"})
        Me.cmbo6.Location = New System.Drawing.Point(12, 30)
        Me.cmbo6.Name = "cmbo6"
        Me.cmbo6.Size = New System.Drawing.Size(144, 22)
        Me.cmbo6.TabIndex = 26
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(155, 33)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 14)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "的后"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(231, 33)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(49, 14)
        Me.Label22.TabIndex = 19
        Me.Label22.Text = "个字符"
        '
        'tb_tail
        '
        Me.tb_tail.Location = New System.Drawing.Point(190, 30)
        Me.tb_tail.Name = "tb_tail"
        Me.tb_tail.Size = New System.Drawing.Size(42, 23)
        Me.tb_tail.TabIndex = 18
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(358, 33)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 14)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "字符串:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label25.Image = My.Resources.Resources.info1
        Me.Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label25.Location = New System.Drawing.Point(415, 59)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(21, 14)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "  "
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label26.Location = New System.Drawing.Point(435, 59)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(203, 14)
        Me.Label26.TabIndex = 13
        Me.Label26.Text = "可输入文本。下拉还有高级选项"
        '
        'cmbs6
        '
        Me.cmbs6.FormattingEnabled = True
        Me.cmbs6.ItemHeight = 14
        Me.cmbs6.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格"})
        Me.cmbs6.Location = New System.Drawing.Point(415, 29)
        Me.cmbs6.Name = "cmbs6"
        Me.cmbs6.Size = New System.Drawing.Size(228, 22)
        Me.cmbs6.TabIndex = 8
        Me.cmbs6.Text = "x"
        '
        'cmbj6
        '
        Me.cmbj6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbj6.FormattingEnabled = True
        Me.cmbj6.Items.AddRange(New Object() {"是", "不是"})
        Me.cmbj6.Location = New System.Drawing.Point(280, 29)
        Me.cmbj6.Name = "cmbj6"
        Me.cmbj6.Size = New System.Drawing.Size(77, 22)
        Me.cmbj6.TabIndex = 2
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Panel7)
        Me.TabPage7.Location = New System.Drawing.Point(4, 24)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(662, 153)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.cmbo7)
        Me.Panel7.Controls.Add(Me.Label31)
        Me.Panel7.Controls.Add(Me.cmbj7)
        Me.Panel7.Location = New System.Drawing.Point(3, 4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(643, 144)
        Me.Panel7.TabIndex = 10
        '
        'cmbo7
        '
        Me.cmbo7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbo7.FormattingEnabled = True
        Me.cmbo7.ItemHeight = 14
        Me.cmbo7.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格", "此单元格"})
        Me.cmbo7.Location = New System.Drawing.Point(123, 46)
        Me.cmbo7.Name = "cmbo7"
        Me.cmbo7.Size = New System.Drawing.Size(144, 22)
        Me.cmbo7.TabIndex = 27
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(361, 49)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(21, 14)
        Me.Label31.TabIndex = 19
        Me.Label31.Text = "空"
        '
        'cmbj7
        '
        Me.cmbj7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbj7.FormattingEnabled = True
        Me.cmbj7.Items.AddRange(New Object() {"是", "不是"})
        Me.cmbj7.Location = New System.Drawing.Point(273, 46)
        Me.cmbj7.Name = "cmbj7"
        Me.cmbj7.Size = New System.Drawing.Size(77, 22)
        Me.cmbj7.TabIndex = 18
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Panel8)
        Me.TabPage8.Location = New System.Drawing.Point(4, 24)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(662, 153)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.cmbo8)
        Me.Panel8.Controls.Add(Me.Label27)
        Me.Panel8.Controls.Add(Me.cmbj8)
        Me.Panel8.Location = New System.Drawing.Point(3, 4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(640, 144)
        Me.Panel8.TabIndex = 11
        '
        'cmbo8
        '
        Me.cmbo8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbo8.FormattingEnabled = True
        Me.cmbo8.ItemHeight = 14
        Me.cmbo8.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格", "此单元格"})
        Me.cmbo8.Location = New System.Drawing.Point(116, 34)
        Me.cmbo8.Name = "cmbo8"
        Me.cmbo8.Size = New System.Drawing.Size(144, 22)
        Me.cmbo8.TabIndex = 28
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(363, 37)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(35, 14)
        Me.Label27.TabIndex = 19
        Me.Label27.Text = "数字"
        '
        'cmbj8
        '
        Me.cmbj8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbj8.FormattingEnabled = True
        Me.cmbj8.Items.AddRange(New Object() {"是", "不是"})
        Me.cmbj8.Location = New System.Drawing.Point(275, 34)
        Me.cmbj8.Name = "cmbj8"
        Me.cmbj8.Size = New System.Drawing.Size(77, 22)
        Me.cmbj8.TabIndex = 18
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Panel9)
        Me.TabPage9.Location = New System.Drawing.Point(4, 24)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(662, 153)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.cmbo9)
        Me.Panel9.Controls.Add(Me.Label29)
        Me.Panel9.Controls.Add(Me.cmbj9)
        Me.Panel9.Location = New System.Drawing.Point(3, 4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(646, 144)
        Me.Panel9.TabIndex = 12
        '
        'cmbo9
        '
        Me.cmbo9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbo9.FormattingEnabled = True
        Me.cmbo9.ItemHeight = 14
        Me.cmbo9.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格", "此单元格"})
        Me.cmbo9.Location = New System.Drawing.Point(111, 40)
        Me.cmbo9.Name = "cmbo9"
        Me.cmbo9.Size = New System.Drawing.Size(144, 22)
        Me.cmbo9.TabIndex = 28
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(349, 43)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(77, 14)
        Me.Label29.TabIndex = 19
        Me.Label29.Text = "合并单元格"
        '
        'cmbj9
        '
        Me.cmbj9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbj9.FormattingEnabled = True
        Me.cmbj9.Items.AddRange(New Object() {"是", "不是"})
        Me.cmbj9.Location = New System.Drawing.Point(261, 40)
        Me.cmbj9.Name = "cmbj9"
        Me.cmbj9.Size = New System.Drawing.Size(77, 22)
        Me.cmbj9.TabIndex = 18
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Panel10)
        Me.TabPage10.Location = New System.Drawing.Point(4, 24)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(662, 153)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.cmbo10)
        Me.Panel10.Controls.Add(Me.Label30)
        Me.Panel10.Controls.Add(Me.cmbj10)
        Me.Panel10.Location = New System.Drawing.Point(3, 4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(649, 144)
        Me.Panel10.TabIndex = 12
        '
        'cmbo10
        '
        Me.cmbo10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbo10.FormattingEnabled = True
        Me.cmbo10.ItemHeight = 14
        Me.cmbo10.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格", "此单元格"})
        Me.cmbo10.Location = New System.Drawing.Point(109, 35)
        Me.cmbo10.Name = "cmbo10"
        Me.cmbo10.Size = New System.Drawing.Size(144, 22)
        Me.cmbo10.TabIndex = 29
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(343, 40)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(35, 14)
        Me.Label30.TabIndex = 19
        Me.Label30.Text = "公式"
        '
        'cmbj10
        '
        Me.cmbj10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbj10.FormattingEnabled = True
        Me.cmbj10.Items.AddRange(New Object() {"含有", "不含有"})
        Me.cmbj10.Location = New System.Drawing.Point(259, 35)
        Me.cmbj10.Name = "cmbj10"
        Me.cmbj10.Size = New System.Drawing.Size(77, 22)
        Me.cmbj10.TabIndex = 18
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.Panel11)
        Me.TabPage11.Location = New System.Drawing.Point(4, 24)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(662, 153)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.Text = "TabPage11"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label17)
        Me.Panel11.Controls.Add(Me.lkp11)
        Me.Panel11.Controls.Add(Me.cmbo11)
        Me.Panel11.Controls.Add(Me.Label37)
        Me.Panel11.Controls.Add(Me.Label38)
        Me.Panel11.Controls.Add(Me.lblColorbk)
        Me.Panel11.Controls.Add(Me.cmbj11)
        Me.Panel11.Controls.Add(Me.Label36)
        Me.Panel11.Location = New System.Drawing.Point(3, 4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(641, 144)
        Me.Panel11.TabIndex = 13
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label17.Image = My.Resources.Resources.info1
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(431, 100)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(21, 14)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "  "
        '
        'lkp11
        '
        Me.lkp11.AutoSize = True
        Me.lkp11.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lkp11.Location = New System.Drawing.Point(451, 100)
        Me.lkp11.Name = "lkp11"
        Me.lkp11.Size = New System.Drawing.Size(147, 14)
        Me.lkp11.TabIndex = 34
        Me.lkp11.TabStop = True
        Me.lkp11.Text = "点击此采集单元格颜色"
        '
        'cmbo11
        '
        Me.cmbo11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbo11.FormattingEnabled = True
        Me.cmbo11.ItemHeight = 14
        Me.cmbo11.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格", "此单元格"})
        Me.cmbo11.Location = New System.Drawing.Point(107, 41)
        Me.cmbo11.Name = "cmbo11"
        Me.cmbo11.Size = New System.Drawing.Size(144, 22)
        Me.cmbo11.TabIndex = 30
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label37.Image = My.Resources.Resources.info1
        Me.Label37.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label37.Location = New System.Drawing.Point(431, 73)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(21, 14)
        Me.Label37.TabIndex = 21
        Me.Label37.Text = "  "
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label38.Location = New System.Drawing.Point(451, 73)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(119, 14)
        Me.Label38.TabIndex = 20
        Me.Label38.Text = "点击上方选择颜色"
        '
        'lblColorbk
        '
        Me.lblColorbk.AutoSize = True
        Me.lblColorbk.BackColor = System.Drawing.Color.Green
        Me.lblColorbk.Location = New System.Drawing.Point(429, 44)
        Me.lblColorbk.Name = "lblColorbk"
        Me.lblColorbk.Size = New System.Drawing.Size(35, 14)
        Me.lblColorbk.TabIndex = 19
        Me.lblColorbk.Text = "绿色"
        '
        'cmbj11
        '
        Me.cmbj11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbj11.FormattingEnabled = True
        Me.cmbj11.Items.AddRange(New Object() {"是", "不是"})
        Me.cmbj11.Location = New System.Drawing.Point(340, 40)
        Me.cmbj11.Name = "cmbj11"
        Me.cmbj11.Size = New System.Drawing.Size(77, 22)
        Me.cmbj11.TabIndex = 18
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(257, 43)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(77, 14)
        Me.Label36.TabIndex = 17
        Me.Label36.Text = "的背景颜色"
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.Panel12)
        Me.TabPage12.Location = New System.Drawing.Point(4, 24)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(662, 153)
        Me.TabPage12.TabIndex = 11
        Me.TabPage12.Text = "TabPage12"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label8)
        Me.Panel12.Controls.Add(Me.lkp12)
        Me.Panel12.Controls.Add(Me.cmbo12)
        Me.Panel12.Controls.Add(Me.Label39)
        Me.Panel12.Controls.Add(Me.Label40)
        Me.Panel12.Controls.Add(Me.lblColorfont)
        Me.Panel12.Controls.Add(Me.cmbj12)
        Me.Panel12.Controls.Add(Me.Label42)
        Me.Panel12.Location = New System.Drawing.Point(3, 4)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(656, 144)
        Me.Panel12.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label8.Image = My.Resources.Resources.info1
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(388, 97)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 14)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "  "
        '
        'lkp12
        '
        Me.lkp12.AutoSize = True
        Me.lkp12.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lkp12.Location = New System.Drawing.Point(408, 97)
        Me.lkp12.Name = "lkp12"
        Me.lkp12.Size = New System.Drawing.Size(147, 14)
        Me.lkp12.TabIndex = 32
        Me.lkp12.TabStop = True
        Me.lkp12.Text = "点击此采集单元格颜色"
        '
        'cmbo12
        '
        Me.cmbo12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbo12.FormattingEnabled = True
        Me.cmbo12.ItemHeight = 14
        Me.cmbo12.Items.AddRange(New Object() {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格", "此单元格"})
        Me.cmbo12.Location = New System.Drawing.Point(64, 32)
        Me.cmbo12.Name = "cmbo12"
        Me.cmbo12.Size = New System.Drawing.Size(144, 22)
        Me.cmbo12.TabIndex = 31
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label39.Image = My.Resources.Resources.info1
        Me.Label39.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label39.Location = New System.Drawing.Point(388, 65)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(21, 14)
        Me.Label39.TabIndex = 21
        Me.Label39.Text = "  "
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label40.Location = New System.Drawing.Point(408, 65)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(119, 14)
        Me.Label40.TabIndex = 20
        Me.Label40.Text = "点击上方选择颜色"
        '
        'lblColorfont
        '
        Me.lblColorfont.AutoSize = True
        Me.lblColorfont.BackColor = System.Drawing.Color.Green
        Me.lblColorfont.Location = New System.Drawing.Point(386, 36)
        Me.lblColorfont.Name = "lblColorfont"
        Me.lblColorfont.Size = New System.Drawing.Size(35, 14)
        Me.lblColorfont.TabIndex = 19
        Me.lblColorfont.Text = "绿色"
        '
        'cmbj12
        '
        Me.cmbj12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbj12.FormattingEnabled = True
        Me.cmbj12.Items.AddRange(New Object() {"是", "不是"})
        Me.cmbj12.Location = New System.Drawing.Point(297, 32)
        Me.cmbj12.Name = "cmbj12"
        Me.cmbj12.Size = New System.Drawing.Size(77, 22)
        Me.cmbj12.TabIndex = 18
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(214, 36)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(77, 14)
        Me.Label42.TabIndex = 17
        Me.Label42.Text = "的字体颜色"
        '
        'ListView1
        '
        Me.ListView1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListView1.Location = New System.Drawing.Point(22, 22)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(670, 147)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(58, 421)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 40)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "添加"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmb_and
        '
        Me.cmb_and.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_and.FormattingEnabled = True
        Me.cmb_and.Items.AddRange(New Object() {"与上一个条件的关系：并且", "与上一个条件的关系：或者"})
        Me.cmb_and.Location = New System.Drawing.Point(58, 391)
        Me.cmb_and.Name = "cmb_and"
        Me.cmb_and.Size = New System.Drawing.Size(215, 22)
        Me.cmb_and.TabIndex = 2
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(553, 421)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(87, 40)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "取消"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Form_Cond
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(774, 481)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.cmb_and)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Name = "Form_Cond"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "添加条件"
        Me.GroupBox1.ResumeLayout(False)
        Me.tabCtl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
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
        Me.TabPage10.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmbj1 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmb_and As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cmbs1 As System.Windows.Forms.ComboBox
    Friend WithEvents tabCtl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbp2 As System.Windows.Forms.Label
    Friend WithEvents cmbs2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbj2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbs3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbj3 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbs4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbj4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tb_front As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tb_prev As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cmbs5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbj5 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents tb_tail As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cmbs6 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbj6 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cmbj7 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cmbj8 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents cmbj9 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cmbj10 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lblColorbk As System.Windows.Forms.Label
    Friend WithEvents cmbj11 As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lblColorfont As System.Windows.Forms.Label
    Friend WithEvents cmbj12 As System.Windows.Forms.ComboBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cmbo1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbo2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbo3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbo4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbo5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbo6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbo7 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbo8 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbo9 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbo10 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbo11 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbo12 As System.Windows.Forms.ComboBox
    Friend WithEvents lk_udf1 As System.Windows.Forms.LinkLabel
    Friend WithEvents UcMulCal1 As Ixdeto.ucMulCal
    Friend WithEvents UcMulCal2 As Ixdeto.ucMulCal
    Friend WithEvents lk2 As System.Windows.Forms.LinkLabel
    Friend WithEvents lkp12 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lkp11 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
End Class

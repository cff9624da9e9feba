<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMulCal
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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
        Me.tbudf1 = New System.Windows.Forms.TextBox
        Me.tbudfBtn1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'tbudf1
        '
        Me.tbudf1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbudf1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbudf1.Location = New System.Drawing.Point(0, 0)
        Me.tbudf1.Name = "tbudf1"
        Me.tbudf1.ReadOnly = True
        Me.tbudf1.Size = New System.Drawing.Size(178, 21)
        Me.tbudf1.TabIndex = 23
        '
        'tbudfBtn1
        '
        Me.tbudfBtn1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbudfBtn1.BackgroundImage = My.Resources.Resources.setup2
        Me.tbudfBtn1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tbudfBtn1.Location = New System.Drawing.Point(155, 1)
        Me.tbudfBtn1.Name = "tbudfBtn1"
        Me.tbudfBtn1.Size = New System.Drawing.Size(22, 19)
        Me.tbudfBtn1.TabIndex = 24
        Me.tbudfBtn1.UseVisualStyleBackColor = True
        '
        'ucMulCal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tbudfBtn1)
        Me.Controls.Add(Me.tbudf1)
        Me.Name = "ucMulCal"
        Me.Size = New System.Drawing.Size(178, 26)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbudfBtn1 As System.Windows.Forms.Button
    Friend WithEvents tbudf1 As System.Windows.Forms.TextBox

End Class

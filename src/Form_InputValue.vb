' Builds an expression one term at a time from worksheet cell references and operators. It keeps
' two strings in step: m_Vba holds the generated VBA text and m_Code holds the readable form shown
' in TextBox1. InitAllow sets the mode (default 1) and runs RefreshCtl, which fills the operator
' combo cmbo1 and shows it only once m_Vba has a first term. Each Button3 click appends the chosen
' operator and the cmb1 choice to both strings. ComboBox_SelectedIndexChanged turns a template
' choice into a concrete reference, and OK closes the dialog only when m_Vba is non-empty.
Imports Microsoft.Office.Interop

Public Class Form_InputValue

    Public m_Vba As String = ""
    Public m_Code As String = ""
    ''' <summary>
    ''' Mode used by RefreshCtl and cmb1_KeyPress: 1 offers arithmetic operators only, 2 offers
    ''' "&amp;" only, and 3 offers both; any other value leaves cmbo1 empty.
    ''' </summary>
    Public m_OnlyNum_Str_ALL As Integer = 1
    ''' <summary>
    ''' Templates listed in cmb1; ComboBox_SelectedIndexChanged acts only when the text exactly
    ''' matches one of these, and the entries with "N" are completed with a number the user enters.
    ''' </summary>
    Private rangeArr() As String = {"此单元格左边第N个单元格", _
                                 "此单元格右边第N个单元格", _
                                 "此单元格上方第N个单元格", _
                                 "此单元格下方第N个单元格", _
                                 "指定单元格", _
                                 "指定单元格下方的首个空白单元格", _
                                 "此单元格"}

    Private Sub Form_InputValue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitCmb()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If m_Vba = "" Then
            MsgBox("还未设置表达式")
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim oper As String = cmbo1.Text.Trim
        Dim value1 As String = cmb1.Text.Trim
        ' cmbo1 is visible only after a first term exists, so its visibility decides whether this
        ' term needs an operator in front of it.
        If cmbo1.Visible = True Then
            If oper = "" Or value1 = "" Then
                MsgBox("运算符 和 对象不能为空！")
                Exit Sub
            End If
            If oper = "&" Then
                m_Vba = m_Vba & " " & oper & " " & ulityRange.GenCmbTextRangeVBA(value1, True)
            Else
                ' Arithmetic operands are wrapped in CDbl so the cell value is converted to a
                ' number in VBA, while "&" keeps the raw text; for example, m_Vba "X" plus "+" and
                ' reference R becomes "X + CDbl(R) ".
                m_Vba = m_Vba & " " & oper & " CDbl(" & ulityRange.GenCmbTextRangeVBA(value1, True) & ") "
            End If
            m_Code = m_Code & " " & oper & " " & value1
        Else
            If value1 = "" Then
                MsgBox("对象不能为空！")
                Exit Sub
            End If
            m_Vba = m_Vba & " " & ulityRange.GenCmbTextRangeVBA(value1, True)
            m_Code = m_Code & " " & value1
        End If
        TextBox1.Text = m_Code
        ' Restores the blank item so cmb1 can be cleared for the next term; RefreshCtl then shows
        ' cmbo1, because m_Vba is no longer empty.
        If cmb1.Items.Contains("") = False Then
            cmb1.Items.Add("")
        End If
        cmb1.Text = ""
        RefreshCtl()
    End Sub

    Public Sub InitCmb()
        Dim CmbArr() As ComboBox = {cmb1}
        For Each ctl As ComboBox In CmbArr
            ctl.Items.Clear()
            For Each Str As String In rangeArr
                ctl.Items.Add(Str)
            Next
            If ctl.Items.Contains("") = False Then
                ctl.Items.Add("")
                ctl.Text = ""
            End If
            AddHandler ctl.SelectedIndexChanged, AddressOf ComboBox_SelectedIndexChanged
        Next
    End Sub
    Public Sub InitAllow(ByVal OnlyNum_Str_ALL As Integer)
        On Error Resume Next
        m_OnlyNum_Str_ALL = OnlyNum_Str_ALL
        RefreshCtl()
    End Sub
    Sub RefreshCtl()
        On Error Resume Next
        If m_Vba = "" Then
            cmbo1.Visible = False
        Else
            cmbo1.Visible = True
        End If
        ' Refilling on every call also resets the selected operator to the mode's default.
        cmbo1.Items.Clear()
        Select Case m_OnlyNum_Str_ALL
            Case 1
                cmbo1.Items.Add("+")
                cmbo1.Items.Add("-")
                cmbo1.Items.Add("*")
                cmbo1.Items.Add("/")
                cmbo1.Text = "+"
                Label1.Text = "可输入数字。下拉还有其他选项"
            Case 2
                cmbo1.Items.Add("&")
                cmbo1.Text = "&"
                Label1.Text = "可输入文本。下拉还有其他选项"
            Case 3
                cmbo1.Items.Add("+")
                cmbo1.Items.Add("-")
                cmbo1.Items.Add("*")
                cmbo1.Items.Add("/")
                cmbo1.Items.Add("&")
                cmbo1.Text = "+"
                Label1.Text = "可输入数字、文本。下拉还有其他选项"
        End Select
    End Sub

    Private Sub cmb1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb1.KeyPress
        If m_OnlyNum_Str_ALL = 1 Then
            ' In number mode only digits, backspace, "-" and "." are accepted from the
            ' keyboard.
            If (Char.IsDigit(e.KeyChar) = False) And (Not e.KeyChar = ControlChars.Back) And (Not e.KeyChar = "-") And (Not e.KeyChar = ".") Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub ComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        On Error Resume Next
        Dim ctl As ComboBox = CType(sender, ComboBox)
        Dim flag As Boolean = False
        Dim inputStr As String = ctl.Text.Trim
        Dim str As String = ""
        For Each item As String In rangeArr
            If inputStr = item Then
                flag = True
            End If
        Next
        If flag = False Then
            Exit Sub
        End If
        ' "此单元格" needs no parameter, so the choice is kept as is.
        Select Case inputStr
            Case "此单元格"
                Exit Sub
            Case "指定单元格"
                Dim targetRange As Excel.Range = Nothing
                Dim errMsg As String = ""
                ' GetExcelRange returns the picked range, or an error text, through its ByRef
                ' arguments; on success, the GenTargetRangeStr text is appended to the label and
                ' the result becomes a new, selected item.
                OpExcel.Instance.GetExcelRange(targetRange, errMsg, Me, "请在Excel表格中选取单元格", "请在Excel表格中选取单元格")
                If Not targetRange Is Nothing Then
                    str = "指定单元格" & ulityRange.GenTargetRangeStr(targetRange)
                    ctl.Items.Add(str)
                    ' Setting Text can raise this handler again, but the new text no longer
                    ' matches any rangeArr entry, so that call exits early.
                    ctl.Text = str
                Else
                    MsgBox(errMsg)
                    GoTo Abort
                End If
            Case "指定单元格下方的首个空白单元格"
                Dim targetRange As Excel.Range = Nothing
                Dim errMsg As String = ""
                OpExcel.Instance.GetExcelRange(targetRange, errMsg, Me, "请在Excel表格中选取单元格", "请在Excel表格中选取单元格")
                If Not targetRange Is Nothing Then
                    str = "指定单元格" & ulityRange.GenTargetRangeStr(targetRange) & "下方的首个空白单元格"
                    ctl.Items.Add(str)
                    ctl.Text = str
                Else
                    MsgBox(errMsg)
                    GoTo Abort
                End If
            Case Else
                ' Cancelling or typing a non-numeric value goes to Abort. Replace substitutes
                ' every "N" in the template, so entering 3 for "此单元格左边第N个单元格" gives
                ' "此单元格左边第3个单元格".
                str = InputBox(inputStr & vbCrLf & vbCrLf & "请输入N的值（只能为数字）", "输入N的值", "1")
                If IsNumeric(str) Then
                    ctl.Items.Add(inputStr.Replace("N", str))
                    ctl.Text = inputStr.Replace("N", str)
                Else
                    GoTo Abort
                End If
        End Select
        Exit Sub
' Clears the combo so the bare template text is not left selected after a cancelled or failed
' choice.
Abort:
        If ctl.Items.Contains("") = False Then
            ctl.Items.Add("")
        End If
        ctl.Text = ""
    End Sub

End Class

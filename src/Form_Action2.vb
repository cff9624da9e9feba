''' <summary>
''' Builds one line of Excel VBA that copies a chosen cell's value into a named column of the
''' current row, plus a readable summary of that action. When the form loads, InitCmb fills cmb1
''' with the fixed cell phrases in rangeArr and attaches the selection handler. Picking a phrase
''' either prompts for a number N or lets the user pick a cell in Excel, then turns the phrase into
''' a concrete description. The OK button runs DoGenVBA and closes with OK only when it fills m_Vba
''' and m_Code; the other button closes with Cancel.
''' </summary>
Public Class Form_Action2
    ''' <summary>
    ''' Stays empty until DoGenVBA succeeds, so callers should read it only after an OK result.
    ''' </summary>
    Public m_Vba As String = ""
    Public m_Code As String = ""
    Private Sub Form_Action2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitCmb()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' If either input is blank, the dialog stays open with no message.
        If Not DoGenVBA() Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    '初始化成员单元格组合框
    Dim rangeArr() As String = {"此单元格左边第N个单元格", "此单元格右边第N个单元格", _
                                "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格", "指定单元格下方的首个空白单元格", "此单元格"}
    Sub InitCmb()
        Dim cmbs() As ComboBox = {cmb1}
        For Each cmb As ComboBox In cmbs
            cmb.Items.Clear()
            For Each selType As String In rangeArr
                cmb.Items.Add(selType)
            Next
            ' The handler is attached each time InitCmb runs, and here it runs only from Load.
            AddHandler cmb.SelectedIndexChanged, AddressOf ComboBox_SelectedIndexChanged
        Next
    End Sub


    '组合框可输入数值，只有0-9有效
    Private Sub ComboBox_KeyPress_OnlyNum(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Digits, backspace, minus and dot pass through, and any other key is swallowed.
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = "-" And Not e.KeyChar = "." Then
            e.Handled = True
        End If
    End Sub

    '组合框不可输入
    Private Sub ComboBox_KeyPress_UnableInput(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Dim cmb As ComboBox = sender
        Dim bArrFlag As Boolean = False
        Dim selText As String = cmb.Text.Trim
        Dim newItemText As String = ""

        ' Only the exact base phrases match, so selecting an item that was added later exits early
        ' and does not prompt again.
        For Each itemText As String In rangeArr
            If selText = itemText Then
                bArrFlag = True
            End If
        Next
        If bArrFlag = False Then Exit Sub
        Select Case selText
            Case "此单元格"
                ' "此单元格" needs no extra input and is kept as it is.
                Return
            Case "指定单元格"
                Dim rng As Microsoft.Office.Interop.Excel.Range = Nothing
                Dim errMsg As String = ""
                OpExcel.Instance.GetExcelRange(rng, errMsg, Me, _
                            "请在Excel表格中选取单元格", "请在Excel表格中选取单元格")
                ' When no range is returned, errMsg holds the reason, which is shown before the
                ' text is cleared.
                If Not rng Is Nothing Then
                    newItemText = "指定单元格" & ulityRange.GenTargetRangeStr(rng)
                    cmb.Items.Add(newItemText)
                    cmb.Text = newItemText
                Else
                    MsgBox(errMsg)
                    GoTo Abort
                End If
            Case "指定单元格下方的首个空白单元格"
                Dim rng As Microsoft.Office.Interop.Excel.Range = Nothing
                Dim errMsg As String = ""
                OpExcel.Instance.GetExcelRange(rng, errMsg, Me, _
                            "请在Excel表格中选取单元格", "请在Excel表格中选取单元格")
                If Not rng Is Nothing Then
                    newItemText = "指定单元格" & ulityRange.GenTargetRangeStr(rng) & "下方的首个空白单元格"
                    cmb.Items.Add(newItemText)
                    cmb.Text = newItemText
                Else
                    MsgBox(errMsg)
                    GoTo Abort
                End If
            Case Else
                ' This covers the four "第N个" phrases. Entering 3 for the left phrase gives
                ' "此单元格左边第3个单元格". IsNumeric also accepts values such as "-2" or "1.5", and these
                ' are inserted verbatim.
                newItemText = InputBox(selText & vbCrLf & vbCrLf & "请输入N的值（只能为数字）", "输入N的值", "1")
                If IsNumeric(newItemText) Then
                    cmb.Items.Add(selText.Replace("N", newItemText))
                    cmb.Text = selText.Replace("N", newItemText)
                Else
                    GoTo Abort
                End If

        End Select
        Exit Sub
Abort:
        ' An empty item is added once, so the text can be cleared after a failed or cancelled
        ' choice.
        If Not cmb.Items.Contains("") Then
            cmb.Items.Add("")
        End If
        cmb.Text = ""
    End Sub

    Function DoGenVBA() As Boolean

        Dim txtColumn As String = tbCol.Text.Trim
        Dim txtCellRange As String = cmb1.Text.Trim

        If txtColumn = "" Or txtCellRange = "" Then Return False

        ' For column B this gives .Worksheet.Range("B" & .Row).Value = followed by the source
        ' expression. The leading dot means the statement only works inside a VBA With block.
        m_Vba = ".Worksheet.Range(" & _
            Chr(34) & txtColumn & Chr(34) & " & .Row).Value  =  " _
            & ulityRange.GenCmbTextRangeVBA(txtCellRange, True)

        m_Code = "设置其" & txtColumn & "列的单元格值为" & txtCellRange

        Return True
    End Function

End Class

' Builds one condition about an Excel cell for a larger rule. It returns the condition as VBA
' boolean expression text in m_Vba, a readable description in m_Code, and optionally an And/Or
' joiner in m_AndOr. The list view chooses the condition kind, and its item index selects the
' matching page of a tab control whose headers are hidden. Each page has a range combobox (cmboN),
' a comparison combobox (cmbjN) and, on some pages, a value combobox (cmbsN). On OK, DoGenVBA
' dispatches on the selected tab to DoGenN, which reads that page's controls and fills m_Vba and
' m_Code. Callers call SetAndOr before showing the form and read the three public fields only
' after DialogResult.OK.
Imports Microsoft.Office.Interop


Public Class Form_Cond
    ''' <summary>
    ''' "And" or "Or" when the joiner combobox is visible, otherwise empty; written only when OK
    ''' succeeds.
    ''' </summary>
    Public m_AndOr As String = ""
    ''' <summary>
    ''' VBA boolean expression for the chosen condition; cleared at the start of every DoGenVBA, so
    ''' a failed generation leaves it empty.
    ''' </summary>
    Public m_Vba As String = ""
    Public m_Code As String = ""
    ''' <summary>
    ''' Position i in this array is tied to tab page i and to DoGen(i+1) in DoGenVBA, so the three
    ''' orders must stay aligned.
    ''' </summary>
    Dim cmdArr() As String = {"此单元格等于/大于/小于(8)", "此单元格是字符串(tx)", "此单元格含有字符串(tx)", "此单元格的第(N)个字符是字符(x)", "此单元格的前(N)个字符是字符串(tx)", "此单元格的后(N)个字符是字符串(tx)", "此单元格是空", "此单元格是数字", "此单元格是合并单元格", "此单元格含有公式", "此单元格的背景颜色是(绿色)", "此单元格的字体颜色是(绿色)"}
    ''' <summary>
    ''' Templates for every range and value combobox. Entries containing "N" are completed with a
    ''' user-typed number, "指定单元格" is completed from an Excel selection, and "此单元格" is used as is.
    ''' ComboBox_SelectedIndexChanged acts only on text that exactly equals one of these entries.
    ''' </summary>
    Dim rangeArr() As String = {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格", "此单元格"}

    ''' <summary>
    ''' Pass True only when a previous condition exists. Index 0 is preselected, which Button1_Click
    ''' maps to "And".
    ''' </summary>
    Public Sub SetAndOr(ByVal b As Boolean)
        cmb_and.Visible = b
        If cmb_and.Items.Count > 0 Then cmb_and.SelectedIndex = 0
    End Sub

    Private Sub Form_Cond_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        InitLV()
        InitCmbo()
        InitCmbj()
        InitCmbs()
        InitColorLabel()
        ' Fixed size mode with a 1-pixel-high item size effectively hides the tab headers, so
        ' pages can only be switched through ListView1.
        tabCtl.SizeMode = TabSizeMode.Fixed
        tabCtl.ItemSize = New System.Drawing.Size(0, 1)
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Leaving without setting DialogResult keeps the dialog open, so every failed check lets the
    ''' user correct input.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        '检查必要的设置是否完成
        If cmb_and.Visible = True And cmb_and.Text = "" Then
            MsgBox("请选择与上一个条件的关系")
            Exit Sub
        End If

        ' DoGenVBA returns False when a required field on the current page is empty or invalid.
        ' The dialog then stays open without a message.
        If Not DoGenVBA() Then Exit Sub

        m_AndOr = ""
        If cmb_and.Visible = True Then
            ' Index 0 gives "And", and any other selected index gives "Or".
            If cmb_and.SelectedIndex = 0 Then
                m_AndOr = "And"
            Else
                m_AndOr = "Or"
            End If
        End If

        DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Each item's Name key is its index as a string, and ListView1_SelectedIndexChanged converts
    ''' that key back into the tab index.
    ''' </summary>
    Public Sub InitLV()  '添加字段到
        ListView1.Columns.Add("Cmd", 300)
        ListView1.HeaderStyle = ColumnHeaderStyle.None
        For i As Integer = 0 To cmdArr.Length - 1
            ListView1.Items.Add(i.ToString, cmdArr(i), "")
        Next
    End Sub

    Public Sub InitColorLabel()
        Dim vLabel As Label

        ' Both color labels share one click handler, and the label's BackColor is the value
        ' DoGen11 and DoGen12 later read.
        For Each vLabel In New Label() {lblColorbk, lblColorfont}
            AddHandler vLabel.Click, AddressOf lblColor_Click
        Next
    End Sub

    ''' <summary>
    ''' Preselecting the first comparison keeps jj from being empty in DoGenN, as long as the
    ''' designer gave the combobox items.
    ''' </summary>
    Public Sub InitCmbj()
        Dim vCmb As ComboBox
        For Each vCmb In New ComboBox() {cmbj1, cmbj2, cmbj3, cmbj4, cmbj5, cmbj6, cmbj7, cmbj8, cmbj9, cmbj10, cmbj11, cmbj12}
            If vCmb.Items.Count >= 1 Then vCmb.SelectedIndex = 0
        Next
    End Sub

    Public Sub InitCmbo()
        Dim vCmb As ComboBox
        Dim rng As String

        ' All twelve pages get the same range templates, with default text "此单元格" so the range is
        ' never empty on first use.
        For Each vCmb In New ComboBox() {cmbo1, cmbo2, cmbo3, cmbo4, cmbo5, cmbo6, cmbo7, cmbo8, cmbo9, cmbo10, cmbo11, cmbo12}
            vCmb.Items.Clear()
            For Each rng In rangeArr
                vCmb.Items.Add(rng)
            Next
            If vCmb.Items.Contains("此单元格") Then vCmb.Text = "此单元格"
            AddHandler vCmb.SelectedIndexChanged, AddressOf ComboBox_SelectedIndexChanged
        Next

    End Sub

    Public Sub InitCmbs()
        Dim vCmb As ComboBox
        Dim rng As String

        ' The six value comboboxes, used only on pages 1–6, reuse the range templates but get no
        ' default text. Only cmbs1, the numeric comparison, has its keys filtered.
        For Each vCmb In New ComboBox() {cmbs1, cmbs2, cmbs3, cmbs4, cmbs5, cmbs6}
            vCmb.Items.Clear()
            For Each rng In rangeArr
                vCmb.Items.Add(rng)
            Next
            AddHandler vCmb.SelectedIndexChanged, AddressOf ComboBox_SelectedIndexChanged
        Next
        AddHandler cmbs1.KeyPress, AddressOf ComboBox_KeyPress_OnlyNum

    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' A selection change fires once when the old item is deselected, with a count of 0. Acting
        ' only on exactly one selected item ignores that step.
        If ListView1.SelectedItems.Count <> 1 Then Exit Sub

        Dim idx As Integer
        ' Name is the index string set in InitLV; it is converted implicitly to Integer.
        idx = ListView1.SelectedItems(0).Name
        ' Guards against a list entry with no matching tab page.
        If tabCtl.TabCount < idx + 1 Then Exit Sub
        tabCtl.SelectedIndex = idx
    End Sub

    Private Sub ComboBox_KeyPress_OnlyNum(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        ' Lets through digits, backspace, minus and the decimal point, so cmbs1 accepts values
        ' such as "-2.5". Any other typed character is discarded.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> Microsoft.VisualBasic.ChrW(Keys.Back) And CStr(e.KeyChar) <> "-" And CStr(e.KeyChar) <> "." Then
            e.Handled = True
        End If
    End Sub

    Private Sub ComboBox_KeyPress_UnableInput(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub ComboBox_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        '单元格方位的下拉框的事件
        On Error Resume Next
        Dim cmb As ComboBox
        cmb = CType(sender, ComboBox)
        Dim bFound As Boolean = False
        Dim val As String = cmb.Text.Trim
        Dim inputContent As String = ""

        Dim rng As String
        ' Only raw templates trigger a prompt. Completed entries added earlier, such as
        ' "此单元格左边第3个单元格", match nothing here, so reselecting them changes nothing. Setting
        ' cmb.Text below also re-enters this handler harmlessly for the same reason.
        For Each rng In rangeArr
            If val = rng Then bFound = True
        Next
        If bFound = False Then Exit Sub
        '-------------------

        Select Case val
            Case "此单元格"
                Exit Sub
            Case "指定单元格"
                Dim targetRange As Excel.Range = Nothing
                Dim errMsg As String = ""
                ' Asks the user to pick cells in Excel. On success, the address string from
                ' GenTargetRangeStr is appended to the template and added as a new item, so it can
                ' be picked again later.
                OpExcel.Instance.GetExcelRange(targetRange, errMsg, Me, "请在Excel表格中选取单元格", "请在Excel表格中选取单元格")
                If targetRange IsNot Nothing Then
                    inputContent = "指定单元格" & ulityRange.GenTargetRangeStr(targetRange)
                    cmb.Items.Add(inputContent)
                    cmb.Text = inputContent
                Else
                    MsgBox(errMsg)
                    GoTo Abort
                End If
            Case "指定单元格下方的首个空白单元格"
                Dim targetRange As Excel.Range = Nothing
                Dim errMsg As String = ""
                OpExcel.Instance.GetExcelRange(targetRange, errMsg, Me, "请在Excel表格中选取单元格", "请在Excel表格中选取单元格")
                If targetRange IsNot Nothing Then
                    inputContent = "指定单元格" & ulityRange.GenTargetRangeStr(targetRange) & "下方的首个空白单元格"
                    cmb.Items.Add(inputContent)
                    cmb.Text = inputContent
                Else
                    MsgBox(errMsg)
                    GoTo Abort
                End If
            Case Else
                ' Example: template "此单元格左边第N个单元格" with input "3" gives "此单元格左边第3个单元格". Pressing
                ' Cancel returns an empty string, which fails IsNumeric and goes to Abort.
                inputContent = InputBox(val & vbCrLf & vbCrLf & "请输入N的值（只能为数字）", "输入N的值", "1")
                If IsNumeric(inputContent) Then
                    cmb.Items.Add(val.Replace("N", inputContent))
                    cmb.Text = val.Replace("N", inputContent)
                Else
                    GoTo Abort
                End If
        End Select
        Exit Sub
' Clears the combobox so the page's DoGenN sees an empty range or value and returns False until
' the user chooses again. The empty item is added once so the blank text has a matching entry.
Abort:
        If cmb.Items.Contains("") = False Then cmb.Items.Add("")
        cmb.Text = ""
    End Sub

    Private Sub lblColor_Click(sender As System.Object, e As System.EventArgs)
        On Error Resume Next
        Dim lbl As Label = CType(sender, Label)
        '-----------选择颜色----------------
        Dim colorDlg As ColorDialog = New ColorDialog()
        ' Cancelling the color dialog leaves the label's color and text unchanged.
        If colorDlg.ShowDialog <> DialogResult.OK Then
            Exit Sub
        End If
        lbl.BackColor = colorDlg.Color
        ' The label text shows the same number DoGen11 and DoGen12 will write into the VBA.
        lbl.Text = "颜色" & CStr(Color2Long(lbl.BackColor))

    End Sub

    Private Function DoGenVBA() As Boolean
        On Error Resume Next
        m_Vba = ""
        m_Code = ""
        ' SelectedIndex is an Integer compared against string cases, so each case matches the tab
        ' index numerically. Any index not listed falls through to Return False.
        Select Case tabCtl.SelectedIndex
            Case "0"
                Return DoGen1()
            Case "1"
                Return DoGen2()
            Case "2"
                Return DoGen3()
            Case "3"
                Return DoGen4()
            Case "4"
                Return DoGen5()
            Case "5"
                Return DoGen6()
            Case "6"
                Return DoGen7()
            Case "7"
                Return DoGen8()
            Case "8"
                Return DoGen9()
            Case "9"
                Return DoGen10()
            Case "10"
                Return DoGen11()
            Case "11"
                Return DoGen12()
        End Select

        Return False
    End Function


    ''' <summary>
    ''' Numeric comparison. The right side comes from either the advanced expression control or
    ''' cmbs1, depending on which is visible. Example: range "此单元格", comparison "大于", value "8"
    ''' gives m_Vba = GenCmbTextRangeVBA("此单元格", True) &amp; "&gt;" &amp; " CDbl(" &amp;
    ''' GenCmbTextRangeVBA("8", True) &amp; ")" and m_Code "此单元格大于8".
    ''' </summary>
    Public Function DoGen1() As Boolean
        Dim vOper As String = ""
        Dim rng As String, right As String, jj As String
        rng = cmbo1.Text.Trim
        jj = cmbj1.Text.Trim

        If UcMulCal1.Visible Then
            right = UcMulCal1.tbudf1.Text.Trim
        Else
            right = cmbs1.Text.Trim
        End If

        ' Or evaluates every operand; any empty field makes the page incomplete.
        If rng = "" Or right = "" Or jj = "" Then Return False

        Select Case jj
            Case "大于"
                vOper = ">"
            Case "等于"
                vOper = "="
            Case "小于"
                vOper = "<"
            Case "大于等于"
                vOper = ">="
            Case "小于等于"
                vOper = "<="
            Case "不等于"
                vOper = "<>"
        End Select


        If UcMulCal1.Visible Then
            ' The advanced path uses m_value, the VBA text set from Form_InputValue.m_Vba, while
            ' m_Code uses the displayed text. Together these keep the two outputs paired.
            m_Vba = GenCmbTextRangeVBA(rng, True) & vOper & " CDbl(" & UcMulCal1.m_value & ")"
            m_Code = rng & jj & UcMulCal1.tbudf1.Text.Trim
        Else
            m_Vba = GenCmbTextRangeVBA(rng, True) & vOper & " CDbl(" & GenCmbTextRangeVBA(right, True) & ")"
            m_Code = rng & jj & right
        End If


        Return True

    End Function

    ''' <summary>
    ''' String equality with "是"/"不是". Unlike DoGen1, there is no CDbl wrapper, so both sides are
    ''' compared as GenCmbTextRangeVBA produces them.
    ''' </summary>
    Public Function DoGen2() As Boolean
        Dim vOper As String = ""
        Dim rng As String, right As String, jj As String
        rng = cmbo2.Text.Trim
        jj = cmbj2.Text.Trim

        If UcMulCal2.Visible Then
            right = UcMulCal2.tbudf1.Text.Trim
        Else
            right = cmbs2.Text.Trim
        End If

        If rng = "" Or right = "" Or jj = "" Then Return False

        Select Case jj
            Case "是"
                vOper = "="
            Case "不是"
                vOper = "<>"
        End Select
        If UcMulCal2.Visible Then
            m_Vba = GenCmbTextRangeVBA(rng, True) & vOper & " " & UcMulCal2.m_value
            m_Code = rng & jj & UcMulCal2.tbudf1.Text.Trim
        Else
            m_Vba = GenCmbTextRangeVBA(rng, True) & vOper & " " & GenCmbTextRangeVBA(right, True)
            m_Code = rng & jj & "字符串：" & right
        End If

        Return True

    End Function

    ''' <summary>
    ''' InStr returns 0 when the substring is absent and its 1-based position otherwise, so "&gt;0"
    ''' means contains and "&lt;=0" means does not contain. Example: cell text "abc" and value "b"
    ''' gives 2, which passes "含有".
    ''' </summary>
    Public Function DoGen3() As Boolean
        Dim vOper As String = ""
        Dim rng As String, right As String, jj As String
        rng = cmbo3.Text.Trim
        jj = cmbj3.Text.Trim

        right = cmbs3.Text.Trim

        If rng = "" Or right = "" Or jj = "" Then Return False

        Select Case jj
            Case "含有"
                vOper = ">0"
            Case "不含有"
                vOper = "<=0"
        End Select

        m_Vba = " Instr(" & GenCmbTextRangeVBA(rng, True) & " , " & GenCmbTextRangeVBA(right, True) & ") " & vOper
        m_Code = rng & jj & "字符串：" & right

        Return True
    End Function

    ''' <summary>
    ''' Compares one character at position tb_front. Example: front "3", comparison "是" gives "
    ''' mid(&lt;range&gt;,3, 1 ) = &lt;value&gt;". CType rounds a fractional entry to an Integer, so
    ''' "2.5" becomes 2.
    ''' </summary>
    Public Function DoGen4() As Boolean
        Dim front As String = tb_front.Text.Trim
        Dim vOper As String = ""
        Dim rng As String, right As String, jj As String
        rng = cmbo4.Text.Trim
        jj = cmbj4.Text.Trim
        right = cmbs4.Text.Trim

        If rng = "" Or right = "" Or jj = "" Then Return False

        ' The position must be present and numeric. Otherwise the page counts as incomplete.
        If front = "" Or IsNumeric(front) = False Then Return False

        Select Case jj
            Case "是"
                vOper = "="
            Case "不是"
                vOper = "<>"
        End Select

        m_Vba = " mid(" & GenCmbTextRangeVBA(rng, True) & "," & CType(front, Integer) & ", 1 ) " & vOper & " " & GenCmbTextRangeVBA(right, True)
        m_Code = rng & "的第" & front & "个字符" & jj & "字符：" & right

        Return True
    End Function

    ''' <summary>
    ''' Compares the first tb_prev characters using VBA Left, with the same numeric check on the
    ''' count as DoGen4.
    ''' </summary>
    Public Function DoGen5() As Boolean
        Dim prev As String = tb_prev.Text.Trim
        Dim vOper As String = ""
        Dim rng As String, right As String, jj As String
        rng = cmbo5.Text.Trim
        jj = cmbj5.Text.Trim
        right = cmbs5.Text.Trim

        If rng = "" Or right = "" Or jj = "" Then Return False

        If prev = "" Or IsNumeric(prev) = False Then Return False

        Select Case jj
            Case "是"
                vOper = "="
            Case "不是"
                vOper = "<>"
        End Select

        m_Vba = " left(" & GenCmbTextRangeVBA(rng, True) & "," & CType(prev, Integer) & ") " & vOper & " " & GenCmbTextRangeVBA(right, True)
        m_Code = rng & "的前" & prev & "个字符" & jj & "字符串：" & right

        Return True
    End Function

    ''' <summary>
    ''' Compares the last tb_tail characters. Example: tail "2", comparison "不是" gives "
    ''' right(&lt;range&gt;,2) &lt;&gt; &lt;value&gt;".
    ''' </summary>
    Public Function DoGen6() As Boolean
        Dim tail As String = tb_tail.Text.Trim
        Dim vOper As String = ""
        Dim rng As String, right As String, jj As String
        rng = cmbo6.Text.Trim
        jj = cmbj6.Text.Trim
        right = cmbs6.Text.Trim

        If rng = "" Or right = "" Or jj = "" Then Return False

        If tail = "" Or IsNumeric(tail) = False Then Return False

        Select Case jj
            Case "是"
                vOper = "="
            Case "不是"
                vOper = "<>"
        End Select

        m_Vba = " right(" & GenCmbTextRangeVBA(rng, True) & "," & CType(tail, Integer) & ") " & vOper & " " & GenCmbTextRangeVBA(right, True)
        m_Code = rng & "的后" & tail & "个字符" & jj & "字符串：" & right

        Return True
    End Function

    ''' <summary>
    ''' Tests emptiness with VBA IsEmpty on the range's value form (True argument). There is no
    ''' value combobox on this page.
    ''' </summary>
    Public Function DoGen7() As Boolean
        Dim vOper As String = ""
        Dim rng As String, jj As String
        rng = cmbo7.Text.Trim
        jj = cmbj7.Text.Trim

        If rng = "" Or jj = "" Then Return False
        Select Case jj
            Case "是"
                vOper = "= True"
            Case "不是"
                vOper = "= False"
        End Select

        m_Vba = " IsEmpty(" & GenCmbTextRangeVBA(rng, True) & ") " & vOper
        m_Code = rng & jj & "空"

        Return True
    End Function

    ''' <summary>
    ''' Tests the range's value form with VBA IsNumeric, producing "... = True" or "... = False".
    ''' </summary>
    Public Function DoGen8() As Boolean
        Dim vOper As String = ""
        Dim rng As String, jj As String
        rng = cmbo8.Text.Trim
        jj = cmbj8.Text.Trim

        If rng = "" Or jj = "" Then Return False
        Select Case jj
            Case "是"
                vOper = "= True"
            Case "不是"
                vOper = "= False"
        End Select

        m_Vba = " IsNumeric(" & GenCmbTextRangeVBA(rng, True) & ")" & vOper
        m_Code = rng & jj & "数字"

        Return True
    End Function

    ''' <summary>
    ''' Passes False to GenCmbTextRangeVBA because a property (.MergeCells) is appended to the
    ''' result. Pages 1–8 pass True and compare values instead.
    ''' </summary>
    Public Function DoGen9() As Boolean
        Dim vOper As String = ""
        Dim rng As String, jj As String
        rng = cmbo9.Text.Trim
        jj = cmbj9.Text.Trim

        If rng = "" Or jj = "" Then Return False
        Select Case jj
            Case "是"
                vOper = "= True"
            Case "不是"
                vOper = "= False"
        End Select

        m_Vba = GenCmbTextRangeVBA(rng, False) & ".MergeCells " & vOper
        m_Code = rng & jj & "合并单元格"

        Return True
    End Function

    ''' <summary>
    ''' Same pattern as DoGen9, using the HasFormula property with "含有"/"不含有".
    ''' </summary>
    Public Function DoGen10() As Boolean
        Dim vOper As String = ""
        Dim rng As String, jj As String
        rng = cmbo10.Text.Trim
        jj = cmbj10.Text.Trim

        If rng = "" Or jj = "" Then Return False
        Select Case jj
            Case "含有"
                vOper = "= True"
            Case "不含有"
                vOper = "= False"
        End Select

        m_Vba = GenCmbTextRangeVBA(rng, False) & ".HasFormula " & vOper
        m_Code = rng & jj & "公式"

        Return True
    End Function

    ''' <summary>
    ''' The color comes from lblColorbk.BackColor, not from its text. The number is appended
    ''' directly after the operator, giving for example "...Interior.Color =&lt;number&gt;".
    ''' </summary>
    Public Function DoGen11() As Boolean
        Dim long_bk As Long
        Dim vOper As String = ""
        Dim rng As String, jj As String
        rng = cmbo11.Text.Trim
        jj = cmbj11.Text.Trim
        long_bk = Color2Long(lblColorbk.BackColor)

        If rng = "" Or jj = "" Then Return False
        Select Case jj
            Case "是"
                vOper = "="
            Case "不是"
                vOper = "<>"
        End Select

        m_Vba = GenCmbTextRangeVBA(rng, False) & ".Interior.Color " & vOper & long_bk
        m_Code = rng & "的背景颜色" & jj & lblColorbk.Text

        Return True
    End Function

    ''' <summary>
    ''' Mirrors DoGen11 for font color, reading lblColorfont instead.
    ''' </summary>
    Public Function DoGen12() As Boolean
        Dim long_font As Long
        Dim vOper As String = ""
        Dim rng As String, jj As String
        rng = cmbo12.Text.Trim
        jj = cmbj12.Text.Trim
        long_font = Color2Long(lblColorfont.BackColor)

        If rng = "" Or jj = "" Then Return False
        Select Case jj
            Case "是"
                vOper = "="
            Case "不是"
                vOper = "<>"
        End Select

        m_Vba = GenCmbTextRangeVBA(rng, False) & ".Font.Color " & vOper & long_font
        m_Code = rng & "的字体颜色" & jj & lblColorfont.Text

        Return True
    End Function

    ''' <summary>
    ''' UcMulCal1.Visible is the state DoGen1 reads to choose its right side. This method shows the
    ''' other input in the same position and updates the hint and link texts.
    ''' </summary>
    Private Sub RefreshTabPage1()
        If UcMulCal1.Visible = True Then
            cmbs1.Visible = False
            UcMulCal1.Location = cmbs1.Location
            Label1.Text = "高级表达式：支持+-*/运算"
            lk_udf1.Text = "进入普通表达式"
        Else
            cmbs1.Visible = True
            cmbs1.Location = UcMulCal1.Location
            Label1.Text = "可输入数字。下拉还有其他选项"
            lk_udf1.Text = "进入高级表达式"
        End If

    End Sub

    Private Sub lk_udf1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lk_udf1.LinkClicked
        UcMulCal1.Visible = Not UcMulCal1.Visible
        RefreshTabPage1()
    End Sub

    ''' <summary>
    ''' On OK, the displayed text and the VBA value are both replaced from Form_InputValue. On
    ''' cancel, both stay unchanged.
    ''' </summary>
    Private Sub UcMulCal1_ChSelected(sender As Object, e As System.EventArgs) Handles UcMulCal1.ChSelected
        Dim frm As New Form_InputValue
        frm.InitAllow(1)

        If frm.ShowDialog = DialogResult.OK Then
            UcMulCal1.tbudf1.Text = frm.m_Code
            UcMulCal1.m_value = frm.m_Vba
        End If
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Same swap as RefreshTabPage1 for page 2, where the hint also allows text.
    ''' </summary>
    Private Sub RefreshTabPage2()
        If UcMulCal2.Visible = True Then
            cmbs2.Visible = False
            UcMulCal2.Location = cmbs2.Location
            lbp2.Text = "高级表达式：支持+-*/运算"
            lk2.Text = "进入普通表达式"
        Else
            cmbs2.Visible = True
            cmbs2.Location = UcMulCal2.Location
            lbp2.Text = "可输入数字、文本。下拉还有其他选项"
            lk2.Text = "进入高级表达式"
        End If

    End Sub

    Private Sub UcMulCal2_ChSelected(sender As Object, e As System.EventArgs) Handles UcMulCal2.ChSelected
        Dim frm As New Form_InputValue
        ' Page 2 opens the value form with argument 2, while page 1 uses 1.
        frm.InitAllow(2)

        If frm.ShowDialog = DialogResult.OK Then
            UcMulCal2.tbudf1.Text = frm.m_Code
            UcMulCal2.m_value = frm.m_Vba
        End If
        frm.Dispose()
    End Sub

    Private Sub lk2_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lk2.LinkClicked
        UcMulCal2.Visible = Not UcMulCal2.Visible
        RefreshTabPage2()
    End Sub

    Private Sub lkp11_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lkp11.LinkClicked
        Dim rng As Excel.Range = Nothing
        Dim errMsg As String = ""

        ' Fills the background color label from an Excel cell instead of the color dialog.
        OpExcel.Instance.GetExcelRange(rng, errMsg, Me, "选择要提取背景颜色的单元格(一个单元格)", "在Excel中选择要提取背景颜色的单元格")
        If rng IsNot Nothing Then
            ' Only the top-left cell of a multi-cell selection is used.
            rng = rng.Cells(1, 1)
            lblColorbk.BackColor = Long2Color(rng.Interior.Color)
            ' The text is recomputed from the label's BackColor, so it matches what DoGen11 emits.
            lblColorbk.Text = "颜色" & CStr(Color2Long(lblColorbk.BackColor))
        Else
            MsgBox(errMsg)
        End If
    End Sub

    Private Sub lkp12_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lkp12.LinkClicked
        Dim rng As Excel.Range = Nothing
        Dim errMsg As String = ""

        ' Same as lkp11_LinkClicked for font color, feeding lblColorfont and DoGen12.
        OpExcel.Instance.GetExcelRange(rng, errMsg, Me, "选择要提取字体颜色的单元格(一个单元格)", "在Excel中选择要提取字体颜色的单元格")
        If rng IsNot Nothing Then
            rng = rng.Cells(1, 1)
            lblColorfont.BackColor = Long2Color(rng.Font.Color)
            lblColorfont.Text = "颜色" & CStr(Color2Long(lblColorfont.BackColor))
        Else
            MsgBox(errMsg)
        End If
    End Sub

    Private Sub Label17_Click(sender As System.Object, e As System.EventArgs) Handles Label17.Click

    End Sub
End Class

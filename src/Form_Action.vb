' Dialog that lets the user pick one spreadsheet action from a left-hand list, fill in its
' parameters, and turn the choice into a VBA statement (m_Vba) plus a readable Chinese description
' (m_Code). Each list entry's name is the index of a tab page whose header is hidden, so selecting
' an entry switches the page. OK calls DoGenVBA, which dispatches on the current tab to one DoGenN
' function that reads that page's controls. Picking a template entry in a target combo prompts for
' an Excel range or a number, and the entry is replaced by a concrete description.
#Region "   Imports   "
Imports Microsoft.Office.Interop

#End Region
Public Class Form_Action
#Region "   成员和属性   "
    ''' <summary>
    ''' Output pair filled by DoGenVBA: the generated VBA and its display text. It mirrors how this
    ''' form itself reads Form_Action2.m_Vba and m_Code after that dialog returns OK.
    ''' </summary>
    Public m_Vba As String = ""
    Public m_Code As String = ""

#End Region
    ''' <summary>
    ''' Fills the lists before any handlers matter. InitCmbo sets its default text before attaching
    ''' its SelectedIndexChanged handler, so the default does not trigger a range prompt.
    ''' </summary>
    Private Sub Form_Action_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '初始化左栏的选项列表
        InitLv()
        '初始化设置值的项目列表
        InitLv_SecondLv()
        '初始化，左下角单元格的下拉列表 
        InitCmbo()
        '初始化，左下角单元格的下拉列表 
        InitCmbl()
        '初始化，左下角单元格的下拉列表 
        InitCmbs()
        '初始化颜色采集的选择label
        InitColorLabel()
        '让TBC控件的头不显示
        Me.tabCtl.SizeMode = Windows.Forms.TabSizeMode.Fixed
        ' A fixed item size with zero width and one pixel of height hides the tab headers, so
        ' pages can only be switched through ListView1.
        Me.tabCtl.ItemSize = New Size(0, 1)
    End Sub
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        '直接关闭窗口
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        '生成VBA代码
        If Not DoGenVBA() Then
            ' Leaving without setting DialogResult keeps the dialog open when the current page is
            ' incomplete, for example when a target combo is empty.
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

#Region "   动作的左边的选项列表   "
    ''' <summary>
    ''' Action texts in display order; each entry's position is also the tab page index it opens,
    ''' and the order of the DoGenN dispatch in DoGenVBA depends on it.
    ''' </summary>
    Private cmdArr() As String = {"设置(单元格)为(59)", "定位到(行)，设置其(C)列的单元格为(59)，设置其(D)列的单元格为(56)", _
                        "设置(单元格)的背景颜色为(绿色)", "设置(单元格)的字体颜色为(绿色)", "复制此单元格所在行到(行)", "剪切此单元格所在行到(行)", _
                        "删除此单元格所在行", "清空此单元格所在行"}
    ''' <summary>
    '''     初始化左边的动作选项列表
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InitLv()
        '左侧的操作方式
        Dim i As Integer
        ListView1.Columns.Add("Cmd", 500)
        ListView1.HeaderStyle = ColumnHeaderStyle.None
        For i = 0 To cmdArr.Length - 1
            ' The item key is the index as a string ("0".."7"), which
            ' ListView1_SelectedIndexChanged parses back into a tab index.
            ListView1.Items.Add(i.ToString(), cmdArr(i), "")
        Next
    End Sub
#End Region
#Region "   初始化颜色按钮   "
    ''' <summary>
    '''     初始化颜色的Lael，使之可以点击
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InitColorLabel()
        ' Both colour labels share one click handler that opens a ColorDialog; DoGen4 and DoGen5
        ' later read the chosen colour back from the labels' BackColor.
        Dim lbls() As Label = {lblColorbk, lblColorfont}
        Dim lb As Label

        For Each lb In lbls
            AddHandler lb.Click, AddressOf lblColor_Click
        Next
    End Sub
    ''' <summary>
    ''' Row-target templates for the cmbl combos. ComboBox_SelectedIndexChanged_Line matches the
    ''' selected text against these exact strings, so editing one here requires editing its Case
    ''' too.
    ''' </summary>
    Private lineArr() As String = {"指定单元格下方的首个空白单元格所在行", "指定单元格下方的首个空白行", "指定表格的最后一个空白行", "指定行"}
#End Region
#Region "   初始化定位到XX行的选项   "
    ''' <summary>
    '''     初始化 定位到xx行的选项
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InitCmbl()
        ' These combos pick a destination row for the positioning, copy and cut actions; their
        ' handler turns a template into a concrete row description.
        Dim cmbs() As ComboBox = {Me.cmbl3, Me.cmbl6, Me.cmbl7} '行定位
        Dim cmb As ComboBox
        Dim v As String
        For Each cmb In cmbs
            cmb.Items.Clear()
            For Each v In lineArr
                cmb.Items.Add(v)
            Next
            AddHandler cmb.SelectedIndexChanged, AddressOf ComboBox_SelectedIndexChanged_Line
        Next
    End Sub
#End Region
#Region "   初始化设置值的单元格下拉   cmbo"
    ''' <summary>
    '''     所有的cmbo 与初始化单元格的控件的值
    ''' </summary>
    ''' <remarks></remarks>
    Private rangeArr() As String = {"此单元格左边第N个单元格", "此单元格右边第N个单元格", "此单元格上方第N个单元格", "此单元格下方第N个单元格", "指定单元格", "指定单元格下方的首个空白单元格", "此单元格"}
    ''' <summary>
    '''     设置值的单元格
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InitCmbo()
        Dim cmbs() As ComboBox = {Me.cmbo1, Me.cmbo4, Me.cmbo5}
        Dim cmb As ComboBox
        Dim v As String
        For Each cmb In cmbs
            cmb.Items.Clear()
            For Each v In rangeArr
                cmb.Items.Add(v)
            Next
            ' Always true, since rangeArr contains this entry, so every cmbo combo starts on the
            ' current cell and its action is usable without further choice.
            If cmb.Items.Contains("此单元格") Then
                cmb.Text = "此单元格"
            End If
            AddHandler cmb.SelectedIndexChanged, AddressOf ComboBox_SelectedIndexChanged
        Next
    End Sub
#End Region

    Public Sub InitCmbs()
        ' Same templates as cmbo but with no default, so cmbs1 starts empty and DoGen1 returns
        ' False in simple mode until a value is chosen.
        Dim cmbs() As ComboBox = {Me.cmbs1}
        Dim cmb As ComboBox
        Dim v As String
        For Each cmb In cmbs
            cmb.Items.Clear()
            For Each v In rangeArr
                cmb.Items.Add(v)
            Next
            AddHandler cmb.SelectedIndexChanged, AddressOf ComboBox_SelectedIndexChanged
        Next
    End Sub
#Region "   左边选择Listview 的SelectedIndexChanged   "
    ''' <summary>
    '''     组态标签更改之后，更改右栏的选项卡
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        Dim nTabPage As Integer
        ' The event also fires when the selection is cleared (count 0) while moving to another
        ' item; only a single selection switches pages.
        If Me.ListView1.SelectedItems.Count <> 1 Then
            Exit Sub
        End If

        nTabPage = CInt(Me.ListView1.SelectedItems(0).Name)
        ' The bounds check leaves the page unchanged if cmdArr has more entries than there are tab
        ' pages.
        If tabCtl.TabCount < nTabPage + 1 Then
            Exit Sub
        End If

        Me.tabCtl.SelectedIndex = nTabPage
    End Sub
#End Region

#Region "   初始化右边的---合集[通用]的设置值[条件]、赋值 设置   "

    ''' <summary>
    '''     初始化右边的---合集[通用]的条件 设置
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InitLv_SecondLv()
        ' lv_second holds the sub-commands for the positioning action. Its invariant is one
        ' placeholder item keyed "add" that always stays last.
        Me.lv_second.Columns.Clear()
        Me.lv_second.Columns.Add("Condition", 600)
        Me.lv_second.HeaderStyle = ColumnHeaderStyle.None
        Me.lv_second.Items.Add("add", "点击添加", "")
    End Sub
#End Region
#Region "   左边的列表第二个Lv "
    ''' <summary>
    '''     判断右键或者左键是添加还是右键菜单
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lv_second_Click(sender As Object, e As EventArgs) Handles lv_second.Click
        Dim frt As Form_Action2
        ' A click on the placeholder adds a sub-command; any other click, including one with no
        ' selection, falls through to the context menu.
        If Me.lv_second.SelectedItems.Count = 1 Then
            If Me.lv_second.SelectedItems(0).Name = "add" Then
                frt = New Form_Action2()
                If frt.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    '添加
                    Dim cmd As String
                    Dim vba As String
                    vba = frt.m_Vba
                    cmd = frt.m_Code
                    ' Removes the placeholder, appends the new item (key = VBA line, text =
                    ' description), then re-adds the placeholder so it stays last. For example,
                    ' the list [add] becomes [cmd1, add].
                    Me.lv_second.Items.RemoveAt(lv_second.Items.Count - 1)
                    Me.lv_second.Items.Add(vba, cmd, "")
                    Me.lv_second.Items.Add("add", "点击添加", "")
                End If
                ' Disposed on both the OK and Cancel paths; Return skips the context menu.
                frt.Dispose()
                Return
            End If
        End If
        '右键菜单出现
        Me.cmCond.Show(Cursor.Position.X, Cursor.Position.Y)
    End Sub
    ''' <summary>
    '''     右键删除lv_second的一个设置，"add"的占位行不删除
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 删除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 删除ToolStripMenuItem.Click
        If Me.lv_second.SelectedItems.Count = 1 Then
            If Me.lv_second.SelectedItems(0).Name <> "add" Then
                Me.lv_second.SelectedItems(0).Remove()
            End If
        End If
    End Sub
#End Region
#Region "   对Combo的键盘检查   "
    ''' <summary>
    '''     Combo只能输入数字
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBox_KeyPress_OnlyNum(sender As Object, e As KeyPressEventArgs)
        ' Lets through only digits, backspace, minus and dot; setting Handled suppresses every
        ' other key.
        If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = "-" And Not e.KeyChar = "." Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    '''     防止用户手动输入不存在的值
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBox_KeyPress_UnableInput(sender As Object, e As KeyPressEventArgs)
        ' Swallows every keystroke, so the text can change only by choosing a list entry.
        e.Handled = True
    End Sub
#End Region
#Region "   cmbl编辑动作的行指定   "
    ''' <summary>
    '''     初始化 定位到XX行的选项
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ComboBox_SelectedIndexChanged_Line(sender As Object, e As EventArgs)
        ' Runs after a row template is chosen. It asks for an Excel selection and replaces the
        ' template with a concrete entry. If assigning cmb.Text raises this event again, the new
        ' text matches no template and the loop below exits early.
        On Error Resume Next
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dim flag As Boolean = False
        Dim v, selv, vTmp As String
        selv = cmb.Text.Trim()
        vTmp = ""
        Dim errMsg As String
        Dim rg As Excel.Range
        '判断选择的选项是不是默认的选项之一
        For Each v In lineArr
            If selv = v Then
                flag = True
            End If
        Next
        If Not flag Then
            Exit Sub
        End If
        Select Case selv
            Case "指定单元格下方的首个空白单元格所在行"
                rg = Nothing
                errMsg = ""
                ' GetExcelRange returns the selection through rg, or leaves it Nothing and puts a
                ' message in errMsg; the two strings are passed as prompts.
                OpExcel.Instance.GetExcelRange(rg, errMsg, Me, _
                                               "请在Excel表格中选取单元格", "请在Excel表格中选取单元格")
                If Not rg Is Nothing Then
                    ' The chosen cell is embedded in the text, which GenCmbTextRowVBA later turns
                    ' into VBA when DoGen3, DoGen6 or DoGen7 runs.
                    vTmp = "指定单元格" + ulityRange.GenTargetRangeStr(rg) + "下方的首个空白单元格所在行"
                    cmb.Items.Add(vTmp)
                    cmb.Text = vTmp
                Else
                    MsgBox(errMsg)
                    GoTo Abort
                End If

            Case "指定单元格下方的首个空白行"
                rg = Nothing
                errMsg = ""
                OpExcel.Instance.GetExcelRange(rg, errMsg, Me, _
                                               "请在Excel表格中选取单元格", "请在Excel表格中选取单元格")
                If Not rg Is Nothing Then
                    vTmp = "指定单元格" + ulityRange.GenTargetRangeStr(rg) + "下方的首个空白行"
                    cmb.Items.Add(vTmp)
                    cmb.Text = vTmp
                Else
                    MsgBox(errMsg)
                    GoTo Abort
                End If

            Case "指定表格的最后一个空白行"
                rg = Nothing
                errMsg = ""
                OpExcel.Instance.GetExcelRange(rg, errMsg, Me, _
                                               "在Excel中选择一个工作表(任意一个单元格)", "请在Excel表格中选取单元格")
                If Not rg Is Nothing Then
                    ' Only the sheet of the selection matters here, so any cell will do.
                    vTmp = "指定表格" + ulityRange.GenTargetSheetStr(rg) + "的最后一个空白行"
                    cmb.Items.Add(vTmp)
                    cmb.Text = vTmp
                Else
                    MsgBox(errMsg)
                    GoTo Abort
                End If
            Case "指定行"
                rg = Nothing
                errMsg = ""
                OpExcel.Instance.GetExcelRange(rg, errMsg, Me, _
                               "请在Excel表格中选取单元格", "请在Excel表格中选取单元格")
                If Not rg Is Nothing Then
                    ' Reduces the selection to the whole row of its top-left cell, so a multi-cell
                    ' pick still names one row.
                    rg = rg.Cells(1, 1).EntireRow
                    vTmp = "指定行" + ulityRange.GenTargetRowStr(rg)
                    cmb.Items.Add(vTmp)
                    cmb.Text = vTmp
                Else
                    MsgBox(errMsg)
                    GoTo Abort
                End If
            Case Else
                GoTo Abort
        End Select
        Exit Sub
' On cancel or failure, a single blank item is ensured and selected, so the combo shows nothing
' and the DoGen functions treat it as empty.
Abort:
        If Not cmb.Items.Contains("") Then
            cmb.Items.Add("")
        End If

        cmb.Text = ""
    End Sub

#End Region
#Region "   单元格定位方式   "
    ''' <summary>
    '''     初始化 设置值/定位到XX行的选项
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' Same flow as the row handler, but for cell targets: the matched template is replaced by
        ' a concrete cell description, and the new entry is added to the list and selected.
        On Error Resume Next
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dim flag As Boolean = False
        Dim v, selv, vTmp As String
        selv = cmb.Text.Trim()
        vTmp = ""
        Dim errMsg As String
        Dim rg As Excel.Range
        '判断选择的选项是不是默认的选项之一
        For Each v In rangeArr
            If selv = v Then
                flag = True
            End If
        Next
        If Not flag Then
            Exit Sub
        End If
        Select Case selv
            Case "此单元格"
                ' The current cell needs no parameters, so the text is kept as is.
                Exit Sub
            Case "指定单元格"
                rg = Nothing
                errMsg = ""
                OpExcel.Instance.GetExcelRange(rg, errMsg, Me, _
                                               "请在Excel表格中选取单元格", "请在Excel表格中选取单元格")
                If Not rg Is Nothing Then
                    vTmp = "指定单元格" + ulityRange.GenTargetRangeStr(rg)
                    cmb.Items.Add(vTmp)
                    cmb.Text = vTmp
                Else
                    MsgBox(errMsg)
                    GoTo Abort
                End If
            Case "指定单元格下方的首个空白单元格"
                rg = Nothing
                errMsg = ""
                OpExcel.Instance.GetExcelRange(rg, errMsg, Me, _
                                               "请在Excel表格中选取单元格", "请在Excel表格中选取单元格")
                If Not rg Is Nothing Then
                    vTmp = "指定单元格" + ulityRange.GenTargetRangeStr(rg) + "下方的首个空白单元格"
                    cmb.Items.Add(vTmp)
                    cmb.Text = vTmp
                Else
                    MsgBox(errMsg)
                    GoTo Abort
                End If
            Case Else
                ' The remaining templates are the four N-th neighbour entries. Cancelling the
                ' InputBox returns an empty string, which fails IsNumeric and aborts.
                vTmp = InputBox(selv + vbCrLf + vbCrLf + "请输入N的值（只能为数字）", "输入N的值", "1")
                If IsNumeric(vTmp) Then
                    ' Substitutes the number for N. For example, 3 on the left-neighbour template
                    ' yields the text for the third cell to the left.
                    cmb.Items.Add(selv.Replace("N", vTmp))
                    cmb.Text = selv.Replace("N", vTmp)
                Else
                    GoTo Abort
                End If
        End Select
        Exit Sub
Abort:
        If Not cmb.Items.Contains("") Then
            cmb.Items.Add("")
        End If

        cmb.Text = ""
    End Sub
    Private Sub lblColor_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim lb As Label = CType(sender, Label)
        Dim cld As ColorDialog = New ColorDialog()
        If cld.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lb.BackColor = cld.Color
            ' The text shows the same Long value that DoGen4 and DoGen5 compute from BackColor,
            ' and it is copied verbatim into m_Code. A cancelled dialog leaves the label
            ' unchanged.
            lb.Text = "颜色" & Comm.Color2Long(cld.Color)
        End If
    End Sub
#End Region
#Region "   生成VBA   "
    ''' <summary>
    '''     分情况 生成常用动作指令
    ''' </summary>
    ''' <remarks></remarks>
    Private Function DoGenVBA() As Boolean
        On Error Resume Next
        ' Cleared first, so a False result from any generator leaves both outputs empty.
        m_Vba = ""
        m_Code = ""
        ' SelectedIndex is zero-based and the string cases compare by value. Tab 0 maps to DoGen1,
        ' tab 1 to DoGen3, and so on, up to tab 7, which maps to DoGen9.
        Select Case tabCtl.SelectedIndex + 1
            Case "1"
                '设置单元格的值

                Return DoGen1()
            Case "2"
                '定位到行并设置
                Return DoGen3()
            Case "3"
                '单元格颜色
                Return DoGen4()
            Case "4"
                '单元格颜色
                Return DoGen5()
            Case "5"
                Return DoGen6()
            Case "6"
                '复制
                Return DoGen7()

            Case "7"
                '剪切
                Return DoGen8()
            Case "8"
                Return DoGen9()
        End Select
        Return False
    End Function
#Region "   动作编辑框的标签对应函数   "
    Public Function DoGen1() As Boolean
        Dim c1, c2 As String
        Dim complexFlag As Boolean
        c1 = cmbo1.Text.Trim()
        ' The visibility of UcMulCal1 selects the mode.
        complexFlag = UcMulCal1.Visible

        If complexFlag Then
            ' In advanced mode, tbudf1 holds the display text and UcMulCal1.m_value holds the VBA
            ' filled by UcMulCal1_ChSelected.
            c2 = UcMulCal1.tbudf1.Text.Trim()
        Else
            c2 = cmbs1.Text.Trim()
        End If

        ' The target cell and the value are both required; otherwise no code is produced and the
        ' dialog stays open.
        If c1 = "" Or c2 = "" Then
            Return False
        Else
            If UcMulCal1.Visible Then
                m_Vba = ulityRange.GenCmbTextRangeVBA(c1, True) + " = " + UcMulCal1.m_value
                m_Code = "设置" + c1 + "为" + UcMulCal1.tbudf1.Text.Trim()
            Else
                ' Both sides go through GenCmbTextRangeVBA, so the value combo may name another
                ' cell as well as a number.
                m_Vba = ulityRange.GenCmbTextRangeVBA(c1, True) + " = " + ulityRange.GenCmbTextRangeVBA(c2, True)
                m_Code = "设置" + c1 + "为" + c2

            End If

            Return True
        End If

    End Function
    Public Function DoGen3() As Boolean
        Dim c1, c2 As String
        Dim xcmd As String
        c1 = cmbl3.Text.Trim()
        c2 = ""

        xcmd = ""
        ' Joins every sub-command except the placeholder. Item keys become VBA lines separated by
        ' vbCrLf, and texts become the description, each followed by " ,".
        For Each lvitem As ListViewItem In lv_second.Items
            If lvitem.Name <> "add" Then
                c2 = c2 & lvitem.Name & vbCrLf
                xcmd = xcmd & lvitem.Text & " ,"
            End If
        Next

        If c1 = "" Or c2 = "" Then
            Return False
        Else
            ' Wraps the sub-commands in With <row>, so each of them runs against the chosen row.
            ' For two items, the result is: newline, With row, line1, line2, a blank line, End
            ' With.
            m_Vba = vbCrLf & " With " & ulityRange.GenCmbTextRowVBA(c1) & vbCrLf & c2 & vbCrLf & " End With "
            Me.m_Code = "定位到" & c1 & "," & xcmd
            Return True
        End If

    End Function
    Public Function DoGen4() As Boolean
        Dim c1 As String
        Dim c2 As Long
        c1 = cmbo4.Text.Trim()
        ' Reads the colour from the label's BackColor rather than its text, so the default label
        ' colour is used if nothing was picked.
        c2 = Comm.Color2Long(lblColorbk.BackColor)

        If c1 = "" Then
            Return False
        Else
            m_Vba = ulityRange.GenCmbTextRangeVBA(c1, False) + ".Interior.Color = " & c2
            m_Code = "设置" + c1 + "的背景颜色为" & lblColorbk.Text
            Return True
        End If

    End Function
    Public Function DoGen5() As Boolean
        Dim c1 As String
        Dim c2 As Long
        c1 = cmbo5.Text.Trim()
        c2 = Comm.Color2Long(lblColorfont.BackColor)

        If c1 = "" Then
            Return False
        Else
            m_Vba = ulityRange.GenCmbTextRangeVBA(c1, False) + ".Font.Color = " & c2
            m_Code = "设置" + c1 + "的字体颜色为" & lblColorfont.Text
            Return True
        End If

    End Function
    Public Function DoGen6() As Boolean
        Dim c1 As String

        c1 = cmbl6.Text.Trim()

        If c1 = "" Then
            Return False
        Else
            ' The source is always the current cell's row (m_curRangeVba) and only the destination
            ' is chosen. The result has the form <current>.EntireRow.Copy <row>.
            m_Vba = ulityRange.m_curRangeVba + ".EntireRow.Copy " + ulityRange.GenCmbTextRowVBA(c1)
            m_Code = "复制此单元格所在行到" + c1
            Return True
        End If

    End Function
    Public Function DoGen7() As Boolean
        Dim c1 As String

        c1 = cmbl7.Text.Trim()

        If c1 = "" Then
            Return False
        Else
            m_Vba = ulityRange.m_curRangeVba + ".EntireRow.Cut " + ulityRange.GenCmbTextRowVBA(c1)
            m_Code = "剪切此单元格所在行到" + c1
            Return True
        End If

    End Function
    Public Function DoGen8() As Boolean
        ' Needs no input, so it always succeeds; the deleted row's space is filled by shifting
        ' cells up.
        m_Vba = ulityRange.m_curRangeVba + ".EntireRow.Delete xlShiftUp "
        m_Code = "删除此单元格所在行"
        Return True
    End Function
    Public Function DoGen9() As Boolean
        ' Also needs no input. It clears the whole row of the current cell in place, so the sheet
        ' layout is unchanged.
        m_Vba = ulityRange.m_curRangeVba + ".EntireRow.Clear "
        m_Code = "清空此单元格所在行"
        Return True
    End Function
#End Region
#End Region
#Region "   u复杂表达式  "
    ''' <summary>
    ''' Shows either the simple value combo or the UcMulCal1 expression control in the same spot.
    ''' DoGen1 reads UcMulCal1.Visible to decide which of the two supplies the value, so the two
    ''' must stay in sync.
    ''' </summary>
    Private Sub RefreshTabPage1()
        If Me.UcMulCal1.Visible Then
            cmbs1.Visible = False
            UcMulCal1.Location = cmbs1.Location
            Me.Label4.Text = "高级表达式：支持+-*/运算"
            Me.lk_udf1.Text = "进入普通表达式"
        Else
            cmbs1.Visible = True
            cmbs1.Location = UcMulCal1.Location
            Me.Label4.Text = "可输入数字。下拉还有其他选项"
            Me.lk_udf1.Text = "进入高级表达式"
        End If

    End Sub
    Private Sub lk_udf1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lk_udf1.LinkClicked
        ' Toggles the mode, then re-lays out the page to match.
        Me.UcMulCal1.Visible = Not Me.UcMulCal1.Visible
        RefreshTabPage1()
    End Sub
    Private Sub UcMulCal1_ChSelected(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcMulCal1.ChSelected
        Dim frm As New Form_InputValue()
        ' Both results are stored together, so the displayed expression and the VBA used by DoGen1
        ' stay paired.
        frm.InitAllow(3)
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.UcMulCal1.tbudf1.Text = frm.m_Code
            Me.UcMulCal1.m_value = frm.m_Vba

        End If
        frm.Dispose()
    End Sub

    
#End Region

    Private Sub lkp4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lkp4.LinkClicked
        On Error Resume Next
        Dim rg As Excel.Range = Nothing
        Dim errMsg As String = ""

        '这一段主要是检验，当新建Rage得不到时候(即Rage=Nho)，输出错误值
        OpExcel.Instance.GetExcelRange(rg, errMsg, Me, _
                                                "选择要提取背景颜色的单元格(一个单元格)", "在Excel中选择要提取背景颜色的单元格")
        If Not rg Is Nothing Then
            ' Only the top-left cell of the selection is sampled.
            rg = rg.Cells(1, 1)
            Me.lblColorbk.BackColor = Comm.Long2Color(rg.Interior.Color)
            ' The text is recomputed from the converted BackColor, so it matches the value DoGen4
            ' will embed.
            Me.lblColorbk.Text = "颜色" & Comm.Color2Long(lblColorbk.BackColor)
        Else
            MsgBox(errMsg)
        End If
    End Sub
    Private Sub lkp5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lkp5.LinkClicked
        On Error Resume Next
        Dim rg As Excel.Range = Nothing
        Dim errMsg As String = ""

        '这一段主要是检验，当新建Rage得不到时候(即Rage=Nho)，输出错误值
        OpExcel.Instance.GetExcelRange(rg, errMsg, Me, _
                                                "选择要提取字体颜色的单元格(一个单元格)", "在Excel中选择要提取字体颜色的单元格")
        If Not rg Is Nothing Then
            rg = rg.Cells(1, 1)
            Me.lblColorfont.BackColor = Comm.Long2Color(rg.Font.Color)
            Me.lblColorfont.Text = "颜色" & Comm.Color2Long(lblColorfont.BackColor)
        Else
            MsgBox(errMsg)
        End If
    End Sub
End Class

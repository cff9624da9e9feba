Imports Microsoft.Office.Interop

Public Class ConditionTests

    ''' <summary>
    ''' Adds one condition through the main window's 如果 list and returns its row.
    ''' </summary>
    Private Shared Function AddCondition(ByVal fill As Action(Of Form_Cond), ParamArray more() As Action(Of Form)) As ListViewItem
        ' Each call starts its own main window, so the new condition always lands in an otherwise
        ' empty 如果 list. The window is closed before returning, but the ListViewItem object stays
        ' readable for the asserts. The replies in more answer any dialogs that the condition
        ' dialog opens, in the order they open.
        Dim main As Form_Main = StartProgram()
        AddRow(main.ListView1, fill, more)
        ' Row 0 is the new condition, because AddRow clicks the trailing 点击添加 row and new rows go
        ' in before it.
        Dim item As ListViewItem = main.ListView1.Items(0)
        main.Close()
        Return item
    End Function

    ''' <summary>
    ''' Kinds 0 to 11 are the rows of the condition dialog's list. Each must put a VBA test in the
    ''' item's Name and a readable sentence in its Text. The three number boxes are set to 2 for
    ''' every kind, which is why kinds 3, 4 and 5 show 2. The 8 and tx in the other rows are never
    ''' set here, so they come from the dialog's preset values.
    ''' </summary>
    <Theory>
    <InlineData(0, "CurRange.Value> CDbl(""8"")", "此单元格大于8")>
    <InlineData(1, "CurRange.Value= ""tx""", "此单元格是字符串：tx")>
    <InlineData(2, " Instr(CurRange.Value , ""tx"") >0", "此单元格含有字符串：tx")>
    <InlineData(3, " mid(CurRange.Value,2, 1 ) = ""x""", "此单元格的第2个字符是字符：x")>
    <InlineData(4, " left(CurRange.Value,2) = ""x""", "此单元格的前2个字符是字符串：x")>
    <InlineData(5, " right(CurRange.Value,2) = ""x""", "此单元格的后2个字符是字符串：x")>
    <InlineData(6, " IsEmpty(CurRange.Value) = True", "此单元格是空")>
    <InlineData(7, " IsNumeric(CurRange.Value)= True", "此单元格是数字")>
    <InlineData(8, "CurRange.MergeCells = True", "此单元格是合并单元格")>
    <InlineData(9, "CurRange.HasFormula = True", "此单元格含有公式")>
    <InlineData(10, "CurRange.Interior.Color =32768", "此单元格的背景颜色是绿色")>
    <InlineData(11, "CurRange.Font.Color =32768", "此单元格的字体颜色是绿色")>
    Public Sub EachKindGivesItsVbaAndText(ByVal kind As Integer, ByVal vba As String, ByVal text As String)
        Dim item As ListViewItem = AddCondition(Sub(d)
                                                    d.ListView1.Items(kind).Selected = True
                                                    d.tb_front.Text = "2"
                                                    d.tb_prev.Text = "2"
                                                    d.tb_tail.Text = "2"
                                                    Click(d.Button1)
                                                End Sub)
        Assert.Equal(vba, item.Name)
        Assert.Equal(text, item.Text)
    End Sub

    ''' <summary>
    ''' The second combo box of a kind turns the comparison around: 不等于 makes &gt; into &lt;&gt;,
    ''' 不含有 makes &gt;0 into &lt;=0, and 不是 makes = True into = False.
    ''' </summary>
    <Theory>
    <InlineData(0, "不等于", "CurRange.Value<> CDbl(""8"")")>
    <InlineData(2, "不含有", " Instr(CurRange.Value , ""tx"") <=0")>
    <InlineData(6, "不是", " IsEmpty(CurRange.Value) = False")>
    Public Sub OtherChoicesTurnTheTestAround(ByVal kind As Integer, ByVal choice As String, ByVal vba As String)
        Dim item As ListViewItem = AddCondition(Sub(d)
                                                    d.ListView1.Items(kind).Selected = True
                                                    ' The combo is named cmbj plus the kind counted from
                                                    ' 1, so kind 2 uses cmbj3. Find searches child
                                                    ' controls at any depth.
                                                    CType(d.Controls.Find("cmbj" & (kind + 1), True)(0), ComboBox).SelectedItem = choice
                                                    Click(d.Button1)
                                                End Sub)
        Assert.Equal(vba, item.Name)
    End Sub

    <Fact>
    Public Sub CellLocatorsPointTheConditionAtOtherCells()
        ' Excel must be attached, because the 指定单元格 locator picks its cell through Excel's
        ' InputBox.
        StartExcel()
        ' Every case uses kind 6 (是空) and changes only the locator in cmbo7, so any difference in
        ' the output comes from the locator.
        Dim pick As Func(Of String, Action(Of Form_Cond)) = Function(locator) Sub(d)
                                                                                  d.ListView1.Items(6).Selected = True
                                                                                  d.cmbo7.SelectedItem = locator
                                                                                  Click(d.Button1)
                                                                              End Sub
        ' The Nth-cell locators open an input box for N. Typing 3 with 左边 gives Offset(0, -3);
        ' left is a negative column offset.
        Dim left As ListViewItem = AddCondition(pick("此单元格左边第N个单元格"), Typed("3"))
        Assert.Equal(" IsEmpty(CurRange.Offset(0, -3).Value) = True", left.Name)
        Assert.Equal("此单元格左边第3个单元格是空", left.Text)

        ' The picked C3 is written fully qualified: as Workbooks(...).Worksheets(...).Range(...)
        ' in the VBA, and as [Book1.xlsx]Sheet1!C3 in the text.
        Excel.Application.NextTypedAnswer = "C3"
        Dim picked As ListViewItem = AddCondition(pick("指定单元格"))
        Assert.Equal(" IsEmpty(Workbooks(""Book1.xlsx"").Worksheets(""Sheet1"").Range(""C3"").Value) = True", picked.Name)
        Assert.Equal("指定单元格[Book1.xlsx]Sheet1!C3是空", picked.Text)

        ' When N is not a number, no condition is added, so row 0 is still 点击添加.
        Dim notNumber As ListViewItem = AddCondition(pick("此单元格下方第N个单元格"), Typed("x"))
        Assert.Equal("点击添加", notNumber.Text)
    End Sub

    <Fact>
    Public Sub AdvancedExpressionComparesWithTheBuiltTerms()
        ' The advanced link opens Form_InputValue. There, 8 becomes the first term, then 此单元格 is
        ' added with the default + operator, and Button2 confirms. The text term stays quoted and
        ' the cell term is wrapped in CDbl. The whole expression sits inside the CDbl of the
        ' default greater-than test.
        Dim item As ListViewItem = AddCondition(Sub(d)
                                                    Click(d.lk_udf1)
                                                    Click(d.UcMulCal1.tbudfBtn1)
                                                    Click(d.Button1)
                                                End Sub,
                                                Dialog(Of Form_InputValue)(Sub(v)
                                                                               v.cmb1.Text = "8"
                                                                               Click(v.Button3)
                                                                               v.cmb1.SelectedItem = "此单元格"
                                                                               Click(v.Button3)
                                                                               Click(v.Button2)
                                                                           End Sub))
        Assert.Equal("CurRange.Value> CDbl( ""8"" + CDbl(CurRange.Value) )", item.Name)
        Assert.Equal("此单元格大于8 + 此单元格", item.Text)
    End Sub

    <Fact>
    Public Sub ColourChosenOrTakenFromACellIsExcelsColourNumber()
        ' A1 gets font colour 16711680 so that lkp12 has a colour to read from the sheet. A1 is
        ' the answer the next InputBox returns.
        Dim ws As Excel.Worksheet = StartExcel().ActiveSheet
        ws.Cells(1, 1).Font.Color = 16711680
        Excel.Application.NextTypedAnswer = "A1"
        Dim fontColour As Color, fontText As String = ""
        ' Kind 10 tests the background colour. lblColorbk opens the colour dialog that the Colour
        ' reply answers with red. lkp12 copies A1's font colour, which is read before Button1
        ' closes the dialog.
        Dim item As ListViewItem = AddCondition(Sub(d)
                                                    d.ListView1.Items(10).Selected = True
                                                    Click(d.lblColorbk)
                                                    Click(d.lkp12)
                                                    fontColour = d.lblColorfont.BackColor
                                                    fontText = d.lblColorfont.Text
                                                    Click(d.Button1)
                                                End Sub, Colour(Color.Red))
        ' Excel colour numbers keep red in the low byte, so Color.Red is stored as 255, and
        ' 16711680 comes back as Color.Blue. The text shows 颜色 followed by the number, not a
        ' colour name.
        Assert.Equal("CurRange.Interior.Color =255", item.Name)
        Assert.Equal("此单元格的背景颜色是颜色255", item.Text)
        Assert.Equal(Color.Blue.ToArgb, fontColour.ToArgb)
        Assert.Equal("颜色16711680", fontText)
    End Sub
End Class

Imports Microsoft.Office.Interop

''' <summary>
''' Each test drives the real dialogs: a fill action works on the Form_Action dialog, and any more
''' actions are passed on for other forms. The added action is then read back from the 那么 list,
''' where ListViewItem.Name holds the generated VBA and Text the description shown to the user.
''' </summary>
Public Class ActionTests

    ''' <summary>
    ''' Adds one action through the main window's 那么 list and returns its row.
    ''' </summary>
    Private Shared Function AddAction(ByVal fill As Action(Of Form_Action), ParamArray more() As Action(Of Form)) As ListViewItem
        Dim main As Form_Main = StartProgram()
        AddRow(main.ListView2, fill, more)
        ' The test treats row 0 as the action just added. The item is taken before main.Close, and
        ' it keeps its Name and Text after the window closes.
        Dim item As ListViewItem = main.ListView2.Items(0)
        main.Close()
        Return item
    End Function

    ''' <summary>
    ''' kind is the row index in the dialog's ListView1. Kinds 1, 4 and 5 are left out here because
    ''' they need a picked reference and a locator, which the later tests supply.
    ''' </summary>
    <Theory>
    <InlineData(0, "CurRange.Value = ""8""", "设置此单元格为8")>
    <InlineData(2, "CurRange.Interior.Color = 32768", "设置此单元格的背景颜色为绿色")>
    <InlineData(3, "CurRange.Font.Color = 32768", "设置此单元格的字体颜色为绿色")>
    <InlineData(6, "CurRange.EntireRow.Delete xlShiftUp ", "删除此单元格所在行")>
    <InlineData(7, "CurRange.EntireRow.Clear ", "清空此单元格所在行")>
    Public Sub EachKindGivesItsVbaAndText(ByVal kind As Integer, ByVal vba As String, ByVal text As String)
        Dim item As ListViewItem = AddAction(Sub(d)
                                                 d.ListView1.Items(kind).Selected = True
                                                 Click(d.Button1)
                                             End Sub)
        Assert.Equal(vba, item.Name)
        Assert.Equal(text, item.Text)
    End Sub

    <Fact>
    Public Sub RowLocatorsPointTheRowActionsAtPickedRows()
        StartExcel()
        ' pick builds a fill action from three values: the kind, the locator text to choose and
        ' the reference. The reference is queued as NextTypedAnswer, so the next InputBox call
        ' reads it instead of showing a dialog.
        Dim pick As Func(Of Integer, String, String, Action(Of Form_Action)) =
            Function(kind, locator, reference) Sub(d)
                                                   Excel.Application.NextTypedAnswer = reference
                                                   d.ListView1.Items(kind).Selected = True
                                                   ' The locator combo for a kind is named cmbl plus
                                                   ' kind + 2, so kind 4 uses cmbl6 and kind 5 uses
                                                   ' cmbl7. Find searches child controls too, and [0]
                                                   ' fails if no control has that name.
                                                   CType(d.Controls.Find("cmbl" & (kind + 2), True)(0), ComboBox).SelectedItem = locator
                                                   Click(d.Button1)
                                               End Sub
        Dim copyTo As ListViewItem = AddAction(pick(4, "指定行", "B5"))
        ' With the 指定行 locator the picked cell B5 becomes its whole row: the Range holds "5:5",
        ' and the text shows the external form [Book1.xlsx]Sheet1!5:5.
        Assert.Equal("CurRange.EntireRow.Copy Workbooks(""Book1.xlsx"").Worksheets(""Sheet1"").Range(""5:5"")", copyTo.Name)
        Assert.Equal("复制此单元格所在行到指定行[Book1.xlsx]Sheet1!5:5", copyTo.Text)

        Dim cutTo As ListViewItem = AddAction(pick(5, "指定表格的最后一个空白行", "B5"))
        ' This locator keeps only the sheet of the picked cell B5, which is passed to
        ' GetSheetLastBlankRow, and drops the cell itself.
        Assert.Equal("CurRange.EntireRow.Cut GetSheetLastBlankRow(Workbooks(""Book1.xlsx"").Worksheets(""Sheet1""))", cutTo.Name)
        Assert.Equal("剪切此单元格所在行到指定表格[Book1.xlsx]Sheet1的最后一个空白行", cutTo.Text)

        Dim blank As ListViewItem = AddAction(pick(4, "指定单元格下方的首个空白行", "A2"))
        Assert.Equal("CurRange.EntireRow.Copy GetFirstDownBlankRow(Workbooks(""Book1.xlsx"").Worksheets(""Sheet1"").Range(""A2""))", blank.Name)
    End Sub

    <Fact>
    Public Sub DeletedColumnStepLeavesTheLocatedRowsVba()
        StartExcel()
        Dim steps() As String = Nothing
        Dim item As ListViewItem = AddAction(Sub(d)
                                                 Excel.Application.NextTypedAnswer = "A1"
                                                 d.ListView1.Items(1).Selected = True
                                                 d.cmbl3.SelectedItem = "指定单元格下方的首个空白单元格所在行"
                                                 ' Two column steps are added, first C and then D.
                                                 ' Clicking row 0 and then 删除 removes the C step, so
                                                 ' only the D step should reach the VBA.
                                                 For Each col As String In {"C", "D"}
                                                     AddRow(Of Form_Action2)(d.lv_second, Sub(s)
                                                                                              s.tbCol.Text = col
                                                                                              s.cmb1.Text = col & "1"
                                                                                              Click(s.Button3)
                                                                                          End Sub)
                                                 Next
                                                 ClickRow(d.lv_second, 0)
                                                 d.删除ToolStripMenuItem.PerformClick()
                                                 steps = d.lv_second.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray
                                                 Click(d.Button1)
                                             End Sub)
        Assert.Equal({"设置其D列的单元格值为D1", "点击添加"}, steps)
        ' The remaining step runs inside a With block on the located row. Column D is addressed as
        ' .Worksheet.Range("D" & .Row), so it follows whichever row GetFirstDownBlankCell finds.
        Assert.Equal(vbCrLf & " With GetFirstDownBlankCell(Workbooks(""Book1.xlsx"").Worksheets(""Sheet1"").Range(""A1"")).EntireRow " & vbCrLf &
                     ".Worksheet.Range(""D"" & .Row).Value  =  ""D1""" & vbCrLf & vbCrLf & " End With ", item.Name)
        Assert.Equal("定位到指定单元格[Book1.xlsx]Sheet1!A1下方的首个空白单元格所在行,设置其D列的单元格值为D1 ,", item.Text)
    End Sub

    <Fact>
    Public Sub ChosenBackgroundColourIsExcelsColourNumber()
        Dim item As ListViewItem = AddAction(Sub(d)
                                                 d.ListView1.Items(2).Selected = True
                                                 Click(d.lblColorbk)
                                                 Click(d.Button1)
                                             End Sub, Colour(Color.Red))
        ' Red is R 255, G 0, B 0, so Excel's colour number R + G*256 + B*65536 is 255 + 0 + 0 =
        ' 255. That number appears in both the VBA and the description.
        Assert.Equal("CurRange.Interior.Color = 255", item.Name)
        Assert.Equal("设置此单元格的背景颜色为颜色255", item.Text)
    End Sub
End Class

''' <summary>
''' Checks how ulityRange turns locator phrases into VBA. Cell phrases become CurRange offsets, with
''' left and up giving negative offsets such as Offset(0, -2) and Offset( -4,0), and .Value is
''' appended unless False is passed. 指定单元格 phrases become Workbooks(...).Worksheets(...).Range(...)
''' without $ signs, and unmatched text such as 12.5 becomes a quoted literal. Row phrases map to
''' EntireRow or to the GetFirstDownBlankRow and GetSheetLastBlankRow helpers, while unmatched text
''' like Rows(3) passes through unchanged. Target text that lacks either the [book] bracket or the !
''' gives an empty string.
''' </summary>
Public Class RangeRuleTests

    <Fact>
    Public Sub CellTextBecomesTheVbaOfThatCell()
        Assert.Equal("CurRange.Offset(0, -2).Value", ulityRange.GenCmbTextRangeVBA("此单元格左边第2个单元格"))
        Assert.Equal("CurRange.Offset(0, 3)", ulityRange.GenCmbTextRangeVBA("此单元格右边第3个单元格", False))
        Assert.Equal("CurRange.Offset( -4,0).Value", ulityRange.GenCmbTextRangeVBA("此单元格上方第4个单元格"))
        Assert.Equal("CurRange.Offset(5,0).Value", ulityRange.GenCmbTextRangeVBA("此单元格下方第5个单元格"))
        Assert.Equal("CurRange", ulityRange.GenCmbTextRangeVBA("此单元格", False))
        Assert.Equal("Workbooks(""B.xlsx"").Worksheets(""S"").Range(""A1"")", ulityRange.GenCmbTextRangeVBA("指定单元格[B.xlsx]S!$A$1", False))
        ' The anchored blank-cell text also fits the plain 指定单元格 pattern, so its own must win.
        Assert.Equal(" GetFirstDownBlankCell(Workbooks(""B.xlsx"").Worksheets(""S"").Range(""A1"")).Value", ulityRange.GenCmbTextRangeVBA("指定单元格[B.xlsx]S!A1下方的首个空白单元格"))
        Assert.Equal("""12.5""", ulityRange.GenCmbTextRangeVBA("12.5", False))
    End Sub

    <Fact>
    Public Sub RowTextBecomesTheVbaOfThatRow()
        Assert.Equal("GetFirstDownBlankCell(Workbooks(""B.xlsx"").Worksheets(""S"").Range(""A1"")).EntireRow ", ulityRange.GenCmbTextRowVBA("指定单元格[B.xlsx]S!A1下方的首个空白单元格所在行"))
        Assert.Equal("GetFirstDownBlankRow(Workbooks(""B.xlsx"").Worksheets(""S"").Range(""A1""))", ulityRange.GenCmbTextRowVBA("指定单元格[B.xlsx]S!A1下方的首个空白行"))
        Assert.Equal("GetSheetLastBlankRow(Workbooks(""B.xlsx"").Worksheets(""S""))", ulityRange.GenCmbTextRowVBA("指定表格[B.xlsx]S的最后一个空白行"))
        Assert.Equal("Workbooks(""B.xlsx"").Worksheets(""S"").Range(""5:5"")", ulityRange.GenCmbTextRowVBA("指定行[B.xlsx]S!5:5"))
        Assert.Equal("Rows(3)", ulityRange.GenCmbTextRowVBA("Rows(3)"))
    End Sub

    <Fact>
    Public Sub TargetTextWithoutBracketOrBangGivesNothing()
        Assert.Equal("", ulityRange.GenTargetRangeVba("Sheet1!A1"))
        Assert.Equal("", ulityRange.GenTargetRangeVba("[B.xlsx]A1"))
        Assert.Equal("", ulityRange.GenTargetSheetVba("S"))
        Assert.Equal("", ulityRange.GenTargetSheetVba("[B.xlsx"))
        Assert.Equal("Workbooks(""B.xlsx"").Worksheets(""S"")", ulityRange.GenTargetSheetVba("[B.xlsx]S"))
    End Sub
End Class

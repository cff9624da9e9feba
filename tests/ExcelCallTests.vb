Imports Microsoft.Office.Interop

Public Class ExcelCallTests

    ''' <summary>
    ''' A1:B2 is merged, with its value in A1. With True as the second argument, reading B2 gives
    ''' A1's value; without it, B2's own empty value. The number 5 comes back as the string "5", and
    ''' Nothing gives an empty string.
    ''' </summary>
    <Fact>
    Public Sub MergedCellsReadTheirTopLeftValue()
        Dim ws As Excel.Worksheet = StartExcel().ActiveSheet
        ws.Cells(1, 1).Value = "top"
        ws.Cells(3, 3).Value = 5
        Rng("A1:B2").MergeCells = True
        Assert.Equal("top", OpExcel.Instance.ReadRangeV(ws.Cells(2, 2), True))
        Assert.Equal("", OpExcel.Instance.ReadRangeV(ws.Cells(2, 2)))
        Assert.Equal("5", OpExcel.Instance.ReadRangeV(ws.Cells(3, 3), True))
        Assert.Equal("", OpExcel.Instance.ReadRangeV(Nothing, True))
    End Sub

    <Fact>
    Public Sub AddressesLoseTheirDollarsAndColumnsTheirRows()
        ' GetRangeAddrStyle drops the $ anchors. GetRangeColStr keeps only the first and last
        ' column letters, and gives an empty string for Nothing.
        StartExcel()
        Assert.Equal("B3:D5", OpExcel.Instance.GetRangeAddrStyle(Rng("$B$3:D5")))
        Assert.Equal("B:D", OpExcel.Instance.GetRangeColStr(Rng("B3:D5")))
        Assert.Equal("", OpExcel.Instance.GetRangeColStr(Nothing))
    End Sub

    <Fact>
    Public Sub LastBlankRowIsUnderTheLowestFilledCellOfTheColumns()
        Dim ws As Excel.Worksheet = StartExcel().ActiveSheet
        ws.Cells(10, 3).Value = 1
        ws.Cells(12, 4).Value = 1
        Dim r As Excel.Range = Nothing
        Assert.True(OpExcel.Instance.GetLastBlankRow(ws.Cells(2, 3), 2, r))
        Assert.Equal("C13", OpExcel.Instance.GetRangeAddrStyle(r))
        Assert.True(OpExcel.Instance.GetLastBlankRow(ws.Cells(20, 5), 1, r))
        Assert.Equal("E20", OpExcel.Instance.GetRangeAddrStyle(r))
        Assert.False(OpExcel.Instance.GetLastBlankRow(ws.Cells(2, 3), -1, r))
    End Sub

    <Fact>
    Public Sub WorkbookIsAskedForByItsPath()
        StartExcel()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath, "Book2.xlsx")
        Dim wb As Excel.Workbook = OpExcel.Instance.AskForWorkbook(path)
        Assert.Equal("Book2.xlsx", wb.Name)
        Assert.Same(wb, OpExcel.Instance.AskForWorkbook(path))
    End Sub

    <Fact>
    Public Sub ShownRangeHasItsSheetActivated()
        Dim wb As Excel.Workbook = StartExcel()
        Dim ws As Excel.Worksheet = wb.ActiveSheet
        ws.Copy(After:=ws)
        ws.Activate()
        Dim other As Excel.Worksheet = wb.Worksheets(2)
        OpExcel.Instance.ShowUserSelectRange(other.Cells(2, 2))
        Assert.True(wb.Application.Visible)
        Assert.Same(other, wb.ActiveSheet)
    End Sub

    <Fact>
    Public Sub MacroRunsFromAnImportedModuleThatIsRemovedAfter()
        Dim wb As Excel.Workbook = StartExcel()
        Dim file As String = IO.Path.GetTempFileName
        IO.File.WriteAllText(file, "Sub Hello()" & vbCrLf & "End Sub", Text.Encoding.Default)
        wb.VBProject.VBComponents.Import(file).Name = "Bas"
        Assert.Equal(0, ExecBas.ExecMacroFun(file, "Bas", "Hello"))
        Assert.Empty(wb.VBProject.VBComponents)

        Reply(Msg())
        Assert.Equal(-1, ExecBas.ExecMacroFun(file, "Bas", "Missing"))
        Assert.Empty(wb.VBProject.VBComponents)
        Assert.StartsWith("状态:Missing,执行失败(错误号:1004)", Messages.Single)
    End Sub

    <Fact>
    Public Sub StoredSheetIsAVeryHiddenCopyThatUndoPutsBack()
        Dim wb As Excel.Workbook = StartExcel()
        Dim ws As Excel.Worksheet = wb.ActiveSheet
        ws.Cells(1, 1).Value = "old"
        BackupSheet.do_store(wb)
        BackupSheet.do_store(wb)
        Assert.Equal(2, wb.Worksheets.Count)
        Dim bak As Excel.Worksheet = wb.Worksheets(2)
        Assert.Equal(BackupSheet.m_BackupSheetName, bak.Name)
        Assert.Equal(Excel.XlSheetVisibility.xlSheetVeryHidden, bak.Visible)
        Assert.Equal("old", bak.Cells(1, 1).Value)
        Assert.Same(ws, wb.ActiveSheet)
        Assert.True(wb.Application.ScreenUpdating)
        Assert.Equal(Excel.XlCalculation.xlCalculationAutomatic, wb.Application.Calculation)

        ws.Cells(1, 1).Value = "new"
        BackupSheet.undo_proc()
        Assert.Equal(1, wb.Worksheets.Count)
        Dim back As Excel.Worksheet = wb.ActiveSheet
        Assert.Equal("Sheet1", back.Name)
        Assert.Equal("old", back.Cells(1, 1).Value)
        Assert.Equal(Excel.XlSheetVisibility.xlSheetVisible, back.Visible)
    End Sub

    <Fact>
    Public Sub ChartSheetsNeitherMoveTheBackupNorLeaveExcelPaused()
        Dim wb As Excel.Workbook = StartExcel()
        Dim ws As Excel.Worksheet = wb.ActiveSheet
        wb.Application.ScreenUpdating = False
        BackupSheet.do_store(wb)
        wb.Application.ScreenUpdating = True
        wb.Charts.Add()
        BackupSheet.do_store(wb)
        Assert.True(wb.Application.ScreenUpdating)

        ws.Activate()
        BackupSheet.do_store(wb)
        Assert.Equal({"Sheet1", BackupSheet.m_BackupSheetName}, wb.Worksheets.Cast(Of Excel.Worksheet).Select(Function(w) w.Name))
        Assert.Equal(Excel.XlSheetVisibility.xlSheetVeryHidden, wb.Worksheets(2).Visible)
    End Sub

    <Fact>
    Public Sub BackupIsClearedOnRequestAndWhenTheWorkbookIsSavedOrClosed()
        Dim wb As Excel.Workbook = StartExcel()
        ' BooksEvent listens to the application so that Save and Close clear the backup just as
        ' the two explicit calls do. Each of the four routes starts from a freshly stored backup.
        Dim events As New BooksEvent(wb.Application)
        For Each clear As Action In {Sub() BackupSheet.ClearBackupSheet(wb), Sub() BackupSheet.ClearAllBackupSheet(), Sub() wb.Save(), Sub() wb.Close()}
            BackupSheet.do_store(wb)
            Assert.Equal(2, wb.Worksheets.Count)
            clear()
            Assert.Equal(1, wb.Worksheets.Count)
        Next
    End Sub
End Class

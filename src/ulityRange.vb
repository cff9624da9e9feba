' Converts between Excel ranges, bracketed reference strings and VBA expression text.
' GenTargetRangeStr, GenTargetRowStr and GenTargetSheetStr turn a Range into "[book]sheet!address"
' or "[book]sheet" text, and GenTargetRangeVba and GenTargetSheetVba turn that text back into
' Workbooks(...).Worksheets(...) expressions. GenCmbTextRangeVBA and GenCmbTextRowVBA match
' Chinese phrases describing a cell or row against ordered regular expressions and emit VBA that
' uses the variable named in m_curRangeVba and the helpers whose source IxdetoFuns returns, so the
' generated code runs only where that variable and that source also exist.
Imports Microsoft.Office.Interop

Public Class ulityRange
    ''' <summary>
    ''' m_curRangeCode is the phrase the patterns treat as the current cell; m_curRangeVba is the
    ''' VBA variable name written in its place.
    ''' </summary>
    Public Shared m_curRangeCode As String = "此单元格"
    Public Shared m_curRangeVba As String = "CurRange"

    '此单元格右边第1个单元格.All=此单元格.Offset(0,1)
    Public Shared Function GenCmbTextRangeVBA(ByVal s As String, Optional ByVal bValued As Boolean = True) As String
        ' Patterns 0 to 3 and 6 can match anywhere in s; 4 and 5 must span the whole text.
        Dim regxs() As String = {"(此单元格左边第)([0-9]+)(个单元格)", "(此单元格右边第)([0-9]+)(个单元格)", "(此单元格上方第)([0-9]+)(个单元格)", "(此单元格下方第)([0-9]+)(个单元格)", "^(指定单元格)(.+)(下方的首个空白单元格)$", "^(指定单元格)(.+)$",
            "(此单元格)"}
        Dim rlt As String = ""
        Dim regStr As String = ""
        Dim matched As Boolean = False
        Dim i As Integer
        Dim targetRange As String
        Dim cellRange As String
        For i = 0 To regxs.Length - 1
            '已匹配到，退出循环
            If Not System.Text.RegularExpressions.Regex.IsMatch(s, regxs(i)) Then
                Continue For
            Else
                matched = True
            End If
            Select Case i
                Case 0
                    '此单元格左边第1个单元格.All=此单元格.Offset(0,-1)
                    regStr = System.Text.RegularExpressions.Regex.Match(s, regxs(i)).Groups(2).Value
                    ' The captured count follows a minus sign, so "此单元格左边第3个单元格" yields
                    ' CurRange.Offset(0, -3).
                    rlt = m_curRangeVba & ".Offset(0, -" & regStr & ")"
                Case 1
                    '此单元格右边第1个单元格.All=此单元格.Offset(0,1)
                    regStr = System.Text.RegularExpressions.Regex.Match(s, regxs(i)).Groups(2).Value
                    rlt = m_curRangeVba & ".Offset(0, " & regStr & ")"
                Case 2
                    '此单元格上方第1个单元格.All=此单元格.Offset(-1,0)
                    regStr = System.Text.RegularExpressions.Regex.Match(s, regxs(i)).Groups(2).Value
                    rlt = m_curRangeVba & ".Offset( -" & regStr & ",0)"
                Case 3
                    regStr = System.Text.RegularExpressions.Regex.Match(s, regxs(i)).Groups(2).Value
                    rlt = m_curRangeVba & ".Offset(" & regStr & ",0)"
                Case 4
                    '指定单元格下方的首个空白单元格
                    targetRange = System.Text.RegularExpressions.Regex.Match(s, regxs(i)).Groups(2).Value
                    rlt = " GetFirstDownBlankCell(" & GenTargetRangeVba(targetRange) & ")"
                Case 5
                    cellRange = System.Text.RegularExpressions.Regex.Match(s, regxs(i)).Groups(2).Value
                    rlt = GenTargetRangeVba(cellRange)
                Case 6
                    rlt = m_curRangeVba
            End Select
            Exit For
        Next
        ' Appended to every matched result, including the GetFirstDownBlankCell call and
        ' specified-cell references.
        If bValued Then
            rlt = rlt & ".Value"
        End If
        If matched Then
            Return rlt
        Else
            Return """" & s & """"
        End If
    End Function
    ''' <summary>
    ''' Only the top-left cell is kept, without dollar signs: B3:C4 on Sheet1 of Book1.xlsx gives
    ''' "[Book1.xlsx]Sheet1!B3"; Worksheet.Parent is the workbook.
    ''' </summary>
    Public Shared Function GenTargetRangeStr(ByVal r As Excel.Range) As String
        On Error Resume Next
        Return "[" & r.Worksheet.Parent.Name & "]" & r.Worksheet.Name & "!" & r.Cells(1, 1).Address.Replace("$", "").ToString
    End Function
    Public Shared Function GenTargetRowStr(ByVal r As Excel.Range) As String
        On Error Resume Next
        ' EntireRow of the top-left cell has the address "$3:$3", so any cell in row 3 gives
        ' "[Book1.xlsx]Sheet1!3:3".
        Return "[" & r.Worksheet.Parent.Name & "]" & r.Worksheet.Name & "!" & r.Cells(1, 1).EntireRow.Address.Replace("$", "").ToString

    End Function
    Public Shared Function GenTargetSheetStr(ByVal r As Excel.Range) As String
        On Error Resume Next
        Return "[" & r.Worksheet.Parent.Name & "]" & r.Worksheet.Name
    End Function
    ''' <summary>
    ''' Splits on the last ']' and the last '!', so "[Book1.xlsx]Sheet1!B3" becomes
    ''' Workbooks("Book1.xlsx").Worksheets("Sheet1").Range("B3"), and a row string ending "!3:3"
    ''' becomes Range("3:3"). Text lacking a leading '[', a ']' or a '!' gives "".
    ''' </summary>
    Public Shared Function GenTargetRangeVba(ByVal s As String) As String
        If Not s.Substring(0, 1) = "[" Then
            Return ""
        End If
        Dim lastRightBracketIndex As Integer = s.LastIndexOf("]")
        Dim lastExclaIndex As Integer = s.LastIndexOf("!")
        If lastRightBracketIndex = -1 Or lastExclaIndex = -1 Then
            Return ""
        Else
            Dim bookName As String = s.Substring(1, lastRightBracketIndex - 1)
            ' For "[Book1.xlsx]Sheet1!B3", ']' is at 11 and '!' at 18, so the sheet name is 6
            ' characters from index 12, "Sheet1".
            Dim sheetName As String = s.Substring(lastRightBracketIndex + 1, lastExclaIndex - lastRightBracketIndex - 1)
            Dim rgAddr As String = s.Substring(lastExclaIndex + 1).Replace("$", "")
            Return "Workbooks(""" & bookName & """).Worksheets(""" & sheetName & """).Range(""" & rgAddr & """)"
        End If
    End Function
    ''' <summary>
    ''' Same bracket parsing without an address: everything after the last ']' is the sheet, so
    ''' "[Book1.xlsx]Sheet1" from GenTargetSheetStr becomes
    ''' Workbooks("Book1.xlsx").Worksheets("Sheet1").
    ''' </summary>
    Public Shared Function GenTargetSheetVba(ByVal s As String) As String
        If Not s.Substring(0, 1) = "[" Then
            Return ""
        End If
        Dim lastRightBracketIndex As Integer = s.LastIndexOf("]")
        If lastRightBracketIndex = -1 Then
            Return ""
        Else
            Dim bookName As String = s.Substring(1, lastRightBracketIndex - 1)
            Dim sheetName As String = s.Substring(lastRightBracketIndex + 1)
            Return "Workbooks(""" & bookName & """).Worksheets(""" & sheetName & """)"
        End If
    End Function

    ''' <summary>
    ''' Unlike GenCmbTextRangeVBA, unmatched text is returned unchanged, not quoted. The function
    ''' names emitted here must match those defined in IxdetoFuns.
    ''' </summary>
    Public Shared Function GenCmbTextRowVBA(ByVal s As String) As String
        Dim regxs() As String = {"(指定单元格)(.+)(下方的首个空白单元格所在行)", "(指定单元格)(.+)(下方的首个空白行)", "(指定表格)(.+)(的最后一个空白行)", "(指定行)(.+)"}
        Dim rlt As String = ""
        Dim regStr As String = ""
        Dim matched As Boolean = False
        Dim i As Integer
        Dim targetRange As String
        Dim cellRange As String
        Dim targetSheet As String

        For i = 0 To regxs.Length - 1
            '已匹配到，退出循环
            If Not System.Text.RegularExpressions.Regex.IsMatch(s, regxs(i)) Then
                Continue For
            Else
                matched = True
            End If
            Select Case i
                Case 0
                    '指定单元格下方的首个空白单元格所在行
                    targetRange = System.Text.RegularExpressions.Regex.Match(s, regxs(i)).Groups(2).Value
                    ' The trailing .EntireRow widens the blank cell found by GetFirstDownBlankCell
                    ' to its whole row.
                    rlt = "GetFirstDownBlankCell(" & GenTargetRangeVba(targetRange) & ").EntireRow "
                Case 1
                    '指定单元格下方的首个空白行
                    cellRange = System.Text.RegularExpressions.Regex.Match(s, regxs(i)).Groups(2).Value
                    rlt = "GetFirstDownBlankRow(" & GenTargetRangeVba(cellRange) & ")"
                Case 2
                    '指定表格的最后一个空白行
                    targetSheet = System.Text.RegularExpressions.Regex.Match(s, regxs(i)).Groups(2).Value
                    rlt = "GetSheetLastBlankRow(" & GenTargetSheetVba(targetSheet) & ")"
                Case 3
                    '指定第几行
                    cellRange = System.Text.RegularExpressions.Regex.Match(s, regxs(i)).Groups(2).Value
                    ' Expects a row string such as "[Book1.xlsx]Sheet1!3:3" from GenTargetRowStr,
                    ' which becomes a Range("3:3") expression.
                    rlt = GenTargetRangeVba(cellRange)

            End Select
            Exit For
        Next
        If Not matched Then
            Return s
        Else
            Return rlt
        End If
    End Function
    ''' <summary>
    ''' Returns the VBA source of GetFirstDownBlankCell, GetFirstDownBlankRow and
    ''' GetSheetLastBlankRow as one string, for the calls the two GenCmbText functions emit.
    ''' GetFirstDownBlankCell tests only the column of r's top-left cell, so with A6 filled and A7
    ''' empty, r = A5 yields A7; GetFirstDownBlankRow instead needs CountA of the whole row to be 0.
    ''' </summary>
    Public Shared Function IxdetoFuns() As String
        Dim rlt As String = ""
        ' When no blank is found, both downward searches return r's top-left cell.
        ' GetSheetLastBlankRow returns the row under UsedRange: a used range of B3:D10 gives row
        ' 11.
        rlt = "Function GetFirstDownBlankCell(ByVal r As Range) As Range
        '指定单元格下方首个空白单元格
        On Error Resume Next
        Dim i As Long
        Dim rlt As Range
        Set rlt = r.Cells(1, 1)
        If IsEmpty(rlt.Offset(1, 0).Value) Then
            Set rlt = rlt.Offset(1, 0)
        Else
            For i = 1 To Rows.Count - rlt.Row - 1
                If IsEmpty(rlt.Offset(i, 0).Value) Then
                    Set rlt = rlt.Offset(i, 0)
                    Exit For
                End If
            Next i
        End If
        Set GetFirstDownBlankCell = rlt
    End Function
    Function GetFirstDownBlankRow(ByVal r As Range) As Range
        '指定单元格下方的首个空白行
        'On Error Resume Next
        Dim i As Long
        Dim rlt As Range
        Set rlt = r.Cells(1, 1)
        If Application.WorksheetFunction.CountA(rlt.Offset(1, 0).EntireRow) = 0 Then
            Set rlt = rlt.Offset(1, 0).EntireRow
        Else
            For i = 1 To Rows.Count - rlt.Row - 1
                If Application.WorksheetFunction.CountA(rlt.Offset(i, 0).EntireRow) = 0 Then
                    Set rlt = rlt.Offset(i, 0).EntireRow
                    Exit For
                End If
            Next i
        End If
        Set GetFirstDownBlankRow = rlt
    End Function
    Function GetSheetLastBlankRow(ByVal ws As Worksheet) As Range
        '指定表格的最后一个空白行
        'On Error Resume Next
        Dim rlt As Range
        Set rlt = ws.UsedRange.Cells(ws.UsedRange.Rows.Count, 1).Offset(1, 0).EntireRow
        Set GetSheetLastBlankRow = rlt
    End Function
"
        Return rlt
    End Function
End Class

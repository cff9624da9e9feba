' Keeps one shared connection to an already running Excel application and offers helpers around
' it: letting the user pick a range while the calling form is minimized, opening workbooks by
' path, reading cell text, turning addresses into plain strings and finding the first free row
' below data. Instance hands out the single object, but the Excel handle, connection flag and
' workbook list are Shared fields that every method reads or replaces. Each method runs under On
' Error Resume Next, so Excel failures come back as Nothing, empty strings or False rather than
' exceptions.
Imports Microsoft.Office.Interop

''' <summary>
''' 用于连接Excel程序，方便修改，定位单元格，计算行数列数等
''' </summary>
''' <remarks></remarks>
Public Class OpExcel
    Private Shared m_xlApp As Excel.Application = Nothing
    Private Shared m_isConnect As Boolean = False
    Private Shared m_instance As OpExcel = Nothing
    Private Shared m_objectList As List(Of Object) = Nothing
    Private Sub New()
        m_objectList = New List(Of Object)
    End Sub
    Public Shared ReadOnly Property Instance As OpExcel
        Get
            If m_instance Is Nothing Then
                m_instance = New OpExcel
            End If
            Return m_instance
        End Get
    End Property
    ''' <summary>
    ''' A cached handle is returned without checking Excel again, and Nothing means no running Excel
    ''' could be attached.
    ''' </summary>
    Public Function GetXlApp() As Excel.Application
        If m_xlApp Is Nothing Then
            If Not AttachExcel() Then
                Return Nothing
            End If
        End If
        Return m_xlApp
    End Function
    Public Function isExcelConnected() As Boolean
        Return m_isConnect
    End Function
    Public Function AttachExcel() As Boolean
        On Error Resume Next
        ' Cleared first so that a failed attach leaves m_xlApp as Nothing and m_isConnect False.
        m_xlApp = Nothing
        m_isConnect = False
        ' GetObject with no path and a class name returns the running Excel; if none is running,
        ' the error is skipped and temp_app stays Nothing, so TypeName gives "Nothing" and False
        ' is returned.
        Dim temp_app As Excel.Application = CType(GetObject(, "Excel.Application"), Excel.Application)
        If TypeName(temp_app) = "Application" Then
            m_xlApp = temp_app
            m_isConnect = True
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Returns True and sets r only when the user picks a range; on Cancel, False comes back with
    ''' errMsg empty and r untouched.
    ''' </summary>
    Public Function GetExcelRange(ByRef r As Excel.Range, ByRef errMsg As String, ByVal form As Form, Optional ByVal prompt As String = "请在Excel表格中选取单元格", Optional ByVal title As String = "请在Excel表格中选取单元格") As Boolean
        On Error Resume Next
        errMsg = ""
        ' Attached anew on every pick, so an Excel that was closed since is not used, and one
        ' opened again is found.
        If Not AttachExcel() Then
            errMsg = "请先打开Excel文件！"
            Return False
        End If

        If Not (form Is Nothing) Then
            form.WindowState = FormWindowState.Minimized
        End If

        m_xlApp.Visible = True
        m_xlApp.ActiveWorkbook.Activate()

        ' Type 8 makes Excel return a Range; on Cancel it returns False, the conversion to Range
        ' fails, and with errors resumed temp_r keeps Nothing.
        Dim temp_r As Excel.Range = m_xlApp.InputBox(prompt, title, , , , , , 8)
        If Not (form Is Nothing) Then
            form.WindowState = FormWindowState.Normal
            form.Activate()
        End If

        If temp_r Is Nothing Then
            Return False
        End If

        On Error GoTo error_proc
        r = temp_r
        Return True
error_proc:
        Return False
    End Function
    ''' <summary>
    ''' GetObject with a file path returns that workbook, opening it if needed; each workbook
    ''' obtained is also kept in m_objectList.
    ''' </summary>
    Public Function AskForWorkbook(ByVal excelFilePath As String) As Excel.Workbook
        On Error Resume Next
        Dim wBook As Excel.Workbook = GetObject(excelFilePath)
        If Not (wBook Is Nothing) Then
            If m_objectList Is Nothing Then
                m_objectList = New List(Of Object)
            End If
            m_objectList.Add(wBook)
        End If
        Return wBook
    End Function
    ''' <summary>
    ''' With bSameInMergeRange True, any cell of a merged area reads the top-left value, where Excel
    ''' keeps it: if A1:A3 is merged and holds "x", A2 gives "x", while with the flag False it gives
    ''' "".
    ''' </summary>
    Public Function ReadRangeV(r As Excel.Range, Optional ByVal bSameInMergeRange As Boolean = False) As String
        On Error Resume Next

        Dim rlt As String = ""
        If r Is Nothing Then
            Return ""
        End If

        If bSameInMergeRange = False Then
            'Return the value of r
            If r.Value Is Nothing Then
                Return ""
            End If
            rlt = r.Value.ToString
            Return rlt
        End If

        'bSameInMerge(Both r in TrueMergeRange and UnMergeRange)
        If bSameInMergeRange Then
            If r.MergeCells Then
                'True Merge
                Dim r1 As Excel.Range = r.MergeArea.Cells(1, 1)

                If r1 Is Nothing Then
                    Return ""
                End If

                If r1.Value Is Nothing Then
                    Return ""
                End If

                rlt = r1.Value.ToString
                Return rlt

            Else
                'UnMergerange
                If r.Value Is Nothing Then
                    Return ""
                End If

                rlt = r.Value.ToString
                Return rlt
            End If
        End If
        Return rlt
    End Function

    Public Function GetRangeAddrStyle(ByVal r As Excel.Range) As String
        On Error Resume Next
        Dim rlt As String = ""
        If r Is Nothing Then
            Return rlt
        End If

        ' Address gives "$B$3" or "$B$3:$C$4"; removing the dollar signs leaves "B3" or "B3:C4".
        rlt = r.Address(RowAbsolute:=True, ColumnAbsolute:=True).ToString.Replace("$", "")
        Return rlt
    End Function
    Public Function GetRangeColStr(ByVal r As Excel.Range) As String
        On Error Resume Next
        Dim rlt As String = ""
        If r Is Nothing Then
            Return rlt
        End If

        rlt = r.Address(RowAbsolute:=True, ColumnAbsolute:=True).ToString.Replace("$", "")
        ' Dropping the digits leaves only column letters: "AB12" gives "AB" and "B3:C4" gives
        ' "B:C".
        rlt = System.Text.RegularExpressions.Regex.Replace(rlt, "[0-9]+", "")
        Return rlt
    End Function

    ''' <summary>
    ''' For each of cols columns from startCell's column, takes the row under the last filled cell
    ''' and keeps the largest, never above startCell's row. Columns B and C with data ending in rows
    ''' 10 and 7 give row 11; with cols 0 no column is checked and r is startCell's own row.
    ''' </summary>
    Public Function GetLastBlankRow(ByVal startCell As Excel.Range, ByVal cols As Integer, ByRef r As Excel.Range) As Boolean
        On Error Resume Next
        If startCell Is Nothing Then
            Return False
        End If
        If cols < 0 Then
            Return False
        End If
        Dim i As Long
        Dim maxR As Long = startCell.Worksheet.Rows.Count
        If startCell.Column + cols >= maxR Then
            Return False
        End If
        r = Nothing
        Dim maxRow As Long = 1
        Dim curRow As Long
        For i = 1 To cols
            ' End(xlUp) from the sheet's last row lands on the last filled cell; in an empty
            ' column it lands on row 1, giving 2.
            curRow = startCell.Worksheet.Cells(maxR, startCell.Column + i - 1).End(Excel.XlDirection.xlUp).Row + 1
            If curRow > maxRow Then
                maxRow = curRow
            End If
        Next

        '防止maxRow<startCell.Row,导致光标跳到 startCell.Row-1位置
        If maxRow < startCell.Row Then
            maxRow = startCell.Row
        End If
        r = startCell.Worksheet.Cells(maxRow, startCell.Column)
        Return True
    End Function
    Public Function ShowUserSelectRange(ByVal r As Excel.Range)
        On Error Resume Next
        If r Is Nothing Then
            Return Nothing
        End If
        r.Application.Visible = True
        r.Worksheet.Activate()
        r.Select()
        Return Nothing
    End Function
End Class

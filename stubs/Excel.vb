' Stand-in for Microsoft Excel, the host program that Ixdeto drives and that can't be had here.
' It keeps its workbooks in memory (worksheets and chart sheets, cell values, colours and merges)
' with the members that Ixdeto calls. A VBA module imported into a workbook is kept as text and
' never executed.
Imports System.Drawing
Imports System.Text.RegularExpressions
Imports Forms = System.Windows.Forms

Namespace Microsoft.Office.Interop

    ''' <summary>
    ''' GetObject as Excel answers it. Excel runs when IXDETO_EXCEL_WORKBOOK names a workbook file,
    ''' or once Excel.Application.Start has been called.
    ''' </summary>
    Public Module Automation
        Public Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
            If String.IsNullOrEmpty(PathName) Then
                If [Class] = "Excel.Application" AndAlso Excel.Application.Running IsNot Nothing Then
                    Return Excel.Application.Running
                End If
                Err.Raise(429)
            End If
            If Excel.Application.Running Is Nothing Then Excel.Application.Start(Nothing)
            Dim app As Excel.Application = Excel.Application.Running
            For Each wb As Excel.Workbook In app.Workbooks
                If IO.Path.Combine(wb.Path, wb.Name) = IO.Path.GetFullPath(PathName) Then Return wb
            Next
            Return app.Open(PathName)
        End Function
    End Module

End Namespace

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlDirection
        xlUp = -4162
    End Enum

    Public Enum XlCalculation
        xlCalculationAutomatic = -4105
        xlCalculationManual = -4135
    End Enum

    Public Enum XlSheetVisibility
        xlSheetVisible = -1
        xlSheetVeryHidden = 2
    End Enum

    Public Enum XlReferenceStyle
        xlA1 = 1
    End Enum

    Friend Module Grid
        Friend Const MaxRows As Integer = 1048576
        Friend Const MaxColumns As Integer = 16384

        Friend Function ColumnNumber(ByVal letters As String) As Integer
            Dim n As Integer = 0
            For Each c As Char In letters.ToUpper
                n = n * 26 + AscW(c) - AscW("A"c) + 1
            Next
            Return n
        End Function

        Friend Function ColumnLetters(ByVal n As Integer) As String
            Dim s As String = ""
            While n > 0
                s = ChrW(AscW("A"c) + (n - 1) Mod 26) & s
                n = (n - 1) \ 26
            End While
            Return s
        End Function
    End Module

    Public Class Application
        Friend Shared Running As Application

        ''' <summary>
        ''' The answer typed into the next InputBox, in place of the dialog. Only a test sets it.
        ''' </summary>
        Public Shared NextTypedAnswer As String

        Public Property Visible As Boolean
        Public Property DisplayAlerts As Boolean = True
        Public Property ScreenUpdating As Boolean = True
        Public Property DisplayStatusBar As Boolean = True
        Public Property EnableEvents As Boolean = True
        Public Property Calculation As XlCalculation = XlCalculation.xlCalculationAutomatic
        Public ReadOnly Property Workbooks As New List(Of Workbook)
        Public Property ActiveWorkbook As Workbook
        Friend Selection As Range

        Public Event WorkbookBeforeSave(ByVal Wb As Workbook, ByVal SaveAsUI As Boolean, ByRef Cancel As Boolean)
        Public Event WorkbookBeforeClose(ByVal Wb As Workbook, ByRef Cancel As Boolean)

        Shared Sub New()
            Dim path As String = Environment.GetEnvironmentVariable("IXDETO_EXCEL_WORKBOOK")
            If Not String.IsNullOrEmpty(path) Then Start(path)
        End Sub

        ''' <summary>
        ''' Starts Excel, with the workbook of that file open and active when a path is given.
        ''' </summary>
        Public Shared Function Start(ByVal workbookPath As String) As Application
            Running = New Application
            If workbookPath IsNot Nothing Then Running.Open(workbookPath)
            Return Running
        End Function

        ''' <summary>
        ''' Closes the workbooks and ends this Excel.
        ''' </summary>
        Public Sub Quit()
            Workbooks.Clear()
            ActiveWorkbook = Nothing
            If Running Is Me Then Running = Nothing
        End Sub

        ''' <summary>
        ''' Opens the file as a new workbook with one empty sheet; the stand-in reads no file.
        ''' </summary>
        Friend Function Open(ByVal workbookPath As String) As Workbook
            Dim fullPath As String = IO.Path.GetFullPath(workbookPath)
            Dim wb As New Workbook(Me, IO.Path.GetFileName(fullPath), IO.Path.GetDirectoryName(fullPath))
            Workbooks.Add(wb)
            wb.Activate()
            Return wb
        End Function

        ''' <summary>
        ''' Type 8 asks for a reference and returns its Range; Cancel or an unreadable reference
        ''' returns False.
        ''' </summary>
        Public Function InputBox(ByVal Prompt As String, Optional ByVal Title As Object = Nothing, Optional ByVal [Default] As Object = Nothing, Optional ByVal Left As Object = Nothing, Optional ByVal Top As Object = Nothing, Optional ByVal HelpFile As Object = Nothing, Optional ByVal HelpContextID As Object = Nothing, Optional ByVal Type As Object = Nothing) As Object
            Dim answer As String = NextTypedAnswer
            NextTypedAnswer = Nothing
            If answer Is Nothing Then answer = AskReference(Prompt, CStr(Title))
            ' Type is ignored here, and the answer is always read as a reference. Excel's InputBox
            ' returns a number, text, a Boolean or other values for other Type settings.
            Dim r As Range = ReadReference(answer)
            If r Is Nothing Then Return False
            Return r
        End Function

        Private Shared Function AskReference(ByVal prompt As String, ByVal title As String) As String
            Dim dlg As New Forms.Form With {.Text = title, .ClientSize = New Size(320, 100), .TopMost = True,
                .FormBorderStyle = Forms.FormBorderStyle.FixedDialog, .StartPosition = Forms.FormStartPosition.CenterScreen}
            Dim box As New Forms.TextBox With {.Location = New Point(10, 35), .Width = 300}
            Dim ok As New Forms.Button With {.Text = "确定", .Location = New Point(150, 68), .DialogResult = Forms.DialogResult.OK}
            Dim cancel As New Forms.Button With {.Text = "取消", .Location = New Point(235, 68), .DialogResult = Forms.DialogResult.Cancel}
            dlg.Controls.AddRange({New Forms.Label With {.Text = prompt, .Location = New Point(10, 10), .AutoSize = True}, box, ok, cancel})
            dlg.AcceptButton = ok
            dlg.CancelButton = cancel
            If dlg.ShowDialog() <> Forms.DialogResult.OK Then Return ""
            Return box.Text
        End Function

        ''' <summary>
        ''' Reads "B3", "B3:D5", "5:5", "Sheet2!A1" or "[Book1.xlsx]Sheet1!A1:C3" against the active
        ''' workbook and sheet. Returns Nothing for text it can't read.
        ''' </summary>
        Friend Function ReadReference(ByVal text As String) As Range
            ' The pattern accepts no quoted sheet name such as 'My Sheet'!A1 and no whole columns
            ' such as A:A. Excel accepts both in a type 8 box, but here they give False.
            Dim m As Match = Regex.Match(text.Trim, "^(?:(?:\[(.+)\])?(.+)!)?\$?([A-Z]*)\$?(\d+)(?::\$?([A-Z]*)\$?(\d+))?$", RegexOptions.IgnoreCase)
            If Not m.Success OrElse ActiveWorkbook Is Nothing Then Return Nothing
            Dim wb As Workbook = ActiveWorkbook
            If m.Groups(1).Success Then wb = Workbooks.Find(Function(w) w.Name.Equals(m.Groups(1).Value, StringComparison.OrdinalIgnoreCase))
            If wb Is Nothing Then Return Nothing
            Dim ws As Worksheet = wb.ActiveSheet
            If m.Groups(2).Success Then ws = wb.Worksheets.Find(m.Groups(2).Value)
            If ws Is Nothing Then Return Nothing
            Dim col1 As String = m.Groups(3).Value, row1 As Integer = CInt(m.Groups(4).Value)
            Dim col2 As String = col1, row2 As Integer = row1
            If m.Groups(6).Success Then
                col2 = m.Groups(5).Value
                row2 = CInt(m.Groups(6).Value)
            End If
            ' Both parts name a column, as in B3:D5, or neither does, as in the whole rows 5:5.
            If (col1 = "") <> (col2 = "") Then Return Nothing
            If col1 = "" Then Return New Range(ws, row1, 1, row2, MaxColumns)
            Return New Range(ws, row1, ColumnNumber(col1), row2, ColumnNumber(col2))
        End Function

        ''' <summary>
        ''' Finds the module and the Sub of "Module.Sub" in the active workbook's VBA project, as Excel
        ''' does before it runs a macro. The stand-in does not execute the code.
        ''' </summary>
        Public Function Run(ByVal Macro As Object) As Object
            Dim parts() As String = CStr(Macro).Split("."c)
            If parts.Length = 2 Then
                For Each comp As Vbe.Interop.VBComponent In ActiveWorkbook.VBProject.VBComponents
                    If comp.Name = parts(0) AndAlso Regex.IsMatch(comp.Code, "^\s*(Public\s+)?Sub\s+" & Regex.Escape(parts(1)) & "\s*\(", RegexOptions.IgnoreCase Or RegexOptions.Multiline) Then
                        Return Nothing
                    End If
                Next
            End If
            Err.Raise(1004, , "无法运行宏“" & CStr(Macro) & "”。该宏在此工作簿中不可用，或者所有的宏都被禁用。")
            Return Nothing
        End Function

        Friend Function RaiseBeforeSave(ByVal wb As Workbook) As Boolean
            Dim cancel As Boolean = False
            RaiseEvent WorkbookBeforeSave(wb, False, cancel)
            Return cancel
        End Function

        Friend Function RaiseBeforeClose(ByVal wb As Workbook) As Boolean
            Dim cancel As Boolean = False
            RaiseEvent WorkbookBeforeClose(wb, cancel)
            Return cancel
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Application As Application
        Public ReadOnly Property Name As String
        Public ReadOnly Property Path As String
        ''' <summary>
        ''' All the sheets, worksheets and chart sheets, in their order.
        ''' </summary>
        Public ReadOnly Property Sheets As New Sheets
        Public ReadOnly Property Charts As New Charts(Me)
        Public ReadOnly Property VBProject As New Vbe.Interop.VBProject
        Public Property ActiveSheet As Object

        Friend Sub New(ByVal app As Application, ByVal name As String, ByVal path As String)
            Application = app
            Me.Name = name
            Me.Path = path
            ActiveSheet = New Worksheet(Me, "Sheet1")
            Sheets.List.Add(ActiveSheet)
        End Sub

        ''' <summary>
        ''' The worksheets among Sheets, chart sheets left out.
        ''' </summary>
        Public ReadOnly Property Worksheets As Sheets
            Get
                Dim ws As New Sheets
                ws.List.AddRange(Sheets.List.OfType(Of Worksheet))
                Return ws
            End Get
        End Property

        Public Sub Activate()
            Application.ActiveWorkbook = Me
        End Sub

        ''' <summary>
        ''' The stand-in writes no file: saving only raises WorkbookBeforeSave.
        ''' </summary>
        Public Sub Save()
            Application.RaiseBeforeSave(Me)
        End Sub

        Public Sub Close()
            If Application.RaiseBeforeClose(Me) Then Exit Sub
            Application.Workbooks.Remove(Me)
            If Application.ActiveWorkbook Is Me Then Application.ActiveWorkbook = Application.Workbooks.FirstOrDefault
        End Sub
    End Class

    Public Class Sheets
        Implements IEnumerable

        Friend ReadOnly List As New List(Of Object)

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        ''' <summary>
        ''' A 1-based index or a sheet name.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Object
            Get
                If TypeOf Index Is String Then
                    Dim ws As Object = Find(CStr(Index))
                    If ws Is Nothing Then Err.Raise(9)
                    Return ws
                End If
                ' An index outside 1 to Count makes List throw ArgumentOutOfRangeException here,
                ' where Excel raises run-time error 9.
                Return List(CInt(Index) - 1)
            End Get
        End Property

        Friend Function Find(ByVal name As String) As Object
            Return List.Find(Function(w) CStr(w.Name).Equals(name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.ToArray.GetEnumerator
        End Function
    End Class

    ''' <summary>
    ''' A chart sheet; the stand-in draws no chart.
    ''' </summary>
    Public Class Chart
        Public Property Name As String
    End Class

    Public Class Charts
        Private ReadOnly m_wb As Workbook

        Friend Sub New(ByVal wb As Workbook)
            m_wb = wb
        End Sub

        ''' <summary>
        ''' Adds a chart sheet before the active sheet and makes it active, as Excel does.
        ''' </summary>
        Public Function Add() As Chart
            Dim ch As New Chart With {.Name = "Chart" & (m_wb.Sheets.Count - m_wb.Worksheets.Count + 1)}
            m_wb.Sheets.List.Insert(m_wb.Sheets.List.IndexOf(m_wb.ActiveSheet), ch)
            m_wb.ActiveSheet = ch
            Return ch
        End Function
    End Class

    Friend Class CellData
        Friend Value As Object
        Friend InteriorColor As Object = 16777215.0
        Friend FontColor As Object = 0.0
    End Class

    Public Class Worksheet
        Public Property Name As String
        Public ReadOnly Property Parent As Workbook
        Public Property Visible As XlSheetVisibility = XlSheetVisibility.xlSheetVisible
        Private ReadOnly m_cells As New Dictionary(Of Long, CellData)
        Friend ReadOnly Merges As New List(Of Range)

        Friend Sub New(ByVal wb As Workbook, ByVal name As String)
            Parent = wb
            Me.Name = name
        End Sub

        Public ReadOnly Property Index As Integer
            Get
                Return Parent.Sheets.List.IndexOf(Me) + 1
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return Parent.Application
            End Get
        End Property

        ''' <summary>
        ''' All the rows of the sheet; its Count is the number of rows.
        ''' </summary>
        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Me, 1, 1, MaxRows, MaxColumns, True)
            End Get
        End Property

        Public ReadOnly Property Cells(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Range
            Get
                Return New Range(Me, RowIndex, ColumnIndex, RowIndex, ColumnIndex)
            End Get
        End Property

        Friend Function Cell(ByVal row As Integer, ByVal col As Integer, Optional ByVal create As Boolean = False) As CellData
            Dim key As Long = (CLng(row) << 16) Or col
            Dim data As CellData = Nothing
            If Not m_cells.TryGetValue(key, data) AndAlso create Then
                data = New CellData
                m_cells(key) = data
            End If
            Return data
        End Function

        ''' <summary>
        ''' The rows of the filled cells of a column.
        ''' </summary>
        Friend Iterator Function FilledRows(ByVal col As Integer) As IEnumerable(Of Integer)
            For Each kv As KeyValuePair(Of Long, CellData) In m_cells
                If (kv.Key And &HFFFF) = col AndAlso kv.Value.Value IsNot Nothing Then Yield CInt(kv.Key >> 16)
            Next
        End Function

        Public Sub Activate()
            Parent.ActiveSheet = Me
        End Sub

        Public Sub Delete()
            ' The sheet is removed at once. Excel asks for confirmation while DisplayAlerts is
            ' True and refuses with error 1004 to delete the last visible sheet; this stub does
            ' neither.
            Parent.Sheets.List.Remove(Me)
            If Parent.ActiveSheet Is Me Then
                Parent.ActiveSheet = Parent.Worksheets.List.Find(Function(w) w.Visible = XlSheetVisibility.xlSheetVisible)
            End If
        End Sub

        ''' <summary>
        ''' Places a copy of the sheet, cells and merges included, before or after the given sheet
        ''' and makes the copy active, as Excel does.
        ''' </summary>
        Public Sub Copy(Optional ByVal Before As Object = Nothing, Optional ByVal After As Object = Nothing)
            Dim n As Integer = 2
            While Parent.Sheets.Find(Name & " (" & n & ")") IsNot Nothing
                n += 1
            End While
            Dim ws As New Worksheet(Parent, Name & " (" & n & ")")
            For Each kv As KeyValuePair(Of Long, CellData) In m_cells
                ws.m_cells(kv.Key) = New CellData With {.Value = kv.Value.Value, .InteriorColor = kv.Value.InteriorColor, .FontColor = kv.Value.FontColor}
            Next
            For Each m As Range In Merges
                ws.Merges.Add(New Range(ws, m.Row, m.Column, m.LastRow, m.LastColumn))
            Next
            Dim list As List(Of Object) = Parent.Sheets.List
            If After IsNot Nothing Then
                list.Insert(list.IndexOf(After) + 1, ws)
            ElseIf Before IsNot Nothing Then
                list.Insert(list.IndexOf(Before), ws)
            Else
                ' With neither Before nor After, Excel places the copy in a new workbook, while
                ' this stub appends it at the end of the same workbook.
                list.Add(ws)
            End If
            ws.Activate()
        End Sub
    End Class

    Public Class Range
        Public ReadOnly Property Worksheet As Worksheet
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Friend ReadOnly LastRow As Integer
        Friend ReadOnly LastColumn As Integer
        Private ReadOnly m_countsRows As Boolean

        Friend Sub New(ByVal ws As Worksheet, ByVal row1 As Integer, ByVal col1 As Integer, ByVal row2 As Integer, ByVal col2 As Integer, Optional ByVal countsRows As Boolean = False)
            Worksheet = ws
            Row = Math.Min(row1, row2)
            Column = Math.Min(col1, col2)
            LastRow = Math.Max(row1, row2)
            LastColumn = Math.Max(col1, col2)
            m_countsRows = countsRows
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return Worksheet.Application
            End Get
        End Property

        Public ReadOnly Property Count As Long
            Get
                If m_countsRows Then Return LastRow - Row + 1
                Return CLng(LastRow - Row + 1) * (LastColumn - Column + 1)
            End Get
        End Property

        ''' <summary>
        ''' Reads the first cell; Nothing when it is empty. Setting it fills every cell.
        ''' </summary>
        Public Property Value As Object
            Get
                ' For a range of more than one cell, Excel returns a two-dimensional array of
                ' values, while this stub returns only the first cell's value.
                Dim data As CellData = Worksheet.Cell(Row, Column)
                If data Is Nothing Then Return Nothing
                Return data.Value
            End Get
            Set(ByVal v As Object)
                ForEachCell(Sub(d) d.Value = v)
            End Set
        End Property

        Private Sub ForEachCell(ByVal action As Action(Of CellData))
            For r As Integer = Row To LastRow
                For c As Integer = Column To LastColumn
                    action(Worksheet.Cell(r, c, True))
                Next
            Next
        End Sub

        ''' <summary>
        ''' The cell at RowIndex, ColumnIndex counted from the first cell of this range.
        ''' </summary>
        Public ReadOnly Property Cells(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Range
            Get
                Return Worksheet.Cells(Row + RowIndex - 1, Column + ColumnIndex - 1)
            End Get
        End Property

        Public ReadOnly Property Address(Optional ByVal RowAbsolute As Object = True, Optional ByVal ColumnAbsolute As Object = True, Optional ByVal ReferenceStyle As XlReferenceStyle = XlReferenceStyle.xlA1, Optional ByVal External As Object = False, Optional ByVal RelativeTo As Object = Nothing) As String
            Get
                Dim r As String = If(CBool(RowAbsolute), "$", "")
                Dim c As String = If(CBool(ColumnAbsolute), "$", "")
                Dim s As String
                ' Whole columns come out here as, for example, $A$1:$A$1048576 rather than Excel's
                ' $A:$A. ReferenceStyle and RelativeTo are ignored.
                If Column = 1 AndAlso LastColumn = MaxColumns Then
                    s = r & Row & ":" & r & LastRow
                Else
                    s = c & ColumnLetters(Column) & r & Row
                    If LastRow <> Row Or LastColumn <> Column Then s &= ":" & c & ColumnLetters(LastColumn) & r & LastRow
                End If
                ' The workbook and sheet names are never quoted here, while Excel writes '[My
                ' Book.xlsx]My Sheet'!$A$1 when a name contains a space.
                If CBool(External) Then s = "[" & Worksheet.Parent.Name & "]" & Worksheet.Name & "!" & s
                Return s
            End Get
        End Property

        ''' <summary>
        ''' xlUp: from an empty cell, or from the top of a block, the next filled cell above; inside a
        ''' block, its top cell. Row 1 when there is none.
        ''' </summary>
        Public ReadOnly Property [End](ByVal Direction As XlDirection) As Range
            Get
                ' Direction is ignored and the search always runs upward, while Excel also moves
                ' down, left or right for its other XlDirection values.
                Dim rows As New List(Of Integer)(Worksheet.FilledRows(Column))
                Dim target As Integer = 1
                If rows.Contains(Row) AndAlso rows.Contains(Row - 1) Then
                    target = Row
                    While rows.Contains(target - 1)
                        target -= 1
                    End While
                Else
                    For Each r As Integer In rows
                        If r < Row AndAlso r > target Then target = r
                    Next
                End If
                Return Worksheet.Cells(target, Column)
            End Get
        End Property

        Public ReadOnly Property EntireRow As Range
            Get
                Return New Range(Worksheet, Row, 1, LastRow, MaxColumns)
            End Get
        End Property

        ''' <summary>
        ''' Setting True merges the range; the value of its first cell stays, as in Excel.
        ''' </summary>
        Public Property MergeCells As Boolean
            Get
                Return Worksheet.Merges.Exists(Function(m) m.Contains(Me))
            End Get
            Set(ByVal v As Boolean)
                Worksheet.Merges.RemoveAll(Function(m) m.Overlaps(Me))
                If Not v Then Exit Property
                Dim first As Object = Value
                Me.Value = Nothing
                Cells(1, 1).Value = first
                Worksheet.Merges.Add(Me)
            End Set
        End Property

        Public ReadOnly Property MergeArea As Range
            Get
                Dim area As Range = Worksheet.Merges.Find(Function(m) m.Contains(Cells(1, 1)))
                If area Is Nothing Then Return Me
                Return area
            End Get
        End Property

        Private Function Contains(ByVal r As Range) As Boolean
            Return r.Row >= Row And r.LastRow <= LastRow And r.Column >= Column And r.LastColumn <= LastColumn
        End Function

        Private Function Overlaps(ByVal r As Range) As Boolean
            Return r.Row <= LastRow And r.LastRow >= Row And r.Column <= LastColumn And r.LastColumn >= Column
        End Function

        Public ReadOnly Property Interior As Interior
            Get
                Return New Interior(Me)
            End Get
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Friend Function FirstCell() As CellData
            Return If(Worksheet.Cell(Row, Column), New CellData)
        End Function

        Friend Sub SetColor(ByVal interior As Boolean, ByVal color As Object)
            ForEachCell(Sub(d)
                            If interior Then d.InteriorColor = CDbl(color) Else d.FontColor = CDbl(color)
                        End Sub)
        End Sub

        ''' <summary>
        ''' As in Excel, only a range of the active sheet can be selected.
        ''' </summary>
        Public Sub [Select]()
            If Worksheet.Parent.ActiveSheet IsNot Worksheet Then Err.Raise(1004, , "Range 类的 Select 方法无效")
            Application.Selection = Me
        End Sub
    End Class

    Public Class Interior
        Private ReadOnly m_range As Range

        Friend Sub New(ByVal r As Range)
            m_range = r
        End Sub

        Public Property Color As Object
            Get
                ' Excel gives Null when the cells of the range differ in colour. This stub returns
                ' the first cell's colour, or the CellData default for a cell never written.
                Return m_range.FirstCell.InteriorColor
            End Get
            Set(ByVal v As Object)
                m_range.SetColor(True, v)
            End Set
        End Property
    End Class

    Public Class Font
        Private ReadOnly m_range As Range

        Friend Sub New(ByVal r As Range)
            m_range = r
        End Sub

        Public Property Color As Object
            Get
                Return m_range.FirstCell.FontColor
            End Get
            Set(ByVal v As Object)
                m_range.SetColor(False, v)
            End Set
        End Property
    End Class

End Namespace

' Keeps a one-level undo for Excel worksheets. do_store copies the active sheet into a very hidden
' sheet with a fixed name, placed just after it, and undo_proc swaps that copy back in place of
' the live sheet. The workbook name, path and sheet name that do_store records are module-level
' state that undo_proc needs to find the sheet again, so undo only works after a successful store.
' Both routines wrap their sheet changes in SaveSetDefaultSetting and ResetDefaultSetting, which
' share the saved application settings through module fields.
Imports Microsoft.Office.Interop

Module BackupSheet

    ''' <summary>
    ''' Every lookup in this module matches on this exact name, so any sheet carrying it is treated
    ''' as the backup.
    ''' </summary>
    Public Const m_BackupSheetName As String = "FFCell-Backup-N4kgHiK7N2lqA"

    ''' <summary>
    ''' These identify the sheet of the last successful do_store; they are cleared at the start of
    ''' each store and filled only after the copy is in place.
    ''' </summary>
    Dim m_CurFileName As String
    Dim m_CurFilePath As String
    Dim m_CurWsName As String
    Dim m_bBakSaved As Boolean

    ''' <summary>
    ''' One shared set of saved settings, so a second SaveSetDefaultSetting before a
    ''' ResetDefaultSetting overwrites the originals with the already suppressed values.
    ''' </summary>
    Dim screenUpdateState As Boolean
    Dim statusBarState As Boolean
    Dim calcState As Object
    Dim eventsState As Boolean
    Dim displayPageBreakState As Boolean
    Dim m_bLoadedUndoFile As Boolean

    Public g_EnableUndo As Boolean

    Public Declare Sub OutputDebugString Lib "kernel32" Alias "OutputDebugStringA" (ByVal lpOutputString As String)

    Public Sub Backup_Init()
        m_bLoadedUndoFile = False
        g_EnableUndo = True
    End Sub

    ''' <summary>
    ''' Turns off screen updating, the status bar, automatic calculation and events, so that copying
    ''' and deleting sheets run without redraws, recalculation or event handlers firing; it must be
    ''' followed by ResetDefaultSetting.
    ''' </summary>
    Public Sub SaveSetDefaultSetting()
        Dim xlApp As Excel.Application
        xlApp = OpExcel.Instance.GetXlApp
        screenUpdateState = xlApp.ScreenUpdating
        statusBarState = xlApp.DisplayStatusBar
        calcState = xlApp.Calculation
        eventsState = xlApp.EnableEvents
        xlApp.ScreenUpdating = False
        xlApp.DisplayStatusBar = False
        xlApp.Calculation = Excel.XlCalculation.xlCalculationManual
        xlApp.EnableEvents = False
        xlApp = Nothing
    End Sub

    ''' <summary>
    ''' Writes back whatever SaveSetDefaultSetting last captured; called before any save, it would
    ''' write the fields' default values instead.
    ''' </summary>
    Public Sub ResetDefaultSetting()
        Dim xlApp As Excel.Application
        xlApp = OpExcel.Instance.GetXlApp
        xlApp.ScreenUpdating = screenUpdateState
        xlApp.DisplayStatusBar = statusBarState
        xlApp.Calculation = calcState
        xlApp.EnableEvents = eventsState
        xlApp = Nothing
    End Sub

    ''' <summary>
    ''' Snapshots the active sheet of CurWb so that undo_proc can restore it; when the active sheet
    ''' is itself the backup it returns at once, so no snapshot is ever taken of a snapshot.
    ''' </summary>
    Public Function do_store(ByVal CurWb As Excel.Workbook)
        On Error GoTo error_proc

        Dim sheet_index As Long
        Dim CurWs As Excel.Worksheet
        Dim i As Long
        Dim bSettingSaved As Boolean = False

        ' Cleared first so that, after a failed store, the recorded names no longer describe an
        ' earlier backup that may already have been deleted.
        m_CurFileName = ""
        m_CurFilePath = ""
        m_CurWsName = ""
        m_bBakSaved = False

        CurWs = CurWb.ActiveSheet
        If CurWs.Name = m_BackupSheetName Then
            Exit Function
        End If

        ' With alerts off, the Delete below does not ask the user to confirm.
        OpExcel.Instance.GetXlApp.DisplayAlerts = False
        SaveSetDefaultSetting()
        bSettingSaved = True

        ' The earlier backup has to go before the new copy is renamed, because Excel rejects a
        ' duplicate sheet name.
        For i = CurWb.Worksheets.Count To 1 Step -1
            If CurWb.Worksheets.Item(i).name = m_BackupSheetName Then
                CurWb.Worksheets.Item(i).Visible = True
                CurWb.Worksheets.Item(i).Delete()
                Exit For
            End If
        Next i

        ' Index counts chart sheets too, so the copy is found in Sheets, not in Worksheets.
        sheet_index = CurWs.Index
        ' Copy places the duplicate directly after the source and makes it active; with the source
        ' at index 3, the copy becomes Sheets(4).
        CurWs.Copy(after:=CurWs)
        ' Very hidden keeps the copy out of Excel's Unhide dialog.
        CurWb.Sheets.Item(sheet_index + 1).Visible = Excel.XlSheetVisibility.xlSheetVeryHidden
        CurWb.Sheets.Item(sheet_index + 1).name = m_BackupSheetName
        ' Gives focus back to the original sheet, since Copy left the backup active.
        CurWs.Activate()

        OpExcel.Instance.GetXlApp.DisplayAlerts = True
        ResetDefaultSetting()

        ' Recorded only once the backup exists; undo_proc relies on these three values to locate
        ' the workbook and the sheet.
        m_CurFileName = CurWb.Name
        m_CurFilePath = CurWb.Path
        m_CurWsName = CurWs.Name
        m_bBakSaved = True
        Exit Function

error_proc:
        PR("err:" & Err.Description)
        ' The error is let go first: inside an active handler, Resume Next would not catch the
        ' next one.
        On Error GoTo -1
        On Error Resume Next
        m_bBakSaved = False
        CurWs.Activate()
        OpExcel.Instance.GetXlApp.DisplayAlerts = True
        ' Only settings that were saved are put back; a failure before the save keeps Excel's own.
        If bSettingSaved Then ResetDefaultSetting()
    End Function

    ''' <summary>
    ''' Replaces the recorded sheet with its backup; the workbook is matched by both name and path.
    ''' </summary>
    Public Sub undo_proc()
        Dim BakSheet As Excel.Worksheet
        Dim CurWb As Excel.Workbook
        Dim CurWs As Excel.Worksheet
        ' A failed lookup or an error before the swap leaves quietly through exit_proc, because
        ' nothing has changed yet.
        On Error GoTo exit_proc

        Dim bFind As Boolean
        bFind = False
        Dim wb As Object
        For Each wb In OpExcel.Instance.GetXlApp.Workbooks
            If (wb.name = m_CurFileName) And (wb.path = m_CurFilePath) Then
                CurWb = wb
                bFind = True
                Exit For
            End If
        Next wb
        If bFind = False Then
            Exit Sub
        End If

        bFind = False
        Dim ws As Object
        For Each ws In CurWb.Worksheets
            If ws.name = m_CurWsName Then
                CurWs = ws
                bFind = True
                Exit For
            End If
        Next ws
        If bFind = False Then
            Exit Sub
        End If

        bFind = False
        Dim bak_ws As Object
        For Each bak_ws In CurWb.Worksheets
            If bak_ws.name = m_BackupSheetName Then
                BakSheet = bak_ws
                bFind = True
                Exit For
            End If
        Next bak_ws
        If bFind = False Then
            Exit Sub
        End If

        ' From here on the workbook is being modified, so failures are reported.
        On Error GoTo error_proc
        OpExcel.Instance.GetXlApp.DisplayAlerts = False
        SaveSetDefaultSetting()

        ' The live sheet is deleted before the rename because two sheets cannot share a name; with
        ' the original at index 3 and the backup at 4, deleting index 3 moves the backup to 3, so
        ' it takes the original position. The backup then no longer exists, so a second undo exits
        ' early.
        BakSheet.Visible = Excel.XlSheetVisibility.xlSheetVisible
        CurWs.Delete()
        BakSheet.Name = m_CurWsName
        BakSheet.Activate()

        OpExcel.Instance.GetXlApp.DisplayAlerts = True
        ResetDefaultSetting()
        Exit Sub

' Falls through to exit_proc after reporting.
error_proc:
        PR("撤销发生错误！错误描述：" & Err.Description)
        On Error Resume Next
        OpExcel.Instance.GetXlApp.DisplayAlerts = True
        ResetDefaultSetting()

exit_proc:
        Exit Sub
    End Sub

    ''' <summary>
    ''' With Resume Next, a failure on one workbook does not stop the loop over the rest.
    ''' </summary>
    Function ClearAllBackupSheet()
        On Error Resume Next
        Dim bak_wb As Excel.Workbook
        For Each bak_wb In OpExcel.Instance.GetXlApp.Workbooks
            Call ClearBackupSheet(bak_wb)
        Next bak_wb
    End Function

    ''' <summary>
    ''' Deletes wb's backup sheet if present and logs the remaining worksheet count; on an error it
    ''' logs the description and turns alerts back on.
    ''' </summary>
    Function ClearBackupSheet(ByVal wb As Excel.Workbook)
        On Error GoTo error_proc
        Dim i As Long
        OpExcel.Instance.GetXlApp.DisplayAlerts = False
        For i = wb.Worksheets.Count To 1 Step -1
            If wb.Worksheets.Item(i).name = m_BackupSheetName Then
                wb.Worksheets.Item(i).Visible = True
                wb.Worksheets.Item(i).Delete()
                Exit For
            End If
        Next i
        OpExcel.Instance.GetXlApp.DisplayAlerts = True
        PR("OK,Count: " & wb.Worksheets.Count)
        Exit Function
error_proc:
        PR("ClearBackupSheet: " & Err.Description)
        OpExcel.Instance.GetXlApp.DisplayAlerts = True
    End Function

    ''' <summary>
    ''' Sends text to the Windows debug output through OutputDebugStringA, where it is seen only by
    ''' an attached debugger or a debug viewer; failures are ignored.
    ''' </summary>
    Public Sub PR(ByVal dbgOutput As String)
        On Error Resume Next
        OutputDebugString(dbgOutput)
    End Sub

End Module

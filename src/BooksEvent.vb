' Listens to an Excel application's events and removes the backup sheet from a workbook before it
' is saved or closed, so the hidden snapshot is not written into the file.
Imports Microsoft.Office.Interop

Public Class BooksEvent

    Public WithEvents XL As Excel.Application

    Private Sub XL_WorkbookBeforeSave(ByVal wb As Excel.Workbook, ByVal SaveAsUI As Boolean, ByRef cancel As Boolean) Handles XL.WorkbookBeforeSave
        On Error Resume Next
        Call ClearBackupSheet(wb)
    End Sub

    Private Sub XL_WorkbookBeforeClose(ByVal wb As Excel.Workbook, ByRef cancel As Boolean) Handles XL.WorkbookBeforeClose
        On Error Resume Next
        Call ClearBackupSheet(wb)
    End Sub

    ''' <summary>
    ''' Leaves XL unset, so no events arrive until it is assigned.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal xlapp As Excel.Application)
        XL = xlapp
    End Sub
End Class

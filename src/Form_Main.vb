' Builds an Excel VBA macro from three inputs and runs it: a cell range picked in Excel, a list of
' conditions joined by And/Or, and two action lists for the Then and Else branches. Condition data
' lives in three parallel lists that mirror ListView1. Action data lives only in ListView2 and
' ListView3, where each item's Name holds VBA and its Text holds the display label. Each list view
' ends with an "add" placeholder row; clicking it opens a dialog, and clicking elsewhere opens a
' delete menu. Button1 assembles the macro, writes it to a text file and passes that file to
' ExecBas.ExecMacroFun.
Imports System.IO
Imports Excel = Microsoft.Office.Interop.Excel


Public Class Form_Main
    ''' <summary>
    ''' Key (item Name) of the trailing placeholder row; handlers compare item names against it to
    ''' tell the add row from real rows, and macro assembly skips it.
    ''' </summary>
    Dim ItemAddKey As String = "add"
    Dim ItemAddStr As String = "点击添加"

    ''' <summary>
    ''' The three lists are parallel: index i in each describes one condition, and RefreshLv1 makes
    ''' it row i of ListView1, so every add or remove must touch all three together.
    ''' </summary>
    Dim listCondVba As New List(Of String)
    Dim listCondAndOrVba As New List(Of String)
    Dim listCondStr As New List(Of String)


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The fixed width applies only until items are added; later a width of -1 resizes the
        ' column to its longest item.
        ListView1.Columns.Add("Condition", 500)
        ListView1.HeaderStyle = ColumnHeaderStyle.None
        ListView1.Items.Add(ItemAddKey, ItemAddStr, "")

        ListView2.Columns.Add("Condition", 500)
        ListView2.HeaderStyle = ColumnHeaderStyle.None
        ListView2.Items.Add(ItemAddKey, ItemAddStr, "")

        ListView3.Columns.Add("Condition", 500)
        ListView3.HeaderStyle = ColumnHeaderStyle.None
        ListView3.Items.Add(ItemAddKey, ItemAddStr, "")

        Dim s1 As Boolean = True
        If Date.Now.Year >= 2016 Then
            s1 = False
        Else
            s1 = False
        End If
        If s1 Then
            MsgBox("本测试版已过期，请到主页下载最新版本。 www.toolmaker.example")
            Me.Close()
            System.Windows.Forms.Application.Exit()

        End If
    End Sub

    Private Sub TextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Click
        ' Clicking the text box starts the same range pick as Button2.
        Button2_Click(sender, EventArgs.Empty)
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error Resume Next

        Dim ThisRng As Excel.Range = Nothing
        Dim ThisErr As String = ""
        ' GetExcelRange fills ThisRng and ThisErr by reference; when no range comes back, the text
        ' in ThisErr is shown instead.
        OpExcel.Instance.GetExcelRange(ThisRng, ThisErr, Me, "请在Excel表格中选取单元格", "请在Excel表格中选取单元格")
        If ThisRng IsNot Nothing Then
            ' Produces a reference such as "[Book1.xlsx]Sheet1!A1:B3": the workbook name comes
            ' from the worksheet's Parent, and the A1 address has its $ markers stripped; Button1
            ' later hands this text to ulityRange.GenTargetRangeVba.
            Dim s As String = "[" & ThisRng.Worksheet.Parent.Name & "]" & ThisRng.Worksheet.Name & "!" & ThisRng.Address(, , Excel.XlReferenceStyle.xlA1, , ).Replace("$", "")
            TextBox1.Text = s
        Else
            MsgBox(ThisErr)
        End If

    End Sub


    '右键删除ListView1的一个Cond
    Private Sub 删除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除ToolStripMenuItem.Click
        If ListView1.SelectedItems.Count = 1 Then
            Dim ind As Integer = ListView1.SelectedItems(0).Index

            ' Removing the same index from all three lists keeps them aligned; RefreshLv1 then
            ' rebuilds the rows so view indexes match list indexes again.
            listCondVba.RemoveAt(ind)
            listCondAndOrVba.RemoveAt(ind)
            listCondStr.RemoveAt(ind)

            RefreshLv1()
        End If
    End Sub

    '右键删除ListView2和3的一个Vba
    Private Sub 删除ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除ToolStripMenuItem1.Click
        ' One menu serves both action lists, so focus decides which list loses its item; since
        ' actions are stored only in the list view, removing the item is the whole deletion.
        If ListView2.Focused Then
            If ListView2.SelectedItems.Count = 1 Then
                ListView2.SelectedItems(0).Remove()
            End If

        ElseIf ListView3.Focused Then
            If ListView3.SelectedItems.Count = 1 Then
                ListView3.SelectedItems(0).Remove()
            End If

        End If
    End Sub


    ''' <summary>
    ''' Rebuilds ListView1 from the lists, with each row keyed by its VBA. For example, VBA
    ''' ["A","B"] with connectors ["","Or"] gives rows "A" and "或者 B", then the placeholder.
    ''' </summary>
    Private Sub RefreshLv1()
        ListView1.Items.Clear()

        For i As Integer = 0 To listCondVba.Count - 1
            Dim vba As String = listCondVba(i)
            Dim andor As String = listCondAndOrVba(i)
            Dim nam As String = listCondStr(i)

            Dim name As String
            If (i = 0) Then
                ' The first condition gets no connector, matching Button1, which also never reads
                ' listCondAndOrVba(0).
                ListView1.Items.Add(vba, nam, "")
            Else
                If andor = "And" Then
                    name = "并且 "
                ElseIf andor = "Or" Then
                    name = "或者 "
                Else
                    ' A connector other than "And" or "Or" is shown without a prefix.
                    name = ""
                End If

                ListView1.Items.Add(vba, name & nam, "")
            End If
        Next

        ListView1.Items.Add(ItemAddKey, ItemAddStr, "")
        ListView1.Columns.Item(0).Width = -1
    End Sub

    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        On Error Resume Next

        If ListView1.SelectedItems.Count = 1 Then
            If ListView1.SelectedItems(0).Name = ItemAddKey Then
                Dim form As New Form_Cond
                ' Two or more rows means at least one real condition exists besides the
                ' placeholder, so the dialog offers an And/Or choice for the new one.
                If ListView1.Items.Count >= 2 Then
                    form.SetAndOr(True)
                Else
                    form.SetAndOr(False)
                End If
                If form.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Dim vba As String = form.m_Vba
                    Dim nam As String = form.m_Code
                    Dim andor As String = form.m_AndOr


                    ' Appending to all three lists in the same order keeps index alignment for
                    ' RefreshLv1 and Button1.
                    listCondVba.Add(vba)
                    listCondAndOrVba.Add(andor)
                    listCondStr.Add(nam)

                    RefreshLv1()


                End If
                ' Forms shown with ShowDialog are not disposed on close, so this is done
                ' explicitly.
                form.Dispose()
            Else
                ' A click on a real row, or with no single selection, shows the delete menu at the
                ' cursor.
                cmCond.Show(Cursor.Position.X, Cursor.Position.Y)
            End If
        Else
            cmCond.Show(Cursor.Position.X, Cursor.Position.Y)
        End If

    End Sub

    Private Sub ListView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.Click
        If ListView2.SelectedItems.Count = 1 Then
            If ListView2.SelectedItems(0).Name = ItemAddKey Then
                Dim form As New Form_Action
                If form.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Dim vba As String = form.m_Vba
                    Dim nam As String = form.m_Code
                    ' The placeholder is always last, so it is removed, the new action is
                    ' appended, and the placeholder is re-added to stay last.
                    ListView2.Items.RemoveAt(ListView2.Items.Count - 1)
                    ListView2.Items.Add(vba, nam, "")
                    ListView2.Items.Add(ItemAddKey, ItemAddStr, "")
                    ListView2.Columns.Item(0).Width = -1
                End If
                form.Dispose()
            Else
                cmAction.Show(Cursor.Position.X, Cursor.Position.Y)
            End If
        Else
            cmAction.Show(Cursor.Position.X, Cursor.Position.Y)
        End If

    End Sub

    ''' <summary>
    ''' Same as ListView2, but these actions form the Else branch.
    ''' </summary>
    Private Sub ListView3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView3.Click

        If ListView3.SelectedItems.Count = 1 Then
            If ListView3.SelectedItems(0).Name = ItemAddKey Then
                Dim form As New Form_Action
                If form.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Dim vba As String = form.m_Vba
                    Dim nam As String = form.m_Code
                    ListView3.Items.RemoveAt(ListView3.Items.Count - 1)
                    ListView3.Items.Add(vba, nam, "")
                    ListView3.Items.Add(ItemAddKey, ItemAddStr, "")
                    ListView3.Columns.Item(0).Width = -1
                End If
                form.Dispose()
            Else
                cmAction.Show(Cursor.Position.X, Cursor.Position.Y)
            End If
        Else
            cmAction.Show(Cursor.Position.X, Cursor.Position.Y)
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next

        Dim CondStr As String = ""
        Dim ThenStr As String = ""
        Dim ElseStr As String = ""
        Dim CondConcateStr As String = ""

        ' Both the target range and at least one condition are required; empty Then or Else lists
        ' are allowed.
        If TextBox1.Text.Trim.Length = 0 Then
            MsgBox("请选择应用区域！")
            Exit Sub
        End If
        If listCondVba.Count <= 0 Then
            MsgBox("如果选项 不能为空！")
            Exit Sub
        End If

        ' Conditions c1, c2 with connectors "", "And" give " c1  And c2 "; the extra spaces do not
        ' change the VBA meaning.
        For i As Integer = 0 To listCondVba.Count - 1
            If i = 0 Then
                CondConcateStr = CondConcateStr & " " & listCondVba(i) & " "
            Else
                CondConcateStr = CondConcateStr & " " & listCondAndOrVba(i) & " " & listCondVba(i) & " "

            End If
        Next

        ' Only each action's Name (its VBA) goes into the macro, one line per action; display text
        ' is ignored.
        For Each lvi As ListViewItem In ListView2.Items
            If Not lvi.Name = ItemAddKey Then
                ThenStr = ThenStr & lvi.Name & vbCrLf
            End If
        Next
        For Each lvi As ListViewItem In ListView3.Items
            If Not lvi.Name = ItemAddKey Then
                ElseStr = ElseStr & lvi.Name & vbCrLf
            End If
        Next

        ' The Else branch is always emitted even when ElseStr is empty, giving an Else with no
        ' statements.
        CondStr = "If " & CondConcateStr & " Then " & vbCrLf & ThenStr & vbCrLf & "Else " & vbCrLf & ElseStr & vbCrLf & "End If"

        ' The generated Sub loops CurRange over every cell of TotalRange and evaluates the If
        ' block once per cell. Its own On Error Resume Next skips failing statements inside Excel.
        ' Helper functions from ulityRange.IxdetoFuns are appended after End Sub.
        Dim vbastr As String = "Sub Ixdeto_Main()" & vbCrLf & _
            "On Error Resume Next" & vbCrLf & "Dim CurRange As Range" & vbCrLf & "Dim TotalRange As Range" & vbCrLf & _
            "Set TotalRange = " & ulityRange.GenTargetRangeVba(TextBox1.Text) & vbCrLf & _
            " " & vbCrLf & "For Each CurRange In TotalRange" & vbCrLf & _
            CondStr & vbCrLf & "Next" & vbCrLf & "End Sub " & vbCrLf & vbCrLf & ulityRange.IxdetoFuns()

        ' The file sits in the application's base directory and is overwritten on every run
        ' (append False), encoded in the system default code page.
        Dim CurModuleFullPath As String = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory(), "IxdetoTmp.txt")
        ' Clearing first means the Err.Number check below reflects only the file write.
        Err.Clear()
        Using CurModule As StreamWriter = New StreamWriter(CurModuleFullPath, False, System.Text.Encoding.Default)
            CurModule.Write(vbastr)
        End Using
        ' A file that could not be written is not run: it is missing or holds an earlier rule.
        If Err.Number <> 0 Then
            MsgBox("写入文件失败(错误号:" & Err.Number & "): " & Err.Description)
            Exit Sub
        End If
        ' The file path, module name and macro name are passed on; only a return of 0 leads to the
        ' completion message, and other returns show nothing here.
        If ExecBas.ExecMacroFun(CurModuleFullPath, "IxdetoMain", "Ixdeto_Main") = 0 Then
            MsgBox("运行完成！")
        End If

    End Sub


    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.toolmaker.example")
    End Sub

    Private Sub lkhelp_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lkhelp.LinkClicked
        On Error Resume Next

        ' The help page is resolved relative to the application directory and opened with its
        ' associated program; under On Error Resume Next a missing file fails silently.
        Dim helpFullPath As String = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory(), "Help\Help.html")
        System.Diagnostics.Process.Start(helpFullPath)

    End Sub

End Class

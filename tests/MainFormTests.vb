Imports Microsoft.Office.Interop

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MainFormTests

    ''' <summary>
    ''' Row texts in display order, including the trailing 点击添加 row.
    ''' </summary>
    Private Shared Function Texts(ByVal lv As ListView) As String()
        Return lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray
    End Function

    <Fact>
    Public Sub StartShowsTheThreeListsWithTheAddRow()
        Dim main As Form_Main = StartProgram()
        Assert.Equal("Ixdeto - V2.0", main.Text)
        For Each lv As ListView In {main.ListView1, main.ListView2, main.ListView3}
            Assert.Equal({"点击添加"}, Texts(lv))
        Next
        main.Close()
    End Sub

    <Fact>
    Public Sub RangeButtonAndBoxFillTheBoxWithThePickedRange()
        StartExcel()
        Dim main As Form_Main = StartProgram()
        Excel.Application.NextTypedAnswer = "B2:D6"
        Click(main.Button2)
        Assert.Equal("[Book1.xlsx]Sheet1!B2:D6", main.TextBox1.Text)
        Excel.Application.NextTypedAnswer = "5:5"
        Click(main.TextBox1)
        Assert.Equal("[Book1.xlsx]Sheet1!5:5", main.TextBox1.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub RangeButtonWithoutExcelAsksToOpenExcel()
        StartExcel().Application.Quit()
        Dim main As Form_Main = StartProgram()
        Excel.Application.NextTypedAnswer = "A1"
        Reply(Msg())
        Click(main.Button2)
        Assert.Equal({"请先打开Excel文件！"}, Messages)
        Assert.Equal("", main.TextBox1.Text)

        Excel.Application.Start(IO.Path.Combine(IO.Path.GetTempPath, "Book3.xlsx"))
        Click(main.Button2)
        Assert.Equal("[Book3.xlsx]Sheet1!A1", main.TextBox1.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub ConditionsAreAddedJoinedAndRemoved()
        Dim main As Form_Main = StartProgram()
        Dim firstAsked, stayedOpen As Boolean
        AddRow(Of Form_Cond)(main.ListView1, Sub(d)
                                                 firstAsked = d.cmb_and.Visible
                                                 d.ListView1.Items(6).Selected = True
                                                 Click(d.Button1)
                                             End Sub)
        AddRow(Of Form_Cond)(main.ListView1, Sub(d)
                                                 d.cmb_and.SelectedIndex = 1
                                                 d.ListView1.Items(7).Selected = True
                                                 Click(d.Button1)
                                             End Sub)
        AddRow(Of Form_Cond)(main.ListView1, Sub(d)
                                                 d.ListView1.Items(0).Selected = True
                                                 d.cmbs1.Text = ""
                                                 Click(d.Button1)
                                                 stayedOpen = d.Visible AndAlso d.DialogResult = DialogResult.None
                                                 Click(d.Button2)
                                             End Sub)
        Assert.False(firstAsked)
        Assert.True(stayedOpen)
        Assert.Equal({"此单元格是空", "或者 此单元格是数字", "点击添加"}, Texts(main.ListView1))
        Assert.Equal(" IsNumeric(CurRange.Value)= True", main.ListView1.Items(1).Name)

        ClickRow(main.ListView1, 0)
        main.删除ToolStripMenuItem.PerformClick()
        Assert.Equal({"此单元格是数字", "点击添加"}, Texts(main.ListView1))
        main.Close()
    End Sub

    <Fact>
    Public Sub ActionsAreRemovedFromTheFocusedList()
        Dim main As Form_Main = StartProgram()
        For Each kind As Integer In {6, 7}
            AddRow(Of Form_Action)(main.ListView2, Sub(d)
                                                       d.ListView1.Items(kind).Selected = True
                                                       Click(d.Button1)
                                                   End Sub)
        Next
        AddRow(Of Form_Action)(main.ListView3, Sub(d)
                                                   d.ListView1.Items(6).Selected = True
                                                   Click(d.Button1)
                                               End Sub)
        Assert.Equal({"删除此单元格所在行", "清空此单元格所在行", "点击添加"}, Texts(main.ListView2))

        ' Both lists have row 0 selected, so focus alone decides which list the second menu's
        ' delete acts on.
        ClickRow(main.ListView3, 0)
        ClickRow(main.ListView2, 0)
        main.ListView2.Focus()
        main.删除ToolStripMenuItem1.PerformClick()
        Assert.Equal({"清空此单元格所在行", "点击添加"}, Texts(main.ListView2))
        Assert.Equal({"删除此单元格所在行", "点击添加"}, Texts(main.ListView3))
        main.Close()
    End Sub

    <Fact>
    Public Sub ExecuteRunsTheRulesOverTheRangeAsAnImportedModule()
        Dim wb As Excel.Workbook = StartExcel()
        Dim main As Form_Main = StartProgram()
        Reply(Msg())
        Click(main.Button1)
        Assert.Equal({"请选择应用区域！"}, Messages)

        main.TextBox1.Text = "[Book1.xlsx]Sheet1!B2:D6"
        Reply(Msg())
        Click(main.Button1)
        Assert.Equal({"如果选项 不能为空！"}, Messages)

        ' Two conditions with no chosen joiner are written with And. ListView2 supplies the Then
        ' branch (kind 7, clear) and ListView3 the Else branch (kind 6, delete).
        For Each kind As Integer In {6, 7}
            AddRow(Of Form_Cond)(main.ListView1, Sub(d)
                                                     d.ListView1.Items(kind).Selected = True
                                                     Click(d.Button1)
                                                 End Sub)
        Next
        For Each lv As ListView In {main.ListView2, main.ListView3}
            AddRow(Of Form_Action)(lv, Sub(d)
                                           d.ListView1.Items(If(lv Is main.ListView2, 7, 6)).Selected = True
                                           Click(d.Button1)
                                       End Sub)
        Next
        Reply(Msg())
        Click(main.Button1)
        Assert.Equal({"运行完成！"}, Messages)

        ' The module is written to IxdetoTmp.txt next to the program, in the system default
        ' encoding. It loops CurRange over TotalRange, includes the IxdetoFuns helpers, and is
        ' removed from the project after it runs.
        Dim file As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "IxdetoTmp.txt")
        Dim code As String = IO.File.ReadAllText(file, Text.Encoding.Default)
        Assert.StartsWith("Sub Ixdeto_Main()", code)
        Assert.Contains("Set TotalRange = Workbooks(""Book1.xlsx"").Worksheets(""Sheet1"").Range(""B2:D6"")" & vbCrLf, code)
        Assert.Contains("For Each CurRange In TotalRange" & vbCrLf &
                        "If   IsEmpty(CurRange.Value) = True  And  IsNumeric(CurRange.Value)= True  Then " & vbCrLf &
                        "CurRange.EntireRow.Clear " & vbCrLf & vbCrLf & "Else " & vbCrLf &
                        "CurRange.EntireRow.Delete xlShiftUp " & vbCrLf & vbCrLf & "End If" & vbCrLf & "Next", code)
        Assert.Contains(ulityRange.IxdetoFuns(), code)
        Assert.Empty(wb.VBProject.VBComponents)

        ' A module file that can't be written is not run.
        IO.File.Delete(file)
        ' A directory at the file's path makes the write fail. The Finally removes it so that
        ' later runs can write the file again.
        IO.Directory.CreateDirectory(file)
        Try
            Reply(Msg())
            Click(main.Button1)
        Finally
            IO.Directory.Delete(file)
        End Try
        Assert.StartsWith("写入文件失败(错误号:", Messages.Single)
        main.Close()
    End Sub

    <Fact>
    Public Sub HelpPageIsWhereTheHelpLinkLooks()
        Dim page As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory(), "Help\Help.html")
        Assert.Contains("此单元格：</b>表示应用区域中的每一个单元格", IO.File.ReadAllText(page))
    End Sub
End Class

Imports System.Reflection
Imports Microsoft.Office.Interop

''' <summary>
''' Drives the program as a user would: starts it as My.MyApplication does, raises the controls'
''' own events, and answers each dialog that opens with the next reply given.
''' </summary>
Friend Module UI
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private ReadOnly m_replies As New Queue(Of Action(Of Form))
    Private ReadOnly m_answered As New HashSet(Of Form)
    ''' <summary>
    ''' The texts of the message boxes answered with Msg.
    ''' </summary>
    Friend ReadOnly Messages As New List(Of String)

    Function StartProgram() As Form_Main
        ' A window that a failed test left open would stand in for the new one.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
            f.Dispose()
        Next
        Dim app As New Global.Ixdeto.My.MyApplication
        GetType(Global.Ixdeto.My.MyApplication).GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim main As Form_Main = GetType(Global.Ixdeto.My.MyApplication).GetProperty("MainForm", Hidden).GetValue(app)
        main.Show()
        Return main
    End Function

    ''' <summary>
    ''' Starts the Excel stand-in with Book1.xlsx open, and attaches the program to it.
    ''' </summary>
    Function StartExcel() As Excel.Workbook
        Excel.Application.Start(IO.Path.Combine(IO.Path.GetTempPath, "Book1.xlsx"))
        OpExcel.Instance.AttachExcel()
        Return OpExcel.Instance.GetXlApp.ActiveWorkbook
    End Function

    ''' <summary>
    ''' The range of the reference, as Excel's InputBox reads it when a user types it.
    ''' </summary>
    Function Rng(ByVal reference As String) As Excel.Range
        Excel.Application.NextTypedAnswer = reference
        Return OpExcel.Instance.GetXlApp.InputBox("", Type:=8)
    End Function

    ''' <summary>
    ''' Replies to the dialogs that open next, in order. Each reply has its own timer, so a dialog
    ''' that opens while another reply runs is answered too.
    ''' </summary>
    Sub Reply(ParamArray replies() As Action(Of Form))
        Messages.Clear()
        For Each r As Action(Of Form) In replies
            m_replies.Enqueue(r)
            Dim tm As New Timer With {.Interval = 20}
            AddHandler tm.Tick, Sub()
                                    If m_replies.Count = 0 Then tm.Stop()
                                    Dim dlg As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not m_answered.Contains(f))
                                    If dlg Is Nothing OrElse m_replies.Count = 0 Then Return
                                    tm.Stop()
                                    m_answered.Add(dlg)
                                    m_replies.Dequeue()(dlg)
                                End Sub
            tm.Start()
        Next
    End Sub

    ''' <summary>
    ''' Fills the dialog; one that the filling left open is cancelled, so no test hangs on it.
    ''' </summary>
    Function Dialog(Of T As Form)(ByVal act As Action(Of T)) As Action(Of Form)
        Return Sub(f)
                   Try
                       act(DirectCast(f, T))
                   Finally
                       If f.Visible AndAlso f.DialogResult = DialogResult.None Then f.DialogResult = DialogResult.Cancel
                   End Try
               End Sub
    End Function

    ''' <summary>
    ''' Reads a message box's text into Messages and closes it.
    ''' </summary>
    Function Msg() As Action(Of Form)
        Return Sub(f)
                   Messages.Add(CStr(f.GetType.GetField("msgbox_text", Hidden).GetValue(f)))
                   f.Close()
               End Sub
    End Function

    ''' <summary>
    ''' Types the text into an input box and presses OK.
    ''' </summary>
    Function Typed(ByVal text As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of TextBox).First.Text = text
                   CType(f.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Chooses the colour in a colour dialog and presses OK.
    ''' </summary>
    Function Colour(ByVal c As Color) As Action(Of Form)
        Return Sub(f)
                   CType(f.GetType.GetField("owner", Hidden).GetValue(f), ColorDialog).Color = c
                   f.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
               End Sub
    End Function

    Sub Click(ByVal ctl As Control)
        If TypeOf ctl Is LinkLabel Then
            GetType(LinkLabel).GetMethod("OnLinkClicked", Hidden).Invoke(ctl, {New LinkLabelLinkClickedEventArgs(CType(ctl, LinkLabel).Links(0))})
        Else
            GetType(Control).GetMethod("OnClick", Hidden).Invoke(ctl, {EventArgs.Empty})
        End If
    End Sub

    ''' <summary>
    ''' Selects the row and clicks the list, as a click on that row does.
    ''' </summary>
    Sub ClickRow(ByVal lv As ListView, ByVal index As Integer)
        lv.SelectedItems.Clear()
        lv.Items(index).Selected = True
        Click(lv)
    End Sub

    ''' <summary>
    ''' Clicks 点击添加 in the list and answers the dialog it opens.
    ''' </summary>
    Sub AddRow(Of T As Form)(ByVal lv As ListView, ByVal fill As Action(Of T), ParamArray more() As Action(Of Form))
        Reply({Dialog(fill)}.Concat(more).ToArray)
        ClickRow(lv, lv.Items.Count - 1)
    End Sub
End Module

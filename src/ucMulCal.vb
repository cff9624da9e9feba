''' <summary>
''' A text field that ignores typed keys except Backspace, which clears both the field and m_value,
''' paired with a button that raises ChSelected for the host to handle, and kept at the field's
''' right edge.
''' </summary>
Public Class ucMulCal

    Public m_value As String = ""

    Public Event ChSelected(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub tbudf1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbudf1.KeyPress
        If e.KeyChar = ControlChars.Back Then
            m_value = ""
            tbudf1.Text = ""
        Else
            ' Every other key is marked handled, so the field's text changes only from code.
            e.Handled = True
        End If
    End Sub

    Private Sub tbudfBtn1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbudfBtn1.Click
        RaiseEvent ChSelected(sender, New System.EventArgs)
    End Sub

    Private Sub ucMulCal_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps the button (22 pixels wide) 5 pixels in from the field's right edge; a 178-wide
        ' field puts it at x=151.
        tbudfBtn1.Location = New Point(tbudf1.Width - tbudfBtn1.Width - 5, 1)

    End Sub

    Private Sub ucMulCal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Applies the resize layout once, so the button is placed before any resize happens.
        ucMulCal_Resize(sender, EventArgs.Empty)
    End Sub
End Class

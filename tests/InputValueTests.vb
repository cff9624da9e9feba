''' <summary>
''' Tests the term-building dialog Form_InputValue, reached from the condition and action dialogs.
''' The first test records, with one reply per dialog opened, which operators each caller offers. A
''' numeric comparison gets arithmetic, kind 1 (a string test) gets only &amp;, and an action gets
''' all five. The second test first raises the three warnings: confirming with no expression, adding
''' an empty term, and adding again after a term without retyping; a Msg reply answers each one. It
''' then shows that a term joined with &amp; stays a quoted string, while one joined with * is
''' wrapped in CDbl.
''' </summary>
Public Class InputValueTests

    <Fact>
    Public Sub EachCallerOffersItsOperators()
        Dim ops As New List(Of String())
        Dim record As Action(Of Form) = Dialog(Of Form_InputValue)(Sub(v) ops.Add(v.cmbo1.Items.Cast(Of String).ToArray))
        Dim main As Form_Main = StartProgram()
        AddRow(Of Form_Cond)(main.ListView1, Sub(d)
                                                 Click(d.UcMulCal1.tbudfBtn1)
                                                 d.ListView1.Items(1).Selected = True
                                                 Click(d.UcMulCal2.tbudfBtn1)
                                             End Sub, record, record)
        AddRow(Of Form_Action)(main.ListView2, Sub(d) Click(d.UcMulCal1.tbudfBtn1), record)
        Assert.Equal({New String() {"+", "-", "*", "/"}, New String() {"&"}, New String() {"+", "-", "*", "/", "&"}}, ops)
        main.Close()
    End Sub

    <Fact>
    Public Sub TermsAreJoinedWithCDblForArithmeticAndPlainForText()
        Dim main As Form_Main = StartProgram()
        AddRow(Of Form_Action)(main.ListView2, Sub(d)
                                                   Click(d.lk_udf1)
                                                   Click(d.UcMulCal1.tbudfBtn1)
                                                   Click(d.Button1)
                                               End Sub,
                               Dialog(Of Form_InputValue)(Sub(v)
                                                              Click(v.Button2)
                                                              v.cmb1.Text = ""
                                                              Click(v.Button3)
                                                              v.cmb1.SelectedItem = "此单元格"
                                                              Click(v.Button3)
                                                              v.cmbo1.SelectedItem = "&"
                                                              v.cmb1.Text = "x"
                                                              Click(v.Button3)
                                                              v.cmbo1.SelectedItem = "*"
                                                              Click(v.Button3)
                                                              v.cmb1.Text = "2"
                                                              Click(v.Button3)
                                                              Click(v.Button2)
                                                          End Sub), Msg(), Msg(), Msg())
        Assert.Equal({"还未设置表达式", "对象不能为空！", "运算符 和 对象不能为空！"}, Messages)
        Assert.Equal("CurRange.Value =  CurRange.Value & ""x"" * CDbl(""2"") ", main.ListView2.Items(0).Name)
        Assert.Equal("设置此单元格为此单元格 & x * 2", main.ListView2.Items(0).Text)
        main.Close()
    End Sub
End Class

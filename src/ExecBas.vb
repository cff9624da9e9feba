' Runs a VBA procedure from a module file: ExecMacroFun imports the file into the active
' workbook's VBA project, names it basName, calls basName.funName through Excel's Run and then
' removes the module again. VBComponentExists and VBComponentRemove first clear any earlier
' component of that name, since the rename needs it to be free.
Imports Microsoft.Vbe
Imports Microsoft.Vbe.Interop

Public Class ExecBas

    Public Shared Function VBComponentExists(ByVal VBProj As Interop.VBProject, ByVal VBCompName As String) As Boolean
        Dim ReturnValue As Boolean = False
        Dim VBComp As Object
        For Each VBComp In VBProj.VBComponents
            If VBComp.name = VBCompName Then
                ReturnValue = True
                Exit For
            End If
        Next VBComp
        Return ReturnValue
    End Function

    ''' <summary>
    ''' Returns True as soon as a name matches, even if the Remove call then fails under Resume
    ''' Next.
    ''' </summary>
    Public Shared Function VBComponentRemove(ByVal VBProj As Interop.VBProject, ByVal VBCompName As String) As Boolean
        On Error Resume Next

        Dim ReturnValue As Boolean = False
        Dim VBComp As VBComponent
        For Each VBComp In VBProj.VBComponents
            If VBComp.Name = VBCompName Then
                ReturnValue = True
                VBProj.VBComponents.Remove(VBComp)
                Exit For
            End If
        Next
        Return ReturnValue
    End Function

    ''' <summary>
    ''' Returns 0 on success, and -1 after showing a message box with the error number and
    ''' description.
    ''' </summary>
    Public Shared Function ExecMacroFun(ByVal filePath As String, ByVal basName As String, ByVal funName As String) As Integer
        On Error GoTo error_proc

        Dim vbCom As VBComponent
        Dim CurVBProj As Interop.VBProject
        CurVBProj = OpExcel.Instance.GetXlApp.ActiveWorkbook.VBProject
        If VBComponentExists(CurVBProj, basName) Then
            VBComponentRemove(CurVBProj, basName)
        End If
        vbCom = CurVBProj.VBComponents.Import(filePath)
        ' A component now exists, so later failures pass through final_proc, which removes it
        ' before the error is reported.
        On Error GoTo final_proc
        vbCom.Name = basName
        ' Qualifying the call with the module name selects this module's procedure even when
        ' another module has a procedure of the same name.
        OpExcel.Instance.GetXlApp.Run(vbCom.Name & "." & funName)
        CurVBProj.VBComponents.Remove(vbCom)
        Return 0

' Falls through to error_proc so the failure is still reported. On Error clears Err, so its number
' and description are kept across it.
final_proc:
        Dim finalNumber As Integer = Err.Number
        Dim finalDescription As String = Err.Description
        On Error Resume Next
        CurVBProj.VBComponents.Remove(vbCom)
        Err.Number = finalNumber
        Err.Description = finalDescription

error_proc:
        MsgBox("状态:" & funName & ",执行失败(错误号:" & Err.Number & "): " & Err.Description)
        Return -1
    End Function

End Class

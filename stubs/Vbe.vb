' Stand-in for the VBA project of an Excel workbook (Microsoft.Vbe.Interop), part of the Excel
' stand-in: a module imported from a file keeps its code as text, which is never executed.
Namespace Microsoft.Vbe.Interop

    Public Class VBProject
        Public ReadOnly Property VBComponents As New VBComponents
    End Class

    Public Class VBComponents
        Implements IEnumerable

        Private ReadOnly m_list As New List(Of VBComponent)

        ''' <summary>
        ''' Reads the module file into a new component named with the first free ModuleN.
        ''' </summary>
        Public Function Import(ByVal FileName As String) As VBComponent
            Dim n As Integer = 1
            While m_list.Exists(Function(c) c.Name = "Module" & n)
                n += 1
            End While
            Dim comp As New VBComponent With {.Name = "Module" & n, .Code = IO.File.ReadAllText(FileName, Text.Encoding.Default)}
            m_list.Add(comp)
            Return comp
        End Function

        Public Sub Remove(ByVal VBComponent As VBComponent)
            m_list.Remove(VBComponent)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_list.ToArray.GetEnumerator
        End Function
    End Class

    Public Class VBComponent
        Public Property Name As String
        Friend Code As String
    End Class

End Namespace

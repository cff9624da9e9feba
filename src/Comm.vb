''' <summary>
''' Converts between .NET colours and Excel's colour numbers (R + G*256 + B*65536), which the
''' generated VBA compares with or assigns to Interior.Color and Font.Color.
''' </summary>
Module Comm

    Public Function Color2Long(ByVal c As Color) As Long
        Return CLng(c.R) + CLng(c.G) * 256 + CLng(c.B) * 65536
    End Function

    Public Function Long2Color(ByVal v As Long) As Color
        Return Color.FromArgb(CInt(v And &HFF), CInt((v >> 8) And &HFF), CInt((v >> 16) And &HFF))
    End Function

End Module

' Stand-in for the maker's logo converter (bmp_converter.exe), a separate program that is not to
' be had here. It only says so.
Module Program
    Sub Main()
        MsgBox("This program stands in for the logo converter (bmp_converter.exe), which is not to be had here.", MsgBoxStyle.Information, "bmp_converter")
    End Sub
End Module

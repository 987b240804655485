''' <summary>
''' Declares the ANSI GDI32 function that removes a font resource by file name.
''' </summary>
Module modPostUpgrade
    Declare Function RemoveFontResource Lib "GDI32.dll" Alias "RemoveFontResourceA" (ByVal lpFileName As String) As Integer
End Module

Partial Module modGlobals

    ' The fabrics edition of the library labels its text the same way; this library is not it.
    Friend gbIsCameoFabricsVersion As Boolean = False

End Module

''' <summary>
''' Constants the editor modules name: CustomBox styles and answers, the CAD symbol entity kind,
''' the "no user tool" id and the internal-line colour.
''' </summary>
Module modEditorConstants

    ''' <summary>CustomBox style with No and Yes buttons.</summary>
    Friend Const CB_YES_NO As Integer = 2
    ''' <summary>CustomBox answer of the Yes button (its Tag).</summary>
    Friend Const CB_YES As Integer = 2
    ''' <summary>GetKind value of a symbol insert.</summary>
    Friend Const P_SYM As Integer = 14
    ''' <summary>No user tool active.</summary>
    Friend Const glU0 As Long = 0

    Friend colInternalLine As System.Drawing.Color = System.Drawing.Color.MediumSlateBlue

End Module

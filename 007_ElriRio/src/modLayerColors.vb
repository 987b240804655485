Partial Module modLayerConstants

    ' The mirror line is drawn like the centre lines, the hem seam like the hemline.
    Friend colMirror As Color = Color.Purple
    Friend colHemlineSeam As Color = Color.DarkGray

End Module

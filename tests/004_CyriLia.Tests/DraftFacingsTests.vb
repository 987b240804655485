Imports CyriLia

''' <summary>
''' The bound armhole: the sleeve screen's binding choice drafts a bias strip as long as the
''' armhole of the bodice drawn before it.
''' </summary>
Public Class DraftFacingsTests

    <Fact>
    Public Sub BoundArmholeIsABindingAsLongAsTheBodiceArmhole()
        StartTests.StartUp()
        modLicense.StartProgram()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        oForms.frmMain.Show()
        oForms.frmWelcome.btnActivewear.PerformClick()
        Dim dArmhole As Double = modGlobals.gdFArmLength + modGlobals.gdBArmLength
        Assert.True(dArmhole > 10)
        modStructures.udtSetting.SeamAll = 0
        modStructures.udtStyle.SleeveStyle = BOUND_ARMHOLE
        modPatterns.DrawSleeve()
        Dim cad = modGlobals.gActiveCAD
        Dim h As Long = -1, dTop As Double = 0, iLines As Integer = 0
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x0, y0, x1, y1 As Double
            If cad.GetLayer(h) = lySleeve AndAlso cad.GetKind(h) = 1 AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) Then dTop = Math.Max(dTop, y1)
            bMore = cad.Next(h)
        Loop
        Assert.Equal(dArmhole, dTop, 3)
        oForms.frmActivewear.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class

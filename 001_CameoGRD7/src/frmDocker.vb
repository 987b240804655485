''' <summary>
''' Tool panel of the pattern editor; modCADMouseEvents.ShowDocker shows the panel of the current
''' tool and CloseDocker disposes it.
''' </summary>
Public Class frmDocker

    Private Sub frmDocker_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        gbShowDocker = True
    End Sub

    Private Sub frmDocker_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        gbShowDocker = False
    End Sub

End Class

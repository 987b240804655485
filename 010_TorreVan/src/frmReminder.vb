''' <summary>
''' Reminder dialog. Each of its three buttons hides the form, hands its numeric Tag back to the
''' caller through intMsgReturn and disposes the form. The check box turns off the reminder named by
''' udtReminders.Reminder and then calls UpdateConfigSettings.
''' </summary>
Public Class frmReminder
    Private srcBtn As DevExpress.XtraEditors.SimpleButton

    Private Sub frmReminder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
    End Sub

    Private Sub cmdButton0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click, btn1.Click, btn0.Click
        Me.Hide()
        srcBtn = CType(sender, DevExpress.XtraEditors.SimpleButton)
        intMsgReturn = CInt(srcBtn.Tag)

        Me.Dispose()
    End Sub

    Private Sub chkShowReminder_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowReminder.CheckedChanged
        Dim bVisible As Boolean = Not chkShowReminder.Checked

        ' Reminder kinds 3 to 6 map to their own flags; any other value changes no flag, yet
        ' UpdateConfigSettings still runs.
        Select Case CInt(udtReminders.Reminder)
            Case 3
                udtReminders.TakeMeas = bVisible
            Case 4
                udtReminders.PrintNoSeams = bVisible
            Case 5
                udtReminders.PrintMarks = bVisible
            Case 6
                udtReminders.PrintPDF = bVisible
        End Select

        UpdateConfigSettings()
    End Sub

End Class

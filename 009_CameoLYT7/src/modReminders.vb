''' <summary>
''' Shows the modal reminder form and returns the shared intMsgReturn as it stands once ShowDialog
''' returns. The message comes from udtReminders.Reminder, and only codes 5 and 6 set text, so any
''' other code leaves the label empty. A bStyle of 1 shows btn0 alone and 2 shows btn1 and btn2; any
''' other style leaves the buttons as they were. bStyle is also the index into imgList for the icon.
''' </summary>
Module modReminders
    ' Purpose: Set parameters for the Reminders and then display.
    Friend Function Reminders(ByVal bStyle As Integer) As Integer
        ' Inputs: Reminders Button style
        Dim sMsg As String

        sMsg = ""
        Select Case udtReminders.Reminder
            Case 5
                sMsg = "Printing registration marks and page numbering are turned off.  Would you like to turn them on before printing?"
            Case 6
                sMsg = "You asked to be reminded to select your PDF driver for printing."
        End Select

        Select Case bStyle
            Case 1
                frmReminder.btn0.Visible = True
                frmReminder.btn1.Visible = False
                frmReminder.btn2.Visible = False
            Case 2
                frmReminder.btn0.Visible = False
                frmReminder.btn1.Visible = True
                frmReminder.btn2.Visible = True
        End Select

        frmReminder.imgIcon.Image = frmReminder.imgList.Images.Item(bStyle)
        frmReminder.lblInfo.Text = sMsg
        frmReminder.ShowDialog()

        Reminders = intMsgReturn
    End Function
End Module

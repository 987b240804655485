''' <summary>
''' Fills the modal frmReminder with the message for udtReminders.Reminder and the button set and
''' icon for bStyle, shows it, then returns intMsgReturn.
''' </summary>
Module modReminders
    Friend Function Reminders(ByVal bStyle As Integer) As Integer
        Dim sMsg As String = ""

        ' Codes 1 and 3 to 6 have messages; any other code leaves the label empty.
        Select Case udtReminders.Reminder
            Case 4
                sMsg = "Seam allowances are set to zero.  Do you want to print this style?"
            Case 5
                sMsg = "Printing registration marks and page numbering are turned off.  Would you like to turn them on before printing?"
            Case 3
                sMsg = "Remember to take the optional measurements and data."
            Case 1
                sMsg = "There is an update available for this program."
            Case 6
                sMsg = "You asked to be reminded to select your PDF driver for printing."
        End Select

        ' Style 1 shows only btn0, and style 2 shows btn1 and btn2. Other values keep the buttons'
        ' previous visibility.
        Select Case bStyle
            Case 1 ' style
                frmReminder.btn0.Visible = True
                frmReminder.btn1.Visible = False
                frmReminder.btn2.Visible = False

            Case 2 ' sample
                frmReminder.btn0.Visible = False
                frmReminder.btn1.Visible = True
                frmReminder.btn2.Visible = True
        End Select

        ' bStyle also indexes the icon list, so it must be within the list's range.
        frmReminder.imgIcon.Image = frmReminder.imgList.Images(bStyle)
        frmReminder.lblInfo.Text = sMsg

        frmReminder.ShowDialog()
        ' intMsgReturn is read only after the modal dialog closes.
        Return intMsgReturn
    End Function

End Module

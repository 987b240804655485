''' <summary>
''' Shows a modal reminder whose text comes from the code in udtReminders and whose buttons and icon
''' follow the style passed in, then returns the reply.
''' </summary>
Module modReminders

    ''' <summary>
    ''' The result is whatever intMsgReturn holds once the dialog closes, so it depends on the
    ''' button the form reports.
    ''' </summary>
    Friend Function Reminders(ByVal bStyle As Integer) As Integer

        Dim smsg As String = ""

        ' Codes 1 to 6 each pick a fixed message; any other code leaves the label empty.
        Select Case udtReminders.Reminder
            Case 1
                'Updates
                smsg = "There is an update available for this program."

            Case 4
                'Seam Allowance
                smsg = "Seam allowances are set to zero.  Do you want to print this style?"

            Case 5
                'Registration and Page Numbering
                smsg = "Printing registration marks and page numbering are turned off.  Would you like to turn them on before printing?"

            Case 2
                'Backup 
                smsg = "You asked to be reminded to back up files and folders."

            Case 3
                'Optional measurements and data
                smsg = "Remember to take the optional measurements and data."

            Case 6
                'Remember to select your PDF driver for printing.
                smsg = "You asked to be reminded to select your PDF driver for printing."

        End Select

        ' Style 1 shows only btn0 and style 2 shows btn1 and btn2; other values keep the form's
        ' current visibility.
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

        ' bStyle also indexes the image list, so style 2 uses the image at position 2.
        frmReminder.imgIcon.Image = frmReminder.imgList.Images(bStyle)
        frmReminder.lblInfo.Text = smsg
        frmReminder.ShowDialog()

        Reminders = intMsgReturn

    End Function
End Module

' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modReminders

    ''' <summary>
    ''' Shows the reminder set in udtReminders.Reminder through CustomBox and returns the button
    ''' pressed. Style 1 shows OK only; style 2 asks yes or no.
    ''' </summary>
    Friend Function Reminders(ByVal bStyle As Integer) As Integer

        Dim smsg As String = ""

        Select Case udtReminders.Reminder
            Case 1
                smsg = "There is an update available for this program."
            Case 2
                smsg = "You asked to be reminded to back up files and folders."
            Case 3
                smsg = "Remember to take the optional measurements and data."
            Case 4
                smsg = "Seam allowances are set to zero.  Do you want to print this style?"
            Case 5
                smsg = "Printing registration marks and page numbering are turned off.  Would you like to turn them on before printing?"
            Case 6
                smsg = "You asked to be reminded to select your PDF driver for printing."
        End Select

        Reminders = CustomBox(smsg, bStyle)

    End Function

End Module

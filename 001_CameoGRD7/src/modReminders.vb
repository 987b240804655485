Option Strict Off
Option Explicit On

Module modReminders
	''' <summary>
	''' bStyle 1 shows only the OK button and 2 shows yes and no; any other value leaves the buttons
	''' as last set. bStyle also indexes imgList, so it must be a valid image index.
	''' </summary>
	Public Function Reminders(ByVal bStyle As Integer) As Integer
		
		' 4/8/02
		' Displays reminder message.
		
		'    This function is a way to simply provide a customized
		' MsgBox routine.  Values passed back to the main procedure
		' include the id of the form control (1 through 3 and 0).
		' One control is visible at a time depending upon the bStyle
		' provided.
		
		' DECLARE LOCAL VARIABLES
		Dim sMessage As String = ""
		
		' Set the message based on the reminder code set from
		' the calling procedure.
		With udtReminders
			' Codes 1, 3, 4, 5 and 6 have messages; any other code shows an empty label.
			Select Case .Reminder
				Case 4
					sMessage = "Seam allowances are set to zero.  Do you want to print this style?"
				Case 5
					sMessage = "Printing registration marks and page numbering are turned off.  Would you like to turn them on before printing?"
				Case 3
					sMessage = "Remember to take the optional measurements and data."
				Case 1
					sMessage = "There is an update available for this program."
				Case 6
					sMessage = "You asked to be reminded to select your PDF driver for printing."
			End Select
		End With
		
		' Display the message based on the bStyle passed in.
		With frmReminder
			Select Case bStyle
				' Make the ok button visiable.
				Case 1
					.btn0.Visible = True
					.btn1.Visible = False
					.btn2.Visible = False
					
					' Make the yes and no buttons visible.
				Case 2
					.btn0.Visible = False
					.btn1.Visible = True
					.btn2.Visible = True
			End Select
			
			' Set the warning icon.
			.imgIcon.Image = .imgList.Images.Item(bStyle)
			' Set the message.
			.lblInfo.Text = sMessage
			' Show the window.
			.ShowDialog()
		End With
		
		' Return the ID number that indicates which control
		' the user selected.
		Reminders = intMsgReturn
		
	End Function
End Module

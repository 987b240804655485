' Replacement for the FocusedTextBox control, on a TextBox.
Namespace FocusedTextBox
End Namespace

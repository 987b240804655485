' Stand-in for the DevExpress WinForms controls: plain controls built on Windows Forms.
Namespace DevExpress.Utils
End Namespace

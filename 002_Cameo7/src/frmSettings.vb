' Declares the designer-generated part of a settings window built on DevExpress XtraForm, holding
' its component container and a group of private form-level fields.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Drawing
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Tab
Imports System.Environment
Imports FocusedTextBox

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSettings
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' In Visual Basic a class-level Dim is Private, so these fields are reachable only inside
    ''' frmSettings, across all of its partial declarations.
    ''' </summary>
    Dim srcChkEdit As DevExpress.XtraEditors.CheckEdit
    Dim srcBtn As DevExpress.XtraEditors.SimpleButton
    Dim sEmailTo As System.Net.Mail.MailAddress
    Dim sMsg As String
    ''' <summary>
    ''' One Dim declares five String fields, and each holds Nothing until it is assigned.
    ''' </summary>
    Dim sPassword, sName, sTelephone, sEmail, sProductReturn As String
    Dim sBackUpPath As String
    Dim SearchNode As System.Windows.Forms.TreeNode

End Class

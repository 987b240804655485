' Replacement for the FocusedTextBox control, on a TextBox.
'
' NumericOnly and CharacterOnly refuse the keys they forbid; ReplacePeriod types a comma for a period,
' ReplaceApostrophe and ReplaceChar type "_" for an apostrophe and for the characters a file or table name can't
' hold; EnterFocusColor colours the box while it has the focus, MandatoryColor while a Mandatory box is empty;
' SelectAllText selects the text on entry; EnterKey makes Enter (Shift+Enter) move to the next (previous) control.
Imports System.ComponentModel

Namespace FocusedTextBox

    Public Class FocusedTextBox
        Inherits TextBox

        Private Const NAME_CHARS As String = "\/:*?""<>|"

        Private mbMandatory As Boolean
        Private mMandatoryColor As Color = Color.Empty
        Private mBackColor As Color = Color.Empty
        Private mbFocused As Boolean
        Private mbColouring As Boolean
        Private mbApplied As Boolean

        <DefaultValue(False)> Public Property NumericOnly As Boolean
        <DefaultValue(False)> Public Property CharacterOnly As Boolean
        <DefaultValue(False)> Public Property ReplaceChar As Boolean
        <DefaultValue(False)> Public Property ReplaceApostrophe As Boolean
        <DefaultValue(False)> Public Property ReplacePeriod As Boolean
        <DefaultValue(False)> Public Property SelectAllText As Boolean
        <DefaultValue(False)> Public Property EnterKey As Boolean
        Public Property EnterFocusColor As Color = Color.Empty

        <DefaultValue(False)>
        Public Property Mandatory As Boolean
            Get
                Return mbMandatory
            End Get
            Set(value As Boolean)
                mbMandatory = value
                ShowColour()
            End Set
        End Property

        Public Property MandatoryColor As Color
            Get
                Return mMandatoryColor
            End Get
            Set(value As Color)
                mMandatoryColor = value
                ShowColour()
            End Set
        End Property

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            If Not mbColouring Then mBackColor = BackColor
            MyBase.OnBackColorChanged(e)
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            mbFocused = True
            ShowColour()
            MyBase.OnEnter(e)
            If SelectAllText Then SelectAll()
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            mbFocused = False
            ShowColour()
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            ShowColour()
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If EnterKey AndAlso e.KeyCode = Keys.Enter AndAlso Not (Multiline AndAlso AcceptsReturn) Then
                e.Handled = True
                e.SuppressKeyPress = True
                Dim ctlTop As Control = If(FindForm(), Parent)
                If ctlTop IsNot Nothing Then ctlTop.SelectNextControl(Me, Not e.Shift, True, True, True)
                Return
            End If
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            Dim c As Char = e.KeyChar
            If Not Char.IsControl(c) Then
                If ReplacePeriod AndAlso c = "."c Then c = ","c
                If ReplaceApostrophe AndAlso c = "'"c Then c = "_"c
                If ReplaceChar AndAlso NAME_CHARS.IndexOf(c) >= 0 Then c = "_"c
                If NumericOnly AndAlso Not (Char.IsDigit(c) OrElse c = "."c OrElse c = ","c OrElse c = "-"c) Then
                    e.Handled = True
                ElseIf CharacterOnly AndAlso Not (Char.IsLetter(c) OrElse c = " "c) Then
                    e.Handled = True
                End If
                e.KeyChar = c
            End If
            MyBase.OnKeyPress(e)
        End Sub

        ''' <summary>The focus colour while focused, else the mandatory colour while empty, else the box's own colour.</summary>
        Private Sub ShowColour()
            Dim clr As Color = mBackColor
            If mbFocused AndAlso Not EnterFocusColor.IsEmpty Then
                clr = EnterFocusColor
            ElseIf mbMandatory AndAlso Not mMandatoryColor.IsEmpty AndAlso TextLength = 0 Then
                clr = mMandatoryColor
            End If
            mbColouring = True
            If Not clr.IsEmpty Then
                If BackColor <> clr Then BackColor = clr
            ElseIf mbApplied Then
                ResetBackColor()
            End If
            mbApplied = Not clr.IsEmpty AndAlso clr <> mBackColor
            mbColouring = False
        End Sub
    End Class

End Namespace

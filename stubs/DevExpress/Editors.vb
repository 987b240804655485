' Stand-in for the DevExpress XtraEditors controls: each derives from the nearest Windows Forms control.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Enum ImageLocation
        [Default]
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

    ''' <summary>The icon settings of a form, passed on to the form.</summary>
    Public Class FormIconOptions
        Private ReadOnly mForm As Form

        Friend Sub New(form As Form)
            mForm = form
        End Sub

        Public Property Icon As Icon
            Get
                Return mForm.Icon
            End Get
            Set(value As Icon)
                If value IsNot Nothing Then mForm.Icon = value
            End Set
        End Property

        Public Property ShowIcon As Boolean
            Get
                Return mForm.ShowIcon
            End Get
            Set(value As Boolean)
                mForm.ShowIcon = value
            End Set
        End Property

        Public Property Image As Image
    End Class

    Public Class XtraForm
        Inherits Form

        Public Sub New()
            IconOptions = New FormIconOptions(Me)
        End Sub

        Public ReadOnly Property IconOptions As FormIconOptions
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property AllowFormSkin As Boolean = True

        ' A dialog that disposes itself from its own button (shown or already hidden) ends its
        ' ShowDialog, as on .NET, and is disposed when ShowDialog returns: under Mono a modal form
        ' whose window is destroyed inside its own ShowDialog leaves the screens behind it disabled.
        Private mDisposeAfterDialog As Boolean

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso Modal Then
                mDisposeAfterDialog = True
                DialogResult = DialogResult.Cancel
                Return
            End If
            MyBase.Dispose(disposing)
        End Sub

        Public Shadows Function ShowDialog() As DialogResult
            Return ShowDialog(Nothing)
        End Function

        Public Shadows Function ShowDialog(owner As IWin32Window) As DialogResult
            Dim r = MyBase.ShowDialog(owner)
            If mDisposeAfterDialog Then
                mDisposeAfterDialog = False
                Dispose()
            End If
            Return r
        End Function
    End Class

    Public Class XtraScrollableControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            AutoScroll = True
            Appearance.Owner = Me
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, here and in the other controls below, so
        ''' nothing is deferred between them; in DevExpress they hold back layout and updates until
        ''' EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            Appearance.Owner = Me
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property ContentImageAlignment As ContentAlignment

        Public Shadows Property BorderStyle As BorderStyles

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A group box whose caption is its Text.</summary>
    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Public Sub New()
            Appearance.Owner = Me
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property CaptionImageOptions As New ImageOptions
        Public Property ContentImageAlignment As ContentAlignment
        Public Property ToolTipController As ToolTipController
        Public Property BorderStyle As BorderStyles

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label

        Private mSizeMode As LabelAutoSizeMode

        Public Sub New()
            Appearance.Owner = Me
            ' A label sizes itself to its text unless AutoSizeMode says otherwise.
            AutoSize = True
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public Shadows Property BorderStyle As BorderStyles

        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return mSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                mSizeMode = value
                ' Vertical turns AutoSize off here, the same as None, so the label keeps its set
                ' size; in DevExpress, Vertical wraps the text and grows the label's height to fit
                ' it.
                AutoSize = (value = LabelAutoSizeMode.Horizontal OrElse value = LabelAutoSizeMode.Default)
            End Set
        End Property
    End Class

    Public Class HyperlinkLabelControl
        Inherits LabelControl

        Public Sub New()
            Cursor = Cursors.Hand
            ForeColor = Color.Blue
        End Sub

    End Class

    Public Class SimpleButton
        Inherits Button

        Private mImageLocation As ImageLocation
        Private ReadOnly mTips As New ToolTip
        Private mToolTip As String = ""

        Public Sub New()
            Appearance.Owner = Me
            ImageOptions.Changed = Sub() ShowImage()
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceHovered As New AppearanceObject
        Public ReadOnly Property AppearancePressed As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property ImageOptions As New ImageOptions
        ''' <summary>
        ''' AllowFocus is only stored in this stub, and the button still takes the focus when it is
        ''' False; in DevExpress a button with AllowFocus False cannot be focused.
        ''' </summary>
        Public Property AllowFocus As Boolean = True

        Private mButtonStyle As BorderStyles = BorderStyles.Default
        Public Property ButtonStyle As BorderStyles
            Get
                Return mButtonStyle
            End Get
            Set(value As BorderStyles)
                mButtonStyle = value
                Select Case value
                    Case BorderStyles.Default, BorderStyles.Style3D, BorderStyles.Office2003
                        FlatStyle = FlatStyle.Standard
                    Case Else
                        FlatStyle = FlatStyle.Flat
                        FlatAppearance.BorderSize = If(value = BorderStyles.NoBorder, 0, 1)
                        FlatAppearance.BorderColor = SystemColors.ControlDark
                End Select
            End Set
        End Property
        Public Property SuperTip As SuperToolTip

        Public Property ImageLocation As ImageLocation
            Get
                Return mImageLocation
            End Get
            Set(value As ImageLocation)
                mImageLocation = value
                ShowImage()
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return mToolTip
            End Get
            Set(value As String)
                mToolTip = value
                mTips.SetToolTip(Me, value)
            End Set
        End Property

        Private Sub ShowImage()
            If Not ImageOptions.IsBlank Then Image = ImageOptions.Image
            Dim loc = If(mImageLocation <> ImageLocation.Default, mImageLocation, ImageOptions.Location)
            Select Case loc
                Case ImageLocation.TopLeft, ImageLocation.TopCenter, ImageLocation.TopRight
                    TextImageRelation = TextImageRelation.ImageAboveText
                Case ImageLocation.MiddleCenter
                    TextImageRelation = TextImageRelation.Overlay
                Case ImageLocation.MiddleRight
                    TextImageRelation = TextImageRelation.TextBeforeImage
                Case ImageLocation.BottomLeft, ImageLocation.BottomCenter, ImageLocation.BottomRight
                    TextImageRelation = TextImageRelation.TextAboveImage
                Case Else
                    TextImageRelation = TextImageRelation.ImageBeforeText
            End Select
        End Sub
    End Class

    ''' <summary>A button that stays pressed; buttons of one GroupIndex in one parent act as a radio group.</summary>
    Public Class CheckButton
        Inherits SimpleButton

        Private mChecked As Boolean

        Public Property GroupIndex As Integer = -1

        Public Event CheckedChanged As EventHandler

        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(value As Boolean)
                If mChecked = value Then Return
                mChecked = value
                If value AndAlso GroupIndex >= 0 AndAlso Parent IsNot Nothing Then
                    For Each c As Control In Parent.Controls
                        Dim b = TryCast(c, CheckButton)
                        If b IsNot Nothing AndAlso b IsNot Me AndAlso b.GroupIndex = GroupIndex Then b.Checked = False
                    Next
                End If
                Invalidate()
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If Not (mChecked AndAlso GroupIndex >= 0) Then Checked = Not mChecked
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
            MyBase.OnPaint(pevent)
            If mChecked Then ControlPaint.DrawBorder3D(pevent.Graphics, ClientRectangle, Border3DStyle.Sunken)
        End Sub
    End Class

    Public Class BaseCheckEdit
        Inherits CheckBox
    End Class

    ''' <summary>A check box; with a RadioGroupIndex, checking one unchecks the others of that index in the same parent.</summary>
    Public Class CheckEdit
        Inherits BaseCheckEdit

        Private ReadOnly mProperties As New RepositoryItemCheckEdit

        Public Sub New()
            AutoCheck = False
            mProperties.Attach(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return mProperties
            End Get
        End Property

        Public Property MenuManager As Object
        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return mProperties.LookAndFeel
            End Get
        End Property

        Public Event EditValueChanged As EventHandler

        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    Checked = False
                Else
                    Checked = CBool(value)
                End If
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso mProperties.RadioGroupIndex >= 0 AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim o = TryCast(c, CheckEdit)
                    If o IsNot Nothing AndAlso o IsNot Me AndAlso o.Checked AndAlso o.Properties.RadioGroupIndex = mProperties.RadioGroupIndex Then o.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
            RaiseEvent EditValueChanged(Me, e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If Not mProperties.ReadOnly AndAlso Not (Checked AndAlso mProperties.RadioGroupIndex >= 0) Then Checked = Not Checked
            MyBase.OnClick(e)
        End Sub

        ''' <summary>Members of a radio group show a round glyph over the box.</summary>
        Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
            MyBase.OnPaint(pevent)
            If mProperties.RadioGroupIndex < 0 AndAlso mProperties.CheckStyle <> CheckStyles.Radio Then Return
            Const size = 13
            Dim y = (Height - size) \ 2
            Dim back = If(BackColor.A < 255 AndAlso Parent IsNot Nothing, Parent.BackColor, BackColor)
            Using b As New SolidBrush(back)
                pevent.Graphics.FillRectangle(b, 0, y - 1, size + 3, size + 2)
            End Using
            ControlPaint.DrawRadioButton(pevent.Graphics, 1, y, size, size, If(Checked, ButtonState.Checked, ButtonState.Normal) Or If(Enabled, ButtonState.Normal, ButtonState.Inactive))
        End Sub
    End Class

    ''' <summary>A text box editor.</summary>
    Public Class TextEdit
        Inherits TextBox

        Protected ReadOnly mProperties As RepositoryItem

        Public Sub New()
            mProperties = CreateRepositoryItem()
            mProperties.Attach(Me)
        End Sub

        Protected Overridable Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function

        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(mProperties, RepositoryItemTextEdit)
            End Get
        End Property

        Public Property MenuManager As Object
        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return mProperties.LookAndFeel
            End Get
        End Property

        Public Event EditValueChanged As EventHandler

        ''' <summary>
        ''' The getter returns Text, so a value set as a number or another object is read back as a
        ''' string, and Nothing or DBNull is read back as an empty string; a DevExpress TextEdit
        ''' gives back the object that was set until the text is edited.
        ''' </summary>
        Public Overridable Property EditValue As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing OrElse TypeOf value Is DBNull, "", value.ToString)
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent EditValueChanged(Me, e)
        End Sub
    End Class

    Public Class ButtonEdit
        Inherits TextEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(mProperties, RepositoryItemButtonEdit)
            End Get
        End Property

        Public Event ButtonClick As ButtonPressedEventHandler

        ''' <summary>
        ''' ButtonClick is raised only by a double-click on the text, and always with the first of
        ''' Properties.Buttons; in DevExpress it is raised by a click on any editor button, with the
        ''' button that was pressed.
        ''' </summary>
        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            If Properties.Buttons.Count > 0 Then RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(Properties.Buttons(0)))
        End Sub
    End Class

    Public Class CalcEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCalcEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCalcEdit
            Get
                Return DirectCast(mProperties, RepositoryItemCalcEdit)
            End Get
        End Property

        Public Property Value As Decimal
            Get
                Dim d As Decimal
                Decimal.TryParse(Text, d)
                Return d
            End Get
            Set(value As Decimal)
                Text = value.ToString
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                MyBase.EditValue = value
            End Set
        End Property
    End Class

    ''' <summary>Shows the colour as its background; a click opens the colour dialog.</summary>
    Public Class ColorEdit
        Inherits ButtonEdit

        Private mColor As Color = Color.Empty

        Public Sub New()
            [ReadOnly] = True
            Cursor = Cursors.Hand
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemColorEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemColorEdit
            Get
                Return DirectCast(mProperties, RepositoryItemColorEdit)
            End Get
        End Property

        Public Property Color As Color
            Get
                Return mColor
            End Get
            Set(value As Color)
                If mColor = value Then Return
                mColor = value
                If Not value.IsEmpty Then BackColor = Color.FromArgb(255, value)
                Text = If(value.IsEmpty, "", If(value.IsNamedColor, value.Name, String.Format("{0}, {1}, {2}", value.R, value.G, value.B)))
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return mColor
            End Get
            Set(value As Object)
                If TypeOf value Is Color Then
                    Color = DirectCast(value, Color)
                ElseIf TypeOf value Is Integer Then
                    Color = Color.FromArgb(CInt(value))
                Else
                    Color = Color.Empty
                End If
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If Not Enabled OrElse Properties.ReadOnly Then Return
            Using dlg As New ColorDialog
                dlg.Color = mColor
                dlg.FullOpen = Properties.ShowCustomColors
                If dlg.ShowDialog(FindForm()) = DialogResult.OK Then Color = dlg.Color
            End Using
        End Sub
    End Class

    ''' <summary>A text editor with a drop-down list of Properties.Items (opened by its arrow, F4 or Alt+Down); the text can be any value, as the editor allows.</summary>
    Public Class ComboBoxEdit
        Inherits ButtonEdit

        Private mSelectedIndex As Integer = -1
        Private mSyncing As Boolean
        Private ReadOnly mArrow As New Button
        Private mPopup As ToolStripDropDown

        Public Sub New()
            Properties.Items.Changed = AddressOf ItemsChanged
            mArrow.Dock = DockStyle.Right
            mArrow.Width = 17
            mArrow.BackColor = SystemColors.Control
            mArrow.TabStop = False
            AddHandler mArrow.Paint, Sub(s, e)
                                         Dim cx = mArrow.Width \ 2, cy = mArrow.Height \ 2
                                         e.Graphics.FillPolygon(If(Enabled, Brushes.Black, Brushes.Gray), {New Point(cx - 4, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 2)})
                                     End Sub
            mArrow.Cursor = Cursors.Default
            AddHandler mArrow.Click, Sub() ShowPopup()
            Controls.Add(mArrow)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemComboBox
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(mProperties, RepositoryItemComboBox)
            End Get
        End Property

        Public Event SelectedIndexChanged As EventHandler

        Protected Overridable Function ItemText(item As Object) As String
            Return If(item Is Nothing, "", item.ToString)
        End Function

        Private Function FindItem(text As String) As Integer
            For i = 0 To Properties.Items.Count - 1
                If ItemText(Properties.Items(i)) = text Then Return i
            Next
            Return -1
        End Function

        Public Property SelectedIndex As Integer
            Get
                Return mSelectedIndex
            End Get
            Set(value As Integer)
                If value < -1 OrElse value >= Properties.Items.Count Then value = -1
                If value >= 0 Then
                    mSyncing = True
                    Try
                        MyBase.Text = ItemText(Properties.Items(value))
                    Finally
                        mSyncing = False
                    End Try
                End If
                SetIndex(value)
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                If mSelectedIndex < 0 OrElse mSelectedIndex >= Properties.Items.Count Then Return Nothing
                Return Properties.Items(mSelectedIndex)
            End Get
            Set(value As Object)
                Dim i = Properties.Items.IndexOf(value)
                If i >= 0 Then
                    SelectedIndex = i
                ElseIf value IsNot Nothing Then
                    Text = value.ToString
                End If
            End Set
        End Property

        Private Sub SetIndex(value As Integer)
            If value = mSelectedIndex Then Return
            mSelectedIndex = value
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub ItemsChanged()
            Dim i = FindItem(Text)
            If mSelectedIndex >= Properties.Items.Count OrElse (mSelectedIndex >= 0 AndAlso ItemText(Properties.Items(mSelectedIndex)) <> Text) Then mSelectedIndex = -1
            If i >= 0 AndAlso mSelectedIndex < 0 Then mSelectedIndex = i
        End Sub

        Public Overrides Property EditValue As Object
            Get
                If mSelectedIndex >= 0 Then Return SelectedItem
                Return Text
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    Text = ""
                Else
                    Dim i = Properties.Items.IndexOf(value)
                    If i >= 0 Then SelectedIndex = i Else Text = value.ToString
                End If
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not mSyncing Then SetIndex(FindItem(Text))
        End Sub

        Public Sub ShowPopup()
            If Not Enabled OrElse Properties.ReadOnly OrElse Properties.Items.Count = 0 Then Return
            ClosePopup()
            Dim list As New ListBox With {.IntegralHeight = False, .BorderStyle = BorderStyle.None, .Font = Font}
            For Each i In Properties.Items
                list.Items.Add(ItemText(i))
            Next
            list.SelectedIndex = mSelectedIndex
            list.Size = New Size(Math.Max(Width, 60), list.ItemHeight * Math.Min(Math.Max(1, Properties.DropDownRows), Properties.Items.Count) + 4)
            Dim host As New ToolStripControlHost(list) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = list.Size}
            mPopup = New ToolStripDropDown With {.Padding = Padding.Empty}
            mPopup.Items.Add(host)
            AddHandler list.MouseClick, Sub()
                                            Dim i = list.SelectedIndex
                                            ClosePopup()
                                            If i >= 0 Then SelectedIndex = i
                                        End Sub
            mPopup.Show(Me, New Point(0, Height))
        End Sub

        Public Sub ClosePopup()
            If mPopup IsNot Nothing Then
                mPopup.Close()
                ' Mono keeps a shown drop-down as the keyboard capture (its internal KeyboardActive): released
                ' here, else every later key goes to the disposed drop-down.
                Dim p = GetType(ToolStrip).GetProperty("KeyboardActive", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                If p IsNot Nothing Then p.SetValue(mPopup, False, Nothing)
                mPopup.Dispose()
                mPopup = Nothing
            End If
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
                ShowPopup()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Down AndAlso mSelectedIndex < Properties.Items.Count - 1 AndAlso Not Properties.ReadOnly Then
                SelectedIndex = mSelectedIndex + 1
                e.Handled = True
            ElseIf e.KeyCode = Keys.Up AndAlso mSelectedIndex > 0 AndAlso Not Properties.ReadOnly Then
                SelectedIndex = mSelectedIndex - 1
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If Properties.TextEditStyle <> TextEditStyles.Standard OrElse Properties.ReadOnly Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If Properties.TextEditStyle <> TextEditStyles.Standard AndAlso e.Button = MouseButtons.Left Then ShowPopup()
        End Sub
    End Class

    Public Class ImageComboBoxEdit
        Inherits ComboBoxEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemImageComboBox
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return DirectCast(mProperties, RepositoryItemImageComboBox)
            End Get
        End Property

        Public Overrides Property EditValue As Object
            Get
                Dim item = TryCast(SelectedItem, ImageComboBoxItem)
                If item IsNot Nothing Then Return item.Value
                Return MyBase.EditValue
            End Get
            Set(value As Object)
                For i = 0 To Properties.Items.Count - 1
                    Dim item = TryCast(Properties.Items(i), ImageComboBoxItem)
                    If item IsNot Nothing AndAlso Object.Equals(item.Value, value) Then
                        SelectedIndex = i
                        Return
                    End If
                Next
                MyBase.EditValue = value
            End Set
        End Property
    End Class

    ''' <summary>A numeric up-down box; with no MinValue/MaxValue set, any value is taken.</summary>
    Public Class SpinEdit
        Inherits NumericUpDown

        Private ReadOnly mProperties As New RepositoryItemSpinEdit

        Public Sub New()
            ' These limits apply even when MinValue and MaxValue are left unset, so any value
            ' outside ±1,000,000,000 is clamped by the Value setter; a DevExpress SpinEdit whose
            ' MinValue and MaxValue are both zero takes any value.
            Minimum = -1000000000D
            Maximum = 1000000000D
            mProperties.Attach(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return mProperties
            End Get
        End Property

        ' A click on the spin buttons is a click on the editor; it takes the focus and steps from
        ' the number shown.
        Public Overrides Sub UpButton()
            Focus()
            TakeText()
            MyBase.UpButton()
            OnClick(EventArgs.Empty)
        End Sub

        Public Overrides Sub DownButton()
            Focus()
            TakeText()
            MyBase.DownButton()
            OnClick(EventArgs.Empty)
        End Sub

        ' A click in the text part (which passes its mouse up here) is a click on the editor too,
        ' with the number typed taken as the value.
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            TakeText()
            OnClick(EventArgs.Empty)
        End Sub

        ' The number shown is the value: a number set as Text counts at once, a typed one when
        ' the value is read or the editor is left.
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                TakeText()
            End Set
        End Property

        ' The text last written from the value; any other text was typed or set.
        Private mShown As String
        Private mUpdating As Boolean

        Protected Overrides Sub UpdateEditText()
            mUpdating = True
            MyBase.UpdateEditText()
            mUpdating = False
            mShown = MyBase.Text
        End Sub

        Private Sub TakeText()
            Dim d As Decimal
            If Not mUpdating AndAlso MyBase.Text <> mShown AndAlso Decimal.TryParse(MyBase.Text, d) Then
                mShown = MyBase.Text
                Value = d
            End If
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            TakeText()
            MyBase.OnLeave(e)
        End Sub

        Public Property MenuManager As Object
        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return mProperties.LookAndFeel
            End Get
        End Property

        Public Event EditValueChanged As EventHandler

        Public Shadows Property Value As Decimal
            Get
                TakeText()
                Return MyBase.Value
            End Get
            Set(value As Decimal)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    Me.Value = 0D
                Else
                    Me.Value = CDec(value)
                End If
            End Set
        End Property

        Private Shared Function Scale(d As Decimal) As Integer
            Dim s = d.ToString(Globalization.CultureInfo.InvariantCulture)
            Dim p = s.IndexOf("."c)
            If p < 0 Then Return 0
            Return s.TrimEnd("0"c).Length - p - 1
        End Function

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            Dim places = Math.Min(4, Math.Max(Scale(Increment), Scale(MyBase.Value)))
            If mProperties.IsFloatValue AndAlso DecimalPlaces < places Then DecimalPlaces = places
            MyBase.OnValueChanged(e)
            RaiseEvent EditValueChanged(Me, e)
        End Sub
    End Class

    Public Class DateEdit
        Inherits DateTimePicker

        Private ReadOnly mProperties As New RepositoryItemDateEdit

        Public Sub New()
            Format = DateTimePickerFormat.Short
            mProperties.Attach(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return mProperties
            End Get
        End Property

        Public Property MenuManager As Object

        Public Event EditValueChanged As EventHandler

        Public Property DateTime As DateTime
            Get
                Return Value
            End Get
            Set(value As DateTime)
                If value >= MinDate AndAlso value <= MaxDate Then Me.Value = value
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                ' A value of Nothing, DBNull or a string that is not a date is ignored, and the
                ' last date stays shown; a DevExpress DateEdit shows an empty box when its
                ' EditValue is Nothing.
                If TypeOf value Is DateTime Then
                    DateTime = CDate(value)
                ElseIf TypeOf value Is String AndAlso IsDate(value) Then
                    DateTime = CDate(value)
                End If
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(eventargs As EventArgs)
            MyBase.OnValueChanged(eventargs)
            RaiseEvent EditValueChanged(Me, eventargs)
        End Sub
    End Class

    Public Class PictureEdit
        Inherits PictureBox
        Implements ISupportInitialize

        Private ReadOnly mProperties As New RepositoryItemPictureEdit

        Public Sub New()
            SizeMode = PictureBoxSizeMode.StretchImage
            mProperties.Attach(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return mProperties
            End Get
        End Property

        Public Property MenuManager As Object

        Public Event EditValueChanged As EventHandler

        Public Property EditValue As Object
            Get
                Return Image
            End Get
            Set(value As Object)
                If TypeOf value Is Byte() Then
                    Using ms As New IO.MemoryStream(DirectCast(value, Byte()))
                        Image = New Bitmap(Image.FromStream(ms))
                    End Using
                Else
                    Image = TryCast(value, Image)
                End If
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ProgressBarControl
        Inherits ProgressBar

        Private ReadOnly mProperties As New RepositoryItemProgressBar

        Public Sub New()
            mProperties.Attach(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return mProperties
            End Get
        End Property

        Public Property Position As Integer
            Get
                Return Value
            End Get
            Set(value As Integer)
                Me.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                Position = CInt(value)
            End Set
        End Property
    End Class

    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Private mSortOrder As SortOrder

        Public Sub New()
            IntegralHeight = False
            Appearance.Owner = Me
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceHighlight As New AppearanceObject
        Public ReadOnly Property AppearanceSelected As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property ImageList As Object

        Public Sub SelectAll()
            If SelectionMode = SelectionMode.One OrElse SelectionMode = SelectionMode.None Then Return
            BeginUpdate()
            For i = 0 To Items.Count - 1
                SetSelected(i, True)
            Next
            EndUpdate()
        End Sub

        Public Property SortOrder As SortOrder
            Get
                Return mSortOrder
            End Get
            Set(value As SortOrder)
                mSortOrder = value
                ' Ascending and Descending both set Sorted, which sorts the items in ascending
                ' order, so Descending sorts the same way as Ascending; in DevExpress, Descending
                ' sorts the items in reverse order.
                Sorted = (value <> SortOrder.None)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A list box whose items may carry an image index.</summary>
    Public Class ImageListBoxControl
        Inherits ListBoxControl

        Private ReadOnly mItems As ImageListBoxItemCollection

        Public Sub New()
            mItems = New ImageListBoxItemCollection(Me)
        End Sub

        Public Shadows ReadOnly Property Items As ImageListBoxItemCollection
            Get
                Return mItems
            End Get
        End Property
    End Class

    ''' <summary>The file dialogs: the Windows Forms dialogs, which cannot be derived from, behind the same members.</summary>
    Public MustInherit Class XtraFileDialogBase
        Inherits Component

        Protected MustOverride ReadOnly Property Dialog As FileDialog

        Public Property FileName As String
            Get
                Return Dialog.FileName
            End Get
            Set(value As String)
                Dialog.FileName = value
            End Set
        End Property

        Public Property Filter As String
            Get
                Return Dialog.Filter
            End Get
            Set(value As String)
                Dialog.Filter = value
            End Set
        End Property

        Public Property FilterIndex As Integer
            Get
                Return Dialog.FilterIndex
            End Get
            Set(value As Integer)
                Dialog.FilterIndex = value
            End Set
        End Property

        Public Property InitialDirectory As String
            Get
                Return Dialog.InitialDirectory
            End Get
            Set(value As String)
                Dialog.InitialDirectory = value
            End Set
        End Property

        Public Property Title As String
            Get
                Return Dialog.Title
            End Get
            Set(value As String)
                Dialog.Title = value
            End Set
        End Property

        Public Property DefaultExt As String
            Get
                Return Dialog.DefaultExt
            End Get
            Set(value As String)
                Dialog.DefaultExt = value
            End Set
        End Property

        Public Property RestoreDirectory As Boolean
            Get
                Return Dialog.RestoreDirectory
            End Get
            Set(value As Boolean)
                Dialog.RestoreDirectory = value
            End Set
        End Property

        Public Function ShowDialog() As DialogResult
            Return Dialog.ShowDialog()
        End Function

        Public Function ShowDialog(owner As IWin32Window) As DialogResult
            Return Dialog.ShowDialog(owner)
        End Function
    End Class

    Public Class XtraSaveFileDialog
        Inherits XtraFileDialogBase

        Private ReadOnly mDialog As New SaveFileDialog

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Protected Overrides ReadOnly Property Dialog As FileDialog
            Get
                Return mDialog
            End Get
        End Property

        Public Property OverwritePrompt As Boolean
            Get
                Return mDialog.OverwritePrompt
            End Get
            Set(value As Boolean)
                mDialog.OverwritePrompt = value
            End Set
        End Property
    End Class

End Namespace

' Stand-in for the DevExpress editor settings (repository items, editor buttons, item collections), kept in plain classes.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.Utils
    Public Class FormatInfo
        Public Property FormatType As FormatType
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        DateTime
        DateTimeAdvancingCaret
        Numeric
        RegEx
        Regular
        Simple
        Custom
    End Enum

    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property MaskType As MaskType
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum CheckStyles
        Standard
        Radio
        UserDefined
        Style1
        Style2
        Style3
        Style4
        Style5
        Style6
        Style7
        Style8
        Style9
        Style10
        Style11
        Style12
        Style13
        Style14
        Style15
        Style16
        Style3D
        Radio01
        Radio2
        Inactive19
        [Default]
        UseDefault
    End Enum

    Public Enum ButtonPredefines
        Glyph
        Close
        Right
        Left
        Up
        Down
        Ok
        Plus
        Minus
        Undo
        Redo
        Delete
        Ellipsis
        Combo
        SpinUp
        SpinDown
        SpinRight
        SpinLeft
        DropDown
        Search
        Clear
        Separator
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum BorderStyles
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
        [Default]
    End Enum

    Public Enum SpinStyles
        Vertical
        Horizontal
        None
    End Enum

    Public Enum CameraMenuItemVisibility
        Auto
        Always
        Never
    End Enum

    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        StretchHorizontal
        StretchVertical
        Squeeze
    End Enum

    ''' <summary>A button of a button editor (drop-down arrow, ellipsis, spin...).</summary>
    Public Class EditorButton
        Public Sub New()
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Sub New(kind As ButtonPredefines, caption As String)
            Me.Kind = kind
            Me.Caption = caption
        End Sub

        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
        Public Property Width As Integer = -1
        Public Property ToolTip As String = ""
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class EditorButtonCollection
        Inherits Collection(Of EditorButton)

        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs

        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    ''' <summary>The items of a combo box; Changed tells the editor that shows them.</summary>
    Public Class ComboBoxItemCollection
        Inherits Collection(Of Object)

        Friend Changed As Action
        Private mUpdating As Integer

        Public Sub AddRange(items As Object())
            BeginUpdate()
            For Each i In items
                Add(i)
            Next
            EndUpdate()
        End Sub

        Public Sub AddRange(items As ICollection)
            BeginUpdate()
            For Each i In items
                Add(i)
            Next
            EndUpdate()
        End Sub

        Public Sub BeginUpdate()
            mUpdating += 1
        End Sub

        Public Sub EndUpdate()
            mUpdating = Math.Max(0, mUpdating - 1)
            Notify()
        End Sub

        Private Sub Notify()
            If mUpdating = 0 AndAlso Changed IsNot Nothing Then Changed()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item)
            Notify()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Notify()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As Object)
            MyBase.SetItem(index, item)
            Notify()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Notify()
        End Sub
    End Class

    Public Class ImageComboBoxItem
        Public Sub New()
        End Sub

        Public Sub New(value As Object)
            Me.Value = value
            Description = If(value Is Nothing, "", value.ToString)
        End Sub

        Public Sub New(description As String, value As Object)
            Me.Description = description
            Me.Value = value
        End Sub

        Public Sub New(description As String, imageIndex As Integer)
            Me.Description = description
            Me.Value = description
            Me.ImageIndex = imageIndex
        End Sub

        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub

        Public Property Description As String = ""
        Public Property Value As Object
        Public Property ImageIndex As Integer = -1

        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class ImageListBoxItem
        Public Sub New()
        End Sub

        Public Sub New(value As Object, imageIndex As Integer)
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub

        Public Property Value As Object
        Public Property ImageIndex As Integer = -1
        Public Property Description As String

        Public Overrides Function ToString() As String
            If Description IsNot Nothing Then Return Description
            Return If(Value Is Nothing, "", Value.ToString)
        End Function
    End Class

    ''' <summary>The items of an image list box: the list box holds the values, the image indexes are kept beside them.</summary>
    Public Class ImageListBoxItemCollection
        Implements IEnumerable

        Private ReadOnly mList As ListBox
        Private ReadOnly mImages As New List(Of Integer)

        Friend Sub New(list As ListBox)
            mList = list
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Items.Count
            End Get
        End Property

        Default Public Property Item(index As Integer) As Object
            Get
                Return mList.Items(index)
            End Get
            Set(value As Object)
                mList.Items(index) = value
            End Set
        End Property

        Public Function Add(value As Object) As Integer
            Return Add(value, -1)
        End Function

        Public Function Add(value As Object, imageIndex As Integer) As Integer
            Dim li = TryCast(value, ImageListBoxItem)
            If li IsNot Nothing Then
                value = li.Value
                imageIndex = li.ImageIndex
            End If
            mImages.Add(imageIndex)
            Return mList.Items.Add(value)
        End Function

        Public Sub AddRange(values As Object())
            For Each v In values
                Add(v)
            Next
        End Sub

        Public Sub Insert(index As Integer, value As Object)
            mImages.Insert(Math.Min(index, mImages.Count), -1)
            mList.Items.Insert(index, value)
        End Sub

        Public Sub Remove(value As Object)
            Dim i = mList.Items.IndexOf(value)
            If i >= 0 Then RemoveAt(i)
        End Sub

        Public Sub RemoveAt(index As Integer)
            If index < mImages.Count Then mImages.RemoveAt(index)
            mList.Items.RemoveAt(index)
        End Sub

        Public Sub Clear()
            mImages.Clear()
            mList.Items.Clear()
        End Sub

        Public Function IndexOf(value As Object) As Integer
            Return mList.Items.IndexOf(value)
        End Function

        Public Function Contains(value As Object) As Boolean
            Return mList.Items.Contains(value)
        End Function

        Public Sub BeginUpdate()
            mList.BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            mList.EndUpdate()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.Items.GetEnumerator()
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>The settings of an editor; where it belongs to an editor on a form (OwnerEdit), some are passed on to it.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Friend OwnerEdit As Control

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property Tag As Object

        Private mReadOnly As Boolean
        ''' <summary>
        ''' The value reaches the editor only when the owner is a TextBoxBase, and is otherwise only
        ''' stored. DevExpress makes every editor kind read-only.
        ''' </summary>
        Public Property [ReadOnly] As Boolean
            Get
                Return mReadOnly
            End Get
            Set(value As Boolean)
                mReadOnly = value
                Dim tb = TryCast(OwnerEdit, TextBoxBase)
                If tb IsNot Nothing Then tb.ReadOnly = value
            End Set
        End Property

        Friend Overridable Sub Attach(edit As Control)
            OwnerEdit = edit
            Appearance.Owner = edit
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Copies nothing in this stub. In DevExpress, Assign copies the given repository item's
        ''' settings onto this one.
        ''' </summary>
        Public Overridable Sub Assign(item As RepositoryItem)
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Public ReadOnly Property Mask As New DevExpress.XtraEditors.Mask.MaskProperties
        Public Property CharacterCasing As CharacterCasing
        Public Property HideSelection As Boolean = True

        Private mMaxLength As Integer
        Public Property MaxLength As Integer
            Get
                Return mMaxLength
            End Get
            Set(value As Integer)
                mMaxLength = value
                Dim tb = TryCast(OwnerEdit, TextBoxBase)
                ' A value of 0 or less is stored but not passed on, so an attached box keeps its
                ' earlier limit. For example, setting 5 and then 0 leaves the limit at 5, whereas
                ' in DevExpress 0 removes the limit.
                If tb IsNot Nothing AndAlso value > 0 Then tb.MaxLength = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Public ReadOnly Property Buttons As New DevExpress.XtraEditors.Controls.EditorButtonCollection
        Public Property TextEditStyle As DevExpress.XtraEditors.Controls.TextEditStyles
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit

        Public ReadOnly Property Items As New DevExpress.XtraEditors.Controls.ComboBoxItemCollection
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject
        Public ReadOnly Property AppearanceItemSelected As New AppearanceObject
        Public Property Sorted As Boolean

        Public Property DropDownRows As Integer = 7
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox

        Public Property SmallImages As Object
        Public Property GlyphAlignment As HorzAlignment
    End Class

    Public Class RepositoryItemBaseSpinEdit
        Inherits RepositoryItemButtonEdit

        Public Property SpinStyle As DevExpress.XtraEditors.Controls.SpinStyles
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemBaseSpinEdit

        Private mIncrement As Decimal = 1D
        Private mMin As Decimal
        Private mMax As Decimal
        Public Property IsFloatValue As Boolean = True

        Public Property Increment As Decimal
            Get
                Return mIncrement
            End Get
            Set(value As Decimal)
                mIncrement = value
                Dim n = TryCast(OwnerEdit, NumericUpDown)
                If n IsNot Nothing Then n.Increment = value
            End Set
        End Property

        Public Property MinValue As Decimal
            Get
                Return mMin
            End Get
            Set(value As Decimal)
                mMin = value
                ApplyRange()
            End Set
        End Property

        Public Property MaxValue As Decimal
            Get
                Return mMax
            End Get
            Set(value As Decimal)
                mMax = value
                ApplyRange()
            End Set
        End Property

        Private Sub ApplyRange()
            Dim n = TryCast(OwnerEdit, NumericUpDown)
            If n Is Nothing Then Return
            ' With both values 0, this stub clamps the control to minus to plus one billion,
            ' whereas DevExpress then sets no limit. When MinValue is above MaxValue, nothing is
            ' applied and the control keeps its previous range. For example, with MaxValue 0,
            ' setting MinValue to 5 changes nothing until MaxValue is set to 5 or more.
            If mMin = 0D AndAlso mMax = 0D Then
                n.Minimum = -1000000000D
                n.Maximum = 1000000000D
            ElseIf mMin <= mMax Then
                n.Minimum = mMin
                n.Maximum = mMax
            End If
        End Sub
    End Class

    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemButtonEdit

    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit

        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        Public Property MinValue As DateTime
        Public Property MaxValue As DateTime
    End Class

    Public Class RepositoryItemColorEdit
        Inherits RepositoryItemButtonEdit

        Public ReadOnly Property AppearanceDropDown As New AppearanceObject
        Public Property ShowCustomColors As Boolean = True
        Public Property ShowSystemColors As Boolean = True
    End Class

    Public Class RepositoryItemFontEdit
        Inherits RepositoryItemComboBox
    End Class

    Public Class RepositoryItemSearchControl
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private mCaption As String = ""
        Public Property CheckStyle As DevExpress.XtraEditors.Controls.CheckStyles
        Public Property RadioGroupIndex As Integer = -1
        Public Property GlyphAlignment As HorzAlignment
        Public Property ImageOptions As New ImageOptions

        Public Property Caption As String
            Get
                If OwnerEdit IsNot Nothing Then Return OwnerEdit.Text
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value
                If OwnerEdit IsNot Nothing Then OwnerEdit.Text = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        Public Property ShowCameraMenuItem As DevExpress.XtraEditors.Controls.CameraMenuItemVisibility

        Private mSizeMode As DevExpress.XtraEditors.Controls.PictureSizeMode
        Public Property SizeMode As DevExpress.XtraEditors.Controls.PictureSizeMode
            Get
                Return mSizeMode
            End Get
            Set(value As DevExpress.XtraEditors.Controls.PictureSizeMode)
                mSizeMode = value
                Dim p = TryCast(OwnerEdit, PictureBox)
                If p Is Nothing Then Return
                Select Case value
                    Case DevExpress.XtraEditors.Controls.PictureSizeMode.Clip : p.SizeMode = PictureBoxSizeMode.Normal
                    ' Squeeze is shown as Zoom, so a small image is enlarged too, whereas in
                    ' DevExpress Squeeze only shrinks an image that does not fit.
                    ' StretchHorizontal and StretchVertical fall to Case Else and stretch in both
                    ' directions here, not in one.
                    Case DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom, DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze : p.SizeMode = PictureBoxSizeMode.Zoom
                    Case Else : p.SizeMode = PictureBoxSizeMode.StretchImage
                End Select
            End Set
        End Property
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem

        Public Property ShowTitle As Boolean
        Public Property PercentView As Boolean = True
        Public Property [Step] As Integer = 10

        ''' <summary>
        ''' Without a ProgressBar owner, a value that is set is dropped and the getter returns 0,
        ''' and Maximum likewise returns 100. DevExpress keeps both values on the repository item.
        ''' </summary>
        Public Property Minimum As Integer
            Get
                Dim p = TryCast(OwnerEdit, ProgressBar)
                Return If(p Is Nothing, 0, p.Minimum)
            End Get
            Set(value As Integer)
                Dim p = TryCast(OwnerEdit, ProgressBar)
                If p IsNot Nothing Then p.Minimum = value
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Dim p = TryCast(OwnerEdit, ProgressBar)
                Return If(p Is Nothing, 100, p.Maximum)
            End Get
            Set(value As Integer)
                Dim p = TryCast(OwnerEdit, ProgressBar)
                If p IsNot Nothing Then p.Maximum = value
            End Set
        End Property
    End Class

    Public Class ClearButton
        Inherits DevExpress.XtraEditors.Controls.EditorButton

        Public Sub New()
            MyBase.New(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)
        End Sub
    End Class

    Public Class SearchButton
        Inherits DevExpress.XtraEditors.Controls.EditorButton

        Public Sub New()
            MyBase.New(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)
        End Sub
    End Class

    Public Class RepositoryItemCollection
        Inherits Collection(Of RepositoryItem)

        Public Sub AddRange(items As RepositoryItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

End Namespace

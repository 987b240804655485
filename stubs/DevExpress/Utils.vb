' Stand-in for DevExpress Utils, LookAndFeel and Skins: appearance and look-and-feel settings are kept and otherwise do nothing.
Imports System.ComponentModel

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Enum Trimming
        [Default]
        None
        Character
        Word
        EllipsisCharacter
    End Enum

    Public Enum ToolTipStyle
        [Default]
        WindowsXP
        Windows7
        Windows8
    End Enum

    Public Enum ToolTipType
        [Default]
        Standard
        SuperTip
        Flyout
    End Enum

    Public Enum ToolTipLocation
        [Default]
        BottomLeft
        BottomCenter
        BottomRight
        TopLeft
        TopCenter
        TopRight
        LeftTop
        LeftCenter
        LeftBottom
        RightTop
        RightCenter
        RightBottom
    End Enum

    Public Enum ToolTipAnchor
        [Default]
        [Object]
        Cursor
    End Enum

    Public Enum GroupElementLocation
        [Default]
        BeforeText
        AfterText
    End Enum

    Public Enum EditorShowMode
        [Default]
        MouseDown
        MouseUp
        Click
        MouseDownFocused
    End Enum

    ''' <summary>Which appearance settings are in use.</summary>
    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property WordWrap As WordWrap
        Public Property Trimming As Trimming
    End Class

    ''' <summary>Font and colours of one element; where it belongs to a control, they are passed on to it.</summary>
    Public Class AppearanceObject
        Friend Owner As Control
        Private mFont As Font
        Private mForeColor As Color = Color.Empty
        Private mBackColor As Color = Color.Empty

        Public Sub New()
        End Sub

        Friend Sub New(owner As Control)
            Me.Owner = owner
        End Sub

        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property Image As Image

        Public Property Font As Font
            Get
                If mFont IsNot Nothing Then Return mFont
                If Owner IsNot Nothing Then Return Owner.Font
                Return Control.DefaultFont
            End Get
            Set(value As Font)
                ' Setting Font, ForeColor or BackColor in this stub leaves Options.UseFont,
                ' UseForeColor and UseBackColor unchanged, unlike DevExpress, where assigning one
                ' of these appearance properties also turns on its matching Use flag.
                mFont = value
                If Owner IsNot Nothing AndAlso value IsNot Nothing Then Owner.Font = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return mForeColor
            End Get
            Set(value As Color)
                mForeColor = value
                If Owner IsNot Nothing AndAlso Not value.IsEmpty Then
                    Try
                        Owner.ForeColor = value
                    Catch ex As ArgumentException
                    End Try
                End If
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return mBackColor
            End Get
            Set(value As Color)
                mBackColor = value
                If Owner IsNot Nothing AndAlso Not value.IsEmpty Then
                    Try
                        Owner.BackColor = value
                    Catch ex As ArgumentException
                    End Try
                End If
            End Set
        End Property

        Friend ReadOnly Property FontSet As Boolean
            Get
                Return mFont IsNot Nothing
            End Get
        End Property

        Public Sub Assign(source As AppearanceObject)
            If source Is Nothing Then Return
            Font = source.Font
            ForeColor = source.ForeColor
            BackColor = source.BackColor
        End Sub

        Public Sub Reset()
            mFont = Nothing
            mForeColor = Color.Empty
            mBackColor = Color.Empty
        End Sub
    End Class

    ''' <summary>Appearances of an element in its states.</summary>
    Public Class StateAppearances
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Hovered As New AppearanceObject
        Public ReadOnly Property Pressed As New AppearanceObject
        Public ReadOnly Property Disabled As New AppearanceObject
    End Class

    ''' <summary>The image settings of a control or item; Changed tells the owner.</summary>
    Public Class ImageOptions
        Private mImage As Image
        Friend Changed As Action

        Public Property Image As Image
            Get
                Return mImage
            End Get
            Set(value As Image)
                mImage = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property

        ''' <summary>No image, or a placeholder for missing art (every pixel transparent): the caption is shown instead.</summary>
        Friend Function IsBlank() As Boolean
            Dim bmp = TryCast(mImage, Bitmap)
            If bmp Is Nothing Then Return mImage Is Nothing
            For y = 0 To bmp.Height - 1
                For x = 0 To bmp.Width - 1
                    If bmp.GetPixel(x, y).A <> 0 Then Return False
                Next
            Next
            Return True
        End Function

        Public Property LargeImage As Image
        Public Property ImageIndex As Integer = -1
        Public Property LargeImageIndex As Integer = -1
        Public Property Images As Object
        Public Property Location As DevExpress.XtraEditors.ImageLocation
    End Class

    ''' <summary>Components that only keep their settings.</summary>
    Public Class ComponentBase
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Only keeps its settings and shows no tool tips in this stub, unlike DevExpress, where the
    ''' controller displays the hints of the controls that use it.
    ''' </summary>
    Public Class ToolTipController
        Inherits ComponentBase

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property ToolTipAnchor As ToolTipAnchor
        Public Property ToolTipLocation As ToolTipLocation
        Public Property ToolTipStyle As ToolTipStyle
        Public Property ToolTipType As ToolTipType
        Public Property Rounded As Boolean

    End Class

    Public MustInherit Class BaseToolTipItem
        Public Property Text As String = ""
        Public Property LeftIndent As Integer
        Public Property Image As Image
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class ToolTipItem
        Inherits BaseToolTipItem
    End Class

    Public Class ToolTipTitleItem
        Inherits BaseToolTipItem
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)

        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.Select(Function(i) i.Text))
        End Function
    End Class

    ''' <summary>The serialized image list a designer assigns; it holds no images here.</summary>
    <Serializable>
    Public Class ImageCollectionStreamer
    End Class

    Public Class ImageCollectionImages
        Inherits List(Of Image)

        Private ReadOnly mKeys As New Dictionary(Of Integer, String)

        Public Sub SetKeyName(index As Integer, name As String)
            mKeys(index) = name
        End Sub

        Public Overloads ReadOnly Property Item(name As String) As Image
            Get
                For Each k In mKeys
                    If k.Value = name AndAlso k.Key < Count Then Return Me(k.Key)
                Next
                Return Nothing
            End Get
        End Property
    End Class

    Public Class ImageCollection
        Inherits ComponentBase

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        ''' <summary>
        ''' Assigning ImageStream leaves Images empty in this stub, unlike DevExpress, where the
        ''' stream carries the serialized images that fill the collection.
        ''' </summary>
        Public Property ImageStream As ImageCollectionStreamer
        Public ReadOnly Property Images As New ImageCollectionImages
        Public Property ImageSize As Size = New Size(16, 16)

    End Class

End Namespace

Namespace DevExpress.Utils.Drawing
    Public Enum ImageLayoutMode
        [Default]
        MiddleCenter
        Stretch
        ZoomInside
        ZoomOutside
        Squeeze
    End Enum
End Namespace

Namespace DevExpress.Utils.Animation

    Public Enum Transitions
        Fade
        SlideFade
        Push
        Shape
        Dissolve
        Cover
        Comb
        Clock
    End Enum

    ''' <summary>Page-change animations: accepted, nothing is animated.</summary>
    Public Class BaseTransition
        Inherits Component
        Public Property Parameters As Object
        Public Property AllowTransition As DevExpress.Utils.DefaultBoolean
    End Class

    Public Class SlideFadeTransition
        Inherits BaseTransition
    End Class

    Public Class Transition
        Public Property Control As Control
        Public Property TransitionType As BaseTransition
        Public Property AllowTransition As DevExpress.Utils.DefaultBoolean
    End Class

    Public Class ControlTransition
        Inherits Transition
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        Flat
        UltraFlat
        Style3D
        Office2003
        Skin
    End Enum

    ''' <summary>Skin settings: kept, nothing is painted differently.</summary>
    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Skin

        Public Sub SetSkinStyle(skinName As String)
            Me.SkinName = skinName
        End Sub

    End Class

    Public Class DefaultLookAndFeel
        Inherits DevExpress.Utils.ComponentBase

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return UserLookAndFeel.Default
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.Skins

    Public Class SkinManager
        Public Shared ReadOnly Property [Default] As New SkinManager

        ''' <summary>
        ''' These calls are empty in this stub, unlike DevExpress, where they turn on skinning of
        ''' form title bars and borders; here forms keep their standard Windows frames.
        ''' </summary>
        Public Shared Sub EnableFormSkins()
        End Sub

        Public Shared Sub EnableFormSkinsIfNotVista()
        End Sub

        Public Shared Sub EnableMdiFormSkins()
        End Sub

        ''' <summary>
        ''' Ignores the assembly in this stub, unlike DevExpress, where the skins it contains are
        ''' registered for use by name.
        ''' </summary>
        Public Sub RegisterAssembly(assembly As System.Reflection.Assembly)
        End Sub
    End Class

End Namespace

Namespace DevExpress.UserSkins

    Public Class BonusSkins
        ''' <summary>
        ''' Registers nothing in this stub, unlike DevExpress, where it makes its set of skins
        ''' available by name; a SkinName set afterwards is only stored.
        ''' </summary>
        Public Shared Sub Register()
        End Sub
    End Class

    Public Class OfficeSkins
        Public Shared Sub Register()
        End Sub
    End Class

End Namespace

Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum
End Namespace

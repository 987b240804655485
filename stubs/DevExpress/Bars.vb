' Stand-in for DevExpress XtraBars: bars are shown as Windows Forms menu, tool and status strips whose items raise ItemClick.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    <Flags>
    Public Enum BarCanDockStyle
        None = 0
        Floating = 1
        Left = 2
        Top = 4
        Right = 8
        Bottom = 16
        Standalone = 32
        All = 63
    End Enum

    <Flags>
    Public Enum BarLinkUserDefines
        None = 0
        PaintStyle = 1
        Width = 2
        KeyTip = 4
        Caption = 8
        Glyph = 16
    End Enum

    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
        Near
        Far
    End Enum

    Public Enum BarItemCaptionAlignment
        Left
        Top
        Right
        Bottom
    End Enum

    Public Enum BarButtonStyle
        [Default]
        Check
        DropDown
    End Enum

    Public Enum CheckBoxVisibility
        None
        BeforeText
        AfterText
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs

        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub

        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarManagerCategory
        Public Sub New()
        End Sub

        Public Sub New(name As String, guid As Guid)
            Me.Name = name
            Me.Guid = guid
        End Sub

        Public Property Name As String = ""
        Public Property Guid As Guid
        Public Property Visible As Boolean = True
    End Class

    ''' <summary>One place of an item on a bar or sub-menu, as the designer stores it.</summary>
    Public Class LinkPersistInfo
        Public Sub New()
        End Sub

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.UserDefine = userDefine
            Me.Item = item
            Me.PaintStyle = paintStyle
        End Sub

        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, keyTip As String, beginGroup As Boolean, mostRecentlyUsed As Boolean, visible As Boolean, width As Integer)
            Me.UserDefine = userDefine
            Me.Item = item
            Me.KeyTip = keyTip
            Me.BeginGroup = beginGroup
            Me.Visible = visible
            Me.Width = width
        End Sub

        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, keyTip As String, beginGroup As Boolean, mostRecentlyUsed As Boolean, visible As Boolean, width As Integer, image As Image, paintStyle As BarItemPaintStyle)
            Me.New(userDefine, item, keyTip, beginGroup, mostRecentlyUsed, visible, width)
            Me.PaintStyle = paintStyle
        End Sub

        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, keyTip As String, beginGroup As Boolean, mostRecentlyUsed As Boolean, visible As Boolean, width As Integer, image As Image, paintStyle As BarItemPaintStyle, dropDownKeyTip As String, ribbonKeyTip As String)
            Me.New(userDefine, item, keyTip, beginGroup, mostRecentlyUsed, visible, width, image, paintStyle)
        End Sub

        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property Visible As Boolean = True
        Public Property UserDefine As BarLinkUserDefines
        Public Property PaintStyle As BarItemPaintStyle
        Public Property KeyTip As String = ""
        Public Property Width As Integer
    End Class

    Public Class LinksInfo
        Inherits Collection(Of LinkPersistInfo)

        Public Sub AddRange(links As LinkPersistInfo())
            For Each l In links
                Add(l)
            Next
        End Sub
    End Class

    ''' <summary>An item shown on a bar or menu: the strip item made for it.</summary>
    Public Class BarItemLink
        Friend Sub New(item As BarItem, stripItem As ToolStripItem)
            Me.Item = item
            Me.StripItem = stripItem
        End Sub

        Public ReadOnly Property Item As BarItem
        Friend ReadOnly Property StripItem As ToolStripItem

        Public ReadOnly Property Caption As String
            Get
                Return Item.Caption
            End Get
        End Property

        Public Property BeginGroup As Boolean
        Public Property Visible As Boolean = True
    End Class

    Public Class BarItems
        Inherits Collection(Of BarItem)

        Friend Manager As BarManager

        Public Sub AddRange(items As BarItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BarItem)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing AndAlso Manager IsNot Nothing Then item.Manager = Manager
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As BarItem
            Get
                Return Me.FirstOrDefault(Function(i) i.Name = name)
            End Get
        End Property
    End Class

    ''' <summary>Base of the bar items: keeps the settings and passes caption, image, state and visibility on to its strip items.</summary>
    Public Class BarItem
        Inherits Component

        Private mCaption As String = ""
        Private mEnabled As Boolean = True
        Private mVisibility As BarItemVisibility
        Private mHint As String = ""
        Friend ReadOnly StripItems As New List(Of ToolStripItem)

        Public Sub New()
            ImageOptions.Changed = Sub() Refresh()
        End Sub

        Public Property Manager As BarManager
        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property CategoryGuid As Guid
        Public Property Category As BarManagerCategory
        Public Property ShortcutKeyDisplayString As String = ""
        Public Property ShowItemShortcut As DefaultBoolean
        Public Property SuperTip As SuperToolTip
        Public Property Alignment As BarItemLinkAlignment
        Public Property PaintStyle As BarItemPaintStyle
        Public Property Border As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property Width As Integer
        Public Property CaptionAlignment As BarItemCaptionAlignment
        Public Property Description As String = ""
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public ReadOnly Property ItemAppearance As New StateAppearances
        Public ReadOnly Property ItemInMenuAppearance As New StateAppearances
        Public ReadOnly Property Appearance As New AppearanceObject

        Public Event ItemClick As ItemClickEventHandler

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = If(value, "")
                Refresh()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                Refresh()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return mVisibility
            End Get
            Set(value As BarItemVisibility)
                mVisibility = value
                Refresh()
            End Set
        End Property

        Public Property Hint As String
            Get
                Return mHint
            End Get
            Set(value As String)
                mHint = If(value, "")
                Refresh()
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return ImageOptions.Image
            End Get
            Set(value As Image)
                ImageOptions.Image = value
            End Set
        End Property

        Public Property ImageIndex As Integer
            Get
                Return ImageOptions.ImageIndex
            End Get
            Set(value As Integer)
                ImageOptions.ImageIndex = value
            End Set
        End Property

        Public ReadOnly Property Links As List(Of BarItemLink)
            Get
                Return StripItems.Select(Function(s) New BarItemLink(Me, s)).ToList
            End Get
        End Property

        ''' <summary>Makes the strip item that shows this item on a menu (inMenu) or a tool/status bar.</summary>
        Friend Overridable Function CreateStripItem(inMenu As Boolean, style As BarItemPaintStyle) As ToolStripItem
            Dim s As ToolStripItem
            If inMenu Then s = New ToolStripMenuItem Else s = New ToolStripButton
            If Not inMenu Then
                If style = BarItemPaintStyle.CaptionGlyph OrElse ImageOptions.IsBlank Then
                    s.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Else
                    s.DisplayStyle = ToolStripItemDisplayStyle.Image
                End If
            End If
            ' The strip lets go of the mouse before the handler runs, which may close the strip's form.
            AddHandler s.Click, Sub()
                                    If s.Owner IsNot Nothing Then s.Owner.Capture = False
                                    PerformClick()
                                End Sub
            Return s
        End Function

        Friend Function MakeStripItem(inMenu As Boolean, style As BarItemPaintStyle) As ToolStripItem
            Dim s = CreateStripItem(inMenu, style)
            If Alignment = BarItemLinkAlignment.Right OrElse Alignment = BarItemLinkAlignment.Far Then s.Alignment = ToolStripItemAlignment.Right
            StripItems.Add(s)
            Refresh(s)
            Return s
        End Function

        Friend Sub Refresh()
            For Each s In StripItems
                Refresh(s)
            Next
        End Sub

        Friend Overridable Sub Refresh(s As ToolStripItem)
            If Not (TypeOf s Is ToolStripControlHost) Then s.Text = mCaption
            s.Enabled = mEnabled
            ' Visibility OnlyInCustomizing and OnlyInRuntime both leave the strip item shown here,
            ' since only Never hides it. DevExpress shows an OnlyInCustomizing item only while the
            ' bars are being customized.
            s.Visible = (mVisibility <> BarItemVisibility.Never)
            ' SuperTip is never read, so the tooltip is always the Hint, or the caption when the
            ' Hint is empty. DevExpress shows an item's SuperTip when one is set.
            s.ToolTipText = If(mHint <> "", mHint, mCaption)
            ' Only ImageOptions.Image reaches the strip item, and a Nothing image leaves the last
            ' one in place. An ImageIndex alone therefore shows no image in this stub, while
            ' DevExpress takes the image at that index from the manager's Images.
            If ImageOptions.Image IsNot Nothing Then s.Image = ImageOptions.Image
        End Sub

        Public Sub PerformClick()
            If Not mEnabled Then Return
            OnClick()
        End Sub

        Protected Overridable Sub OnClick()
            ' The link is always Nothing in this stub. In DevExpress, ItemClickEventArgs.Link is
            ' the link that was clicked, so handlers that read e.Link get Nothing here.
            Dim e As New ItemClickEventArgs(Me, Nothing)
            RaiseEvent ItemClick(Me, e)
            If Manager IsNot Nothing Then Manager.RaiseItemClick(Me, e)
        End Sub

    End Class

    Public Class BarButtonItem
        Inherits BarItem

        Private mDown As Boolean

        Public Sub New()
        End Sub

        Public Sub New(manager As BarManager, caption As String)
            Me.Manager = manager
            Me.Caption = caption
            If manager IsNot Nothing Then manager.Items.Add(Me)
        End Sub

        Public Property ButtonStyle As BarButtonStyle
        Public Property GroupIndex As Integer

        Public Property Down As Boolean
            Get
                Return mDown
            End Get
            Set(value As Boolean)
                mDown = value
                Refresh()
            End Set
        End Property

        Friend Overrides Sub Refresh(s As ToolStripItem)
            MyBase.Refresh(s)
            If TypeOf s Is ToolStripButton Then DirectCast(s, ToolStripButton).Checked = mDown
            If TypeOf s Is ToolStripMenuItem Then DirectCast(s, ToolStripMenuItem).Checked = mDown
        End Sub

        Protected Overrides Sub OnClick()
            ' GroupIndex is never read, so buttons that share a group index do not uncheck one
            ' another. In DevExpress, checked buttons in the same group act as radio buttons.
            If ButtonStyle = BarButtonStyle.Check Then Down = Not mDown
            MyBase.OnClick()
        End Sub
    End Class

    Public Class BarLargeButtonItem
        Inherits BarButtonItem
    End Class

    Public Class BarCheckItem
        Inherits BarItem

        Private mChecked As Boolean

        Public Property CheckBoxVisibility As CheckBoxVisibility
        Public Property GroupIndex As Integer
        Public Property CheckStyle As Integer

        Public Event CheckedChanged As ItemClickEventHandler

        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(value As Boolean)
                If mChecked = value Then Return
                mChecked = value
                Refresh()
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me, Nothing))
            End Set
        End Property

        Friend Overrides Sub Refresh(s As ToolStripItem)
            MyBase.Refresh(s)
            If TypeOf s Is ToolStripButton Then DirectCast(s, ToolStripButton).Checked = mChecked
            If TypeOf s Is ToolStripMenuItem Then DirectCast(s, ToolStripMenuItem).Checked = mChecked
        End Sub

        Protected Overrides Sub OnClick()
            ' GroupIndex is ignored here as well: checking this item leaves other items with the
            ' same group index checked. DevExpress treats such check items as a radio group.
            Checked = Not mChecked
            MyBase.OnClick()
        End Sub
    End Class

    Public Class BarStaticItem
        Inherits BarItem

        Public Property AutoSize As BarStaticItemSize = BarStaticItemSize.Content
        Public Property LeftIndent As Integer

        Friend Overrides Function CreateStripItem(inMenu As Boolean, style As BarItemPaintStyle) As ToolStripItem
            Dim s As New ToolStripStatusLabel
            If Border <> DevExpress.XtraEditors.Controls.BorderStyles.NoBorder Then s.BorderSides = ToolStripStatusLabelBorderSides.All
            If AutoSize = BarStaticItemSize.Spring Then s.Spring = True
            AddHandler s.Click, Sub() PerformClick()
            Return s
        End Function
    End Class

    Public Enum BarStaticItemSize
        None
        Content
        Spring
    End Enum

    ''' <summary>A sub-menu: its links make the drop-down items.</summary>
    Public Class BarSubItem
        Inherits BarItem

        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public ReadOnly Property MenuAppearance As New MenuAppearance

        Friend Overrides Function CreateStripItem(inMenu As Boolean, style As BarItemPaintStyle) As ToolStripItem
            Dim s As ToolStripDropDownItem
            If inMenu Then s = New ToolStripMenuItem Else s = New ToolStripDropDownButton
            s.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            For Each l In LinksPersistInfo
                If l.Item Is Nothing OrElse l.Item Is Me Then Continue For
                If l.BeginGroup AndAlso s.DropDownItems.Count > 0 Then s.DropDownItems.Add(New ToolStripSeparator)
                Dim child = l.Item.MakeStripItem(True, l.PaintStyle)
                If Not l.Visible Then child.Visible = False
                s.DropDownItems.Add(child)
            Next
            AddHandler s.DropDownOpening, Sub() PerformClick()
            Return s
        End Function
    End Class

    Public Class MenuAppearance
        Public ReadOnly Property HeaderItemAppearance As New AppearanceObject
        Public ReadOnly Property AppearanceMenu As New StateAppearances
        Public ReadOnly Property MenuBar As New AppearanceObject
        Public ReadOnly Property MenuCaption As New AppearanceObject
        Public ReadOnly Property SideStrip As New AppearanceObject
    End Class

    ''' <summary>An editor on a bar: a text box, or a combo box where the edit is a combo box.</summary>
    Public Class BarEditItem
        Inherits BarItem

        Private mEditValue As Object
        Private mSetting As Boolean

        Public Property Edit As RepositoryItem
        Public Property EditWidth As Integer = 100

        Public Event EditValueChanged As EventHandler

        Public Property EditValue As Object
            Get
                Return mEditValue
            End Get
            Set(value As Object)
                mEditValue = value
                mSetting = True
                Try
                    For Each s In StripItems
                        Dim text = If(value Is Nothing, "", value.ToString)
                        If s.Text <> text Then s.Text = text
                    Next
                Finally
                    mSetting = False
                End Try
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Overrides Function CreateStripItem(inMenu As Boolean, style As BarItemPaintStyle) As ToolStripItem
            Dim s As ToolStripControlHost
            Dim combo = TryCast(Edit, RepositoryItemComboBox)
            If combo IsNot Nothing Then
                Dim c As New ToolStripComboBox
                For Each i In combo.Items
                    c.Items.Add(i)
                Next
                AddHandler c.SelectedIndexChanged, Sub() If Not mSetting Then EditValue = c.SelectedItem
                s = c
            Else
                Dim t As New ToolStripTextBox
                AddHandler t.TextChanged, Sub()
                                              If Not mSetting Then
                                                  mEditValue = t.Text
                                                  RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                                              End If
                                          End Sub
                s = t
            End If
            s.Width = If(EditWidth > 0, EditWidth, 100)
            s.Text = If(mEditValue Is Nothing, "", mEditValue.ToString)
            AddHandler s.Click, Sub() PerformClick()
            Return s
        End Function
    End Class

    Public Class BarOptions
        Public Property AllowDelete As Boolean
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DisableClose As Boolean
        Public Property DisableCustomization As Boolean
        Public Property DrawBorder As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property DrawSizeGrip As Boolean
        Public Property MultiLine As Boolean
        Public Property RotateWhenVertical As Boolean = True
        Public Property UseWholeRow As Boolean
        Public Property IsMain As Boolean
    End Class

    Public Class BarAppearances
        Inherits StateAppearances
    End Class

    ''' <summary>A bar: a menu strip (main menu), a status strip (status bar) or a tool strip.</summary>
    Public Class Bar
        Inherits Component

        Private mVisible As Boolean = True
        Private mText As String = ""
        Friend Strip As ToolStrip

        Public Sub New()
        End Sub

        Public Sub New(manager As BarManager)
            Me.Manager = manager
        End Sub

        Public Sub New(manager As BarManager, name As String)
            Me.Manager = manager
            BarName = name
            mText = name
        End Sub

        Public Property Manager As BarManager
        Public Property BarName As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property FloatLocation As Point
        Public Property Offset As Integer
        Public ReadOnly Property OptionsBar As New BarOptions
        Public ReadOnly Property BarAppearance As New BarAppearances
        Public ReadOnly Property LinksPersistInfo As New LinksInfo

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = If(value, "")
                If Strip IsNot Nothing Then Strip.Text = mText
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If Strip Is Nothing Then Return
                Strip.Visible = value
                Dim dc = TryCast(Strip.Parent, BarDockControl)
                If dc IsNot Nothing Then dc.Fit()
            End Set
        End Property

        Public ReadOnly Property ItemLinks As List(Of BarItemLink)
            Get
                Dim links As New List(Of BarItemLink)
                If Strip IsNot Nothing Then
                    For Each s As ToolStripItem In Strip.Items
                        Dim owner = TryCast(s.Tag, BarItem)
                        If owner IsNot Nothing Then links.Add(New BarItemLink(owner, s))
                    Next
                End If
                Return links
            End Get
        End Property

        Friend Function BuildStrip(kind As Integer) As ToolStrip
            Dim inMenu = (kind = 1)
            Select Case kind
                Case 1 : Strip = New MenuStrip
                Case 2 : Strip = New StatusStrip
                Case Else : Strip = New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
            End Select
            Strip.Text = mText
            Strip.Tag = Me
            Strip.Visible = mVisible
            For Each l In LinksPersistInfo
                If l.Item Is Nothing Then Continue For
                If l.BeginGroup AndAlso Strip.Items.Count > 0 Then Strip.Items.Add(New ToolStripSeparator)
                Dim s = l.Item.MakeStripItem(inMenu AndAlso Not (TypeOf l.Item Is BarEditItem), l.PaintStyle)
                s.Tag = l.Item
                If Not l.Visible Then s.Visible = False
                Strip.Items.Add(s)
            Next
            ' Customizing: a right click on a bar that allows it lists the manager's shown items that stand on no bar; the one picked joins this bar.
            Dim custom As New ContextMenuStrip
            AddHandler custom.Opening, Sub(sender, e)
                                           custom.Items.Clear()
                                           For Each it In Manager.Items.Where(Function(i) i.StripItems.Count = 0 AndAlso i.Caption <> "" AndAlso i.Visibility <> BarItemVisibility.Never)
                                               Dim picked = it
                                               custom.Items.Add(it.Caption, Nothing, Sub()
                                                                                       Dim s = picked.MakeStripItem(inMenu, BarItemPaintStyle.Standard)
                                                                                       s.Tag = picked
                                                                                       Strip.Items.Add(s)
                                                                                   End Sub)
                                           Next
                                           e.Cancel = (custom.Items.Count = 0)
                                       End Sub
            If Manager IsNot Nothing AndAlso Not OptionsBar.DisableCustomization Then Strip.ContextMenuStrip = custom
            Return Strip
        End Function
    End Class

    Public Class Bars
        Inherits Collection(Of Bar)

        Friend Manager As BarManager

        Public Sub AddRange(bars As Bar())
            For Each b In bars
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Bar)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.Manager = Manager
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As Bar
            Get
                Return Me.FirstOrDefault(Function(b) b.BarName = name)
            End Get
        End Property
    End Class

    Public Class BarManagerCategories
        Inherits Collection(Of BarManagerCategory)

        Public Sub AddRange(categories As BarManagerCategory())
            For Each c In categories
                Add(c)
            Next
        End Sub
    End Class

    ''' <summary>Holds the strips of the bars along one side of the form.</summary>
    Public Class BarDockControl
        Inherits Panel

        Public Property Manager As BarManager

        Friend Sub Fit()
            Dim total = 0
            For Each c As Control In Controls
                Dim b = TryCast(c.Tag, Bar)
                If b IsNot Nothing AndAlso Not b.Visible Then Continue For
                total += If(Dock = DockStyle.Left OrElse Dock = DockStyle.Right, c.PreferredSize.Width, c.PreferredSize.Height)
            Next
            If Dock = DockStyle.Left OrElse Dock = DockStyle.Right Then Width = total Else Height = total
        End Sub
    End Class

    Public Class BarAndDockingControllerAppearances
        Public ReadOnly Property BarAppearance As New StateAppearances
        Public ReadOnly Property MainMenuAppearance As New StateAppearances
        Public ReadOnly Property StatusBarAppearance As New StateAppearances
        Public ReadOnly Property Dock As New AppearanceObject
        Public ReadOnly Property SubMenu As New MenuAppearance
        Public Property ItemsFont As Font
    End Class

    Public Class RibbonAppearances
        Public ReadOnly Property Item As New AppearanceObject
        Public ReadOnly Property ItemPressed As New AppearanceObject
    End Class

    Public Class BarPropertiesOptions
        Public Property AllowLinkLighting As Boolean = True
        Public Property ViewStyle As DevExpress.XtraBars.Docking2010.Views.DockingViewStyle
    End Class

    Public Class BarAndDockingController
        Inherits ComponentBase

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public ReadOnly Property AppearancesBar As New BarAndDockingControllerAppearances
        Public ReadOnly Property AppearancesRibbon As New RibbonAppearances
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public ReadOnly Property PropertiesBar As New BarPropertiesOptions
        Public ReadOnly Property PropertiesDocking As New BarPropertiesOptions
    End Class

    ''' <summary>Lays the bars out as strips on the form when the designer code has set them up (EndInit), or when the form is created.</summary>
    Public Class BarManager
        Inherits ComponentBase

        Private mForm As Control
        Private mInInit As Boolean
        Private mBuilt As Boolean
        Private ReadOnly mStrips As New List(Of ToolStrip)

        Public Sub New()
            Bars.Manager = Me
            Items.Manager = Me
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
            Bars.Manager = Me
            Items.Manager = Me
        End Sub

        Public ReadOnly Property Bars As New Bars
        Public ReadOnly Property Items As New BarItems
        Public ReadOnly Property Categories As New BarManagerCategories
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar
        Public Property MaxItemId As Integer
        Public Property Controller As BarAndDockingController
        Public Property DockWindowTabFont As Font
        Public Property HideBarsWhenMerging As Boolean = True
        Public Property Images As Object
        Public Property AllowQuickCustomization As Boolean = True
        Public Property ToolTipController As ToolTipController

        Public Event ItemClick As ItemClickEventHandler

        Friend Sub RaiseItemClick(item As BarItem, e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub

        Public Property Form As Control
            Get
                Return mForm
            End Get
            Set(value As Control)
                mForm = value
                If value IsNot Nothing Then AddHandler value.HandleCreated, Sub() If Not mBuilt Then Rebuild()
            End Set
        End Property

        Public Overrides Sub BeginInit()
            mInInit = True
        End Sub

        Public Overrides Sub EndInit()
            mInInit = False
            Rebuild()
        End Sub

        Public Sub BeginUpdate()
            mInInit = True
        End Sub

        Public Sub EndUpdate()
            EndInit()
        End Sub

        Public Sub SaveLayoutToXml(fileName As String)
        End Sub

        Public Sub RestoreLayoutFromXml(fileName As String)
        End Sub

        Friend Sub Rebuild()
            If mInInit OrElse mForm Is Nothing Then Return
            mBuilt = True
            For Each s In mStrips
                If s.Parent IsNot Nothing Then s.Parent.Controls.Remove(s)
                s.Dispose()
            Next
            mStrips.Clear()
            For Each i In Items
                i.StripItems.Clear()
            Next
            Dim used As New List(Of BarDockControl)
            ' Within a dock control the strip added last docks outermost, so add the bars from the inside out.
            Dim ordered = Bars.OrderByDescending(Function(b) If(b.DockStyle = BarDockStyle.Bottom, -b.DockRow, b.DockRow)).ThenByDescending(Function(b) b.DockCol).ToList
            For Each b In ordered
                Dim kind = If(b Is MainMenu OrElse b.OptionsBar.IsMain, 1, If(b Is StatusBar, 2, 0))
                Dim strip = b.BuildStrip(kind)
                Dim dock = DockStyle.Top
                Select Case b.DockStyle
                    Case BarDockStyle.Bottom : dock = DockStyle.Bottom
                    Case BarDockStyle.Left : dock = DockStyle.Left
                    Case BarDockStyle.Right : dock = DockStyle.Right
                End Select
                If dock = DockStyle.Left OrElse dock = DockStyle.Right Then strip.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
                strip.Dock = dock
                Dim host As Control = DockControls.FirstOrDefault(Function(d) d.Dock = dock)
                If host Is Nothing Then host = mForm
                host.Controls.Add(strip)
                mStrips.Add(strip)
                Dim dc = TryCast(host, BarDockControl)
                If dc IsNot Nothing AndAlso Not used.Contains(dc) Then used.Add(dc)
                If kind = 1 AndAlso TypeOf mForm Is Form AndAlso DirectCast(mForm, Form).MainMenuStrip Is Nothing Then DirectCast(mForm, Form).MainMenuStrip = DirectCast(strip, MenuStrip)
            Next
            For Each dc In used
                dc.Fit()
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views
    Public Enum DockingViewStyle
        [Default]
        Classic
        Light
    End Enum
End Namespace

Namespace DevExpress.XtraBars.Navigation

    Public Class NavigationPageBase
        Inherits Panel

        Public Sub New()
            Dock = DockStyle.Fill
        End Sub

        Public Property Caption As String = ""
    End Class

    Public Class NavigationPage
        Inherits NavigationPageBase
    End Class

    Public Class NavigationPageCollection
        Inherits Collection(Of NavigationPageBase)

        Public Sub AddRange(pages As NavigationPageBase())
            For Each p In pages
                Add(p)
            Next
        End Sub
    End Class

    Public Enum TransitionAnimationType
        [Default]
        SlideFade
        Fade
        Push
    End Enum

    Public Class TransitionAnimationProperties
        Public Property FrameInterval As Integer
    End Class

    ''' <summary>A panel that shows one of its pages at a time.</summary>
    Public Class NavigationFrame
        Inherits Panel
        Implements ISupportInitialize

        Private mSelected As NavigationPageBase

        Public ReadOnly Property Pages As New NavigationPageCollection
        Public ReadOnly Property TransitionAnimationProperties As New TransitionAnimationProperties
        Public Property AllowTransitionAnimation As DefaultBoolean
        Public Property TransitionType As TransitionAnimationType

        Public Event SelectedPageChanged As EventHandler

        Public Property SelectedPage As NavigationPageBase
            Get
                Return mSelected
            End Get
            Set(value As NavigationPageBase)
                ' The new page shows at once, and AllowTransitionAnimation and TransitionType are
                ' never read. DevExpress can animate the switch between pages.
                mSelected = value
                For Each p In Pages
                    p.Visible = (p Is value)
                Next
                If value IsNot Nothing Then value.BringToFront()
                RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

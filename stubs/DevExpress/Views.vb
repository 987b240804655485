' Stand-in for the DevExpress gallery, tab and navigation-bar controls, drawn and clicked on plain Windows Forms controls.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Ribbon.Gallery

    Public Enum ItemCheckMode
        None
        SingleCheck
        SingleCheckInGroup
        Multiple
        MultipleInGroup
        SingleRadio
        SingleRadioInGroup
    End Enum

    Public Class GalleryAppearances
        Public ReadOnly Property FilterPanelCaption As New AppearanceObject
        Public ReadOnly Property GroupCaption As New AppearanceObject
        Public ReadOnly Property ItemCaptionAppearance As New StateAppearances
    End Class

    ''' <summary>The groups and items of a gallery, their check rules and the item events.</summary>
    Public Class BaseGallery
        Friend Owner As Control

        Public Sub New()
            Groups = New DevExpress.XtraBars.Ribbon.GalleryItemGroupCollection(Me)
        End Sub

        Public ReadOnly Property Groups As DevExpress.XtraBars.Ribbon.GalleryItemGroupCollection
        Public ReadOnly Property Appearance As New GalleryAppearances
        Public Property ItemCheckMode As ItemCheckMode
        Public Property ImageSize As Size = New Size(64, 64)
        Public Property ShowItemText As Boolean
        Public Property ItemImageLayout As DevExpress.Utils.Drawing.ImageLayoutMode
        Public Property ShowGroupCaption As Boolean = True
        Public Property ColumnCount As Integer

        Public Event ItemClick As DevExpress.XtraBars.Ribbon.GalleryItemClickEventHandler
        Public Event ItemCheckedChanged As DevExpress.XtraBars.Ribbon.GalleryItemEventHandler

        Public Function GetCheckedItems() As List(Of DevExpress.XtraBars.Ribbon.GalleryItem)
            Return GetAllItems().Where(Function(i) i.Checked).ToList
        End Function

        Public Function GetAllItems() As List(Of DevExpress.XtraBars.Ribbon.GalleryItem)
            Return Groups.SelectMany(Function(g) g.Items).ToList
        End Function

        ''' <summary>
        ''' Empty in this stub, unlike DevExpress, where BeginUpdate holds back redraws until
        ''' EndUpdate; here every change made in between still redraws the owner at once, and
        ''' EndUpdate redraws once more.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            Changed()
        End Sub

        Friend Sub Changed()
            If Owner IsNot Nothing Then
                Dim c = TryCast(Owner, DevExpress.XtraBars.Ribbon.GalleryControl)
                If c IsNot Nothing Then c.UpdateScroll()
                Owner.Invalidate()
            End If
        End Sub

        ''' <summary>Checking an item in a single-check mode unchecks the others of the gallery or group.</summary>
        Friend Sub ItemChecked(item As DevExpress.XtraBars.Ribbon.GalleryItem)
            If item.Checked Then
                Dim others As IEnumerable(Of DevExpress.XtraBars.Ribbon.GalleryItem) = Nothing
                Select Case ItemCheckMode
                    Case ItemCheckMode.SingleCheck, ItemCheckMode.SingleRadio
                        others = GetAllItems()
                    Case ItemCheckMode.SingleCheckInGroup, ItemCheckMode.SingleRadioInGroup
                        If item.GalleryGroup IsNot Nothing Then others = item.GalleryGroup.Items.ToList
                End Select
                If others IsNot Nothing Then
                    For Each o In others
                        If o IsNot item AndAlso o.Checked Then o.Checked = False
                    Next
                End If
            End If
            RaiseEvent ItemCheckedChanged(Me, New DevExpress.XtraBars.Ribbon.GalleryItemEventArgs(Me, item))
            Changed()
        End Sub

        Friend Sub Click(item As DevExpress.XtraBars.Ribbon.GalleryItem)
            If Not item.Enabled Then Return
            Select Case ItemCheckMode
                Case ItemCheckMode.None
                Case ItemCheckMode.SingleRadio, ItemCheckMode.SingleRadioInGroup
                    item.Checked = True
                Case Else
                    item.Checked = Not item.Checked
            End Select
            RaiseEvent ItemClick(Me, New DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs(Me, item))
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon

    Public Class GalleryItemEventArgs
        Inherits EventArgs

        Public Sub New(gallery As Global.DevExpress.XtraBars.Ribbon.Gallery.BaseGallery, item As GalleryItem)
            Me.Gallery = gallery
            Me.Item = item
        End Sub

        Public ReadOnly Property Gallery As Global.DevExpress.XtraBars.Ribbon.Gallery.BaseGallery
        Public ReadOnly Property Item As GalleryItem
    End Class

    Public Class GalleryItemClickEventArgs
        Inherits GalleryItemEventArgs

        Public Sub New(gallery As Global.DevExpress.XtraBars.Ribbon.Gallery.BaseGallery, item As GalleryItem)
            MyBase.New(gallery, item)
        End Sub
    End Class

    Public Delegate Sub GalleryItemEventHandler(sender As Object, e As GalleryItemEventArgs)
    Public Delegate Sub GalleryItemClickEventHandler(sender As Object, e As GalleryItemClickEventArgs)

    ''' <summary>An image with a caption; setting Checked, Visible or Enabled redraws the gallery.</summary>
    Public Class GalleryItem
        Private mChecked As Boolean
        Private mVisible As Boolean = True
        Private mEnabled As Boolean = True
        Private mCaption As String = ""
        Private mImage As Image

        Public Sub New()
        End Sub

        Public Sub New(image As Image, caption As String, description As String)
            mImage = image
            mCaption = If(caption, "")
            Me.Description = description
        End Sub

        Public Sub New(source As GalleryItem)
            mImage = source.Image
            mCaption = source.Caption
            Description = source.Description
            Tag = source.Tag
            Value = source.Value
            Hint = source.Hint
            mVisible = source.Visible
            mEnabled = source.Enabled
            mChecked = source.Checked
        End Sub

        Public Property GalleryGroup As GalleryItemGroup
        Public Property Description As String = ""
        Public Property Tag As Object
        Public Property Value As Object
        Public Property Hint As String = ""
        Public ReadOnly Property AppearanceCaption As New StateAppearances
        Public ReadOnly Property ImageOptions As New ImageOptions

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return mImage
            End Get
            Set(value As Image)
                mImage = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                Changed()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                Changed()
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(value As Boolean)
                If mChecked = value Then Return
                mChecked = value
                Dim g = Gallery
                If g IsNot Nothing Then g.ItemChecked(Me)
            End Set
        End Property

        Friend ReadOnly Property Gallery As Global.DevExpress.XtraBars.Ribbon.Gallery.BaseGallery
            Get
                If GalleryGroup Is Nothing Then Return Nothing
                Return GalleryGroup.Gallery
            End Get
        End Property

        Private Sub Changed()
            Dim g = Gallery
            If g IsNot Nothing Then g.Changed()
        End Sub
    End Class

    Public Class GalleryItemCollection
        Inherits Collection(Of GalleryItem)

        Friend Group As GalleryItemGroup

        Public Sub AddRange(items As GalleryItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GalleryItem)
            MyBase.InsertItem(index, item)
            item.GalleryGroup = Group
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed()
        End Sub

        Private Sub Changed()
            If Group IsNot Nothing AndAlso Group.Gallery IsNot Nothing Then Group.Gallery.Changed()
        End Sub
    End Class

    Public Class GalleryItemGroup
        Private mVisible As Boolean = True

        Public Sub New()
            Items = New GalleryItemCollection With {.Group = Me}
        End Sub

        Public ReadOnly Property Items As GalleryItemCollection
        Public Property Caption As String = ""
        Public Property Tag As Object
        Public Property Gallery As Global.DevExpress.XtraBars.Ribbon.Gallery.BaseGallery

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If Gallery IsNot Nothing Then Gallery.Changed()
            End Set
        End Property
    End Class

    Public Class GalleryItemGroupCollection
        Inherits Collection(Of GalleryItemGroup)

        Private ReadOnly mGallery As Global.DevExpress.XtraBars.Ribbon.Gallery.BaseGallery

        Friend Sub New(gallery As Global.DevExpress.XtraBars.Ribbon.Gallery.BaseGallery)
            mGallery = gallery
        End Sub

        Public Sub AddRange(groups As GalleryItemGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GalleryItemGroup)
            MyBase.InsertItem(index, item)
            item.Gallery = mGallery
            mGallery.Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            mGallery.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            mGallery.Changed()
        End Sub
    End Class

    Public Class GalleryControlGallery
        Inherits Global.DevExpress.XtraBars.Ribbon.Gallery.BaseGallery
    End Class

    ''' <summary>Shows the visible groups as captions over rows of item images with their captions; a click checks the item and raises ItemClick.</summary>
    Public Class GalleryControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly mGallery As New GalleryControlGallery

        Public Sub New()
            mGallery.Owner = Me
            AutoScroll = True
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Gallery As GalleryControlGallery
            Get
                Return mGallery
            End Get
        End Property

        Public Property DesignGalleryGroupIndex As Integer
        Public Property DesignGalleryItemIndex As Integer

        Private Iterator Function Cells() As IEnumerable(Of Tuple(Of Rectangle, GalleryItem, GalleryItemGroup))
            Dim w = mGallery.ImageSize.Width + 12
            Dim h = mGallery.ImageSize.Height + If(mGallery.ShowItemText, Font.Height * 2 + 6, 8)
            Dim cols = Math.Max(1, (ClientSize.Width - 4) \ w)
            Dim y = 2
            For Each g In mGallery.Groups
                If Not g.Visible Then Continue For
                If mGallery.ShowGroupCaption Then
                    Yield Tuple.Create(New Rectangle(2, y, ClientSize.Width - 4, Font.Height + 4), CType(Nothing, GalleryItem), g)
                    y += Font.Height + 6
                End If
                Dim n = 0
                For Each i In g.Items
                    If Not i.Visible Then Continue For
                    Yield Tuple.Create(New Rectangle(2 + (n Mod cols) * w, y + (n \ cols) * h, w - 4, h - 4), i, g)
                    n += 1
                Next
                y += ((n + cols - 1) \ cols) * h
            Next
        End Function

        Friend Sub UpdateScroll()
            Dim bottom = 0
            For Each c In Cells()
                bottom = Math.Max(bottom, c.Item1.Bottom)
            Next
            AutoScrollMinSize = New Size(0, bottom + 2)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
            For Each c In Cells()
                Dim r = c.Item1
                If c.Item2 Is Nothing Then
                    Using f As New Font(Font, FontStyle.Bold)
                        g.FillRectangle(SystemBrushes.Control, r)
                        g.DrawString(c.Item3.Caption, f, SystemBrushes.ControlText, r.X + 2, r.Y + 2)
                    End Using
                    Continue For
                End If
                Dim item = c.Item2
                If item.Checked Then g.FillRectangle(SystemBrushes.GradientInactiveCaption, r)
                Dim img = If(item.Image, item.ImageOptions.Image)
                Dim ir As New Rectangle(r.X + 4, r.Y + 2, mGallery.ImageSize.Width, mGallery.ImageSize.Height)
                If img IsNot Nothing Then
                    Dim scale = Math.Min(ir.Width / img.Width, ir.Height / img.Height)
                    Dim sw = CInt(img.Width * scale), sh = CInt(img.Height * scale)
                    g.DrawImage(img, ir.X + (ir.Width - sw) \ 2, ir.Y + (ir.Height - sh) \ 2, sw, sh)
                End If
                If mGallery.ShowItemText Then
                    Dim tr As New RectangleF(r.X, ir.Bottom + 2, r.Width, r.Bottom - ir.Bottom - 2)
                    Using sf As New StringFormat With {.Alignment = StringAlignment.Center}
                        g.DrawString(item.Caption, Font, If(item.Enabled, SystemBrushes.ControlText, SystemBrushes.GrayText), tr, sf)
                    End Using
                End If
                If item.Checked Then g.DrawRectangle(SystemPens.Highlight, r)
            Next
        End Sub

        Protected Overrides Sub OnResize(eventargs As EventArgs)
            MyBase.OnResize(eventargs)
            UpdateScroll()
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim p As New Point(e.X - AutoScrollPosition.X, e.Y - AutoScrollPosition.Y)
            For Each c In Cells().ToList
                If c.Item2 IsNot Nothing AndAlso c.Item1.Contains(p) Then
                    mGallery.Click(c.Item2)
                    Return
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The designer's inner part of a gallery control; the gallery control draws everything itself.</summary>
    Public Class GalleryControlClient
        Inherits Control

        Public Sub New()
            Visible = False
        End Sub

        Public Property GalleryControl As GalleryControl
    End Class

End Namespace

Namespace DevExpress.XtraTab

    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject
        Public ReadOnly Property HeaderActive As New AppearanceObject
    End Class

    Public Class TabPageChangedEventArgs
        Inherits EventArgs

        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            Me.PrevPage = prevPage
            Me.Page = page
        End Sub

        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage
    End Class

    Public Class TabPageChangingEventArgs
        Inherits TabPageChangedEventArgs

        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            MyBase.New(prevPage, page)
        End Sub

        Public Property Cancel As Boolean
    End Class

    Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As TabPageChangedEventArgs)
    Public Delegate Sub TabPageChangingEventHandler(sender As Object, e As TabPageChangingEventArgs)

    ''' <summary>
    ''' BorderStyle, MultiLine, LookAndFeel and Transition are only stored in this stub, unlike
    ''' DevExpress, where they change how the tabs are drawn and how pages are switched.
    ''' </summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private mPrev As XtraTabPage

        Public Sub New()
            Appearance.Owner = Me
        End Sub

        Public Shadows ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearancePage As New PageAppearance
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public ReadOnly Property Transition As DevExpress.Utils.Animation.Transition = New DevExpress.Utils.Animation.ControlTransition
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property MultiLine As DefaultBoolean

        Public Event SelectedPageChanged As TabPageChangedEventHandler
        Public Event SelectedPageChanging As TabPageChangingEventHandler

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If value IsNot Nothing AndAlso TabPages.Contains(value) Then SelectedTab = value
            End Set
        End Property

        Protected Overrides Sub OnSelecting(e As TabControlCancelEventArgs)
            MyBase.OnSelecting(e)
            Dim args As New TabPageChangingEventArgs(TryCast(SelectedTab, XtraTabPage), TryCast(e.TabPage, XtraTabPage))
            RaiseEvent SelectedPageChanging(Me, args)
            If args.Cancel Then e.Cancel = True
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Dim page = SelectedTabPage
            Dim prev = mPrev
            mPrev = page
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(prev, page))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each p In TabPages.OfType(Of XtraTabPage).Where(Function(x) Not x.PageVisible).ToList
                p.Detach()
            Next
        End Sub
    End Class

    ''' <summary>A tab page; PageVisible takes it out of its tab control and puts it back at its place.</summary>
    Public Class XtraTabPage
        Inherits TabPage

        Private mPageVisible As Boolean = True
        Private mOwner As TabControl
        Private mIndex As Integer

        Public ReadOnly Property Appearance As New PageAppearance
        Public ReadOnly Property ImageOptions As New ImageOptions

        Public Property PageVisible As Boolean
            Get
                Return mPageVisible
            End Get
            Set(value As Boolean)
                If value = mPageVisible Then Return
                mPageVisible = value
                ' Hiding takes the page out of TabPages in this stub, unlike DevExpress, where a
                ' hidden page stays in TabPages and only its header goes, so code that counts or
                ' indexes TabPages sees a different result.
                If Not value Then
                    Detach()
                ElseIf mOwner IsNot Nothing AndAlso Not mOwner.TabPages.Contains(Me) Then
                    Dim at = Math.Min(mIndex, mOwner.TabPages.Count)
                    mOwner.TabPages.Insert(at, Me)
                End If
            End Set
        End Property

        ''' <summary>Takes a hidden page out of its tab control (also when it was hidden before it was added).</summary>
        Friend Sub Detach()
            Dim owner = TryCast(Parent, TabControl)
            If owner Is Nothing Then Return
            mOwner = owner
            mIndex = owner.TabPages.IndexOf(Me)
            owner.TabPages.Remove(Me)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraNavBar

    Public Class NavBarItemLink
        Friend Sub New(item As NavBarItem, group As NavBarGroup)
            Me.Item = item
            Me.Group = group
        End Sub

        Public ReadOnly Property Item As NavBarItem
        Public ReadOnly Property Group As NavBarGroup

        Public ReadOnly Property Caption As String
            Get
                Return Item.Caption
            End Get
        End Property

        Public Property Visible As Boolean = True
    End Class

    Public Class NavBarLinkEventArgs
        Inherits EventArgs

        Public Sub New(link As NavBarItemLink)
            Me.Link = link
        End Sub

        Public ReadOnly Property Link As NavBarItemLink
    End Class

    Public Delegate Sub NavBarLinkEventHandler(sender As Object, e As NavBarLinkEventArgs)

    Public Class NavBarItem
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub

        Public Property Caption As String = ""
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Hint As String = ""
        Public Property SmallImageIndex As Integer = -1
        Public Property LargeImageIndex As Integer = -1
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public ReadOnly Property Appearance As New AppearanceObject

        Public Event LinkClicked As NavBarLinkEventHandler

        Friend Sub RaiseLinkClicked(link As NavBarItemLink)
            RaiseEvent LinkClicked(Me, New NavBarLinkEventArgs(link))
        End Sub
    End Class

    Public Class NavBarItemLinkCollection
        Inherits Collection(Of NavBarItemLink)

        Friend Group As NavBarGroup

        Public Overloads Function Add(item As NavBarItem) As NavBarItemLink
            Dim link As New NavBarItemLink(item, Group)
            Add(link)
            Return link
        End Function

        Public Sub AddRange(items As NavBarItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As NavBarItemLink)
            MyBase.InsertItem(index, item)
            Group.Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Group.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Group.Changed()
        End Sub
    End Class

    Public Class NavBarGroup
        Inherits Component

        Private mExpanded As Boolean = True
        Friend NavBar As NavBarControl

        Public Sub New()
            ItemLinks = New NavBarItemLinkCollection With {.Group = Me}
        End Sub

        Public Sub New(caption As String)
            Me.New()
            Me.Caption = caption
        End Sub

        Public ReadOnly Property ItemLinks As NavBarItemLinkCollection
        Public Property Caption As String = ""
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property SmallImageIndex As Integer = -1
        Public Property LargeImageIndex As Integer = -1
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ImageOptions As New ImageOptions

        Private mVisible As Boolean = True
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                Changed()
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return mExpanded
            End Get
            Set(value As Boolean)
                mExpanded = value
                Changed()
            End Set
        End Property

        Friend Sub Changed()
            If NavBar IsNot Nothing Then NavBar.Changed()
        End Sub
    End Class

    Public Class NavBarGroupCollection
        Inherits Collection(Of NavBarGroup)

        Friend NavBar As NavBarControl

        Public Sub AddRange(groups As NavBarGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As NavBarGroup)
            MyBase.InsertItem(index, item)
            item.NavBar = NavBar
            NavBar.Changed()
        End Sub

        Default Public Overloads ReadOnly Property Item(caption As String) As NavBarGroup
            Get
                Return Me.FirstOrDefault(Function(g) g.Caption = caption OrElse g.Name = caption)
            End Get
        End Property
    End Class

    Public Class NavBarItemCollection
        Inherits Collection(Of NavBarItem)

        Friend NavBar As NavBarControl

        Public Sub AddRange(items As NavBarItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If NavBar Is Nothing Then Return
            For Each g In NavBar.Groups
                g.ItemLinks.Clear()
            Next
        End Sub
    End Class

    ''' <summary>Shows each group caption with its links under it; a click on a link raises LinkClicked, on a group folds it.</summary>
    Public Class NavBarControl
        Inherits Panel
        Implements ISupportInitialize

        Private mUpdating As Integer

        Public Sub New()
            Groups = New NavBarGroupCollection With {.NavBar = Me}
            Items = New NavBarItemCollection With {.NavBar = Me}
            AutoScroll = True
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public ReadOnly Property Groups As NavBarGroupCollection
        Public ReadOnly Property Items As NavBarItemCollection
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property ActiveGroup As NavBarGroup
        Public Property SmallImages As Object
        Public Property View As Object

        Public Event LinkClicked As NavBarLinkEventHandler

        Public Sub BeginUpdate()
            mUpdating += 1
        End Sub

        Public Sub EndUpdate()
            mUpdating = Math.Max(0, mUpdating - 1)
            Changed()
        End Sub

        Friend Sub Changed()
            If mUpdating > 0 Then Return
            Dim rows = Layout().Count
            AutoScrollMinSize = New Size(0, rows * RowHeight + 2)
            Invalidate()
        End Sub

        Private ReadOnly Property RowHeight As Integer
            Get
                Return Font.Height + 6
            End Get
        End Property

        Private Shadows Function Layout() As List(Of Object)
            Dim rows As New List(Of Object)
            For Each g In Groups
                If Not g.Visible Then Continue For
                rows.Add(g)
                If g.Expanded Then
                    For Each l In g.ItemLinks
                        If l.Visible AndAlso l.Item.Visible Then rows.Add(l)
                    Next
                End If
            Next
            Return rows
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim y = AutoScrollPosition.Y
            For Each r In Layout()
                Dim rect As New Rectangle(0, y, ClientSize.Width, RowHeight)
                If TypeOf r Is NavBarGroup Then
                    e.Graphics.FillRectangle(SystemBrushes.Control, rect)
                    Using f As New Font(Font, FontStyle.Bold)
                        e.Graphics.DrawString(DirectCast(r, NavBarGroup).Caption, f, SystemBrushes.ControlText, 4, y + 3)
                    End Using
                Else
                    e.Graphics.DrawString(DirectCast(r, NavBarItemLink).Caption, Font, Brushes.Blue, 16, y + 3)
                End If
                y += RowHeight
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim index = (e.Y - AutoScrollPosition.Y) \ RowHeight
            Dim rows = Layout()
            If index < 0 OrElse index >= rows.Count Then Return
            Dim g = TryCast(rows(index), NavBarGroup)
            If g IsNot Nothing Then
                g.Expanded = Not g.Expanded
                ActiveGroup = g
                Return
            End If
            Dim link = DirectCast(rows(index), NavBarItemLink)
            If Not link.Item.Enabled Then Return
            link.Item.RaiseLinkClicked(link)
            RaiseEvent LinkClicked(Me, New NavBarLinkEventArgs(link))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

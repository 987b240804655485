' Stand-in for the CAD engine control: a plain control that keeps, draws and saves its entities.
Imports System.Drawing
Imports System.Windows.Forms

Namespace CADEngine.NET

    ''' <summary>
    ''' The drawing control. Entities live in a list (the drawing) or in symbol definitions; every
    ''' entity has a handle. A handle of -1 in the Set... calls means the defaults for new entities.
    ''' Angles are radians, lengths drawing units, colours System.Drawing.Color.
    ''' </summary>
    Partial Public Class CADControl
        Inherits Control

        Public Event SelectObjectEvent()
        Public Event DeSelectAllEvent()
        Public Event NewCommand(ByVal id As Integer)
        Public Event NewCommandLine()
        Public Event NewMessage()
        Public Event ToolComplete(ByVal id As Integer)
        Public Event UserToolLButtonDown(ByVal x As Double, ByVal y As Double)
        Public Event EnterKey()
        Public Event EscapeKey()
        Public Event DeleteKey()
        Public Event SpaceBar()
        Public Event DirectDistance(ByVal d As Double)
        Public Event DimDistInput(ByVal d As Double)
        Public Event DrawingModified()
        Public Event XY(ByVal x As Double, ByVal y As Double)
        Public Event MeasureDistanceSegmentLength(ByVal dist As Double)
        Public Event MeasureAngleToolComplete(ByVal angle As Double)

        Private mDrawing As New List(Of CadEntity)
        Private mSection As List(Of CadEntity)
        Private mAll As New Dictionary(Of Integer, CadEntity)
        Private mDefs As New List(Of SymbolDef)
        Private mLayers As New Dictionary(Of Integer, LayerInfo)
        ' Handles start above any position in a selection, so GetKind and GetSymbolName also take a position.
        Private Const FirstHandle As Integer = &H100000
        Private mNextHandle As Integer = FirstHandle
        Private mLastHandle As Integer = -1
        Private mCurrent As Integer = -1
        Private mWalk As Integer = -1
        Private mSelWalk As New List(Of CadEntity)
        Private mSelIndex As Integer = -1
        Private mDefWalk As Integer = -1

        ' Defaults for new entities.
        Private mLayer As Integer = 0
        Private mColor As Color = Color.Black
        Private mLineType As Integer = 0
        Private mLineWidth As Integer = 0
        Private mTextHeight As Double = 0.25
        Private mTextFont As String = "Arial"
        Private mTextAngle As Double = 0
        Private mTextJust As Integer = 76
        Private mDimTextHeight As Double = 0.125
        Private mDimOverwrite As String = ""

        ' Selection filter: -1 (or Nothing for the colour) matches anything.
        Private mFilterKind As Integer = -1
        Private mFilterLayer As Integer = -1
        Private mFilterColor As Object = Nothing
        Private mFilterStyle As Integer = -1
        Private mFilterWidth As Integer = -1
        Private mFilterActive As Boolean
        Private mAddToSelection As Boolean = False

        Private mSeamLayer As Integer = 0
        Private mSeamColor As Color = Color.Black
        Private mBitmapPPI As Double = 100
        Private mConstructionPoint As Boolean
        Private mHandlePoint As Boolean
        Private mPreviewMode As Boolean
        Private mAutoFocus As Boolean
        Private mFillDisplay As Boolean
        Private mInterceptCommand As Boolean

        Public Sub New()
            mSection = mDrawing
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = Color.White
        End Sub

#Region "Entities"

        Private Function Find(ByVal h As Long) As CadEntity
            Dim e As CadEntity = Nothing
            If h > 0 AndAlso h <= Integer.MaxValue AndAlso mAll.TryGetValue(CInt(h), e) Then Return e
            Return Nothing
        End Function

        ''' <summary>The entity of a handle or, below the first handle, the one at that position in the selection (0 first).</summary>
        Private Function FindOrSelected(ByVal h As Long) As CadEntity
            If h < 0 OrElse h >= FirstHandle Then Return Find(h)
            Dim sel As List(Of CadEntity) = Selection()
            Return If(h < sel.Count, sel(CInt(h)), Nothing)
        End Function

        Private Function NewEntity(ByVal kind As Integer, ByVal ParamArray pts() As DPt) As CadEntity
            Dim e As New CadEntity With {.Kind = kind, .Layer = mLayer, .Color = mColor, .LineType = mLineType, .LineWidth = mLineWidth,
                                         .Height = mTextHeight, .Font = mTextFont, .Angle = mTextAngle, .Just = mTextJust}
            e.P.AddRange(pts)
            Return e
        End Function

        ''' <summary>Gives the entity a handle and puts it at the end of the current section.</summary>
        Private Function Append(ByVal e As CadEntity, Optional ByVal list As List(Of CadEntity) = Nothing) As CadEntity
            e.Handle = mNextHandle
            mNextHandle += 1
            mAll(e.Handle) = e
            If list Is Nothing Then list = mSection
            list.Add(e)
            If list Is mDrawing Then mLastHandle = e.Handle
            If list Is mSection Then mCurrent = e.Handle
            Invalidate()
            Return e
        End Function

        Private Sub Modified()
            Invalidate()
            RaiseEvent DrawingModified()
        End Sub

        Public Function AddLine(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double) As Boolean
            Append(NewEntity(1, New DPt(x0, y0), New DPt(x1, y1)))
            Return True
        End Function

        Public Function AddPoint(ByVal x As Double, ByVal y As Double) As Boolean
            Append(NewEntity(2, New DPt(x, y)))
            Return True
        End Function

        ''' <summary>The arc from (x0,y0) through (x1,y1) to (x2,y2).</summary>
        Public Function AddArc(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double) As Boolean
            Dim e As CadEntity = NewEntity(8)
            e.SetArc(New DPt(x0, y0), New DPt(x1, y1), New DPt(x2, y2))
            Append(e)
            Return True
        End Function

        ''' <summary>The circle about (x0,y0) through (x1,y1).</summary>
        Public Function AddCircle(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double) As Boolean
            Append(NewEntity(3, New DPt(x0, y0), New DPt(x1, y1)))
            Return True
        End Function

        ''' <summary>The parabola from (x0,y0) to (x2,y2) pulled towards (x1,y1).</summary>
        Public Function AddParabola(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double) As Boolean
            Append(NewEntity(102, New DPt(x0, y0), New DPt(x1, y1), New DPt(x2, y2)))
            Return True
        End Function

        Public Function AddText(ByVal x As Double, ByVal y As Double, ByVal s As String) As Boolean
            Dim e As CadEntity = NewEntity(7, New DPt(x, y))
            e.Str = If(s, "")
            Append(e)
            Return True
        End Function

        Public Function AddSymbol(ByVal name As String, ByVal x As Double, ByVal y As Double) As Boolean
            Return SymbolPlace(name, x, y)
        End Function

        ''' <summary>Places an image file with its lower-left corner at (x,y), sized by SetBitmapPixelsPerInch.</summary>
        Public Function AddBitmapEntity(ByVal path As String, Optional ByVal x As Double = 0, Optional ByVal y As Double = 0) As Boolean
            If String.IsNullOrEmpty(path) OrElse Not IO.File.Exists(path) Then Return False
            Try
                Dim img As Image
                Using fs As New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read)
                    img = New Bitmap(Image.FromStream(fs))
                End Using
                Dim e As CadEntity = NewEntity(20, New DPt(x, y), New DPt(x + img.Width / mBitmapPPI, y + img.Height / mBitmapPPI))
                e.Str = path
                e.Image = img
                Append(e)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Sub SetBitmapPixelsPerInch(ByVal ppi As Double)
            If ppi > 0 Then mBitmapPPI = ppi
        End Sub

        Private Function Live(ByVal list As List(Of CadEntity)) As List(Of CadEntity)
            Return list.FindAll(Function(e) Not e.Erased)
        End Function

        Public Function First(ByRef h As Long) As Boolean
            mWalk = mSection.FindIndex(Function(e) Not e.Erased)
            If mWalk < 0 Then Return False
            h = mSection(mWalk).Handle
            mCurrent = h
            Return True
        End Function

        Public Function [Next](ByRef h As Long) As Boolean
            If mWalk < 0 Then Return False
            mWalk = mSection.FindIndex(mWalk + 1, Function(e) Not e.Erased)
            If mWalk < 0 Then Return False
            h = mSection(mWalk).Handle
            mCurrent = h
            Return True
        End Function

        Public Function Last(ByRef h As Long) As Boolean
            Dim i As Integer = mSection.FindLastIndex(Function(e) Not e.Erased)
            If i < 0 Then Return False
            h = mSection(i).Handle
            mCurrent = h
            Return True
        End Function

        Public Function GetLastHandle() As Integer
            Return mLastHandle
        End Function

        Public Function SetCurrentEntity(ByVal h As Long) As Boolean
            If Find(h) Is Nothing Then Return False
            mCurrent = h
            Return True
        End Function

        Public Function GetCurrentEntity(ByRef h As Long) As Boolean
            h = mCurrent
            Return Find(h) IsNot Nothing
        End Function

        Public Function IsValid(ByVal h As Long) As Boolean
            Dim e As CadEntity = Find(h)
            Return e IsNot Nothing AndAlso Not e.Erased
        End Function

        Public Function GetKind(ByVal h As Long) As Integer
            Dim e As CadEntity = FindOrSelected(h)
            Return If(e Is Nothing, 0, e.Kind)
        End Function

        Public Function GetEntityCount() As Integer
            Return Live(mDrawing).Count
        End Function

        Public Function IsDrawingEmpty() As Boolean
            Return GetEntityCount() = 0
        End Function

        ''' <summary>Empties the drawing; symbol definitions stay until UnloadUnusedSymbolDefinitions.</summary>
        Public Sub ClearDrawing()
            For Each e As CadEntity In mDrawing
                mAll.Remove(e.Handle)
            Next
            mDrawing.Clear()
            mSection = mDrawing
            mLastHandle = -1 : mCurrent = -1 : mWalk = -1
            mSelWalk.Clear()
            Invalidate()
        End Sub

        Public Function GetPoint(ByVal h As Long, ByVal index As Integer, ByRef x As Double, ByRef y As Double) As Boolean
            Dim e As CadEntity = Find(h)
            If e Is Nothing OrElse index < 0 OrElse index >= e.P.Count Then Return False
            x = e.P(index).X : y = e.P(index).Y
            Return True
        End Function

        ''' <summary>Moves one point of an entity; an arc keeps passing through its old middle point.</summary>
        Public Function SetPoint(ByVal h As Long, ByVal index As Integer, ByVal x As Double, ByVal y As Double) As Boolean
            Dim e As CadEntity = Find(h)
            If e Is Nothing OrElse index < 0 OrElse index >= e.P.Count Then Return False
            If e.Kind = 8 Then
                If index = 2 Then
                    e.Transform(New Double() {1, 0, 0, 1, x - e.P(2).X, y - e.P(2).Y})
                Else
                    Dim a As DPt = e.P(0), m As DPt = e.PointAt(0.5), c As DPt = e.P(1)
                    If index = 0 Then a = New DPt(x, y) Else c = New DPt(x, y)
                    e.SetArc(a, m, c)
                End If
            Else
                e.P(index) = New DPt(x, y)
            End If
            Modified()
            Return True
        End Function

        Public Function GetArcData(ByVal h As Long, ByRef cx As Double, ByRef cy As Double, ByRef radius As Double, ByRef startAngle As Double, ByRef spanAngle As Double) As Boolean
            Dim e As CadEntity = Find(h)
            If e Is Nothing OrElse (e.Kind <> 8 AndAlso e.Kind <> 3) Then Return False
            If e.Kind = 3 Then
                cx = e.P(0).X : cy = e.P(0).Y : radius = e.Radius : startAngle = 0 : spanAngle = 2 * Math.PI
            Else
                cx = e.P(2).X : cy = e.P(2).Y : radius = e.Radius : startAngle = e.StartAngle : spanAngle = e.Span
            End If
            Return True
        End Function

        Public Function GetTextString(ByVal h As Long) As String
            Dim e As CadEntity = Find(h)
            Return If(e Is Nothing OrElse e.Kind <> 7, "", e.Str)
        End Function

        Public Function SetErased(ByVal h As Long, ByVal erased As Boolean) As Boolean
            Dim e As CadEntity = Find(h)
            If e Is Nothing Then Return False
            e.Erased = erased
            If erased Then e.Selected = False
            Modified()
            Return True
        End Function

        ''' <summary>Removes the erased entities for good.</summary>
        Public Sub PurgeErased()
            For Each l As List(Of CadEntity) In AllLists()
                For Each e As CadEntity In l.FindAll(Function(q) q.Erased)
                    mAll.Remove(e.Handle)
                Next
                l.RemoveAll(Function(q) q.Erased)
            Next
            mWalk = -1
            Invalidate()
        End Sub

        Private Function AllLists() As List(Of List(Of CadEntity))
            Dim r As New List(Of List(Of CadEntity)) From {mDrawing}
            For Each d As SymbolDef In mDefs
                r.Add(d.Items)
            Next
            Return r
        End Function

        Public Function SetXData(ByVal h As Long, ByVal slot As Integer, ByVal value As Integer) As Boolean
            Dim e As CadEntity = Find(h)
            If e Is Nothing Then Return False
            e.XData(slot) = value
            Return True
        End Function

        Public Function GetXData(ByVal h As Long, ByVal slot As Integer) As Integer
            Dim e As CadEntity = Find(h)
            Dim v As Integer = 0
            If e IsNot Nothing Then e.XData.TryGetValue(slot, v)
            Return v
        End Function

        Public Function Draw(ByVal h As Long) As Boolean
            Invalidate()
            Return Find(h) IsNot Nothing
        End Function

#End Region

#Region "Properties of entities and defaults (handle -1)"

        Friend Shared Function ToColor(ByVal c As Object) As Color
            If TypeOf c Is Color Then Return Color.FromArgb(255, DirectCast(c, Color))
            If c Is Nothing Then Return Color.Black
            Dim n As Integer = CInt(c)
            Return Color.FromArgb(n And &HFF, (n >> 8) And &HFF, (n >> 16) And &HFF)
        End Function

        ''' <summary>Runs the setter on the entity h, or on the defaults when h is -1.</summary>
        Private Function SetProp(ByVal h As Long, ByVal onEntity As Action(Of CadEntity), ByVal onDefault As Action) As Boolean
            If h = -1 Then
                onDefault()
                Return True
            End If
            Dim e As CadEntity = Find(h)
            If e Is Nothing Then Return False
            onEntity(e)
            Invalidate()
            Return True
        End Function

        Public Function SetColor(Optional ByVal LayNumber As Long = -1, Optional ByVal Color As Object = Nothing) As Boolean
            Dim col As System.Drawing.Color = ToColor(Color)
            Return SetProp(LayNumber, Sub(e) e.Color = col, Sub() mColor = col)
        End Function

        ''' <summary>Sets the colour for new entities.</summary>
        Public Function SetColor(ByVal lColor As System.Drawing.Color) As Boolean
            Return SetColor(-1, lColor)
        End Function

        ''' <summary>Sets the colour for new entities.</summary>
        Public Function SetColor(ByVal CADColour As Object) As Boolean
            Return SetColor(-1, CADColour)
        End Function

        Public Function SetColorRGB(ByVal h As Long, ByVal c As Object) As Boolean
            Return SetColor(h, c)
        End Function

        Public Function GetColorRGB(ByVal h As Long, ByRef r As Integer, ByRef g As Integer, ByRef b As Integer) As Boolean
            Dim e As CadEntity = Find(h)
            Dim c As Color = If(e Is Nothing, mColor, e.Color)
            r = c.R : g = c.G : b = c.B
            Return e IsNot Nothing
        End Function

        Public Function SetLayer(Optional ByVal LayNumber As Long = -1, Optional ByVal lLayer As Integer = 0) As Boolean
            Return SetProp(LayNumber, Sub(e) e.Layer = lLayer, Sub() mLayer = lLayer)
        End Function

        ''' <summary>Sets the layer for new entities.</summary>
        Public Function SetLayer(ByVal CADLayer As Long) As Boolean
            Return SetLayer(-1, CInt(CADLayer))
        End Function

        Public Function GetLayer(ByVal h As Long) As Integer
            Dim e As CadEntity = Find(h)
            Return If(e Is Nothing, mLayer, e.Layer)
        End Function

        Public Function GetLayerIndex(ByVal h As Long) As Integer
            Return GetLayer(h)
        End Function

        Public Function SetLineType(ByVal h As Long, ByVal lt As Integer) As Boolean
            Return SetProp(h, Sub(e) e.LineType = lt, Sub() mLineType = lt)
        End Function

        Public Function GetLineType(ByVal h As Long) As Integer
            Dim e As CadEntity = Find(h)
            Return If(e Is Nothing, mLineType, e.LineType)
        End Function

        Public Function SetLineWidth(ByVal h As Long, ByVal w As Integer) As Boolean
            Return SetProp(h, Sub(e) e.LineWidth = w, Sub() mLineWidth = w)
        End Function

        Public Function GetLineWidth(ByVal h As Long) As Integer
            Dim e As CadEntity = Find(h)
            Return If(e Is Nothing, mLineWidth, e.LineWidth)
        End Function

        Private Shared ReadOnly LineTypeNames() As String = {"Continuous", "Dashed", "Dotted", "Dash dot", "Dash dot dot", "Center", "Hidden", "Phantom"}

        Public Function GetLineTypeDescription(ByVal lt As Integer) As String
            If lt < 0 Then Return "By layer"
            Return LineTypeNames(lt Mod LineTypeNames.Length)
        End Function

        Public Function SetTextHeight(ByVal h As Long, ByVal v As Double) As Boolean
            Return SetProp(h, Sub(e) e.Height = v, Sub() mTextHeight = v)
        End Function

        Public Function SetFontSize(ByVal h As Long, ByVal v As Double) As Boolean
            Return SetTextHeight(h, v)
        End Function

        Public Function SetTextFont(ByVal h As Long, ByVal f As String) As Boolean
            Return SetProp(h, Sub(e) e.Font = f, Sub() mTextFont = f)
        End Function

        Public Function SetTextAngle(ByVal h As Long, ByVal a As Double) As Boolean
            Return SetProp(h, Sub(e) e.Angle = a, Sub() mTextAngle = a)
        End Function

        ''' <summary>Justification as a letter code: 76 (L) left, 67 (C) centre, 82 (R) right.</summary>
        Public Function SetTextJustification(ByVal h As Long, ByVal j As Integer) As Boolean
            Return SetProp(h, Sub(e) e.Just = j, Sub() mTextJust = j)
        End Function

        Public Function GetTextHeight(ByVal h As Long) As Double
            Dim e As CadEntity = Find(h)
            Return If(e Is Nothing, mTextHeight, e.Height)
        End Function

        Public Function GetTextFont(ByVal h As Long) As String
            Dim e As CadEntity = Find(h)
            Return If(e Is Nothing, mTextFont, e.Font)
        End Function

        Public Function GetTextAngle(ByVal h As Long) As Double
            Dim e As CadEntity = Find(h)
            Return If(e Is Nothing, mTextAngle, e.Angle)
        End Function

        Public Function GetTextJustification(ByVal h As Long) As Integer
            Dim e As CadEntity = Find(h)
            Return If(e Is Nothing, mTextJust, e.Just)
        End Function

        Public Function SetDimTextHeight(ByVal h As Long, ByVal v As Double) As Boolean
            mDimTextHeight = v
            Return True
        End Function

        Public Function SetDimOverwriteString(ByVal h As Long, ByVal s As String) As Boolean
            mDimOverwrite = If(s, "")
            Return True
        End Function

        Public Function SetEntityFillFlag(ByVal h As Long, ByVal fill As Boolean) As Boolean
            Return SetProp(h, Sub(e) e.Filled = fill, Sub()
                                                        End Sub)
        End Function

        Public Sub SetFillDisplay(ByVal b As Boolean)
            mFillDisplay = b
            Invalidate()
        End Sub

        Public Sub SetSeamAllowanceLayer(ByVal layer As Integer)
            mSeamLayer = layer
        End Sub

        Public Sub SetSeamAllowanceColor(ByVal c As Object)
            mSeamColor = ToColor(c)
        End Sub

#End Region

#Region "Layers"

        Private Shared ReadOnly DefaultLayer As New LayerInfo

        ''' <summary>The layer's settings (those of a plain layer when none were made).</summary>
        Private Function LayerOf(ByVal n As Integer) As LayerInfo
            Dim l As LayerInfo = Nothing
            If mLayers.TryGetValue(n, l) Then Return l
            Return DefaultLayer
        End Function

        ''' <summary>The layer's settings, made when missing, to be changed.</summary>
        Private Function EditLayer(ByVal n As Integer) As LayerInfo
            Dim l As LayerInfo = Nothing
            If Not mLayers.TryGetValue(n, l) Then
                l = New LayerInfo
                mLayers(n) = l
            End If
            Return l
        End Function

        Public Function SetLayerName(ByVal n As Integer, ByVal name As String) As Boolean
            EditLayer(n).Name = If(name, "")
            Return True
        End Function

        Public Function SetLayerDisplay(ByVal n As Integer, ByVal show As Boolean) As Boolean
            EditLayer(n).Display = show
            Invalidate()
            Return True
        End Function

        Public Function GetLayerDisplay(ByVal n As Integer) As Boolean
            Return LayerOf(n).Display
        End Function

        Public Function SetLayerLock(ByVal n As Integer, ByVal locked As Boolean) As Boolean
            EditLayer(n).Locked = locked
            Return True
        End Function

        Public Function GetLayerHasData(ByVal n As Integer) As Boolean
            Return mDrawing.Exists(Function(e) Not e.Erased AndAlso e.Layer = n)
        End Function

        Private Function Shown(ByVal e As CadEntity) As Boolean
            Return Not e.Erased AndAlso LayerOf(e.Layer).Display
        End Function

#End Region

#Region "Selection"

        Private Function Selectable(ByVal e As CadEntity) As Boolean
            If e.Erased OrElse Not LayerOf(e.Layer).Display OrElse LayerOf(e.Layer).Locked Then Return False
            If Not mFilterActive Then Return True
            If mFilterKind <> -1 AndAlso e.Kind <> mFilterKind Then Return False
            If mFilterLayer <> -1 AndAlso e.Layer <> mFilterLayer Then Return False
            If mFilterStyle <> -1 AndAlso e.LineType <> mFilterStyle Then Return False
            If mFilterWidth <> -1 AndAlso e.LineWidth <> mFilterWidth Then Return False
            If mFilterColor IsNot Nothing AndAlso e.Color.ToArgb() <> ToColor(mFilterColor).ToArgb() Then Return False
            Return True
        End Function

        Private Function Selection() As List(Of CadEntity)
            Return mDrawing.FindAll(Function(e) e.Selected AndAlso Not e.Erased)
        End Function

        ''' <summary>Filter on kind, layer, colour, line type and width; -1 matches any.</summary>
        Public Function SetSelectionFilter(ByVal kind As Integer, Optional ByVal layer As Integer = -1, Optional ByVal color As Object = -1, Optional ByVal style As Integer = -1, Optional ByVal width As Integer = -1) As Boolean
            mFilterKind = kind : mFilterLayer = layer : mFilterStyle = style : mFilterWidth = width
            mFilterColor = If(TypeOf color Is Color, color, If(color Is Nothing OrElse CInt(color) = -1, Nothing, color))
            Return True
        End Function

        Public Function SetSelectionFilterByRGB(ByVal kind As Integer, ByVal layer As Integer, ByVal r As Integer, ByVal g As Integer, ByVal b As Integer, ByVal style As Integer, ByVal width As Integer) As Boolean
            Return SetSelectionFilter(kind, layer, Color.FromArgb(r, g, b), style, width)
        End Function

        Public Sub SetSelectionFilterActive(ByVal active As Boolean)
            mFilterActive = active
        End Sub

        Public Sub ClearSelectionFilter()
            SetSelectionFilter(-1, -1)
            mFilterActive = False
        End Sub

        Public Sub SetAddToSelection(ByVal add As Boolean)
            mAddToSelection = add
        End Sub

        ''' <summary>Selects every entity the filter (when active) lets through, and only those.</summary>
        Public Function SelectAll() As Boolean
            For Each e As CadEntity In mDrawing
                e.Selected = Selectable(e)
            Next
            Invalidate()
            Return IsAnythingSelected()
        End Function

        Public Function DeSelectAll() As Boolean
            For Each e As CadEntity In mDrawing
                e.Selected = False
            Next
            Invalidate()
            Return True
        End Function

        Public Function ReverseSelection() As Boolean
            For Each e As CadEntity In mDrawing
                e.Selected = Not e.Selected AndAlso Selectable(e)
            Next
            Invalidate()
            Return True
        End Function

        Public Function SetSelected(ByVal h As Long, ByVal sel As Boolean) As Boolean
            Dim e As CadEntity = Find(h)
            If e Is Nothing OrElse e.Erased Then Return False
            e.Selected = sel
            Invalidate()
            Return True
        End Function

        Public Function IsAnythingSelected() As Boolean
            Return mDrawing.Exists(Function(e) e.Selected AndAlso Not e.Erased)
        End Function

        Public Function GetSelectionCount() As Integer
            Return Selection().Count
        End Function

        Public Function FirstSelected(ByRef h As Long) As Boolean
            mSelWalk = Selection()
            mSelIndex = 0
            If mSelWalk.Count = 0 Then Return False
            h = mSelWalk(0).Handle
            mCurrent = h
            Return True
        End Function

        Public Function NextSelected(ByRef h As Long) As Boolean
            mSelIndex += 1
            If mSelIndex >= mSelWalk.Count Then Return False
            h = mSelWalk(mSelIndex).Handle
            mCurrent = h
            Return True
        End Function

        ''' <summary>The selected handles as a chain, each entity followed by the one touching its free end; n gets the count.</summary>
        Public Function SortSelected(ByRef n As Long) As ArrayList
            Dim rest As List(Of CadEntity) = Selection()
            Dim r As New ArrayList
            If rest.Count > 0 Then
                Dim cur As CadEntity = rest(0)
                rest.RemoveAt(0)
                r.Add(cur.Handle)
                Dim tail As DPt = EndOf(cur, True)
                While rest.Count > 0
                    Dim best As Integer = 0, bestD As Double = Double.MaxValue, flip As Boolean = False
                    For i As Integer = 0 To rest.Count - 1
                        Dim d0 As Double = CadEntity.Dist(tail, EndOf(rest(i), False)), d1 As Double = CadEntity.Dist(tail, EndOf(rest(i), True))
                        If d0 < bestD Then bestD = d0 : best = i : flip = False
                        If d1 < bestD Then bestD = d1 : best = i : flip = True
                    Next
                    cur = rest(best)
                    rest.RemoveAt(best)
                    r.Add(cur.Handle)
                    tail = EndOf(cur, Not flip)
                End While
            End If
            n = r.Count
            Return r
        End Function

        Private Shared Function EndOf(ByVal e As CadEntity, ByVal atEnd As Boolean) As DPt
            Select Case e.Kind
                Case 1, 8 : Return If(atEnd, e.P(1), e.P(0))
                Case 102 : Return If(atEnd, e.P(2), e.P(0))
            End Select
            Return e.P(0)
        End Function

        Public Function SelectWindow(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double) As Boolean
            Return SelectBox(x0, y0, x1, y1, False)
        End Function

        Public Function SelectCrossing(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double) As Boolean
            Return SelectBox(x0, y0, x1, y1, True)
        End Function

        Private Function SelectBox(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double, ByVal crossing As Boolean) As Boolean
            Dim bx0 As Double = Math.Min(x0, x1), bx1 As Double = Math.Max(x0, x1), by0 As Double = Math.Min(y0, y1), by1 As Double = Math.Max(y0, y1)
            Dim found As Boolean = False
            If Not mAddToSelection Then DeSelectAll()
            For Each e As CadEntity In mDrawing
                If Not Selectable(e) Then Continue For
                Dim ex() As Double = Extents(e)
                Dim inside As Boolean = ex(0) >= bx0 AndAlso ex(2) <= bx1 AndAlso ex(1) >= by0 AndAlso ex(3) <= by1
                Dim s As List(Of DPt) = Sampled(e)
                Dim cross As Boolean = s.Exists(Function(q) q.X >= bx0 AndAlso q.X <= bx1 AndAlso q.Y >= by0 AndAlso q.Y <= by1)
                Dim box() As DPt = {New DPt(bx0, by0), New DPt(bx1, by0), New DPt(bx1, by1), New DPt(bx0, by1)}
                For i As Integer = 0 To If(e.Kind = 14, -1, s.Count - 2)   ' an edge of the entity across the box
                    For k As Integer = 0 To 3
                        If SegCross(s(i), s(i + 1), box(k), box((k + 1) Mod 4), Nothing) Then cross = True
                    Next
                Next
                If inside OrElse (crossing AndAlso cross) Then e.Selected = True : found = True
            Next
            Invalidate()
            Return found
        End Function

        Public Function SelectObject(ByVal x As Double, ByVal y As Double, Optional ByVal add As Boolean = False) As Boolean
            Dim e As CadEntity = Nearest(x, y, PickTolerance())
            If e Is Nothing Then Return False
            If Not (mAddToSelection OrElse add) Then DeSelectAll()
            e.Selected = True
            Invalidate()
            Return True
        End Function

        ''' <summary>Handle of the entity nearest (x,y) within a few pixels, else -1.</summary>
        Public Function FindEntity(ByVal x As Double, ByVal y As Double) As Integer
            Dim e As CadEntity = Nearest(x, y, PickTolerance())
            Return If(e Is Nothing, -1, e.Handle)
        End Function

        Private Function PickTolerance() As Double
            Return Math.Max(0.02, Math.Min(0.5, 6 / mScale))
        End Function

        Private Function Nearest(ByVal x As Double, ByVal y As Double, ByVal tol As Double) As CadEntity
            Dim best As CadEntity = Nothing, bestD As Double = tol
            Dim q As New DPt(x, y)
            For Each e As CadEntity In mDrawing
                If Not Selectable(e) Then Continue For
                Dim d As Double = DistanceTo(e, q)
                If d <= bestD Then bestD = d : best = e
            Next
            Return best
        End Function

        Private Function DistanceTo(ByVal e As CadEntity, ByVal q As DPt) As Double
            If e.Kind = 7 OrElse e.Kind = 20 OrElse e.Kind = 14 Then
                ' Text, images and symbols are hit anywhere in their box.
                Dim ex() As Double = Extents(e)
                Return Math.Sqrt(Math.Max(0, Math.Max(ex(0) - q.X, q.X - ex(2))) ^ 2 + Math.Max(0, Math.Max(ex(1) - q.Y, q.Y - ex(3))) ^ 2)
            End If
            Dim pts As List(Of DPt) = Sampled(e)
            If pts.Count = 1 Then Return CadEntity.Dist(pts(0), q)
            Dim best As Double = Double.MaxValue
            For i As Integer = 0 To pts.Count - 2
                best = Math.Min(best, SegDist(q, pts(i), pts(i + 1)))
            Next
            Return best
        End Function

        Private Shared Function SegDist(ByVal q As DPt, ByVal a As DPt, ByVal b As DPt) As Double
            Dim dx As Double = b.X - a.X, dy As Double = b.Y - a.Y
            Dim l2 As Double = dx * dx + dy * dy
            Dim t As Double = If(l2 = 0, 0, Math.Max(0, Math.Min(1, ((q.X - a.X) * dx + (q.Y - a.Y) * dy) / l2)))
            Return CadEntity.Dist(q, New DPt(a.X + t * dx, a.Y + t * dy))
        End Function

        Public Function EraseSelected() As Boolean
            Dim sel As List(Of CadEntity) = Selection()
            For Each e As CadEntity In sel
                e.Erased = True : e.Selected = False
            Next
            If sel.Count > 0 Then Modified()
            Return sel.Count > 0
        End Function

#End Region

#Region "Editing the selection"

        Private Sub TransformSelected(ByVal m As Double(), ByVal copy As Boolean)
            For Each e As CadEntity In Selection()
                If copy Then
                    Dim c As CadEntity = e.Clone()
                    c.Transform(m)
                    Append(c, mDrawing)
                Else
                    e.Transform(m)
                End If
            Next
            Modified()
        End Sub

        Private Shared Function Rotation(ByVal cx As Double, ByVal cy As Double, ByVal a As Double) As Double()
            Dim c As Double = Math.Cos(a), s As Double = Math.Sin(a)
            Return New Double() {c, -s, s, c, cx - c * cx + s * cy, cy - s * cx - c * cy}
        End Function

        Private Shared Function Mirror(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double) As Double()
            Dim a As Double = 2 * Math.Atan2(y1 - y0, x1 - x0)
            Dim c As Double = Math.Cos(a), s As Double = Math.Sin(a)
            Return New Double() {c, s, s, -c, x0 - c * x0 - s * y0, y0 - s * x0 + c * y0}
        End Function

        Public Function MoveSelected(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double) As Boolean
            If Not IsAnythingSelected() Then Return False
            TransformSelected(New Double() {1, 0, 0, 1, x1 - x0, y1 - y0}, False)
            Return True
        End Function

        ''' <summary>Makes n copies of the selection, each one step (x0,y0)->(x1,y1) further on.</summary>
        Public Function CopySelected(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double, Optional ByVal n As Integer = 1) As Boolean
            If Not IsAnythingSelected() Then Return False
            For k As Integer = 1 To Math.Max(1, n)
                TransformSelected(New Double() {1, 0, 0, 1, k * (x1 - x0), k * (y1 - y0)}, True)
            Next
            Return True
        End Function

        Public Function RotateSelected(ByVal cx As Double, ByVal cy As Double, ByVal angle As Double) As Boolean
            If Not IsAnythingSelected() Then Return False
            TransformSelected(Rotation(cx, cy, angle), False)
            Return True
        End Function

        ''' <summary>Scales the selection about (rx,ry) by sx across and sy up.</summary>
        Public Function ScaleSelected(ByVal rx As Double, ByVal ry As Double, ByVal sx As Double, ByVal sy As Double) As Boolean
            If Not IsAnythingSelected() Then Return False
            TransformSelected(New Double() {sx, 0, 0, sy, rx - sx * rx, ry - sy * ry}, False)
            Return True
        End Function

        Public Function MirrorSelected(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double, Optional ByVal makeCopy As Boolean = False) As Boolean
            If Not IsAnythingSelected() OrElse (x0 = x1 AndAlso y0 = y1) Then Return False
            TransformSelected(Mirror(x0, y0, x1, y1), makeCopy)
            Return True
        End Function

        ''' <summary>Moves the selection so that P0 lands on P2 and the direction P0-P1 turns onto P2-P3.</summary>
        Public Function AlignSelected(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, ByVal x3 As Double, ByVal y3 As Double) As Boolean
            If Not IsAnythingSelected() Then Return False
            Dim a As Double = Math.Atan2(y3 - y2, x3 - x2) - Math.Atan2(y1 - y0, x1 - x0)
            Dim m As Double() = Rotation(x0, y0, a)
            m(4) += x2 - x0 : m(5) += y2 - y0
            TransformSelected(m, False)
            Return True
        End Function

        ''' <summary>A copy of h scaled by (sx,sy) and turned by rot about the origin, then moved by (tx,ty); returns its handle.</summary>
        Public Function DuplicateEntityWithTransform(ByVal h As Long, ByVal tx As Double, ByVal ty As Double, ByVal sx As Double, ByVal sy As Double, ByVal rot As Double) As Integer
            Dim e As CadEntity = Find(h)
            If e Is Nothing Then Return -1
            Dim c As Double = Math.Cos(rot), s As Double = Math.Sin(rot)
            Dim copy As CadEntity = e.Clone()
            copy.Transform(New Double() {c * sx, -s * sy, s * sx, c * sy, tx, ty})
            Append(copy, mDrawing)
            Modified()
            Return copy.Handle
        End Function

        ''' <summary>Cuts the part of a line or arc between the two points out of it.</summary>
        Public Function BreakEntity(ByVal h As Long, ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double) As Boolean
            Dim e As CadEntity = Find(h)
            If e Is Nothing OrElse (e.Kind <> 1 AndAlso e.Kind <> 8) Then Return False
            Dim t0 As Double = ParamOf(e, New DPt(x0, y0)), t1 As Double = ParamOf(e, New DPt(x1, y1))
            If t0 > t1 Then Dim t As Double = t0 : t0 = t1 : t1 = t
            Dim parts As New List(Of CadEntity)
            If t0 > 0.000001 Then parts.Add(Piece(e, 0, t0))
            If t1 < 0.999999 Then parts.Add(Piece(e, t1, 1))
            If parts.Count = 0 Then Return False
            Dim i As Integer = mDrawing.IndexOf(e)
            e.P = parts(0).P : e.Span = parts(0).Span
            If parts.Count > 1 Then
                Dim second As CadEntity = Append(parts(1), mDrawing)
                mDrawing.Remove(second)
                mDrawing.Insert(i + 1, second)
            End If
            Modified()
            Return True
        End Function

        ''' <summary>The part of a line or arc from parameter t0 to t1.</summary>
        Private Shared Function Piece(ByVal e As CadEntity, ByVal t0 As Double, ByVal t1 As Double) As CadEntity
            Dim c As CadEntity = e.Clone()
            If e.Kind = 1 Then
                c.P(0) = e.PointAt(t0) : c.P(1) = e.PointAt(t1)
            Else
                c.P(0) = e.PointAt(t0) : c.P(1) = e.PointAt(t1) : c.Span = e.Span * (t1 - t0)
            End If
            Return c
        End Function

        ''' <summary>Parameter (0..1) of the point of a line or arc nearest q.</summary>
        Private Shared Function ParamOf(ByVal e As CadEntity, ByVal q As DPt) As Double
            If e.Kind = 8 Then
                Dim a As Double = CadEntity.Norm(Math.Atan2(q.Y - e.P(2).Y, q.X - e.P(2).X) - e.StartAngle)
                If e.Span < 0 Then a = a - 2 * Math.PI
                Dim t As Double = a / e.Span
                If t > 1 Then t = If(t - 1 < (2 * Math.PI / Math.Abs(e.Span)) - t, 1, 0)
                Return Math.Max(0, Math.Min(1, t))
            End If
            Dim dx As Double = e.P(1).X - e.P(0).X, dy As Double = e.P(1).Y - e.P(0).Y
            Dim l2 As Double = dx * dx + dy * dy
            If l2 = 0 Then Return 0
            Return Math.Max(0, Math.Min(1, ((q.X - e.P(0).X) * dx + (q.Y - e.P(0).Y) * dy) / l2))
        End Function

#End Region

#Region "Symbols"

        Private Function DefOf(ByVal name As String) As SymbolDef
            Return mDefs.Find(Function(d) String.Equals(d.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>A named empty box: what a symbol whose definition is not loaded shows.</summary>
        Private Function PlaceholderDef(ByVal name As String) As SymbolDef
            Dim d As New SymbolDef With {.Name = name, .Placeholder = True}
            Dim corners() As DPt = {New DPt(0, 0), New DPt(1, 0), New DPt(1, 1), New DPt(0, 1), New DPt(0, 0)}
            For i As Integer = 0 To 3
                Append(New CadEntity With {.Kind = 1, .Color = Color.Gray, .P = New List(Of DPt) From {corners(i), corners(i + 1)}}, d.Items)
            Next
            Append(New CadEntity With {.Kind = 7, .Color = Color.Gray, .Str = name, .Height = 0.08, .P = New List(Of DPt) From {New DPt(0.05, 0.45)}}, d.Items)
            mDefs.Add(d)
            Return d
        End Function

        ''' <summary>Inserts the symbol with its base point at (x,y).</summary>
        Public Function SymbolPlace(ByVal name As String, ByVal x As Double, ByVal y As Double) As Boolean
            If String.IsNullOrEmpty(name) Then Return False
            Dim d As SymbolDef = DefOf(name)
            If d Is Nothing Then d = PlaceholderDef(name)
            Dim e As CadEntity = NewEntity(14, New DPt(x, y))
            e.Str = d.Name : e.Angle = 0
            Append(e, mDrawing)
            Modified()
            Return True
        End Function

        ''' <summary>Makes the selection a symbol with base (x,y) and puts an insert of it in its place.</summary>
        Public Function SymbolCreate(ByVal name As String, ByVal x As Double, ByVal y As Double) As Boolean
            Dim sel As List(Of CadEntity) = Selection()
            If sel.Count = 0 OrElse String.IsNullOrEmpty(name) Then Return False
            Dim d As SymbolDef = DefOf(name)
            If d IsNot Nothing Then mDefs.Remove(d)
            d = New SymbolDef With {.Name = name, .BaseX = x, .BaseY = y}
            For Each e As CadEntity In sel
                mDrawing.Remove(e)
                e.Selected = False
                d.Items.Add(e)
            Next
            mDefs.Add(d)
            Dim ins As CadEntity = NewEntity(14, New DPt(x, y))
            ins.Str = name : ins.Angle = 0
            Append(ins, mDrawing)
            Modified()
            Return True
        End Function

        ''' <summary>SymbolCreate with the base at the lower-left corner of the selection.</summary>
        Public Function SymbolCreateAutoRefPoint(ByVal name As String) As Boolean
            Dim ex() As Double = ExtentsOf(Selection())
            If ex Is Nothing Then Return False
            Return SymbolCreate(name, ex(0), ex(1))
        End Function

        Public Function GetNewUniqueSymbolName() As String
            Dim i As Integer = mDefs.Count + 1
            While DefOf("SYM" & i) IsNot Nothing
                i += 1
            End While
            Return "SYM" & i
        End Function

        Public Function GetSymbolName(ByVal h As Long) As String
            Dim e As CadEntity = FindOrSelected(h)
            Return If(e Is Nothing OrElse e.Kind <> 14, "", e.Str)
        End Function

        Public Function FoundSymbolName(ByVal name As String) As Boolean
            Return DefOf(name) IsNot Nothing
        End Function

        Public Function SetDoNotExplodeDef(ByVal name As String, ByVal noExplode As Boolean) As Boolean
            Dim d As SymbolDef = DefOf(name)
            If d Is Nothing Then Return False
            d.NoExplode = noExplode
            Return True
        End Function

        Public Function RenameSymbolDef(ByVal oldName As String, ByVal newName As String) As Boolean
            Dim d As SymbolDef = DefOf(oldName)
            If d Is Nothing OrElse String.IsNullOrEmpty(newName) OrElse (DefOf(newName) IsNot Nothing AndAlso DefOf(newName) IsNot d) Then Return False
            For Each l As List(Of CadEntity) In AllLists()
                For Each e As CadEntity In l
                    If e.Kind = 14 AndAlso String.Equals(e.Str, d.Name, StringComparison.OrdinalIgnoreCase) Then e.Str = newName
                Next
            Next
            d.Name = newName
            Return True
        End Function

        Public Function GetSymbolDefBasePoint(ByVal name As String, ByRef x As Double, ByRef y As Double) As Boolean
            Dim d As SymbolDef = DefOf(name)
            If d Is Nothing Then Return False
            x = d.BaseX : y = d.BaseY
            Return True
        End Function

        Public Function GetSymbolPlacementCount(ByVal name As String) As Integer
            Return mDrawing.FindAll(Function(e) e.Kind = 14 AndAlso Not e.Erased AndAlso String.Equals(e.Str, name, StringComparison.OrdinalIgnoreCase)).Count
        End Function

        ''' <summary>Selects every insert of the symbol; returns how many.</summary>
        Public Function SelectSymbolsByName(ByVal name As String) As Integer
            Dim n As Integer = 0
            For Each e As CadEntity In mDrawing
                If e.Kind = 14 AndAlso Not e.Erased AndAlso String.Equals(e.Str, name, StringComparison.OrdinalIgnoreCase) Then e.Selected = True : n += 1
            Next
            Invalidate()
            Return n
        End Function

        Public Function GetSymbolDefinitionCount() As Integer
            Return mDefs.Count
        End Function

        Public Function GetSymbolDefName(ByVal index As Integer) As String
            Return If(index >= 0 AndAlso index < mDefs.Count, mDefs(index).Name, "")
        End Function

        Public Function GetFirstSymbolDefName() As String
            mDefWalk = 0
            Return GetSymbolDefName(0)
        End Function

        Public Function GetNextSymbolDefName() As String
            mDefWalk += 1
            Return GetSymbolDefName(mDefWalk)
        End Function

        ''' <summary>Drops the definitions no insert of the drawing uses (directly or through another symbol).</summary>
        Public Sub UnloadUnusedSymbolDefinitions()
            Dim used As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            Dim todo As New Queue(Of CadEntity)(mDrawing)
            While todo.Count > 0
                Dim e As CadEntity = todo.Dequeue()
                If e.Kind = 14 AndAlso used.Add(e.Str) Then
                    Dim d As SymbolDef = DefOf(e.Str)
                    If d IsNot Nothing Then d.Items.ForEach(Sub(q) todo.Enqueue(q))
                End If
            End While
            For Each d As SymbolDef In mDefs.FindAll(Function(q) Not used.Contains(q.Name))
                If mSection Is d.Items Then mSection = mDrawing
                For Each e As CadEntity In d.Items
                    mAll.Remove(e.Handle)
                Next
                mDefs.Remove(d)
            Next
        End Sub

        Public Function GetSymAngle(ByVal h As Long) As Double
            Dim e As CadEntity = Find(h)
            Return If(e Is Nothing, 0, e.Angle)
        End Function

        Public Function SetSymAngle(ByVal h As Long, ByVal a As Double) As Boolean
            Dim e As CadEntity = Find(h)
            If e Is Nothing OrElse e.Kind <> 14 Then Return False
            e.Angle = a
            Modified()
            Return True
        End Function

        Public Function GetSymScale(ByVal h As Long, ByRef sx As Double, ByRef sy As Double) As Boolean
            Dim e As CadEntity = Find(h)
            If e Is Nothing OrElse e.Kind <> 14 Then Return False
            sx = e.ScaleX : sy = e.ScaleY
            Return True
        End Function

        Public Function SetSymScale(ByVal h As Long, ByVal sx As Double, ByVal sy As Double) As Boolean
            Dim e As CadEntity = Find(h)
            If e Is Nothing OrElse e.Kind <> 14 Then Return False
            e.ScaleX = sx : e.ScaleY = sy
            Modified()
            Return True
        End Function

        ''' <summary>First/Next walk the entities of this definition until SetEntitySection.</summary>
        Public Function SetDefSection(ByVal name As String) As Boolean
            Dim d As SymbolDef = DefOf(name)
            If d Is Nothing Then Return False
            mSection = d.Items
            mWalk = -1
            Return True
        End Function

        Public Function SetEntitySection() As Boolean
            mSection = mDrawing
            mWalk = -1
            Return True
        End Function

        ''' <summary>The matrix that takes the symbol's definition into the drawing.</summary>
        Private Function InsertMatrix(ByVal ins As CadEntity, ByVal d As SymbolDef) As Double()
            Dim c As Double = Math.Cos(ins.Angle), s As Double = Math.Sin(ins.Angle)
            Dim a As Double = c * ins.ScaleX, b As Double = -s * ins.ScaleY, cc As Double = s * ins.ScaleX, dd As Double = c * ins.ScaleY
            Return New Double() {a, b, cc, dd, ins.P(0).X - a * d.BaseX - b * d.BaseY, ins.P(0).Y - cc * d.BaseX - dd * d.BaseY}
        End Function

        ''' <summary>The entities of an insert, placed in the drawing (inserts inside stay inserts).</summary>
        Private Function Exploded(ByVal ins As CadEntity) As List(Of CadEntity)
            Dim r As New List(Of CadEntity)
            Dim d As SymbolDef = DefOf(ins.Str)
            If d Is Nothing AndAlso ins.Str <> "" Then d = PlaceholderDef(ins.Str)
            If d Is Nothing Then Return r
            Dim m As Double() = InsertMatrix(ins, d)
            For Each e As CadEntity In d.Items
                If e.Erased Then Continue For
                Dim c As CadEntity = e.Clone()
                c.Transform(m)
                r.Add(c)
            Next
            Return r
        End Function

        ''' <summary>Replaces the selected inserts (but those marked do-not-explode) by their entities.</summary>
        Public Sub ExplodeTool()
            Dim done As Boolean = False
            For Each ins As CadEntity In Selection().FindAll(Function(e) e.Kind = 14)
                Dim d As SymbolDef = DefOf(ins.Str)
                If d Is Nothing OrElse d.NoExplode Then Continue For
                For Each c As CadEntity In Exploded(ins)
                    c.Selected = True
                    Append(c, mDrawing)
                Next
                ins.Erased = True : ins.Selected = False
                done = True
            Next
            If done Then Modified()
        End Sub

        ''' <summary>Lays the symbol inserts out in a row from left to right, gap apart, bottoms level.</summary>
        Public Sub NonOverlapSymbols(ByVal gap As Double)
            Dim ins As List(Of CadEntity) = mDrawing.FindAll(Function(e) e.Kind = 14 AndAlso Not e.Erased)
            If ins.Count = 0 Then Exit Sub
            Dim all() As Double = ExtentsOf(ins)
            Dim x As Double = all(0)
            For Each e As CadEntity In ins
                Dim ex() As Double = Extents(e)
                e.Transform(New Double() {1, 0, 0, 1, x - ex(0), all(1) - ex(1)})
                x += ex(2) - ex(0) + gap
            Next
            Modified()
        End Sub

#End Region

#Region "Extents and geometry of entities"

        ''' <summary>The entity as polyline(s) in the drawing; a symbol gives the points of its parts.</summary>
        Private Function Sampled(ByVal e As CadEntity, Optional ByVal depth As Integer = 0) As List(Of DPt)
            If e.Kind <> 14 Then Return e.Sample()
            Dim r As New List(Of DPt)
            If depth < 8 Then
                For Each c As CadEntity In Exploded(e)
                    If c.Kind = 14 OrElse c.Kind = 7 OrElse c.Kind = 20 Then
                        Dim ex() As Double = Extents(c, depth + 1)
                        If ex IsNot Nothing Then r.Add(New DPt(ex(0), ex(1))) : r.Add(New DPt(ex(2), ex(3)))
                    Else
                        r.AddRange(c.Sample())
                    End If
                Next
            End If
            If r.Count = 0 Then r.Add(e.P(0))
            Return r
        End Function

        ''' <summary>minX, minY, maxX, maxY of an entity.</summary>
        Private Function Extents(ByVal e As CadEntity, Optional ByVal depth As Integer = 0) As Double()
            Dim pts As List(Of DPt)
            If e.Kind = 8 OrElse e.Kind = 3 Then
                pts = New List(Of DPt)
                Dim c As DPt = If(e.Kind = 8, e.P(2), e.P(0)), r As Double = e.Radius
                If e.Kind = 8 Then pts.Add(e.P(0)) : pts.Add(e.P(1))
                For k As Integer = 0 To 3
                    Dim a As Double = k * Math.PI / 2
                    Dim inside As Boolean = e.Kind = 3
                    If e.Kind = 8 Then
                        Dim rel As Double = CadEntity.Norm(a - e.StartAngle)
                        inside = If(e.Span >= 0, rel <= e.Span, 2 * Math.PI - rel <= -e.Span OrElse rel = 0)
                    End If
                    If inside Then pts.Add(New DPt(c.X + r * Math.Cos(a), c.Y + r * Math.Sin(a)))
                Next
            Else
                pts = Sampled(e, depth)
            End If
            Dim ex() As Double = {Double.MaxValue, Double.MaxValue, Double.MinValue, Double.MinValue}
            For Each q As DPt In pts
                ex(0) = Math.Min(ex(0), q.X) : ex(1) = Math.Min(ex(1), q.Y) : ex(2) = Math.Max(ex(2), q.X) : ex(3) = Math.Max(ex(3), q.Y)
            Next
            Return ex
        End Function

        Private Function ExtentsOf(ByVal list As IEnumerable(Of CadEntity)) As Double()
            Dim ex() As Double = Nothing
            For Each e As CadEntity In list
                If e.Erased Then Continue For
                Dim q() As Double = Extents(e)
                If ex Is Nothing Then
                    ex = q
                Else
                    ex = {Math.Min(ex(0), q(0)), Math.Min(ex(1), q(1)), Math.Max(ex(2), q(2)), Math.Max(ex(3), q(3))}
                End If
            Next
            Return ex
        End Function

        Public Function GetEntityExtents(ByVal h As Long, ByRef minX As Double, ByRef minY As Double, ByRef maxX As Double, ByRef maxY As Double) As Boolean
            Dim e As CadEntity = Find(h)
            If e Is Nothing Then Return False
            Dim ex() As Double = Extents(e)
            minX = ex(0) : minY = ex(1) : maxX = ex(2) : maxY = ex(3)
            Return True
        End Function

        Public Function EntityLength(ByVal h As Long, ByRef length As Double) As Boolean
            Dim e As CadEntity = Find(h)
            If e Is Nothing Then Return False
            length = e.Length()
            Return True
        End Function

        ''' <summary>Centre of an arc or circle; of the extents for anything else.</summary>
        Public Function ComputeCenter(ByVal h As Long, ByRef x As Double, ByRef y As Double) As Boolean
            Dim e As CadEntity = Find(h)
            If e Is Nothing Then Return False
            If e.Kind = 8 Then
                x = e.P(2).X : y = e.P(2).Y
            ElseIf e.Kind = 3 Then
                x = e.P(0).X : y = e.P(0).Y
            Else
                Dim ex() As Double = Extents(e)
                x = (ex(0) + ex(2)) / 2 : y = (ex(1) + ex(3)) / 2
            End If
            Return True
        End Function

        ''' <summary>
        ''' The point dist along a line, arc or parabola, measured from whichever end is nearer
        ''' (sx,sy) towards the other end (past the end for a line).
        ''' </summary>
        Public Function LocatePointAlongAnEntity(ByVal h As Long, ByVal sx As Double, ByVal sy As Double, ByVal dist As Double, ByRef rx As Double, ByRef ry As Double) As Boolean
            Dim e As CadEntity = Find(h)
            If e Is Nothing Then Return False
            Dim s As New DPt(sx, sy)
            Dim fromEnd As Boolean = CadEntity.Dist(s, EndOf(e, True)) < CadEntity.Dist(s, EndOf(e, False))
            Dim q As DPt
            Select Case e.Kind
                Case 1
                    Dim a As DPt = If(fromEnd, e.P(1), e.P(0)), b As DPt = If(fromEnd, e.P(0), e.P(1))
                    Dim l As Double = CadEntity.Dist(a, b)
                    If l = 0 Then Return False
                    q = New DPt(a.X + (b.X - a.X) * dist / l, a.Y + (b.Y - a.Y) * dist / l)
                Case 8, 102, 3
                    Dim l As Double = e.Length()
                    If l = 0 Then Return False
                    Dim t As Double = dist / l
                    If e.Kind = 102 Then t = ParabolaParam(e, dist)
                    q = e.PointAt(If(fromEnd, 1 - t, t))
                Case Else
                    Return False
            End Select
            rx = q.X : ry = q.Y
            Return True
        End Function

        Private Shared Function ParabolaParam(ByVal e As CadEntity, ByVal dist As Double) As Double
            Dim s As Double = 0, q As DPt = e.P(0)
            For i As Integer = 1 To 400
                Dim r As DPt = e.PointAt(i / 400)
                Dim d As Double = CadEntity.Dist(q, r)
                If s + d >= dist Then Return (i - 1 + If(d = 0, 0, (dist - s) / d)) / 400
                s += d : q = r
            Next
            Return 1
        End Function

        ''' <summary>Area inside the selection's outlines (chained as Outlines does).</summary>
        Public Function ComputeAreaFromSelected() As Double
            Dim isOpen As Boolean, area As Double = 0
            For Each pts As List(Of DPt) In Outlines(isOpen)
                area += Math.Abs(SignedArea(pts))
            Next
            Return area
        End Function

        ''' <summary>
        ''' The selected lines, arcs and parabolas as outlines, one for each set of entities whose ends
        ''' touch: each entity joined to the next only where their ends touch, turned to run on from it.
        ''' A repeat of an entity is left out and, where the entities close a loop, so are the loose ends
        ''' hanging off it (a dart cap, a line drawn over) and, at a fork, the inner way (the outer one is
        ''' kept). Every loop is an outline but one lying inside another. Where no set closes a loop,
        ''' isOpen is set and each chain of two or more entities (else the longest) runs from one free end
        ''' to the other (a piece cut on the fold, whose fold line is a marking). No gap is bridged.
        ''' </summary>
        Private Function Outlines(ByRef isOpen As Boolean) As List(Of List(Of DPt))
            Const tol As Double = 0.01
            Dim n As Long
            Dim ents As New List(Of CadEntity), nodes As New List(Of DPt), ends As New List(Of Integer())
            Dim nodeOf As Func(Of DPt, Integer) = Function(p)
                                                      For k As Integer = 0 To nodes.Count - 1
                                                          If CadEntity.Dist(nodes(k), p) < tol Then Return k
                                                      Next
                                                      nodes.Add(p)
                                                      Return nodes.Count - 1
                                                  End Function
            For Each h As Object In SortSelected(n)
                Dim e As CadEntity = Find(CInt(h))
                If e.Kind <> 1 AndAlso e.Kind <> 8 AndAlso e.Kind <> 102 Then Continue For
                Dim a As Integer = nodeOf(EndOf(e, False)), b As Integer = nodeOf(EndOf(e, True))
                If a = b AndAlso e.Length() < tol Then Continue For
                Dim repeat As Boolean = False
                For k As Integer = 0 To ents.Count - 1
                    If ((ends(k)(0) = a AndAlso ends(k)(1) = b) OrElse (ends(k)(0) = b AndAlso ends(k)(1) = a)) AndAlso CadEntity.Dist(ents(k).PointAt(0.5), e.PointAt(0.5)) < tol Then repeat = True
                Next
                If repeat Then Continue For
                ents.Add(e) : ends.Add(New Integer() {a, b})
            Next
            Dim result As New List(Of List(Of DPt))
            isOpen = False
            If ents.Count = 0 Then
                ' nothing to chain (a circle, say): the entities' own points in order
                Dim pts As New List(Of DPt)
                For Each h As Object In SortSelected(n)
                    pts.AddRange(Find(CInt(h)).Sample())
                Next
                result.Add(pts)
                Return result
            End If
            ' the loop: leave out, again and again, every entity with an end no other one touches
            Dim deg(nodes.Count - 1) As Integer, live(ents.Count - 1) As Boolean
            For k As Integer = 0 To ents.Count - 1
                live(k) = True : deg(ends(k)(0)) += 1 : deg(ends(k)(1)) += 1
            Next
            Dim free() As Integer = CType(deg.Clone(), Integer())
            Dim cut As Boolean = True
            While cut
                cut = False
                For k As Integer = 0 To ents.Count - 1
                    If live(k) AndAlso (deg(ends(k)(0)) = 1 OrElse deg(ends(k)(1)) = 1) Then
                        live(k) = False : deg(ends(k)(0)) -= 1 : deg(ends(k)(1)) -= 1 : cut = True
                    End If
                Next
            End While
            Dim closed As Boolean = Array.IndexOf(live, True) >= 0
            If Not closed Then
                ' no loop: chain them all, starting from free ends
                For k As Integer = 0 To ents.Count - 1
                    live(k) = True
                Next
            End If
            ' the set each node belongs to (the least node number joined to it)
            Dim part(nodes.Count - 1) As Integer
            For k As Integer = 0 To nodes.Count - 1
                part(k) = k
            Next
            Dim joined As Boolean = True
            While joined
                joined = False
                For Each ab As Integer() In ends
                    Dim m As Integer = Math.Min(part(ab(0)), part(ab(1)))
                    If part(ab(0)) <> m OrElse part(ab(1)) <> m Then part(ab(0)) = m : part(ab(1)) = m : joined = True
                Next
            End While
            ' k's points running from node
            Dim along As Func(Of Integer, Integer, List(Of DPt)) = Function(k, node)
                                                                      Dim s As List(Of DPt) = ents(k).Sample()
                                                                      If ends(k)(0) <> node Then s.Reverse()
                                                                      Return s
                                                                  End Function
            ' walk the chains (round a loop turning always right, then always left); keep, for each set,
            ' the longest chain or the loop holding the most area
            Dim best As New Dictionary(Of Integer, Double), chainOf As New Dictionary(Of Integer, List(Of DPt)), count As New Dictionary(Of Integer, Integer)
            For Each hand As Integer In If(closed, {1, -1}, {0})
                Dim todo() As Boolean = CType(live.Clone(), Boolean())
                While Array.IndexOf(todo, True) >= 0
                    Dim cur As Integer = Array.IndexOf(todo, True), atNode As Integer = ends(cur)(0)
                    For k As Integer = 0 To ents.Count - 1
                        If todo(k) AndAlso free(ends(k)(0)) = 1 Then cur = k : atNode = ends(k)(0) : Exit For
                        If todo(k) AndAlso free(ends(k)(1)) = 1 Then cur = k : atNode = ends(k)(1) : Exit For
                    Next
                    Dim chain As New List(Of DPt), size As Double = 0, used As Integer = 0, inSet As Integer = part(atNode)
                    While cur >= 0
                        todo(cur) = False
                        Dim s As List(Of DPt) = along(cur, atNode)
                        If chain.Count > 0 Then s.RemoveAt(0)
                        chain.AddRange(s)
                        size += ents(cur).Length() : used += 1
                        atNode = If(ends(cur)(0) = atNode, ends(cur)(1), ends(cur)(0))
                        cur = -1
                        Dim bestTurn As Double = Double.MaxValue
                        For k As Integer = 0 To ents.Count - 1
                            If todo(k) AndAlso (ends(k)(0) = atNode OrElse ends(k)(1) = atNode) Then
                                Dim t As List(Of DPt) = along(k, atNode), p As DPt = chain(chain.Count - 1), q As DPt = chain(chain.Count - 2)
                                Dim ix As Double = p.X - q.X, iy As Double = p.Y - q.Y, ox As Double = t(1).X - t(0).X, oy As Double = t(1).Y - t(0).Y
                                Dim turn As Double = hand * Math.Atan2(ix * oy - iy * ox, ix * ox + iy * oy)
                                If turn < bestTurn Then bestTurn = turn : cur = k
                            End If
                        Next
                    End While
                    If closed Then size = Math.Abs(SignedArea(chain))
                    If Not best.ContainsKey(inSet) OrElse size > best(inSet) Then best(inSet) = size : chainOf(inSet) = chain : count(inSet) = used
                End While
            Next
            If closed Then
                ' a loop inside a larger one (a pocket mark, say) is no outline of its own
                For Each k As Integer In chainOf.Keys
                    Dim inner As Boolean = False
                    For Each j As Integer In chainOf.Keys
                        If j <> k AndAlso best(j) > best(k) AndAlso Inside(chainOf(k)(0), chainOf(j)) Then inner = True
                    Next
                    If Not inner Then result.Add(chainOf(k))
                Next
            Else
                isOpen = True
                Dim longest As Integer = -1
                For Each k As Integer In chainOf.Keys
                    If count(k) >= 2 Then result.Add(chainOf(k))
                    If longest < 0 OrElse best(k) > best(longest) Then longest = k
                Next
                If result.Count = 0 Then result.Add(chainOf(longest))
            End If
            Return result
        End Function

        Private Shared Function Inside(ByVal p As DPt, ByVal poly As List(Of DPt)) As Boolean
            Dim c As Boolean = False
            For i As Integer = 0 To poly.Count - 1
                Dim a As DPt = poly(i), b As DPt = poly((i + 1) Mod poly.Count)
                If (a.Y > p.Y) <> (b.Y > p.Y) AndAlso p.X < a.X + (b.X - a.X) * (p.Y - a.Y) / (b.Y - a.Y) Then c = Not c
            Next
            Return c
        End Function

        Private Shared Function SignedArea(ByVal pts As List(Of DPt)) As Double
            Dim a As Double = 0
            For i As Integer = 0 To pts.Count - 1
                Dim p As DPt = pts(i), q As DPt = pts((i + 1) Mod pts.Count)
                a += p.X * q.Y - q.X * p.Y
            Next
            Return a / 2
        End Function

        ''' <summary>
        ''' Draws the seam allowance: each outline of the selection offset outwards by seam, on the
        ''' seam-allowance layer and colour (mitred corners when mitre is set, else rounded by the
        ''' corner points; an outer corner sharper than 60 degrees bevelled). An open outline gets no
        ''' allowance along the line between its ends (the fold): its allowance ends, at each end, on that
        ''' line or on a line or arc drawn through that end (the fold, or the hemline of a piece open at its hem
        ''' too), whichever it meets the more squarely; an edge at an end running on along the fold gets none.
        ''' Returns the area inside the new outlines.
        ''' </summary>
        Public Function CreateSeamAllowanceWithAreaFromSelected(ByVal seam As Double, Optional ByVal mitre As Object = Nothing) As Double
            Dim isOpen As Boolean, area As Double = 0
            Dim keepLayer As Integer = mLayer, keepColor As Color = mColor
            mLayer = mSeamLayer : mColor = mSeamColor
            For Each pts As List(Of DPt) In Outlines(isOpen)
                Dim clean As New List(Of DPt)
                For Each p As DPt In pts
                    If clean.Count = 0 OrElse CadEntity.Dist(clean(clean.Count - 1), p) > 0.000001 Then clean.Add(p)
                Next
                If clean.Count > 2 AndAlso CadEntity.Dist(clean(0), clean(clean.Count - 1)) < 0.000001 Then clean.RemoveAt(clean.Count - 1)
                If clean.Count < 3 Then Continue For
                ' an edge of an open outline that lies on the fold (the line between its ends, run on past an end, with a line
                ' of the piece's layer drawn along it from that end) gets no allowance: the outline ends where it meets the fold
                Dim onFold As Func(Of DPt, DPt, DPt, Boolean) = Function(p, q, r) Math.Abs((r.X - q.X) * (p.Y - q.Y) - (r.Y - q.Y) * (p.X - q.X)) < 0.000001 AndAlso (r.X - q.X) * (p.X - q.X) + (r.Y - q.Y) * (p.Y - q.Y) < 0 AndAlso mDrawing.Exists(Function(e) Not e.Selected AndAlso Shown(e) AndAlso e.Kind = 1 AndAlso SegDist(q, e.P(0), e.P(1)) < 0.01 AndAlso SegDist(New DPt((p.X + q.X) / 2, (p.Y + q.Y) / 2), e.P(0), e.P(1)) < 0.01 AndAlso Selection().Exists(Function(o) o.Layer = e.Layer))
                While isOpen AndAlso clean.Count > 3 AndAlso (onFold(clean(1), clean(0), clean(clean.Count - 1)) OrElse onFold(clean(clean.Count - 2), clean(clean.Count - 1), clean(0)))
                    clean.RemoveAt(If(onFold(clean(1), clean(0), clean(clean.Count - 1)), 0, clean.Count - 1))
                End While
                Dim sgn As Double = If(SignedArea(clean) > 0, 1, -1)
                Dim off As New List(Of DPt)
                Dim n As Integer = clean.Count
                For i As Integer = 0 To n - 1
                    Dim a As DPt = clean((i + n - 1) Mod n), b As DPt = clean(i), c As DPt = clean((i + 1) Mod n)
                    Dim n1 As DPt = OutNormal(a, b, sgn), n2 As DPt = OutNormal(b, c, sgn)
                    If isOpen AndAlso (i = 0 OrElse i = n - 1) Then
                        ' an end of an open outline: the allowance of its edge ends on the line through that end it
                        ' meets most squarely (so nearest the end): the line between the ends or a line or arc of the piece's
                        ' layer drawn through the end (the fold; the hemline where the piece is open at its hem too);
                        ' where the line between the ends runs almost along the edge, it ends square to the edge
                        Dim k As DPt = If(i = 0, n2, n1), g As DPt = If(i = 0, n1, n2), sq As Double = Math.Abs(n1.X * n2.Y - n1.Y * n2.X), sel As List(Of CadEntity) = Selection()
                        For Each e As CadEntity In mDrawing
                            If e.Selected OrElse Not Shown(e) OrElse (e.Kind <> 1 AndAlso e.Kind <> 8) OrElse Not sel.Exists(Function(o) o.Layer = e.Layer) OrElse DistanceTo(e, b) >= 0.01 Then Continue For
                            ' an arc through the end: the line along it there (square to its radius)
                            Dim f As DPt = If(e.Kind = 8, New DPt(b.X + b.Y - e.P(2).Y, b.Y - b.X + e.P(2).X), If(CadEntity.Dist(e.P(0), b) > CadEntity.Dist(e.P(1), b), e.P(0), e.P(1))), m As DPt = OutNormal(b, f, sgn)
                            If sq >= 0.1 AndAlso Math.Abs(m.X * k.Y - m.Y * k.X) > sq Then sq = Math.Abs(m.X * k.Y - m.Y * k.X) : g = m
                        Next
                        If i = 0 Then n1 = g Else n2 = g
                        Dim d1 As Double = If(i = 0, 0, seam), d2 As Double = If(i = 0, seam, 0)
                        Dim det As Double = n1.X * n2.Y - n1.Y * n2.X
                        If Math.Abs(det) < 0.1 Then
                            off.Add(New DPt(b.X + n1.X * d1 + n2.X * d2, b.Y + n1.Y * d1 + n2.Y * d2))
                        Else
                            off.Add(New DPt(b.X + (d1 * n2.Y - d2 * n1.Y) / det, b.Y + (n1.X * d2 - n2.X * d1) / det))
                        End If
                        Continue For
                    End If
                    Dim bx As Double = n1.X + n2.X, by As Double = n1.Y + n2.Y
                    Dim l As Double = Math.Sqrt(bx * bx + by * by)
                    Dim cosHalf As Double = l / 2
                    If cosHalf < 0.5 AndAlso sgn * ((b.X - a.X) * (c.Y - b.Y) - (b.Y - a.Y) * (c.X - b.X)) >= 0 Then
                        ' an outer corner sharper than 60 degrees is bevelled, not spiked
                        off.Add(New DPt(b.X + n1.X * seam, b.Y + n1.Y * seam))
                        off.Add(New DPt(b.X + n2.X * seam, b.Y + n2.Y * seam))
                        Continue For
                    End If
                    If cosHalf < 0.5 Then cosHalf = 0.5
                    If l = 0 Then bx = n1.X : by = n1.Y : l = 1
                    off.Add(New DPt(b.X + bx / l * seam / cosHalf, b.Y + by / l * seam / cosHalf))
                Next
                ' an open outline's allowance is not drawn back along the line between its ends
                For i As Integer = 0 To off.Count - If(isOpen, 2, 1)
                    AddLine(off(i).X, off(i).Y, off((i + 1) Mod off.Count).X, off((i + 1) Mod off.Count).Y)
                Next
                area += Math.Abs(SignedArea(off))
            Next
            mLayer = keepLayer : mColor = keepColor
            Modified()
            Return area
        End Function

        Private Shared Function OutNormal(ByVal a As DPt, ByVal b As DPt, ByVal sgn As Double) As DPt
            Dim dx As Double = b.X - a.X, dy As Double = b.Y - a.Y
            Dim l As Double = Math.Sqrt(dx * dx + dy * dy)
            If l = 0 Then Return New DPt(0, 0)
            Return New DPt(sgn * dy / l, -sgn * dx / l)
        End Function

#End Region

    End Class

End Namespace

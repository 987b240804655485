' Stand-in for the CAD engine control: the view (GDI+ painting, zoom) and the interactive tools, mouse and keys.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace CADEngine.NET

    Partial Public Class CADControl

        ' The zoom window in drawing units (minX, minY, maxX, maxY); the view fits it into the control.
        Private mWindow() As Double = {-1, -1, 11, 9}
        Private mPrevWindows As New Stack(Of Double())
        Private mScale As Double = 50
        Private mCx As Double, mCy As Double

        ' The running tool: its id, the points given so far and its settings.
        Private mToolId As Integer
        Private mUserTool As Integer
        Private mToolPts As New List(Of DPt)
        Private mSnap As Integer
        Private mIgnoreMouse As Integer
        Private mCommandLine As String = ""
        Private mMouse As DPt
        Private mToolCopies As Integer = 1
        Private mRadCopies As Integer = 2
        Private mRadSpan As Double = 2 * Math.PI
        Private mOffset() As Object

        ' Print settings.
        Private mPrintScale As Integer
        Private mPrintAllToBlack As Boolean
        Private mPrintLineWidth As Double = 1
        Private mPrintMarkStyle As Integer = -1
        Private mRestorePrintFolder As String = ""

#Region "View"

        Private Sub UpdateView(ByVal w As Integer, ByVal h As Integer)
            Dim ww As Double = Math.Max(mWindow(2) - mWindow(0), 0.000001), wh As Double = Math.Max(mWindow(3) - mWindow(1), 0.000001)
            mScale = Math.Max(0.000001, Math.Min(Math.Max(w, 1) / ww, Math.Max(h, 1) / wh) * 0.95)
            mCx = (mWindow(0) + mWindow(2)) / 2 : mCy = (mWindow(1) + mWindow(3)) / 2
        End Sub

        Private Function ToScreen(ByVal q As DPt, ByVal w As Integer, ByVal h As Integer) As PointF
            Return New PointF(CSng(w / 2 + (q.X - mCx) * mScale), CSng(h / 2 - (q.Y - mCy) * mScale))
        End Function

        Private Function ToWorld(ByVal x As Integer, ByVal y As Integer) As DPt
            UpdateView(ClientSize.Width, ClientSize.Height)
            Return New DPt(mCx + (x - ClientSize.Width / 2) / mScale, mCy - (y - ClientSize.Height / 2) / mScale)
        End Function

        Private Sub ZoomTo(ByVal ex() As Double)
            If ex Is Nothing Then Exit Sub
            mPrevWindows.Push(mWindow)
            If ex(2) - ex(0) < 0.000001 AndAlso ex(3) - ex(1) < 0.000001 Then ex = {ex(0) - 1, ex(1) - 1, ex(2) + 1, ex(3) + 1}
            mWindow = ex
            Invalidate()
        End Sub

        Private Function DrawingExtents() As Double()
            Return ExtentsOf(mDrawing.FindAll(Function(e) Shown(e)))
        End Function

        Public Sub ZoomAllTool()
            ZoomTo(DrawingExtents())
        End Sub

        Public Sub DelayZoomAllTool(Optional ByVal ms As Integer = 0)
            ZoomAllTool()
        End Sub

        Public Sub ZoomSelectedTool()
            ZoomTo(ExtentsOf(Selection()))
        End Sub

        Public Sub ZoomPreviousTool()
            If mPrevWindows.Count > 0 Then mWindow = mPrevWindows.Pop() : Invalidate()
        End Sub

        Private Sub ZoomBy(ByVal f As Double)
            Dim cx As Double = (mWindow(0) + mWindow(2)) / 2, cy As Double = (mWindow(1) + mWindow(3)) / 2
            Dim hw As Double = (mWindow(2) - mWindow(0)) / 2 * f, hh As Double = (mWindow(3) - mWindow(1)) / 2 * f
            ZoomTo(New Double() {cx - hw, cy - hh, cx + hw, cy + hh})
        End Sub

        Public Sub ZoomInTool()
            ZoomBy(0.5)
        End Sub

        Public Sub ZoomOutTool()
            ZoomBy(2)
        End Sub

        Public Sub ZoomWindowTool()
            StartTool(2273)
        End Sub

        Public Sub AutoPanTool()
            StartTool(2005)
        End Sub

        ''' <summary>The zoom window last asked for (by a zoom tool or zoom to extents).</summary>
        Public Sub GetCurrentZoom(ByRef minX As Double, ByRef minY As Double, ByRef maxX As Double, ByRef maxY As Double)
            minX = mWindow(0) : minY = mWindow(1) : maxX = mWindow(2) : maxY = mWindow(3)
        End Sub

        Public Sub RedrawTool()
            Invalidate()
        End Sub

        Public Sub SetPreviewMode(ByVal b As Boolean)
            mPreviewMode = b
            Invalidate()
        End Sub

        Public Sub SetConstructionPoint(ByVal b As Boolean)
            mConstructionPoint = b
            Invalidate()
        End Sub

        Public Function GetConstructionPoint() As Boolean
            Return mConstructionPoint
        End Function

        Public Sub SetHandlePoint(ByVal b As Boolean)
            mHandlePoint = b
            Invalidate()
        End Sub

        ''' <summary>Accepted: the view has no scroll bars (the wheel zooms, AutoPanTool pans).</summary>
        Public Sub ShowScrollBars(ByVal b As Boolean)
        End Sub

        Public Sub SetAutoFocus(ByVal b As Boolean)
            mAutoFocus = b
        End Sub

        Private mBorderStyle As BorderStyle = BorderStyle.None

        Public Property BorderStyle As BorderStyle
            Get
                Return mBorderStyle
            End Get
            Set(ByVal value As BorderStyle)
                mBorderStyle = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            UpdateView(ClientSize.Width, ClientSize.Height)
            Render(e.Graphics, ClientSize.Width, ClientSize.Height, False, 1, True)
            If mBorderStyle = BorderStyle.FixedSingle Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, Color.Black, ButtonBorderStyle.Solid)
            If mBorderStyle = BorderStyle.Fixed3D Then ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.Sunken)
        End Sub

        ''' <summary>Draws the shown entities with the current view into g (w x h pixels).</summary>
        Private Sub Render(ByVal g As Graphics, ByVal w As Integer, ByVal h As Integer, ByVal allBlack As Boolean, ByVal penScale As Double, ByVal marks As Boolean)
            g.SmoothingMode = SmoothingMode.AntiAlias
            For Each ent As CadEntity In mDrawing
                Try
                    If Shown(ent) Then DrawEntity(g, ent, w, h, allBlack, penScale, marks AndAlso ent.Selected, 0)
                Catch ex As Exception
                    ' An entity GDI+ cannot draw (out of range at this zoom) is left out of this paint.
                End Try
            Next
            If marks AndAlso mHandlePoint Then
                For Each ent As CadEntity In Selection()
                    For Each q As DPt In ent.P
                        Dim s As PointF = ToScreen(q, w, h)
                        g.DrawRectangle(Pens.Blue, s.X - 3, s.Y - 3, 6, 6)
                    Next
                Next
            End If
        End Sub

        Private Sub DrawEntity(ByVal g As Graphics, ByVal e As CadEntity, ByVal w As Integer, ByVal h As Integer, ByVal allBlack As Boolean, ByVal penScale As Double, ByVal sel As Boolean, ByVal depth As Integer)
            Dim col As Color = If(allBlack, Color.Black, If(sel, Color.Red, e.Color))
            Using pen As New Pen(col, CSng(Math.Max(1, e.LineWidth) * penScale))
                ' The dashes follow the type's name (GetLineTypeDescription): Dashed, Dotted, Dash dot, Dash dot dot, then again.
                Dim iName As Integer = e.LineType Mod LineTypeNames.Length
                If iName > 0 Then pen.DashStyle = CType(1 + (iName - 1) Mod 4, DashStyle)
                Select Case e.Kind
                    Case 1, 102
                        g.DrawLines(pen, e.Sample().ConvertAll(Function(q) ToScreen(q, w, h)).ToArray())
                    Case 2
                        If Not mConstructionPoint Then Exit Select
                        Dim s As PointF = ToScreen(e.P(0), w, h)
                        Dim r As Single = 3
                        g.DrawLine(pen, s.X - r, s.Y, s.X + r, s.Y) : g.DrawLine(pen, s.X, s.Y - r, s.X, s.Y + r)
                    Case 3, 8
                        Dim c As PointF = ToScreen(If(e.Kind = 3, e.P(0), e.P(2)), w, h)
                        Dim r As Single = CSng(e.Radius * mScale)
                        If r < 0.5 Then Exit Select
                        Dim rect As New RectangleF(c.X - r, c.Y - r, 2 * r, 2 * r)
                        If e.Kind = 8 AndAlso r > 20000 Then
                            g.DrawLines(pen, e.Sample().ConvertAll(Function(q) ToScreen(q, w, h)).ToArray())
                        ElseIf e.Kind = 3 Then
                            If mFillDisplay AndAlso e.Filled Then
                                Using b As New SolidBrush(col)
                                    g.FillEllipse(b, rect)
                                End Using
                            End If
                            g.DrawEllipse(pen, rect)
                        Else
                            g.DrawArc(pen, rect, CSng(-e.StartAngle * 180 / Math.PI), CSng(-e.Span * 180 / Math.PI))
                        End If
                    Case 7
                        Dim px As Single = CSng(e.Height * mScale)
                        If px < 1 OrElse e.Str = "" Then Exit Select
                        Dim s As PointF = ToScreen(e.P(0), w, h)
                        Using f As New Font(If(String.IsNullOrEmpty(e.Font), "Arial", e.Font), Math.Min(px, 2000), GraphicsUnit.Pixel), b As New SolidBrush(col)
                            Dim size As SizeF = g.MeasureString(e.Str, f)
                            Dim st As GraphicsState = g.Save()
                            g.TranslateTransform(s.X, s.Y)
                            g.RotateTransform(CSng(-e.Angle * 180 / Math.PI))
                            Dim x0 As Single = If(e.Just = 67, -size.Width / 2, If(e.Just = 82, -size.Width, 0))
                            g.DrawString(e.Str, f, b, x0, -size.Height)
                            g.Restore(st)
                        End Using
                    Case 20
                        Dim a As PointF = ToScreen(New DPt(e.P(0).X, e.P(1).Y), w, h), b As PointF = ToScreen(New DPt(e.P(1).X, e.P(0).Y), w, h)
                        If e.Image IsNot Nothing Then g.DrawImage(e.Image, New RectangleF(a.X, a.Y, b.X - a.X, b.Y - a.Y)) Else g.DrawRectangle(pen, a.X, a.Y, b.X - a.X, b.Y - a.Y)
                    Case 14
                        If depth > 8 Then Exit Select
                        For Each c As CadEntity In Exploded(e)
                            If Not c.Erased AndAlso LayerOf(c.Layer).Display Then DrawEntity(g, c, w, h, allBlack, penScale, sel, depth + 1)
                        Next
                End Select
            End Using
        End Sub

#End Region

#Region "Tools"

        Private Sub StartTool(ByVal id As Integer)
            mToolId = id
            mUserTool = 0
            mToolPts.Clear()
            mCommandLine = ""
        End Sub

        Public Sub LineTool()
            StartTool(2120)
        End Sub

        Public Sub ContinuousLineTool()
            StartTool(2040)
        End Sub

        Public Sub CurveTool()
            StartTool(2031)
        End Sub

        Public Sub ParabolaTool()
            StartTool(2039)
        End Sub

        ''' <summary>Picks: the start point, the end point, then a point the arc passes through.</summary>
        Public Sub ArcTool()
            StartTool(2004)
        End Sub

        Public Sub CircleTool()
            StartTool(2033)
        End Sub

        Public Sub RectangleTool()
            StartTool(2192)
        End Sub

        Public Sub LinDimTool()
            StartTool(2218)
        End Sub

        Public Sub PointTool()
            StartTool(2181)
        End Sub

        Public Sub BreakEntityTool()
            StartTool(2020)
        End Sub

        Public Sub MovePointTool()
            StartTool(2135)
        End Sub

        Public Sub RotateTool()
            StartTool(2194)
        End Sub

        Public Sub StretchTool()
            StartTool(2224)
        End Sub

        Public Sub TrimTool()
            StartTool(2110)
        End Sub

        Public Sub CopyTool()
            StartTool(2035)
        End Sub

        Public Sub RadialCopyTool()
            StartTool(2190)
        End Sub

        Public Sub MeasureDistanceTool()
            StartTool(2130)
        End Sub

        Public Sub MeasureAngleTool()
            StartTool(2131)
        End Sub

        Public Sub SelectWindowTool()
            StartTool(2211)
        End Sub

        Public Sub SelectCrossingTool()
            StartTool(2212)
        End Sub

        Public Sub SelectAdjoiningTool()
            StartTool(2217)
        End Sub

        Public Sub SelectionTool()
            StartTool(0)
        End Sub

        ''' <summary>Erases the selection; with nothing selected the next click erases what it hits.</summary>
        Public Sub EraseTool()
            If IsAnythingSelected() Then EraseSelected() Else StartTool(2070)
        End Sub

        ''' <summary>Next click on a line or arc, then a click on the side: a copy offset by dist there.</summary>
        Public Sub FixedDistOffsetTool(ByVal dist As Double, ByVal color As Object, ByVal layer As Integer, ByVal style As Integer, ByVal width As Integer)
            StartTool(2140)
            mOffset = New Object() {dist, color, layer, style, width}
        End Sub

        ''' <summary>The next click snaps to the nearest end point.</summary>
        Public Sub SnapObjectTool()
            mSnap = 1
        End Sub

        ''' <summary>The next click snaps to the nearest middle point.</summary>
        Public Sub SnapMidPointTool()
            mSnap = 2
        End Sub

        ''' <summary>A tool of the host: each click raises UserToolLButtonDown, then NewMessage (the clicks so far are its state), until the tool is ended.</summary>
        Public Sub UserTool(ByVal n As Integer)
            StartTool(3000 + n)
            mUserTool = n
        End Sub

        Public Function GetCurrentToolId() As Integer
            Return mToolId
        End Function

        Public Function GetCurrentToolState() As Integer
            Return mToolPts.Count
        End Function

        Public Sub AbortTool()
            StartTool(0)
        End Sub

        Public Sub ClearCommand()
            StartTool(0)
        End Sub

        Public Sub AbortOperation()
            StartTool(0)
        End Sub

        ' Accepted: the stand-in keeps no undo steps (the programs keep their own LAS snapshots).
        Public Sub BeginOperation()
        End Sub

        Public Sub ClearUndoBuffer()
        End Sub

        Public Sub InterceptCommand(ByVal b As Boolean)
            mInterceptCommand = b
        End Sub

        ''' <summary>Accepted: the tools here have no dialogs.</summary>
        Public Sub SetUseToolDialogs(ByVal b As Boolean)
        End Sub

        Public Sub SetToolNumCopies(ByVal n As Integer)
            mToolCopies = Math.Max(1, n)
        End Sub

        Public Sub SetRadCopyNumCopies(ByVal n As Integer)
            mRadCopies = Math.Max(1, n)
        End Sub

        Public Sub SetRadCopySpanAngle(ByVal a As Double)
            mRadSpan = a
        End Sub

        Public Sub SetIgnoreNextMouseMessage(ByVal n As Integer)
            mIgnoreMouse = n
        End Sub

        Public Function GetCommandLine() As String
            Return mCommandLine
        End Function

        ''' <summary>
        ''' The cursor's point as the host hands it back from the XY event (in its units); a click
        ''' gives the tool its points (ClickAt), this gives none.
        ''' </summary>
        Public Sub SetXYPoint(ByVal x As Double, ByVal y As Double)
        End Sub

        ''' <summary>A left click at the drawing point (x, y), as the mouse gives one; with Shift held it adds to the selection.</summary>
        Public Sub ClickAt(ByVal x As Double, ByVal y As Double, Optional ByVal shift As Boolean = False)
            Dim q As New DPt(x, y)
            mMouse = q
            If mToolId <> 0 Then
                GivePoint(q)
            ElseIf Not mPreviewMode Then
                If SelectObject(q.X, q.Y, shift) Then
                    RaiseEvent SelectObjectEvent()
                    RaiseEvent NewMessage()
                Else
                    DeSelectAll()
                    RaiseEvent DeSelectAllEvent()
                End If
            End If
        End Sub

        ''' <summary>The next point of the running tool lies d from the last one, towards the mouse.</summary>
        Public Sub SetDirectDistancePoint(ByVal d As Double)
            If mToolPts.Count = 0 Then Exit Sub
            Dim a As DPt = mToolPts(mToolPts.Count - 1)
            Dim l As Double = CadEntity.Dist(a, mMouse)
            Dim ux As Double = If(l = 0, 1, (mMouse.X - a.X) / l), uy As Double = If(l = 0, 0, (mMouse.Y - a.Y) / l)
            GivePoint(New DPt(a.X + ux * d, a.Y + uy * d))
        End Sub

        ''' <summary>Ends a tool that takes any number of points, as the Enter key does.</summary>
        Public Sub ProcessEnterKey()
            Select Case mToolId
                Case 2040, 2031
                    If mToolId = 2031 Then
                        Dim i As Integer = 0
                        While i + 2 < mToolPts.Count
                            AddParabola(mToolPts(i).X, mToolPts(i).Y, mToolPts(i + 1).X, mToolPts(i + 1).Y, mToolPts(i + 2).X, mToolPts(i + 2).Y)
                            i += 2
                        End While
                        If i + 1 < mToolPts.Count Then AddLine(mToolPts(i).X, mToolPts(i).Y, mToolPts(i + 1).X, mToolPts(i + 1).Y)
                    End If
                    Complete()
                Case Is > 3000
                    Complete()
            End Select
        End Sub

        Private Sub Complete()
            Dim id As Integer = mToolId
            StartTool(0)
            Modified()
            RaiseEvent ToolComplete(id)
        End Sub

        ''' <summary>Nearest end point (mode 1) or middle point (mode 2) of an entity near q, else q.</summary>
        Private Function Snapped(ByVal q As DPt, ByVal mode As Integer) As DPt
            Dim best As DPt = q, bestD As Double = PickTolerance() * 3
            For Each e As CadEntity In mDrawing
                If Not Shown(e) Then Continue For
                Dim cands As New List(Of DPt)
                If mode = 1 Then cands.Add(EndOf(e, False)) : cands.Add(EndOf(e, True)) Else If e.Kind <> 14 AndAlso e.Kind <> 7 Then cands.Add(e.PointAt(0.5))
                For Each c As DPt In cands
                    If CadEntity.Dist(c, q) < bestD Then bestD = CadEntity.Dist(c, q) : best = c
                Next
            Next
            Return best
        End Function

        ''' <summary>Gives the running tool a point; does the tool's work when it has all it needs.</summary>
        Private Sub GivePoint(ByVal q As DPt)
            If mSnap <> 0 Then q = Snapped(q, mSnap) : mSnap = 0
            mToolPts.Add(q)
            Dim p As List(Of DPt) = mToolPts
            Dim n As Integer = p.Count
            Select Case mToolId
                Case 0
                    Exit Sub
                Case Is > 3000 : RaiseEvent UserToolLButtonDown(q.X, q.Y)
                Case 2120 : If n = 2 Then AddLine(p(0).X, p(0).Y, p(1).X, p(1).Y) : Complete()
                Case 2040 : If n >= 2 Then AddLine(p(n - 2).X, p(n - 2).Y, p(n - 1).X, p(n - 1).Y) : Invalidate()
                Case 2004 : If n = 3 Then AddArc(p(0).X, p(0).Y, p(2).X, p(2).Y, p(1).X, p(1).Y) : Complete()
                Case 2039 : If n = 3 Then AddParabola(p(0).X, p(0).Y, p(1).X, p(1).Y, p(2).X, p(2).Y) : Complete()
                Case 2033 : If n = 2 Then AddCircle(p(0).X, p(0).Y, p(1).X, p(1).Y) : Complete()
                Case 2181 : AddPoint(q.X, q.Y) : Complete()
                Case 2192
                    If n = 2 Then
                        AddLine(p(0).X, p(0).Y, p(1).X, p(0).Y) : AddLine(p(1).X, p(0).Y, p(1).X, p(1).Y)
                        AddLine(p(1).X, p(1).Y, p(0).X, p(1).Y) : AddLine(p(0).X, p(1).Y, p(0).X, p(0).Y)
                        Complete()
                    End If
                Case 2218
                    If n = 3 Then
                        Dim d As Double = CadEntity.Dist(p(0), p(1))
                        Dim keep As Double = mTextHeight
                        AddLine(p(0).X, p(0).Y, p(1).X, p(1).Y)
                        mTextHeight = mDimTextHeight
                        AddText(p(2).X, p(2).Y, If(mDimOverwrite <> "", mDimOverwrite, d.ToString("0.###")))
                        mTextHeight = keep
                        Complete()
                    End If
                Case 2070
                    Dim e As CadEntity = Nearest(q.X, q.Y, PickTolerance())
                    If e IsNot Nothing Then e.Erased = True
                    Complete()
                Case 2135
                    If n = 2 Then
                        Dim e As CadEntity = Nearest(p(0).X, p(0).Y, PickTolerance() * 3)
                        If e IsNot Nothing Then
                            Dim k As Integer = 0
                            For i As Integer = 1 To e.P.Count - 1
                                If CadEntity.Dist(e.P(i), p(0)) < CadEntity.Dist(e.P(k), p(0)) Then k = i
                            Next
                            SetPoint(e.Handle, k, p(1).X, p(1).Y)
                        End If
                        Complete()
                    End If
                Case 2020
                    If n = 2 Then
                        Dim e As CadEntity = Nearest(p(0).X, p(0).Y, PickTolerance())
                        If e IsNot Nothing Then BreakEntity(e.Handle, p(0).X, p(0).Y, p(1).X, p(1).Y)
                        Complete()
                    End If
                Case 2110
                    TrimAt(q)
                    Complete()
                Case 2194
                    If n = 3 Then
                        RotateSelected(p(0).X, p(0).Y, Math.Atan2(p(2).Y - p(0).Y, p(2).X - p(0).X) - Math.Atan2(p(1).Y - p(0).Y, p(1).X - p(0).X))
                        Complete()
                    End If
                Case 2224, 2005
                    If n = 2 Then
                        If mToolId = 2224 Then
                            MoveSelected(p(0).X, p(0).Y, p(1).X, p(1).Y)
                        Else
                            ZoomTo(New Double() {mWindow(0) - p(1).X + p(0).X, mWindow(1) - p(1).Y + p(0).Y, mWindow(2) - p(1).X + p(0).X, mWindow(3) - p(1).Y + p(0).Y})
                        End If
                        Complete()
                    End If
                Case 2035 : If n = 2 Then CopySelected(p(0).X, p(0).Y, p(1).X, p(1).Y, mToolCopies) : Complete()
                Case 2190
                    For k As Integer = 1 To mRadCopies
                        Dim sel As List(Of CadEntity) = Selection()
                        TransformSelected(Rotation(q.X, q.Y, mRadSpan * k / If(Math.Abs(mRadSpan - 2 * Math.PI) < 0.000001, mRadCopies + 1, mRadCopies)), True)
                        sel.ForEach(Sub(s) s.Selected = True)
                    Next
                    Complete()
                Case 2130
                    If n = 2 Then
                        Dim d As Double = CadEntity.Dist(p(0), p(1))
                        Complete()
                        RaiseEvent MeasureDistanceSegmentLength(d)
                    End If
                Case 2131
                    If n = 3 Then
                        Dim a As Double = CadEntity.Norm(Math.Atan2(p(2).Y - p(0).Y, p(2).X - p(0).X) - Math.Atan2(p(1).Y - p(0).Y, p(1).X - p(0).X))
                        If a > Math.PI Then a = 2 * Math.PI - a
                        Complete()
                        RaiseEvent MeasureAngleToolComplete(a)
                    End If
                Case 2273 : If n = 2 Then ZoomTo(New Double() {Math.Min(p(0).X, p(1).X), Math.Min(p(0).Y, p(1).Y), Math.Max(p(0).X, p(1).X), Math.Max(p(0).Y, p(1).Y)}) : Complete()
                Case 2211, 2212
                    If n = 2 Then
                        SelectBox(p(0).X, p(0).Y, p(1).X, p(1).Y, mToolId = 2212)
                        RaiseEvent SelectObjectEvent()
                        Complete()
                    End If
                Case 2217
                    SelectAdjoining(q)
                    RaiseEvent SelectObjectEvent()
                    Complete()
                Case 2140
                    If n = 2 Then
                        OffsetAt(p(0), p(1))
                        Complete()
                    End If
            End Select
            RaiseEvent NewMessage()
        End Sub

        ''' <summary>Selects the entity at q and everything joined to it end to end.</summary>
        Private Sub SelectAdjoining(ByVal q As DPt)
            Dim e As CadEntity = Nearest(q.X, q.Y, PickTolerance())
            If e Is Nothing Then Exit Sub
            If Not mAddToSelection Then DeSelectAll()
            Dim todo As New Queue(Of CadEntity)
            e.Selected = True : todo.Enqueue(e)
            While todo.Count > 0
                Dim c As CadEntity = todo.Dequeue()
                For Each o As CadEntity In mDrawing
                    If o.Selected OrElse Not Selectable(o) OrElse o.Kind = 14 OrElse o.Kind = 7 Then Continue For
                    For Each a As DPt In {EndOf(c, False), EndOf(c, True)}
                        If CadEntity.Dist(a, EndOf(o, False)) < 0.001 OrElse CadEntity.Dist(a, EndOf(o, True)) < 0.001 Then o.Selected = True : todo.Enqueue(o) : Exit For
                    Next
                Next
            End While
            Invalidate()
        End Sub

        ''' <summary>Cuts the line or arc at q back to the nearest crossings with other entities on either side.</summary>
        Private Sub TrimAt(ByVal q As DPt)
            Dim e As CadEntity = Nearest(q.X, q.Y, PickTolerance())
            If e Is Nothing OrElse (e.Kind <> 1 AndAlso e.Kind <> 8) Then Exit Sub
            Dim tq As Double = ParamOf(e, q), lo As Double = 0, hi As Double = 1
            Dim mine As List(Of DPt) = e.Sample()
            For Each o As CadEntity In mDrawing
                If o Is e OrElse Not Shown(o) OrElse o.Kind = 7 OrElse o.Kind = 14 Then Continue For
                Dim other As List(Of DPt) = o.Sample()
                For i As Integer = 0 To mine.Count - 2
                    For j As Integer = 0 To other.Count - 2
                        Dim x As DPt
                        If SegCross(mine(i), mine(i + 1), other(j), other(j + 1), x) Then
                            Dim t As Double = ParamOf(e, x)
                            If t < tq AndAlso t > lo Then lo = t
                            If t > tq AndAlso t < hi Then hi = t
                        End If
                    Next
                Next
            Next
            If lo = 0 AndAlso hi = 1 Then Exit Sub
            Dim a As DPt = e.PointAt(lo), b As DPt = e.PointAt(hi)
            BreakEntity(e.Handle, a.X, a.Y, b.X, b.Y)
        End Sub

        Private Shared Function SegCross(ByVal a As DPt, ByVal b As DPt, ByVal c As DPt, ByVal d As DPt, ByRef x As DPt) As Boolean
            Dim den As Double = (b.X - a.X) * (d.Y - c.Y) - (b.Y - a.Y) * (d.X - c.X)
            If Math.Abs(den) < 0.000000000001 Then Return False
            Dim t As Double = ((c.X - a.X) * (d.Y - c.Y) - (c.Y - a.Y) * (d.X - c.X)) / den
            Dim u As Double = ((c.X - a.X) * (b.Y - a.Y) - (c.Y - a.Y) * (b.X - a.X)) / den
            If t < 0 OrElse t > 1 OrElse u < 0 OrElse u > 1 Then Return False
            x = New DPt(a.X + t * (b.X - a.X), a.Y + t * (b.Y - a.Y))
            Return True
        End Function

        ''' <summary>A copy of the line or arc at pick, moved the offset distance towards side.</summary>
        Private Sub OffsetAt(ByVal pick As DPt, ByVal side As DPt)
            Dim e As CadEntity = Nearest(pick.X, pick.Y, PickTolerance())
            If e Is Nothing OrElse (e.Kind <> 1 AndAlso e.Kind <> 8 AndAlso e.Kind <> 3) Then Exit Sub
            Dim d As Double = CDbl(mOffset(0))
            Dim c As CadEntity = e.Clone()
            If e.Kind = 1 Then
                Dim n As DPt = OutNormal(e.P(0), e.P(1), 1)
                If (side.X - e.P(0).X) * n.X + (side.Y - e.P(0).Y) * n.Y < 0 Then d = -d
                c.Transform(New Double() {1, 0, 0, 1, n.X * d, n.Y * d})
            Else
                Dim cen As DPt = If(e.Kind = 8, e.P(2), e.P(0))
                Dim r As Double = e.Radius
                Dim r2 As Double = If(CadEntity.Dist(side, cen) > r, r + d, Math.Max(0.000001, r - d))
                c.Transform(New Double() {r2 / r, 0, 0, r2 / r, cen.X - cen.X * r2 / r, cen.Y - cen.Y * r2 / r})
            End If
            c.Color = ToColor(mOffset(1)) : c.Layer = CInt(mOffset(2)) : c.LineType = CInt(mOffset(3)) : c.LineWidth = CInt(mOffset(4))
            Append(c, mDrawing)
        End Sub

#End Region

#Region "Mouse and keys"

        Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
            MyBase.OnMouseEnter(e)
            If mAutoFocus Then Focus()
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            mMouse = ToWorld(e.X, e.Y)
            RaiseEvent XY(mMouse.X, mMouse.Y)
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            ZoomBy(If(e.Delta > 0, 0.8, 1.25))
        End Sub

        ''' <summary>
        ''' Left click: a running tool takes the point; else the entity under the mouse is selected (added with Shift held)
        ''' (SelectObjectEvent, then NewMessage), or, on empty space, the selection is cleared (DeSelectAllEvent).
        ''' </summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Exit Sub
            Focus()
            If mIgnoreMouse > 0 Then mIgnoreMouse -= 1 : Exit Sub
            Dim q As DPt = ToWorld(e.X, e.Y)
            ClickAt(q.X, q.Y, (ModifierKeys And Keys.Shift) = Keys.Shift)
        End Sub

        ' The engine's own command menu (right button): name and command id of each tool.
        Private Shared ReadOnly Commands(,) As Object = {{"Line", 2120}, {"Continuous line", 2040}, {"Arc", 2004}, {"Circle", 2033}, {"Point", 2181},
            {"Rectangle", 2192}, {"Erase", 2070}, {"Move point", 2135}, {"Break", 2020}, {"Trim", 2110}, {"Zoom all", 2270}, {"Zoom window", 2273},
            {"Zoom in", 2271}, {"Zoom out", 2272}, {"Zoom previous", 2274}}

        ''' <summary>
        ''' A command chosen from the menu: the host hears of it by NewCommand when it intercepts
        ''' commands, then the engine starts the tool.
        ''' </summary>
        Private Sub RunCommand(ByVal id As Integer)
            If mInterceptCommand Then RaiseEvent NewCommand(id)
            Select Case id
                Case 2270 : ZoomAllTool()
                Case 2271 : ZoomInTool()
                Case 2272 : ZoomOutTool()
                Case 2274 : ZoomPreviousTool()
                Case 2070 : EraseTool()
                Case Else : StartTool(id)
            End Select
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button <> MouseButtons.Right OrElse mPreviewMode Then Exit Sub
            Dim menu As New ContextMenuStrip
            For i As Integer = 0 To Commands.GetLength(0) - 1
                Dim id As Integer = CInt(Commands(i, 1))
                menu.Items.Add(CStr(Commands(i, 0)), Nothing, Sub() RunCommand(id))
            Next
            menu.Show(Me, e.Location)
        End Sub

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Enter, Escape, Delete and Space raise their events; a typed number and Enter give
        ''' DirectDistance (DimDistInput in the dimension tool, where Escape gives it -1).
        ''' </summary>
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            Select Case e.KeyCode
                Case Keys.Enter
                    Dim d As Double
                    If mCommandLine <> "" AndAlso Double.TryParse(mCommandLine, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then
                        mCommandLine = ""
                        RaiseEvent NewCommandLine()
                        If mToolId = 2218 Then RaiseEvent DimDistInput(d) Else RaiseEvent DirectDistance(d)
                        Exit Sub
                    End If
                    ProcessEnterKey()
                    RaiseEvent EnterKey()
                Case Keys.Escape
                    If mToolId = 2218 Then RaiseEvent DimDistInput(-1)
                    StartTool(0)
                    RaiseEvent EscapeKey()
                Case Keys.Delete
                    RaiseEvent DeleteKey()
                Case Keys.Space
                    RaiseEvent SpaceBar()
                Case Keys.Back
                    If mCommandLine <> "" Then mCommandLine = mCommandLine.Substring(0, mCommandLine.Length - 1) : RaiseEvent NewCommandLine()
                Case Keys.D0 To Keys.D9, Keys.NumPad0 To Keys.NumPad9, Keys.OemPeriod, Keys.Decimal, Keys.OemMinus, Keys.Subtract
                    Dim k As Integer = e.KeyCode
                    mCommandLine &= If(k >= Keys.NumPad0 AndAlso k <= Keys.NumPad9, CStr(k - Keys.NumPad0),
                                       If(k >= Keys.D0 AndAlso k <= Keys.D9, CStr(k - Keys.D0), If(k = Keys.OemMinus OrElse k = Keys.Subtract, "-", ".")))
                    RaiseEvent NewCommandLine()
            End Select
        End Sub

#End Region

    End Class

End Namespace

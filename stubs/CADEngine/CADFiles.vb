' Stand-in for the CAD engine control: drawing files (LAS text format, DXF, PNG) and printing to PNG pages.
'
' The LAS file of this stand-in is plain text, one record a line, numbers in invariant culture:
'   CADLAS 1                         first line
'   LAYER <n> <display 0|1> <locked 0|1> <name>      (the lock is the screen's, not restored on load)
'   DEF <baseX> <baseY> <noexplode 0|1> <name>      starts a symbol definition; its entities follow
'   ENDDEF                                          ends it
'   E <kind> <layer> <argb> <linetype> <width> <filled 0|1> <span> <height> <angle> <just> <scaleX> <scaleY> <n> <x1> <y1> ... <xn> <yn>
'   S <text>      the entity's text, symbol name or bitmap file (after its E line)
'   F <font>      the entity's font (after its E line)
'   X <slot> <value>   one XData slot of the entity (after its E line)
' Entities before any DEF, or after an ENDDEF, belong to the drawing. Kinds and points are those of
' CadEntity. Handles are not stored: loading gives new ones.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Globalization
Imports System.IO

Namespace CADEngine.NET

    Partial Public Class CADControl

        Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

        Private Shared Function N(ByVal d As Double) As String
            Return d.ToString("R", Inv)
        End Function

        Private Shared Function D(ByVal s As String) As Double
            Return Double.Parse(s, Inv)
        End Function

#Region "LAS"

        Private Sub WriteEntity(ByVal w As TextWriter, ByVal e As CadEntity)
            If e.Erased Then Exit Sub
            Dim sb As New System.Text.StringBuilder
            sb.Append("E ").Append(e.Kind).Append(" "c).Append(e.Layer).Append(" "c).Append(e.Color.ToArgb()).Append(" "c).Append(e.LineType).Append(" "c).Append(e.LineWidth)
            sb.Append(If(e.Filled, " 1 ", " 0 ")).Append(N(e.Span)).Append(" "c).Append(N(e.Height)).Append(" "c).Append(N(e.Angle)).Append(" "c).Append(e.Just)
            sb.Append(" "c).Append(N(e.ScaleX)).Append(" "c).Append(N(e.ScaleY)).Append(" "c).Append(e.P.Count)
            For Each q As DPt In e.P
                sb.Append(" "c).Append(N(q.X)).Append(" "c).Append(N(q.Y))
            Next
            w.WriteLine(sb.ToString())
            If e.Str <> "" Then w.WriteLine("S " & e.Str.Replace(vbCr, " ").Replace(vbLf, " "))
            If e.Kind = 7 AndAlso e.Font <> "" Then w.WriteLine("F " & e.Font)
            For Each kv As KeyValuePair(Of Integer, Integer) In e.XData
                w.WriteLine("X " & kv.Key & " " & kv.Value)
            Next
        End Sub

        ''' <summary>Writes the whole drawing, its layers and symbol definitions.</summary>
        Public Function SaveLAS(ByVal path As String) As Boolean
            Try
                Using w As New StreamWriter(path, False, New System.Text.UTF8Encoding(False))
                    w.WriteLine("CADLAS 1")
                    For Each kv As KeyValuePair(Of Integer, LayerInfo) In mLayers
                        w.WriteLine("LAYER " & kv.Key & If(kv.Value.Display, " 1", " 0") & If(kv.Value.Locked, " 1 ", " 0 ") & kv.Value.Name)
                    Next
                    For Each df As SymbolDef In mDefs
                        w.WriteLine("DEF " & N(df.BaseX) & " " & N(df.BaseY) & If(df.NoExplode, " 1 ", " 0 ") & df.Name)
                        df.Items.ForEach(Sub(e) WriteEntity(w, e))
                        w.WriteLine("ENDDEF")
                    Next
                    mDrawing.ForEach(Sub(e) WriteEntity(w, e))
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Private Shared Function IsLas(ByVal path As String) As Boolean
            Using r As New StreamReader(path)
                Dim l As String = r.ReadLine()
                Return l IsNot Nothing AndAlso l.StartsWith("CADLAS")
            End Using
        End Function

        ''' <summary>Reads a LAS file: its definitions are added (replacing same-named ones), its entities returned; layers unless defsOnly.</summary>
        Private Function ReadLas(ByVal path As String, ByVal defsOnly As Boolean) As List(Of CadEntity)
            Dim drawing As New List(Of CadEntity)
            Dim target As List(Of CadEntity) = drawing
            Dim last As CadEntity = Nothing
            For Each line As String In File.ReadAllLines(path)
                If line.Length < 2 Then Continue For
                Dim t() As String = line.Split(" "c)
                Select Case t(0)
                    Case "LAYER"
                        If Not defsOnly Then
                            Dim l As LayerInfo = EditLayer(CInt(t(1)))
                            l.Display = t(2) = "1" : l.Name = String.Join(" ", t, 4, t.Length - 4)
                        End If
                    Case "DEF"
                        Dim df As New SymbolDef With {.BaseX = D(t(1)), .BaseY = D(t(2)), .NoExplode = t(3) = "1", .Name = String.Join(" ", t, 4, t.Length - 4)}
                        Dim old As SymbolDef = DefOf(df.Name)
                        If old IsNot Nothing Then
                            old.Items.ForEach(Sub(e) mAll.Remove(e.Handle))
                            mDefs.Remove(old)
                        End If
                        mDefs.Add(df)
                        target = df.Items
                    Case "ENDDEF"
                        target = drawing
                    Case "E"
                        Dim e As New CadEntity With {.Kind = CInt(t(1)), .Layer = CInt(t(2)), .Color = Color.FromArgb(CInt(t(3))), .LineType = CInt(t(4)), .LineWidth = CInt(t(5)),
                            .Filled = t(6) = "1", .Span = D(t(7)), .Height = D(t(8)), .Angle = D(t(9)), .Just = CInt(t(10)), .ScaleX = D(t(11)), .ScaleY = D(t(12)), .Font = ""}
                        For i As Integer = 0 To CInt(t(13)) - 1
                            e.P.Add(New DPt(D(t(14 + 2 * i)), D(t(15 + 2 * i))))
                        Next
                        last = e
                        If target IsNot drawing Then Append(e, target) Else drawing.Add(e)
                    Case "S"
                        If last IsNot Nothing Then last.Str = line.Substring(2)
                    Case "F"
                        If last IsNot Nothing Then last.Font = line.Substring(2)
                    Case "X"
                        If last IsNot Nothing Then last.XData(CInt(t(1))) = CInt(t(2))
                End Select
            Next
            For Each e As CadEntity In drawing
                If e.Kind = 20 AndAlso File.Exists(e.Str) Then
                    Try
                        Using fs As New FileStream(e.Str, FileMode.Open, FileAccess.Read)
                            e.Image = New Bitmap(Image.FromStream(fs))
                        End Using
                    Catch ex As Exception
                    End Try
                End If
            Next
            Return drawing
        End Function

        ''' <summary>Replaces the drawing by the file's (LAS or DXF).</summary>
        Public Function LoadLAS(ByVal path As String) As Boolean
            If String.IsNullOrEmpty(path) OrElse Not File.Exists(path) Then Return False
            Try
                Dim ents As List(Of CadEntity) = If(IsLas(path), ReadLas(path, False), ReadDxf(path))
                ClearDrawing()
                ents.ForEach(Sub(e) Append(e, mDrawing))
                ZoomAllTool()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Function LoadDXF(ByVal path As String) As Boolean
            Return LoadLAS(path)
        End Function

        ''' <summary>Adds the symbol definitions of a LAS or DXF file (a file without any gives one named after the file).</summary>
        Public Function LoadDXFDefs(ByVal path As String) As Boolean
            If String.IsNullOrEmpty(path) OrElse Not File.Exists(path) Then Return False
            Try
                Dim before As New List(Of SymbolDef)(mDefs)
                Dim ents As List(Of CadEntity) = If(IsLas(path), ReadLas(path, True), ReadDxf(path))
                If mDefs.TrueForAll(Function(d) before.Contains(d)) AndAlso ents.Count > 0 Then
                    Dim df As New SymbolDef With {.Name = IO.Path.GetFileNameWithoutExtension(path)}
                    Dim old As SymbolDef = DefOf(df.Name)
                    If old IsNot Nothing Then mDefs.Remove(old)
                    ents.ForEach(Sub(e) Append(e, df.Items))
                    mDefs.Add(df)
                End If
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>Adds the file's drawing (LAS or DXF) with its lower-left corner at (x,y); the new entities are selected.</summary>
        Public Function MergeDXFWithPoint(ByVal path As String, ByVal x As Double, ByVal y As Double) As Boolean
            If String.IsNullOrEmpty(path) OrElse Not File.Exists(path) Then Return False
            Try
                Dim ents As List(Of CadEntity) = If(IsLas(path), ReadLas(path, False), ReadDxf(path))
                DeSelectAll()
                Dim ex() As Double = ExtentsOf(ents)
                For Each e As CadEntity In ents
                    If ex IsNot Nothing Then e.Transform(New Double() {1, 0, 0, 1, x - ex(0), y - ex(1)})
                    e.Selected = True
                    Append(e, mDrawing)
                Next
                Modified()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

#End Region

#Region "DXF"

        Private Shared ReadOnly Aci() As Color = {Color.Black, Color.Red, Color.Yellow, Color.Lime, Color.Cyan, Color.Blue, Color.Magenta, Color.Black}

        Private Shared Function AciOf(ByVal c As Color) As Integer
            Dim best As Integer = 7, bestD As Integer = Integer.MaxValue
            For i As Integer = 1 To 7
                Dim d As Integer = Math.Abs(CInt(c.R) - Aci(i).R) + Math.Abs(CInt(c.G) - Aci(i).G) + Math.Abs(CInt(c.B) - Aci(i).B)
                If d < bestD Then bestD = d : best = i
            Next
            Return best
        End Function

        Private Shared Sub Pair(ByVal w As TextWriter, ByVal code As Integer, ByVal value As Object)
            w.WriteLine(code.ToString())
            w.WriteLine(If(TypeOf value Is Double, N(CDbl(value)), CStr(value)))
        End Sub

        Private Sub WriteDxfEntity(ByVal w As TextWriter, ByVal e As CadEntity)
            If e.Erased Then Exit Sub
            Dim head As Action(Of String) = Sub(kind)
                                                Pair(w, 0, kind) : Pair(w, 8, CStr(e.Layer)) : Pair(w, 62, CStr(AciOf(e.Color))) : Pair(w, 420, CStr(e.Color.ToArgb() And &HFFFFFF))
                                            End Sub
            Select Case e.Kind
                Case 1
                    head("LINE") : Pair(w, 10, e.P(0).X) : Pair(w, 20, e.P(0).Y) : Pair(w, 11, e.P(1).X) : Pair(w, 21, e.P(1).Y)
                Case 2
                    head("POINT") : Pair(w, 10, e.P(0).X) : Pair(w, 20, e.P(0).Y)
                Case 3
                    head("CIRCLE") : Pair(w, 10, e.P(0).X) : Pair(w, 20, e.P(0).Y) : Pair(w, 40, e.Radius)
                Case 8
                    Dim a0 As Double = e.StartAngle, a1 As Double = e.StartAngle + e.Span
                    If e.Span < 0 Then a0 = a1 : a1 = e.StartAngle
                    head("ARC") : Pair(w, 10, e.P(2).X) : Pair(w, 20, e.P(2).Y) : Pair(w, 40, e.Radius) : Pair(w, 50, a0 * 180 / Math.PI) : Pair(w, 51, a1 * 180 / Math.PI)
                Case 7
                    head("TEXT") : Pair(w, 10, e.P(0).X) : Pair(w, 20, e.P(0).Y) : Pair(w, 40, e.Height) : Pair(w, 1, e.Str) : Pair(w, 50, e.Angle * 180 / Math.PI)
                    Pair(w, 72, CStr(If(e.Just = 67, 1, If(e.Just = 82, 2, 0))))
                    If e.Just = 67 OrElse e.Just = 82 Then Pair(w, 11, e.P(0).X) : Pair(w, 21, e.P(0).Y)
                Case 14
                    head("INSERT") : Pair(w, 2, e.Str) : Pair(w, 10, e.P(0).X) : Pair(w, 20, e.P(0).Y) : Pair(w, 41, e.ScaleX) : Pair(w, 42, e.ScaleY) : Pair(w, 50, e.Angle * 180 / Math.PI)
                Case 102, 20
                    Dim s As List(Of DPt) = e.Sample()
                    For i As Integer = 0 To s.Count - 2
                        head("LINE") : Pair(w, 10, s(i).X) : Pair(w, 20, s(i).Y) : Pair(w, 11, s(i + 1).X) : Pair(w, 21, s(i + 1).Y)
                    Next
            End Select
        End Sub

        Public Function SaveDXF(ByVal path As String) As Boolean
            Try
                Using w As New StreamWriter(path, False, System.Text.Encoding.ASCII)
                    Pair(w, 0, "SECTION") : Pair(w, 2, "BLOCKS")
                    For Each df As SymbolDef In mDefs
                        Pair(w, 0, "BLOCK") : Pair(w, 8, "0") : Pair(w, 2, df.Name) : Pair(w, 70, "0") : Pair(w, 10, df.BaseX) : Pair(w, 20, df.BaseY)
                        df.Items.ForEach(Sub(e) WriteDxfEntity(w, e))
                        Pair(w, 0, "ENDBLK")
                    Next
                    Pair(w, 0, "ENDSEC") : Pair(w, 0, "SECTION") : Pair(w, 2, "ENTITIES")
                    mDrawing.ForEach(Sub(e) WriteDxfEntity(w, e))
                    Pair(w, 0, "ENDSEC") : Pair(w, 0, "EOF")
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Reads the LINE, ARC, CIRCLE, POINT, TEXT/MTEXT, LWPOLYLINE, POLYLINE and INSERT entities of a
        ''' DXF file. Its blocks become symbol definitions; the ENTITIES section is returned.
        ''' </summary>
        Private Function ReadDxf(ByVal path As String) As List(Of CadEntity)
            Dim lines() As String = File.ReadAllLines(path)
            Dim pairs As New List(Of KeyValuePair(Of Integer, String))
            For i As Integer = 0 To lines.Length - 2 Step 2
                Dim c As Integer
                If Integer.TryParse(lines(i).Trim(), c) Then pairs.Add(New KeyValuePair(Of Integer, String)(c, lines(i + 1).Trim()))
            Next
            Dim drawing As New List(Of CadEntity)
            Dim target As List(Of CadEntity) = drawing
            Dim k As Integer = 0
            While k < pairs.Count
                If pairs(k).Key <> 0 Then k += 1 : Continue While
                Dim kind As String = pairs(k).Value
                Dim g As New Dictionary(Of Integer, String)
                Dim xs As New List(Of Double), ys As New List(Of Double), bulges As New List(Of Double)
                k += 1
                While k < pairs.Count AndAlso pairs(k).Key <> 0
                    Dim c As Integer = pairs(k).Key
                    If c = 10 Then xs.Add(D(pairs(k).Value)) : bulges.Add(0)
                    If c = 20 Then ys.Add(D(pairs(k).Value))
                    If c = 42 AndAlso bulges.Count > 0 Then bulges(bulges.Count - 1) = D(pairs(k).Value)
                    If Not g.ContainsKey(c) Then g(c) = pairs(k).Value
                    k += 1
                End While
                Dim num As Func(Of Integer, Double, Double) = Function(c, dflt) If(g.ContainsKey(c), D(g(c)), dflt)
                Dim layer As Integer = 0
                If g.ContainsKey(8) Then Integer.TryParse(g(8), layer)
                Dim col As Color = Color.Black
                If g.ContainsKey(420) Then
                    col = Color.FromArgb(255, Color.FromArgb(CInt(g(420))))
                ElseIf g.ContainsKey(62) Then
                    col = Aci(Math.Max(0, Math.Min(7, Math.Abs(CInt(g(62))))))
                End If
                Dim add As Action(Of CadEntity) = Sub(e)
                                                      e.Layer = layer : e.Color = col
                                                      If target IsNot drawing Then Append(e, target) Else drawing.Add(e)
                                                  End Sub
                Select Case kind
                    Case "BLOCK"
                        Dim name As String = If(g.ContainsKey(2), g(2), "")
                        Dim old As SymbolDef = DefOf(name)
                        If old IsNot Nothing Then mDefs.Remove(old)
                        Dim df As New SymbolDef With {.Name = name, .BaseX = num(10, 0), .BaseY = num(20, 0)}
                        mDefs.Add(df)
                        target = df.Items
                    Case "ENDBLK"
                        target = drawing
                    Case "LINE"
                        add(New CadEntity With {.Kind = 1, .P = New List(Of DPt) From {New DPt(num(10, 0), num(20, 0)), New DPt(num(11, 0), num(21, 0))}})
                    Case "POINT"
                        add(New CadEntity With {.Kind = 2, .P = New List(Of DPt) From {New DPt(num(10, 0), num(20, 0))}})
                    Case "CIRCLE"
                        add(New CadEntity With {.Kind = 3, .P = New List(Of DPt) From {New DPt(num(10, 0), num(20, 0)), New DPt(num(10, 0) + num(40, 1), num(20, 0))}})
                    Case "ARC"
                        Dim cx As Double = num(10, 0), cy As Double = num(20, 0), r As Double = num(40, 1)
                        Dim a0 As Double = num(50, 0) * Math.PI / 180, a1 As Double = num(51, 0) * Math.PI / 180
                        Dim sp As Double = CadEntity.Norm(a1 - a0)
                        If sp = 0 Then sp = 2 * Math.PI
                        add(New CadEntity With {.Kind = 8, .Span = sp, .P = New List(Of DPt) From {
                            New DPt(cx + r * Math.Cos(a0), cy + r * Math.Sin(a0)), New DPt(cx + r * Math.Cos(a0 + sp), cy + r * Math.Sin(a0 + sp)), New DPt(cx, cy)}})
                    Case "TEXT", "MTEXT"
                        Dim just As Integer = If(g.ContainsKey(72), CInt(g(72)), 0)
                        Dim at As DPt = If(just <> 0 AndAlso g.ContainsKey(11), New DPt(num(11, 0), num(21, 0)), New DPt(num(10, 0), num(20, 0)))
                        add(New CadEntity With {.Kind = 7, .Str = If(g.ContainsKey(1), g(1), ""), .Height = num(40, 0.25), .Angle = num(50, 0) * Math.PI / 180,
                            .Just = If(just = 1 OrElse just = 4, 67, If(just = 2, 82, 76)), .P = New List(Of DPt) From {at}})
                    Case "INSERT"
                        add(New CadEntity With {.Kind = 14, .Str = If(g.ContainsKey(2), g(2), ""), .ScaleX = num(41, 1), .ScaleY = num(42, 1), .Angle = num(50, 0) * Math.PI / 180,
                            .P = New List(Of DPt) From {New DPt(num(10, 0), num(20, 0))}})
                    Case "LWPOLYLINE", "POLYLINE"
                        Dim closed As Boolean = g.ContainsKey(70) AndAlso (CInt(g(70)) And 1) = 1
                        Dim pts As New List(Of DPt())
                        For i As Integer = 0 To Math.Min(xs.Count, ys.Count) - 1
                            pts.Add({New DPt(xs(i), ys(i)), New DPt(bulges(i), 0)})
                        Next
                        If kind = "POLYLINE" Then
                            pts.Clear()
                            While k < pairs.Count AndAlso Not (pairs(k).Key = 0 AndAlso pairs(k).Value = "SEQEND")
                                If pairs(k).Key = 0 AndAlso pairs(k).Value = "VERTEX" Then
                                    Dim vx As Double = 0, vy As Double = 0, vb As Double = 0
                                    k += 1
                                    While k < pairs.Count AndAlso pairs(k).Key <> 0
                                        If pairs(k).Key = 10 Then vx = D(pairs(k).Value)
                                        If pairs(k).Key = 20 Then vy = D(pairs(k).Value)
                                        If pairs(k).Key = 42 Then vb = D(pairs(k).Value)
                                        k += 1
                                    End While
                                    pts.Add({New DPt(vx, vy), New DPt(vb, 0)})
                                Else
                                    k += 1
                                End If
                            End While
                        End If
                        Dim cnt As Integer = pts.Count
                        For i As Integer = 0 To If(closed, cnt - 1, cnt - 2)
                            Dim a As DPt = pts(i)(0), b As DPt = pts((i + 1) Mod cnt)(0), bulge As Double = pts(i)(1).X
                            If Math.Abs(bulge) < 0.000000001 Then
                                add(New CadEntity With {.Kind = 1, .P = New List(Of DPt) From {a, b}})
                            Else
                                Dim l As Double = CadEntity.Dist(a, b)
                                Dim nx As Double = -(b.Y - a.Y) / l, ny As Double = (b.X - a.X) / l
                                Dim m As New DPt((a.X + b.X) / 2 - nx * bulge * l / 2, (a.Y + b.Y) / 2 - ny * bulge * l / 2)
                                Dim e As New CadEntity
                                e.SetArc(a, m, b)
                                add(e)
                            End If
                        Next
                End Select
            End While
            Return drawing
        End Function

#End Region

#Region "Bitmaps and printing"

        ''' <summary>Draws the shown entities into a white w x h image fitted to the window ex.</summary>
        Private Function RenderImage(ByVal w As Integer, ByVal h As Integer, ByVal ex() As Double, ByVal allBlack As Boolean, ByVal penScale As Double) As Bitmap
            Dim keepWindow() As Double = mWindow
            Dim bmp As New Bitmap(Math.Max(1, w), Math.Max(1, h))
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                If ex IsNot Nothing Then
                    mWindow = ex
                    UpdateView(w, h)
                    Render(g, w, h, allBlack, penScale, False)
                End If
            End Using
            mWindow = keepWindow
            UpdateView(ClientSize.Width, ClientSize.Height)
            Return bmp
        End Function

        ''' <summary>Through a FileStream, so the code's backslash paths go through MONO_IOMAP as every other file.</summary>
        Private Shared Sub SavePng(ByVal bmp As Bitmap, ByVal path As String)
            Using fs As New FileStream(path, FileMode.Create)
                bmp.Save(fs, ImageFormat.Png)
            End Using
        End Sub

        ''' <summary>Writes a PNG of the whole drawing; w and h give the size (the control's when 0) and get the size written.</summary>
        Public Function SaveBitmap(ByVal path As String, Optional ByRef w As Integer = 0, Optional ByRef h As Integer = 0) As Boolean
            If w <= 0 Then w = Math.Max(1, ClientSize.Width)
            If h <= 0 Then h = Math.Max(1, ClientSize.Height)
            Try
                Using bmp As Bitmap = RenderImage(w, h, DrawingExtents(), False, 1)
                    SavePng(bmp, path)
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Sub SetPrintScale(ByVal scale As Integer)
            mPrintScale = scale
        End Sub

        Public Sub SetPrintAllToBlack(ByVal b As Boolean)
            mPrintAllToBlack = b
        End Sub

        Public Sub SetPrintLineWidth(ByVal w As Double)
            mPrintLineWidth = w
        End Sub

        Public Sub SetPrintReferenceMarkStyle(ByVal style As Integer)
            mPrintMarkStyle = style
        End Sub

        Public Sub SetRestorePrintFolder(ByVal folder As String)
            mRestorePrintFolder = If(folder, "")
        End Sub

        ' Accepted: these set up the engine's own print dialog, which printing to PNG pages does not show.
        Public Sub SetPrintSetup(ByVal b As Boolean)
        End Sub

        Public Sub SetPrintHelpFile(ByVal file As String)
        End Sub

        Public Sub SetReprint(ByVal b As Boolean)
        End Sub

        Public Sub EnablePrintScale(ByVal b As Boolean)
        End Sub

        Public Sub EnableTileSelect(ByVal b As Boolean)
        End Sub

        Public Sub EnablePieceSelect(ByVal b As Boolean)
        End Sub

        ''' <summary>
        ''' Prints a saved drawing (LAS or DXF). Printing is a device here: each page is written as a
        ''' PNG (letter size at 100 pixels an inch) into the folder named by SUITE_PRINT_DIR (default
        ''' the temp folder) and its path is written to standard output. Print scale 0 (PrintScaleNone)
        ''' prints full size (a drawing unit an inch) over as many pages as it takes; any other scale
        ''' fits the drawing on one page. A copy
        ''' of the drawing goes into the restore-print folder when one is set.
        ''' </summary>
        Public Function PrintFile(ByVal path As String) As Boolean
            Dim src As New CADControl
            If Not src.LoadLAS(path) Then Return False
            Dim dir As String = Environment.GetEnvironmentVariable("SUITE_PRINT_DIR")
            If String.IsNullOrEmpty(dir) Then dir = IO.Path.GetTempPath()
            Directory.CreateDirectory(dir)
            Dim ex() As Double = src.DrawingExtents()
            If ex Is Nothing Then Return False
            Const pw As Integer = 850, ph As Integer = 1100, dpi As Double = 100
            Dim pages As New List(Of Double())
            If mPrintScale = ePrintScale.PrintScaleNone Then
                Dim stepX As Double = (pw - 50) / dpi, stepY As Double = (ph - 50) / dpi
                Dim y As Double = ex(1)
                Do
                    Dim x As Double = ex(0)
                    Do
                        pages.Add(New Double() {x, y, x + pw / dpi, y + ph / dpi})
                        x += stepX
                    Loop While x < ex(2)
                    y += stepY
                Loop While y < ex(3)
            Else
                pages.Add(ex)
            End If
            Dim stamp As String = IO.Path.GetFileNameWithoutExtension(path) & "_" & DateTime.Now.ToString("yyyyMMddHHmmssfff")
            For i As Integer = 0 To pages.Count - 1
                Dim file As String = IO.Path.Combine(dir, stamp & "_p" & (i + 1) & ".png")
                Dim win() As Double = pages(i)
                If mPrintScale = ePrintScale.PrintScaleNone Then
                    src.mWindow = win
                    Using bmp As New Bitmap(pw, ph)
                        Using g As Graphics = Graphics.FromImage(bmp)
                            g.Clear(Color.White)
                            src.mScale = dpi : src.mCx = (win(0) + win(2)) / 2 : src.mCy = (win(1) + win(3)) / 2
                            src.Render(g, pw, ph, mPrintAllToBlack, mPrintLineWidth, False)
                            If mPrintMarkStyle >= 0 Then
                                For Each c As Point In {New Point(10, 10), New Point(pw - 10, 10), New Point(10, ph - 10), New Point(pw - 10, ph - 10)}
                                    g.DrawLine(Pens.Black, c.X - 8, c.Y, c.X + 8, c.Y) : g.DrawLine(Pens.Black, c.X, c.Y - 8, c.X, c.Y + 8)
                                Next
                            End If
                        End Using
                        SavePng(bmp, file)
                    End Using
                Else
                    Using bmp As Bitmap = src.RenderImage(pw, ph, win, mPrintAllToBlack, mPrintLineWidth)
                        SavePng(bmp, file)
                    End Using
                End If
                Console.WriteLine(file)
            Next
            If mRestorePrintFolder <> "" Then
                Try
                    Directory.CreateDirectory(mRestorePrintFolder)
                    File.Copy(path, IO.Path.Combine(mRestorePrintFolder, IO.Path.GetFileName(path)), True)
                Catch ex2 As Exception
                End Try
            End If
            src.Dispose()
            Return True
        End Function

#End Region

    End Class

End Namespace

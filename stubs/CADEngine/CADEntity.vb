' Stand-in for the CAD engine: one drawing entity (every kind in one class) and a symbol definition.
Imports System.Drawing

Namespace CADEngine.NET

    ''' <summary>A point in drawing units.</summary>
    Friend Structure DPt
        Public X As Double
        Public Y As Double
        Public Sub New(ByVal x As Double, ByVal y As Double)
            Me.X = x : Me.Y = y
        End Sub
    End Structure

    ''' <summary>
    ''' One entity of the drawing. Kind: 1 line, 2 point, 3 circle, 7 text, 8 arc, 14 symbol insert,
    ''' 20 bitmap, 102 parabola. P holds its points:
    ''' line P0-P1; point P0; circle centre P0 and a rim point P1; arc start P0, end P1, centre P2 and
    ''' the signed Span (radians, counter-clockwise positive); parabola start P0, control P1, end P2;
    ''' text and symbol the insertion point P0; bitmap the lower-left P0 and upper-right P1 corners.
    ''' Str holds the text, the symbol name or the bitmap file.
    ''' </summary>
    Friend Class CadEntity
        Public Handle As Integer
        Public Kind As Integer
        Public Layer As Integer
        Public Color As Color = Color.Black
        Public LineType As Integer
        Public LineWidth As Integer
        Public P As New List(Of DPt)
        Public Span As Double
        Public Str As String = ""
        Public Height As Double = 0.25
        Public Font As String = "Arial"
        Public Angle As Double
        Public Just As Integer = 76
        Public ScaleX As Double = 1
        Public ScaleY As Double = 1
        Public Filled As Boolean
        Public Erased As Boolean
        Public Selected As Boolean
        Public XData As New Dictionary(Of Integer, Integer)
        Public Image As Image

        Public Function Clone() As CadEntity
            Dim e As CadEntity = DirectCast(MemberwiseClone(), CadEntity)
            e.P = New List(Of DPt)(P)
            e.XData = New Dictionary(Of Integer, Integer)(XData)
            e.Selected = False
            Return e
        End Function

        Public ReadOnly Property Radius As Double
            Get
                If Kind = 3 Then Return Dist(P(0), P(1))
                If Kind = 8 Then Return Dist(P(2), P(0))
                Return 0
            End Get
        End Property

        Public ReadOnly Property StartAngle As Double
            Get
                Return Math.Atan2(P(0).Y - P(2).Y, P(0).X - P(2).X)
            End Get
        End Property

        Friend Shared Function Dist(ByVal a As DPt, ByVal b As DPt) As Double
            Return Math.Sqrt((a.X - b.X) ^ 2 + (a.Y - b.Y) ^ 2)
        End Function

        ''' <summary>Point at parameter t (0..1) along a line, arc or parabola.</summary>
        Public Function PointAt(ByVal t As Double) As DPt
            Select Case Kind
                Case 8
                    Dim a As Double = StartAngle + Span * t
                    Return New DPt(P(2).X + Radius * Math.Cos(a), P(2).Y + Radius * Math.Sin(a))
                Case 102
                    Dim u As Double = 1 - t
                    Return New DPt(u * u * P(0).X + 2 * u * t * P(1).X + t * t * P(2).X,
                                   u * u * P(0).Y + 2 * u * t * P(1).Y + t * t * P(2).Y)
                Case 3
                    Dim a As Double = Math.Atan2(P(1).Y - P(0).Y, P(1).X - P(0).X) + 2 * Math.PI * t
                    Return New DPt(P(0).X + Radius * Math.Cos(a), P(0).Y + Radius * Math.Sin(a))
                Case Else
                    If P.Count < 2 Then Return P(0)
                    Return New DPt(P(0).X + (P(1).X - P(0).X) * t, P(0).Y + (P(1).Y - P(0).Y) * t)
            End Select
        End Function

        ''' <summary>The entity as a polyline (its outline box for text, bitmaps and symbols).</summary>
        Public Function Sample() As List(Of DPt)
            Dim l As New List(Of DPt)
            Select Case Kind
                Case 1
                    l.AddRange(P)
                Case 2
                    l.Add(P(0))
                Case 3, 8, 102
                    Dim n As Integer = If(Kind = 102, 48, Math.Max(8, CInt(Math.Abs(If(Kind = 3, 2 * Math.PI, Span)) * 24)))
                    For i As Integer = 0 To n
                        l.Add(PointAt(i / n))
                    Next
                Case 20
                    l.Add(P(0)) : l.Add(New DPt(P(1).X, P(0).Y)) : l.Add(P(1)) : l.Add(New DPt(P(0).X, P(1).Y)) : l.Add(P(0))
                Case 7
                    Dim w As Double = Math.Max(1, Str.Length) * Height * 0.6
                    Dim x0 As Double = If(Just = 67, -w / 2, If(Just = 82, -w, 0))
                    Dim c As Double = Math.Cos(Angle), s As Double = Math.Sin(Angle)
                    For Each q As DPt In {New DPt(x0, 0), New DPt(x0 + w, 0), New DPt(x0 + w, Height), New DPt(x0, Height), New DPt(x0, 0)}
                        l.Add(New DPt(P(0).X + q.X * c - q.Y * s, P(0).Y + q.X * s + q.Y * c))
                    Next
            End Select
            Return l
        End Function

        ''' <summary>Applies x' = a x + b y + e, y' = c x + d y + f.</summary>
        Public Sub Transform(ByVal m As Double())
            Dim f As Func(Of DPt, DPt) = Function(q) New DPt(m(0) * q.X + m(1) * q.Y + m(4), m(2) * q.X + m(3) * q.Y + m(5))
            Select Case Kind
                Case 8
                    Dim a As DPt = f(P(0)), b As DPt = f(PointAt(0.5)), c As DPt = f(P(1))
                    SetArc(a, b, c)
                Case 7, 14
                    P(0) = f(P(0))
                    Dim ux As Double = Math.Cos(Angle) * ScaleX, uy As Double = Math.Sin(Angle) * ScaleX
                    Dim vx As Double = -Math.Sin(Angle) * ScaleY, vy As Double = Math.Cos(Angle) * ScaleY
                    Dim ux2 As Double = m(0) * ux + m(1) * uy, uy2 As Double = m(2) * ux + m(3) * uy
                    Dim vx2 As Double = m(0) * vx + m(1) * vy, vy2 As Double = m(2) * vx + m(3) * vy
                    Dim lu As Double = Math.Sqrt(ux2 * ux2 + uy2 * uy2)
                    If lu = 0 Then Exit Sub
                    Angle = Math.Atan2(uy2, ux2)
                    If Kind = 14 Then
                        ScaleX = lu
                        ScaleY = (ux2 * vy2 - uy2 * vx2) / lu
                    Else
                        Height = Height * Math.Sqrt(Math.Abs(m(0) * m(3) - m(1) * m(2)))
                    End If
                Case Else
                    For i As Integer = 0 To P.Count - 1
                        P(i) = f(P(i))
                    Next
                    If Kind = 20 Then
                        Dim a As DPt = P(0), b As DPt = P(1)
                        P(0) = New DPt(Math.Min(a.X, b.X), Math.Min(a.Y, b.Y))
                        P(1) = New DPt(Math.Max(a.X, b.X), Math.Max(a.Y, b.Y))
                    End If
            End Select
        End Sub

        ''' <summary>Makes this entity the arc from a through b to c; a straight line if they are in line.</summary>
        Public Sub SetArc(ByVal a As DPt, ByVal b As DPt, ByVal c As DPt)
            Dim d As Double = 2 * (a.X * (b.Y - c.Y) + b.X * (c.Y - a.Y) + c.X * (a.Y - b.Y))
            If Math.Abs(d) < 0.0000000001 Then
                Kind = 1 : P.Clear() : P.Add(a) : P.Add(c) : Span = 0
                Exit Sub
            End If
            Dim a2 As Double = a.X * a.X + a.Y * a.Y, b2 As Double = b.X * b.X + b.Y * b.Y, c2 As Double = c.X * c.X + c.Y * c.Y
            Dim cen As New DPt((a2 * (b.Y - c.Y) + b2 * (c.Y - a.Y) + c2 * (a.Y - b.Y)) / d,
                               (a2 * (c.X - b.X) + b2 * (a.X - c.X) + c2 * (b.X - a.X)) / d)
            Dim a0 As Double = Math.Atan2(a.Y - cen.Y, a.X - cen.X)
            Dim sEnd As Double = Norm(Math.Atan2(c.Y - cen.Y, c.X - cen.X) - a0)
            Dim sMid As Double = Norm(Math.Atan2(b.Y - cen.Y, b.X - cen.X) - a0)
            Kind = 8
            P.Clear() : P.Add(a) : P.Add(c) : P.Add(cen)
            Span = If(sMid <= sEnd, sEnd, sEnd - 2 * Math.PI)
        End Sub

        ''' <summary>An angle brought into 0..2 pi.</summary>
        Friend Shared Function Norm(ByVal a As Double) As Double
            a = a Mod (2 * Math.PI)
            If a < 0 Then a += 2 * Math.PI
            Return a
        End Function

        Public Function Length() As Double
            Select Case Kind
                Case 1 : Return Dist(P(0), P(1))
                Case 3 : Return 2 * Math.PI * Radius
                Case 8 : Return Math.Abs(Span) * Radius
                Case 102
                    Dim s As Double = 0, q As DPt = P(0)
                    For i As Integer = 1 To 200
                        Dim r As DPt = PointAt(i / 200)
                        s += Dist(q, r) : q = r
                    Next
                    Return s
            End Select
            Return 0
        End Function
    End Class

    ''' <summary>A symbol (block) definition: its base point and entities.</summary>
    Friend Class SymbolDef
        Public Name As String
        Public BaseX As Double
        Public BaseY As Double
        Public NoExplode As Boolean
        Public Placeholder As Boolean
        Public Items As New List(Of CadEntity)
    End Class

    Friend Class LayerInfo
        Public Name As String = ""
        Public Display As Boolean = True
        Public Locked As Boolean
    End Class

End Namespace

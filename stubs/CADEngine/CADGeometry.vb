' Stand-in for the CAD engine control: the geometry functions called on the type.
Namespace CADEngine.NET

    Partial Public Class CADControl

        Public Shared Function ToRadians(ByVal degrees As Double) As Double
            Return degrees * Math.PI / 180
        End Function

        Public Shared Function ToDegrees(ByVal radians As Double) As Double
            Return radians * 180 / Math.PI
        End Function

        ''' <summary>Angle of the line from (x0,y0) to (x1,y1), radians from 0 to 2 pi.</summary>
        Public Shared Function ComputeLineAngle(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double) As Double
            Return CadEntity.Norm(Math.Atan2(y1 - y0, x1 - x0))
        End Function

        ''' <summary>
        ''' The point dist from (sx,sy) in the direction of the line (x0,y0)-(x1,y1). Returns 1, or 0
        ''' when the line has no length.
        ''' </summary>
        Public Shared Function LocatePointAlongALine(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double,
                                                     ByVal sx As Double, ByVal sy As Double, ByVal dist As Double, ByRef rx As Double, ByRef ry As Double) As Integer
            Dim l As Double = Math.Sqrt((x1 - x0) ^ 2 + (y1 - y0) ^ 2)
            If l = 0 Then Return 0
            rx = sx + (x1 - x0) * dist / l
            ry = sy + (y1 - y0) * dist / l
            Return 1
        End Function

        ''' <summary>
        ''' The point dist along the arc through (x0,y0), (x1,y1), (x2,y2), from the arc point nearest
        ''' (sx,sy), going the way the arc runs from its first point to its last. Returns 1, or 0 when
        ''' the three points are in line.
        ''' </summary>
        Public Shared Function LocatePointAlongAnArc(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double,
                                                     ByVal sx As Double, ByVal sy As Double, ByVal dist As Double, ByRef rx As Double, ByRef ry As Double) As Integer
            Dim e As New CadEntity
            e.SetArc(New DPt(x0, y0), New DPt(x1, y1), New DPt(x2, y2))
            If e.Kind <> 8 Then Return 0
            Dim c As DPt = e.P(2), r As Double = e.Radius
            Dim a As Double = Math.Atan2(sy - c.Y, sx - c.X) + Math.Sign(e.Span) * dist / r
            rx = c.X + r * Math.Cos(a)
            ry = c.Y + r * Math.Sin(a)
            Return 1
        End Function

        ''' <summary>
        ''' Where the line through (lx0,ly0) and (lx1,ly1) meets the arc through (ax0,ay0), (ax1,ay1),
        ''' (ax2,ay2). Returns how many crossings lie on the arc (0, 1 or 2); they are given nearest the
        ''' second line point first. With none on the arc the crossings with its full circle are given.
        ''' </summary>
        Public Shared Function ComputeLineArcIntersection(ByVal lx0 As Double, ByVal ly0 As Double, ByVal lx1 As Double, ByVal ly1 As Double,
                                                          ByVal ax0 As Double, ByVal ay0 As Double, ByVal ax1 As Double, ByVal ay1 As Double, ByVal ax2 As Double, ByVal ay2 As Double,
                                                          ByRef ix0 As Double, ByRef iy0 As Double, ByRef ix1 As Double, ByRef iy1 As Double) As Integer
            Dim e As New CadEntity
            e.SetArc(New DPt(ax0, ay0), New DPt(ax1, ay1), New DPt(ax2, ay2))
            If e.Kind <> 8 Then Return 0
            Dim c As DPt = e.P(2), r As Double = e.Radius
            Dim dx As Double = lx1 - lx0, dy As Double = ly1 - ly0
            Dim a As Double = dx * dx + dy * dy
            If a = 0 Then Return 0
            Dim fx As Double = lx0 - c.X, fy As Double = ly0 - c.Y
            Dim b As Double = 2 * (fx * dx + fy * dy), cc As Double = fx * fx + fy * fy - r * r
            Dim disc As Double = b * b - 4 * a * cc
            If disc < -0.000000001 Then Return 0
            disc = Math.Sqrt(Math.Max(0, disc))
            Dim hits As New List(Of DPt)
            For Each t As Double In {(-b - disc) / (2 * a), (-b + disc) / (2 * a)}
                hits.Add(New DPt(lx0 + t * dx, ly0 + t * dy))
            Next
            Dim onArc As Func(Of DPt, Boolean) = Function(q)
                                                     Dim rel As Double = CadEntity.Norm(Math.Atan2(q.Y - c.Y, q.X - c.X) - e.StartAngle)
                                                     If e.Span >= 0 Then Return rel <= e.Span + 0.000000001
                                                     Return rel = 0 OrElse 2 * Math.PI - rel <= -e.Span + 0.000000001
                                                 End Function
            Dim l2 As New DPt(lx1, ly1)
            hits.Sort(Function(p, q) CadEntity.Dist(p, l2).CompareTo(CadEntity.Dist(q, l2)))
            Dim good As List(Of DPt) = hits.FindAll(Function(q) onArc(q))
            Dim n As Integer = good.Count
            If disc = 0 AndAlso n = 2 Then n = 1
            If good.Count = 0 Then good = hits
            Dim other As List(Of DPt) = hits.FindAll(Function(q) Not good.Contains(q))
            good.AddRange(other)
            ix0 = good(0).X : iy0 = good(0).Y : ix1 = good(1).X : iy1 = good(1).Y
            Return n
        End Function

    End Class

End Namespace

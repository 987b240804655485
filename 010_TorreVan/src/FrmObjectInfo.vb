''' <summary>
''' Read-only dialog that lists every selected drawing object in txtObjectInfo. The text is built
''' once, when the form loads. It is not rebuilt if the selection changes while the form stays open.
''' </summary>
Public Class frmObjectInfo

    ''' <summary>
    ''' These fields are shared by GetObjectInfo and GetCMObjectInfo. They keep their values from
    ''' one selected object to the next, so any field a branch does not assign still holds what the
    ''' previous object left in it.
    ''' </summary>
    Dim bReturnVal As Boolean
    ''' <summary>
    ''' lKind holds the GetKind result for the object under EHandle and picks the branch in both
    ''' fill routines. dELength receives EntityLength's output through its argument. Arc branches
    ''' set it back to 0 after printing, while line and circle branches leave their value in place
    ''' until the next EntityLength call overwrites it.
    ''' </summary>
    Dim lKind As Long, dELength As Double
    ''' <summary>
    ''' dpP0, dpP1 and dpP2 receive base points 0, 1 and 2 from GetPointBP. Only arc branches fill
    ''' dpP2, and point, text and symbol branches fill only dpP0, so an unfetched point still holds
    ''' an earlier object's coordinates. No branch prints a point it did not fetch in the same pass.
    ''' </summary>
    Dim dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, lELayer As Long
    ''' <summary>
    ''' Handle of the object being listed. First, FirstSelected and NextSelected move it through the
    ''' selection, and every Get call in the loop reads it.
    ''' </summary>
    Dim EHandle As Long
    ''' <summary>
    ''' iCount is the number printed after "#" and grows by one for each selected object, whether or
    ''' not it is printed. dAngle holds the line angle after RAD2DEG, so it is in degrees when
    ''' printed. Only line branches set or print it.
    ''' </summary>
    Dim iCount As Integer, dAngle As Double
    ''' <summary>
    ''' dArcRadius and dArcStartAngle, with dArcSpanAngle below, receive GetArcData's outputs. Only
    ''' arc branches write or print them. In the units mode the radius is multiplied by dUnits,
    ''' while both angles are printed as returned.
    ''' </summary>
    Dim dArcCenter As Point2d, dArcRadius As Double, dArcStartAngle As Double
    Dim dArcSpanAngle As Double
    ''' <summary>
    ''' dCircleRadius is the LINELENGTH distance between a circle's base points 0 and 1. In the
    ''' units mode it is multiplied by dUnits after that distance is taken.
    ''' </summary>
    Dim dCircleRadius As Double
    ''' <summary>
    ''' sEType is the word written on the "Object:" row and is set at the start of each printing
    ''' branch. sELayer is passed ByRef to GetLayerName and shown on the "Type:" row. GetLayerName
    ''' assigns it only for layer numbers it recognises, so it can carry a name from an earlier
    ''' object.
    ''' </summary>
    Dim sEType As String, sELayer As String, sELength As String
    Dim sEInfo1 As String, sEInfo2 As String, sEInfo3 As String, sEInfo4 As String
    Dim sEInfo5 As String, sEInfo6 As String
    Dim sP1x As String, sP1y As String, sP2x As String, sP2y As String
    Dim sP3x As String, sP3y As String
    Dim sTempString As String = ""
    ''' <summary>
    ''' sSymName is overwritten from GetSymbolName in each symbol branch before it is printed, so
    ''' its starting value never reaches the box.
    ''' </summary>
    Dim sSymName As String = ""
    ''' <summary>
    ''' sTextString is overwritten from GetTextString in each text branch before it is printed on
    ''' the "Text:" row.
    ''' </summary>
    Dim sTextString As String = ""

    ''' <summary>
    ''' Fills the box according to udtGlobal.iUnits. A value of 0 lists values as the drawing holds
    ''' them, 1 lists them multiplied by udtGlobal.dUnits, and any other value leaves the box empty.
    ''' </summary>
    Private Sub frmObjects_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Applies the skin whose name is kept in udtGlobal.SkinName before any text is added to
        ' the box.
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        ' The box has to start empty because both fill routines only append text at the caret
        ' through SelectedText.
        txtObjectInfo.Text = ""
        ' There is no Case Else, so for any other units value neither fill routine runs. The box
        ' keeps the empty text set above, and the caption below is still assigned.
        Select Case udtGlobal.iUnits

            ' GetObjectInfo resets iCount itself. Unlike the other routine, it writes Layer, Size
            ' and XData rows for the kinds that have them, and it moves the caret back to the
            ' start when it finishes.
            Case 0 'Points
                Call GetObjectInfo()

            ' GetCMObjectInfo numbers from 1 here only because iCount is still 0 on a form that
            ' has just loaded.
            Case 1 'Centimeters
                Call GetCMObjectInfo()


        End Select
        ' The caption is assigned after the fill routine returns. Both fill routines catch their
        ' own exceptions, so the caption is set even when a listing stopped early.
        Me.Text = "Object Information"

    End Sub

    ''' <summary>
    ''' Walks the current selection in order and appends one block of rows per object, with
    ''' coordinates and lengths as the drawing stores them. Kinds other than 1, 2, 3, 7, 8 and 14
    ''' are counted but print nothing, so the "#" numbers can have gaps.
    ''' </summary>
    Private Sub GetObjectInfo()
        ' Center is filled only by the GetArcData call in the arc branch. It is local, so it
        ' starts at its default each time the routine runs, but it keeps the last arc's values
        ' across later loop passes.
        Dim Center As Point2d
        ' These locals hold GetXData results for the Size and XData rows. Each branch that prints
        ' one of them assigns it from GetXData earlier in the same pass, so a printed row never
        ' shows another object's slot value.
        Dim lXData1 As Long
        Dim lXData2 As Long
        ' The starting -1 is replaced by GetLayerIndex at the top of each loop pass, before any
        ' row reads it, so it never appears in the box.
        Dim lLayer As Long = -1
        ' lXData3 is assigned and printed by the line and arc branches, and lXData4 only by the
        ' arc branch. In each case the -1 is overwritten before it is shown.
        Dim lXData3 As Long = -1
        Dim lXData4 As Long = -1

        ' One Try covers everything from the first selection call to the caret reset. A failure on
        ' one object ends the whole listing, and the rows already appended stay in the box.
        Try

            ' Reset here so the first listed object is numbered 1.
            iCount = 0
            ' First is called with the same handle field before FirstSelected. EHandle is then set
            ' again by FirstSelected, and the loop starts from whatever that call leaves in it.
            bReturnVal = gActiveCAD.First(EHandle)
            ' Only this result decides whether the loop starts, because it overwrites the value
            ' from First. With nothing selected, the loop never runs and the box stays empty.
            bReturnVal = gActiveCAD.FirstSelected(EHandle)

            ' The loop ends when NextSelected returns False. An exception in any branch jumps to
            ' the Catch and stops the listing, so objects after the failing one are not shown.
            Do While bReturnVal = True

                ' The count goes up before the kind is checked, so an unsupported kind still uses
                ' up a number.
                iCount += 1

                ' GetKind is read once per object, and lKind then matches at most one Case. A kind
                ' with no Case goes straight to NextSelected with nothing appended.
                lKind = gActiveCAD.GetKind(EHandle)
                ' Every branch that shows "Layer:" reads this object's own layer.
                lLayer = gActiveCAD.GetLayerIndex(EHandle)

                ' The object kind picks the branch: 1 is listed as "Line", 8 as "Arc", 3 as
                ' "Circle", 2 as "Point", 7 as "Text" and 14 as "Symbols".
                Select Case lKind
                    ' The line branch gathers everything before it writes any rows: three XData
                    ' slots, the layer name, two base points, the angle and the length. All the
                    ' rows therefore come from the same object.
                    Case 1 'Curve Object

                        ' The display labels do not follow the slot numbers. Slot 4 is shown as
                        ' "Size", slot 1 as "XData1" and slot 2 as "XData2". For arcs, slot 3 is
                        ' also shown, as "XData3".
                        lXData1 = gActiveCAD.GetXData(EHandle, 4)
                        lXData2 = gActiveCAD.GetXData(EHandle, 1)
                        lXData3 = gActiveCAD.GetXData(EHandle, 2)

                        sEType = "Line"

                        ' sELayer is passed ByRef and receives the layer name that GetLayerName
                        ' maps from GetLayer.
                        Call GetLayerName(EHandle, sELayer)

                        ' Get the start and end points
                        Call GetPointBP(EHandle, 0, dpP0)
                        ' Base points 0 and 1 are printed as P1 and P2 and also feed
                        ' ComputeLineAngle. Fetching different base points would change both the
                        ' coordinates shown and the angle.
                        Call GetPointBP(EHandle, 1, dpP1)

                        ' Use a product function to get the angle
                        dAngle = gActiveCAD.ComputeLineAngle(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
                        ' RAD2DEG turns the radian result into degrees. For example, π/2 becomes
                        ' 90 and π becomes 180.
                        dAngle = RAD2DEG(dAngle)

                        ' Get the total length of the line including arcs
                        bReturnVal = gActiveCAD.EntityLength(EHandle, dELength)

                        'Add text to the text object
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        ' Each row is a bold label followed by a regular value. Setting
                        ' SelectionFont at the caret before assigning SelectedText makes the
                        ' inserted text take that font. Each font line therefore has to stay
                        ' directly above the text it styles, or the wrong piece gets the style.
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' The number is followed by a space and CRLF, so the first block's top row
                        ' reads "# 1 ".
                        txtObjectInfo.SelectedText = iCount & " " & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        ' Labels shorter than this one, such as "Type:" and "Layer:", are followed
                        ' by two tabs instead of one.
                        txtObjectInfo.SelectedText = "Object: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        ' The "Type:" row carries the layer name from GetLayerName. The number
                        ' from GetLayerIndex is shown under "Layer:".
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' This is whatever GetLayerName left in sELayer. For a layer number the
                        ' map does not know, it is the previous object's name.
                        txtObjectInfo.SelectedText = sELayer & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Layer: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' Concatenating with & turns the Long into decimal text. For example, a
                        ' GetLayerIndex result of 3 prints "3".
                        txtObjectInfo.SelectedText = lLayer & vbCrLf
                        '----------------------------------------------------
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Size: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = lXData1 & vbCrLf
                        '----------------------------------------------------
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "XData1: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = lXData2 & vbCrLf
                        '----------------------------------------------------
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "XData2: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' The XData2 row is the last row a line always gets. The point, angle and
                        ' length rows follow only when the length test below passes.
                        txtObjectInfo.SelectedText = lXData3 & vbCrLf

                        ' A line whose reported length is zero or below skips the coordinate,
                        ' angle and length rows and prints "Length: 0" instead.
                        If dELength > 0.00 Then

                            ' Start point of the line
                            If dpP0.X = 0.0 Then
                                ' Both arms of this If write the same label and the same rounded
                                ' value, so a zero X prints like any other. A change to this row
                                ' has to be made in both arms to apply to every point.
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                ' Math.Round keeps udtGlobal.RoundUnits decimal places, and &
                                ' turns the result into text in the current culture's format. For
                                ' example, 12.3456 with RoundUnits = 2 becomes "12.35". The
                                ' trailing ", " keeps the caret on the same row for the Y value.
                                txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                            End If
                            ' The Y value closes the P1 row with CRLF. Only a regular font is set
                            ' here because the label was written with X, so a full row reads
                            ' "P1:", two tabs, then for example "12.35, 4".
                            If dpP0.Y = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf

                            End If

                            ' P2 is taken from dpP1, which is base point 1, and is written with
                            ' the same two-arm pattern as P1.
                            If dpP1.X = 0.0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.X, udtGlobal.RoundUnits) & ", "
                            End If
                            If dpP1.Y = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.Y, udtGlobal.RoundUnits) & vbCrLf
                            End If

                            '----------------------------------------------------
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            ' The "Angle:" row appears only for lines, and only when the length
                            ' test passed.
                            txtObjectInfo.SelectedText = "Angle: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' Math.Round defaults to banker's rounding. With RoundUnits = 2, 0.125
                            ' shows as 0.12 and 0.375 shows as 0.38.
                            txtObjectInfo.SelectedText = Math.Round(dAngle, udtGlobal.RoundUnits) & vbCrLf

                            ' Length of the line
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Length: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' dELength is above 0 in this branch, so Math.Abs leaves it unchanged.
                            ' The extra vbLf puts a blank line between this block and the next
                            ' object's block.
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf & vbLf
                        Else
                            ' A line that fails the length test gets no coordinates, angle or
                            ' length value. The rest of its block is this one bold red row.
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            ' The colour is set at the caret before the text is inserted, so only
                            ' this row is red.
                            txtObjectInfo.SelectionColor = Color.Red
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                            ' Setting SelectionColor back to ForeColor straight after the row
                            ' keeps the next object's text from being inserted in red.
                            txtObjectInfo.SelectionColor = txtObjectInfo.ForeColor
                        End If

                    ' The arc branch reads four XData slots, three base points and the GetArcData
                    ' values before it writes anything.
                    Case 8 ' Arc Object
                        lXData1 = gActiveCAD.GetXData(EHandle, 4)
                        lXData2 = gActiveCAD.GetXData(EHandle, 1)
                        lXData3 = gActiveCAD.GetXData(EHandle, 2)
                        lXData4 = gActiveCAD.GetXData(EHandle, 3)
                        sEType = "Arc"

                        Call GetLayerName(EHandle, sELayer)

                        ' Get the start and end points
                        Call GetPointBP(EHandle, 0, dpP0)
                        ' Base points 0, 1 and 2 are printed as P1, P2 and P3.
                        Call GetPointBP(EHandle, 1, dpP1)
                        Call GetPointBP(EHandle, 2, dpP2)

                        ' GetArcData fills Center, the radius and both angles through its
                        ' arguments. The start and span angles are printed exactly as returned,
                        ' without the RAD2DEG step used for lines.
                        bReturnVal = gActiveCAD.GetArcData(EHandle, Center.X, Center.Y, dArcRadius, dArcStartAngle, dArcSpanAngle)
                        ' EntityLength and GetArcData store their results in bReturnVal, the same
                        ' flag the Do While tests. The loop still depends only on NextSelected,
                        ' because that call reassigns the flag before the condition is tested
                        ' again.
                        bReturnVal = gActiveCAD.EntityLength(EHandle, dELength)

                        ' Length of the line
                        bReturnVal = gActiveCAD.EntityLength(EHandle, dELength)

                        'Add text to the text object
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sELayer & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Layer: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' Arcs share the Layer, Size, XData1 and XData2 rows with lines and add
                        ' the XData3 row below.
                        txtObjectInfo.SelectedText = lLayer & vbCrLf
                        '----------------------------------------------------
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Size: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = lXData1 & vbCrLf
                        '----------------------------------------------------
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "XData1: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = lXData2 & vbCrLf
                        '----------------------------------------------------
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "XData2: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = lXData3 & vbCrLf
                        '----------------------------------------------------
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "XData3: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = lXData4 & vbCrLf

                        ' This zero-length test is the same one used for lines. A failed arc
                        ' prints the red "Length: 0" row instead of its points and arc data.
                        If dELength > 0.00 Then

                            ' Start point of the line
                            If dpP0.X = 0.00 Then
                                ' The arc's point rows use the same two-arm pattern as the line's,
                                ' with a third row for P3.
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                            End If
                            If dpP0.Y = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                            End If

                            'Second point of the line (MidPoint)
                            If dpP1.X = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.X, udtGlobal.RoundUnits) & ", "
                            End If
                            If dpP1.Y = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.Y, udtGlobal.RoundUnits) & vbCrLf
                            End If

                            ' End point of the line
                            If dpP2.X = 0.00 Then
                                ' P3 comes from dpP2, which only arc branches fill.
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P3: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP2.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P3: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP2.X, udtGlobal.RoundUnits) & ", "
                            End If
                            If dpP2.Y = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP2.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP2.Y, udtGlobal.RoundUnits) & vbCrLf
                            End If

                            'Center of the arc
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Center: " & vbTab

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' Center's X and Y are rounded separately and written on one row,
                            ' separated by ", ".
                            txtObjectInfo.SelectedText = Math.Round(Center.X, udtGlobal.RoundUnits) & ", " &
                                    Math.Round(Center.Y, udtGlobal.RoundUnits) & vbCrLf

                            'Radius of the arc
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Radius: " & vbTab

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The radius is rounded like the coordinates. For example, 7.1249 with
                            ' RoundUnits = 2 prints "7.12".
                            txtObjectInfo.SelectedText = Math.Round(dArcRadius, udtGlobal.RoundUnits) & vbCrLf

                            'Starting angle of the arc
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Start Angle: " & vbTab

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dArcStartAngle, udtGlobal.RoundUnits) & vbCrLf

                            'Spanning angle of the arc
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Span Angle: " & vbTab

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The span angle row sits between the start angle and the length row,
                            ' and the length row closes the block.
                            txtObjectInfo.SelectedText = Math.Round(dArcSpanAngle, udtGlobal.RoundUnits) & vbCrLf

                            ' Length of the line
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Length: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf & vbLf
                        Else
                            ' This is the same red zero-length row as for lines, with the colour
                            ' set back to ForeColor after the text.
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectionColor = Color.Red
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                            txtObjectInfo.SelectionColor = txtObjectInfo.ForeColor
                        End If
                        ' dELength is cleared after every arc. The other branches leave it holding
                        ' their own last value.
                        dELength = 0.00

                    ' In points mode the circle block has no Layer, Size or XData rows. After
                    ' "Type:" it goes straight to the points, or to the zero-length row.
                    Case 3 ' Circle object

                        sEType = "Circle"

                        Call GetLayerName(EHandle, sELayer)

                        ' Get the start and end points
                        Call GetPointBP(EHandle, 0, dpP0)
                        Call GetPointBP(EHandle, 1, dpP1)

                        ' The circle's EntityLength value is used both for the zero-length test
                        ' and for the "Circum:" row.
                        bReturnVal = gActiveCAD.EntityLength(EHandle, dELength)
                        ' The radius is the straight distance between base points 0 and 1, not a
                        ' value from a circle-data call. For example, (0, 0) and (3, 4) give 5.
                        dCircleRadius = LINELENGTH(dpP0, dpP1)

                        'Add text to the text object
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        ' This is the same test as for lines. A length of zero or below prints
                        ' only the "Length: 0" row for this circle.
                        If dELength > 0.00 Then

                            ' Start point of the line
                            If dpP0.X = 0.0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                            End If
                            If dpP0.Y = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                            End If

                            ' End point of the line
                            If dpP1.X = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.X, udtGlobal.RoundUnits) & ", "
                            End If
                            If dpP1.Y = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.Y, udtGlobal.RoundUnits) & vbCrLf
                            End If

                            ' Length of the line
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            ' For circles, the length from EntityLength is labelled as the
                            ' circumference.
                            txtObjectInfo.SelectedText = "Circum: " & vbTab

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The "Circum:" row ends with a single CRLF, and the "Radius:" row
                            ' after it closes the block with the extra vbLf.
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf

                            'Radius of the circle
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Radius: " & vbTab

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' dCircleRadius comes from the LINELENGTH call above and is rounded to
                            ' RoundUnits places. For example, a distance of 5 prints "5".
                            txtObjectInfo.SelectedText = Math.Round(dCircleRadius, udtGlobal.RoundUnits) & vbCrLf & vbLf
                        Else
                            ' Unlike lines and arcs, this zero-length row does not set
                            ' SelectionColor.
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                        End If

                    ' A point has no length, so its coordinates are always printed, with no
                    ' zero-length test.
                    Case 2 'Point Object

                        ' A point block holds only the number, object, type and P1 rows.
                        sEType = "Point"

                        Call GetLayerName(EHandle, sELayer)

                        ' Only base point 0 is read, so dpP1 and dpP2 keep earlier values, but
                        ' nothing in this branch prints them.
                        Call GetPointBP(EHandle, 0, dpP0)

                        'Add text to the text object
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' No Layer or Size row is written for points, so P1 follows "Type:"
                        ' directly.
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        ' Start point of the line
                        If dpP0.X = 0.0 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                        End If
                        If dpP0.Y = 0.00 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' This row ends with vbLf as well, which closes the point's block with
                            ' a blank line.
                            txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf & vbLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf & vbLf
                        End If

                    ' Text objects list the Size slot (XData slot 4), the insertion point and the
                    ' string from GetTextString.
                    Case 7 'Text Object (Truetype Text)

                        ' In this mode, text blocks get Layer and Size rows, unlike point and
                        ' circle blocks.
                        sEType = "Text"
                        ' Only slot 4 is read for text, and it is shown as "Size:".
                        lXData1 = gActiveCAD.GetXData(EHandle, 4)

                        Call GetLayerName(EHandle, sELayer)

                        ' The single base point is printed as P1, and the string follows it.
                        Call GetPointBP(EHandle, 0, dpP0)

                        ' The string is shown as GetTextString returns it, with no trimming or
                        ' length limit.
                        sTextString = gActiveCAD.GetTextString(EHandle)

                        'Add text to the text object
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sELayer & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Layer: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' lLayer was read at the top of this loop pass, so this row shows the text
                        ' object's own GetLayerIndex value.
                        txtObjectInfo.SelectedText = lLayer & vbCrLf
                        '----------------------------------------------------
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Size: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = lXData1 & vbCrLf
                        '----------------------------------------------------

                        ' Start point of the line
                        If dpP0.X = 0.0 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                        End If
                        If dpP0.Y = 0.00 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The P1 row ends here with a single CRLF, and the "Text:" row that
                            ' follows ends the block.
                            txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                        End If
                        '----------------------------------------------------
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Text: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sTextString & vbCrLf & vbLf


                    ' Symbols list the Size slot (XData slot 4), the insertion point and the name
                    ' from GetSymbolName.
                    Case 14 ' Symbol Object 
                        ' "Symbols" is the word that appears on the "Object:" row for kind 14.
                        sEType = "Symbols"
                        lXData1 = gActiveCAD.GetXData(EHandle, 4)

                        Call GetLayerName(EHandle, sELayer)

                        Call GetPointBP(EHandle, 0, dpP0)

                        ' The GetSymbolName result is kept in sSymName and printed on the last row
                        ' of the block.
                        sSymName = gActiveCAD.GetSymbolName(EHandle)

                        'Add text to the text object
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sELayer & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Layer: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = lLayer & vbCrLf
                        '----------------------------------------------------
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Size: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' Symbols, like text, show only slot 4 as the Size row, just before P1.
                        txtObjectInfo.SelectedText = lXData1 & vbCrLf

                        ' Start point of the line
                        If dpP0.X = 0.0 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                        End If
                        If dpP0.Y = 0.00 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                        End If
                        '----------------------------------------------------
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Symbol: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' The symbol name closes the block with CRLF and vbLf, which leaves a
                        ' blank line before the next block.
                        txtObjectInfo.SelectedText = sSymName & vbCrLf & vbLf

                End Select
                ' NextSelected moves EHandle to the next selected object and sets the loop flag.
                ' Any branch added to the Select must not skip this line, or the loop repeats the
                ' same handle forever.
                bReturnVal = gActiveCAD.NextSelected(EHandle)

            Loop
            ' Leaves the caret at the start of the text once the listing is complete.
            txtObjectInfo.SelectionStart = 0
        Catch ex As Exception
            ' st carries this method's name from reflection to GeneralError, so the report names
            ' GetObjectInfo.
            Dim st As String

            'Collect Error Information
            st = System.Reflection.MethodBase.GetCurrentMethod().Name

            ' The caret reset is inside the Try, so after an exception the caret is left after the
            ' last row appended. Nothing is rethrown, so frmObjects_Load carries on and sets the
            ' caption.
            Call GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same listing as GetObjectInfo, but line, arc and circle points and lengths are multiplied by
    ''' udtGlobal.dUnits before display. This mode has no Layer, Size or XData rows. iCount is not
    ''' reset here, so numbering continues from the field's current value, which is 0 on a freshly
    ''' loaded form.
    ''' </summary>
    Private Sub GetCMObjectInfo()
        ' Center is local, as in GetObjectInfo. Here its X and Y are multiplied by dUnits right
        ' after GetArcData fills them.
        Dim Center As Point2d

        ' As in GetObjectInfo, one Try surrounds the whole loop. A failure stops the listing and
        ' keeps what was already written.
        Try

            bReturnVal = gActiveCAD.First(EHandle)
            ' As in GetObjectInfo, only the FirstSelected result starts the loop. An empty
            ' selection leaves the box empty.
            bReturnVal = gActiveCAD.FirstSelected(EHandle)

            ' Unlike GetObjectInfo, this routine has no caret reset after the loop, so the caret
            ' stays after the last row appended.
            Do While bReturnVal = True

                ' Each selected object adds one, including kinds that print nothing, so gaps in
                ' the numbering occur here too.
                iCount += 1

                ' This mode makes no GetLayerIndex call, since no "Layer:" row is written.
                lKind = gActiveCAD.GetKind(EHandle)

                Select Case lKind
                    ' The units-mode line branch reads no XData. It gathers the layer name, two
                    ' base points, the angle and the length, scales them, and then writes the
                    ' rows.
                    Case 1 'Curve Object

                        sEType = "Line"

                        Call GetLayerName(EHandle, sELayer)

                        ' Get the start and end points
                        Call GetPointBP(EHandle, 0, dpP0)
                        Call GetPointBP(EHandle, 1, dpP1)

                        ' The fetched points are scaled in place. For example, with dUnits = 0.5 a
                        ' point at (10, 4) shows as (5, 2). Both points get the same factor, so
                        ' the angle computed next matches the one in points mode.
                        dpP0.X *= udtGlobal.dUnits
                        dpP0.Y *= udtGlobal.dUnits
                        dpP1.X *= udtGlobal.dUnits
                        dpP1.Y *= udtGlobal.dUnits

                        ' Use a product function to get the angle
                        dAngle = gActiveCAD.ComputeLineAngle(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
                        dAngle = RAD2DEG(dAngle)

                        ' Get the total length of the line including arcs
                        bReturnVal = gActiveCAD.EntityLength(EHandle, dELength)
                        ' The scaling must come after EntityLength, because that call writes the
                        ' unscaled length into dELength. For example, with dUnits = 0.5 a length
                        ' of 20 shows as 10.
                        dELength *= udtGlobal.dUnits

                        'Add text to the text object
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        ' The test runs on the scaled length. With a positive dUnits it gives the
                        ' same result as the unscaled test in points mode.
                        If dELength > 0.00 Then

                            ' Start point of the line
                            If dpP0.X = 0.0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                ' The value printed is the scaled coordinate, rounded after
                                ' scaling. For example, X = 10.123 with dUnits = 0.5 gives 5.0615,
                                ' which shows as 5.06 with RoundUnits = 2.
                                txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                            End If
                            If dpP0.Y = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf

                            End If

                            ' P2 is base point 1 after scaling, written with the same two-arm
                            ' pattern.
                            If dpP1.X = 0.0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.X, udtGlobal.RoundUnits) & ", "
                            End If
                            If dpP1.Y = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.Y, udtGlobal.RoundUnits) & vbCrLf
                            End If


                            '----------------------------------------------------
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Angle: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The angle comes from the scaled points. It is printed in degrees and
                            ' is not itself multiplied by dUnits.
                            txtObjectInfo.SelectedText = Math.Round(dAngle, udtGlobal.RoundUnits) & vbCrLf

                            ' Length of the line
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Length: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf & vbLf
                        Else
                            ' This is the same red zero-length row as in points mode, with the
                            ' colour reset afterwards.
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectionColor = Color.Red
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                            txtObjectInfo.SelectionColor = txtObjectInfo.ForeColor
                        End If

                    ' The units-mode arc branch scales the base points, centre, radius and length,
                    ' and leaves both angles as returned.
                    Case 8 ' Arc Object

                        sEType = "Arc"

                        Call GetLayerName(EHandle, sELayer)

                        ' Get the start and end points
                        Call GetPointBP(EHandle, 0, dpP0)
                        Call GetPointBP(EHandle, 1, dpP1)
                        ' P3 again comes from base point 2 and is scaled with the other two points
                        ' below.
                        Call GetPointBP(EHandle, 2, dpP2)

                        ' All three arc base points are scaled the same way as the line points.
                        dpP0.X *= udtGlobal.dUnits
                        dpP0.Y *= udtGlobal.dUnits
                        dpP1.X *= udtGlobal.dUnits
                        dpP1.Y *= udtGlobal.dUnits
                        dpP2.X *= udtGlobal.dUnits
                        dpP2.Y *= udtGlobal.dUnits

                        ' Get the total length of the line including arcs
                        bReturnVal = gActiveCAD.EntityLength(EHandle, dELength)

                        ' Only Center and dArcRadius get the factor on the next lines. For
                        ' example, with dUnits = 0.5 a radius of 8 shows as 4 and a centre at (6,
                        ' 2) shows as (3, 1). The start and span angles stay as returned.
                        bReturnVal = gActiveCAD.GetArcData(EHandle, Center.X, Center.Y, dArcRadius, dArcStartAngle, dArcSpanAngle)
                        Center.X *= udtGlobal.dUnits
                        Center.Y *= udtGlobal.dUnits
                        dArcRadius *= udtGlobal.dUnits

                        ' Length of the line
                        bReturnVal = gActiveCAD.EntityLength(EHandle, dELength)
                        ' This scaling has to follow the last EntityLength call. If the two were
                        ' swapped, the call would overwrite the scaled length with the unscaled
                        ' one.
                        dELength *= udtGlobal.dUnits

                        'Add text to the text object
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        ' The zero-length test here runs on the scaled arc length.
                        If dELength > 0.00 Then

                            ' Start point of the line
                            If dpP0.X = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                            End If
                            If dpP0.Y = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                            End If

                            'Second point of the line (MidPoint)
                            If dpP1.X = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.X, udtGlobal.RoundUnits) & ", "
                            End If
                            If dpP1.Y = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.Y, udtGlobal.RoundUnits) & vbCrLf
                            End If

                            ' End point of the line
                            If dpP2.X = 0.0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P3: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP2.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P3: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP2.X, udtGlobal.RoundUnits) & ", "
                            End If
                            If dpP2.Y = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP2.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP2.Y, udtGlobal.RoundUnits) & vbCrLf
                            End If

                            'Center of the arc
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Center: " & vbTab

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The centre printed here is the scaled one from above.
                            txtObjectInfo.SelectedText = Math.Round(Center.X, udtGlobal.RoundUnits) & ", " &
                                    Math.Round(Center.Y, udtGlobal.RoundUnits) & vbCrLf

                            'Radius of the arc
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Radius: " & vbTab

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dArcRadius, udtGlobal.RoundUnits) & vbCrLf

                            'Starting angle of the arc
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Start Angle: " & vbTab

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' dUnits does not touch the start angle, so it prints the same number
                            ' as in points mode.
                            txtObjectInfo.SelectedText = Math.Round(dArcStartAngle, udtGlobal.RoundUnits) & vbCrLf

                            'Spanning angle of the arc
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Span Angle: " & vbTab

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dArcSpanAngle, udtGlobal.RoundUnits) & vbCrLf

                            ' Length of the line
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Length: " & vbTab

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf & vbLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectionColor = Color.Red
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                            txtObjectInfo.SelectionColor = txtObjectInfo.ForeColor
                        End If

                        ' Cleared after every arc, as in points mode.
                        dELength = 0.00

                    ' In the units mode the circle's radius and circumference are both scaled,
                    ' along with its two base points.
                    Case 3 ' Circle object

                        sEType = "Circle"

                        Call GetLayerName(EHandle, sELayer)

                        ' Get the start and end points
                        Call GetPointBP(EHandle, 0, dpP0)
                        Call GetPointBP(EHandle, 1, dpP1)

                        ' The radius is measured on the unscaled points and scaled below. For a
                        ' positive dUnits this equals measuring the scaled points. For example,
                        ' (0, 0) to (3, 4) is 5, and with dUnits = 0.5 it prints 2.5, the distance
                        ' from (0, 0) to (1.5, 2).
                        dCircleRadius = LINELENGTH(dpP0, dpP1)
                        dpP0.X *= udtGlobal.dUnits
                        dpP0.Y *= udtGlobal.dUnits
                        dpP1.X *= udtGlobal.dUnits
                        dpP1.Y *= udtGlobal.dUnits

                        ' EntityLength is given only the handle, so the local scaling of dpP0 and
                        ' dpP1 does not feed into it. Its result is scaled on the next line.
                        bReturnVal = gActiveCAD.EntityLength(EHandle, dELength)
                        ' The circumference is scaled by the same factor as the base points.
                        dELength *= udtGlobal.dUnits

                        dCircleRadius *= udtGlobal.dUnits

                        'Add text to the text object
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        ' This is the same test as in points mode. A failed test prints the
                        ' uncoloured "Length: 0" row.
                        If dELength > 0.00 Then

                            ' Start point of the line
                            If dpP0.X = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "

                            End If
                            If dpP0.Y = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                            End If

                            ' End point of the line
                            If dpP1.X = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.X, udtGlobal.RoundUnits) & ", "
                            End If
                            If dpP1.Y = 0.00 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.Y, udtGlobal.RoundUnits) & vbCrLf
                            End If


                            ' Length of the line
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Circum: " & vbTab

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The circumference printed is the scaled one. For example, a length
                            ' of 31.4 with dUnits = 0.5 shows as 15.7.
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf

                            'Radius of the circle
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Radius: " & vbTab

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The scaled radius closes the circle block with the extra vbLf.
                            txtObjectInfo.SelectedText = Math.Round(dCircleRadius, udtGlobal.RoundUnits) & vbCrLf & vbLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                        End If

                    ' In this branch the point's coordinates are printed as GetPointBP returns
                    ' them, without the dUnits factor that the line, arc and circle branches
                    ' apply.
                    Case 2 'Point Object

                        sEType = "Point"

                        Call GetLayerName(EHandle, sELayer)

                        Call GetPointBP(EHandle, 0, dpP0)

                        'Add text to the text object
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        ' Start point of the line
                        If dpP0.X = 0.0 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                        End If
                        If dpP0.Y = 0.00 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The Y value ends the point block with CRLF and vbLf.
                            txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf & vbLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf & vbLf
                        End If

                    ' In the units mode, text blocks have no Layer or Size row, and P1 is printed
                    ' unscaled, as for points.
                    Case 7 'Text Object (Truetype Text)

                        sEType = "Text"

                        Call GetLayerName(EHandle, sELayer)

                        Call GetPointBP(EHandle, 0, dpP0)

                        ' The GetTextString result is printed as returned on the "Text:" row.
                        sTextString = gActiveCAD.GetTextString(EHandle)

                        'Add text to the text object
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        ' Start point of the line
                        If dpP0.X = 0.0 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                        End If
                        If dpP0.Y = 0.00 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                        End If
                        '----------------------------------------------------
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Text: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' The string closes the text block with CRLF and vbLf.
                        txtObjectInfo.SelectedText = sTextString & vbCrLf & vbLf

                    ' In the units mode, symbol blocks have no Layer or Size row, and P1 is
                    ' printed unscaled.
                    Case 14 ' Symbol Object 
                        sEType = "Symbols"

                        Call GetLayerName(EHandle, sELayer)

                        Call GetPointBP(EHandle, 0, dpP0)

                        ' The GetSymbolName result is kept in sSymName for the last row of the
                        ' block.
                        sSymName = gActiveCAD.GetSymbolName(EHandle)

                        'Add text to the text object
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        ' Start point of the line
                        If dpP0.X = 0.0 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                        End If
                        If dpP0.Y = 0.00 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                        End If
                        '----------------------------------------------------
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Symbol: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' The symbol name ends the block, and the blank line separates it from the
                        ' next object.
                        txtObjectInfo.SelectedText = sSymName & vbCrLf & vbLf

                End Select
                ' As in GetObjectInfo, this call is the only thing that advances EHandle and
                ' decides whether the loop repeats.
                bReturnVal = gActiveCAD.NextSelected(EHandle)

            Loop
        Catch ex As Exception
            ' As in GetObjectInfo, the exception is handled here and not rethrown, so
            ' frmObjects_Load continues after the call.
            Dim st As String

            'Collect Error Information
            st = System.Reflection.MethodBase.GetCurrentMethod().Name

            ' The name of this method is passed to GeneralError along with the exception.
            Call GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Maps the number from GetLayer to a display name for the "Type:" row. A number not listed
    ''' here leaves sELayer unchanged. The caller then shows whatever name the field already held:
    ''' the previous object's, or an empty value for the first object.
    ''' </summary>
    Private Sub GetLayerName(ByVal EHandle As Long, ByRef sELayer As String)
        Dim iLayer As Long

        ' This number comes from GetLayer, a separate call from the GetLayerIndex value shown on
        ' the "Layer:" row. Only this number is turned into a name.
        iLayer = gActiveCAD.GetLayer(EHandle)

        ' Each case matches one exact number and no two cases share a value, so their order has no
        ' effect. Any number outside the list falls through with no assignment.
        Select Case iLayer

            ' For example, a GetLayer result of 15 writes "Text" and 16 writes "Symbols". These go
            ' on the "Type:" row and are separate from the "Text" and "Symbols" words that sEType
            ' puts on the "Object:" row.
            Case 1
                sELayer = "Cut Lines"
            Case 11
                sELayer = "Cut Outs"
            Case 4
                sELayer = "Notches"
            Case 7
                sELayer = "Grainlines"
            Case 17
                sELayer = "Bias Grainlines"
            Case 8
                sELayer = "Internal Lines"
            Case 14
                sELayer = "Sew Lines"
            Case 49
                sELayer = "Foldlines"
            Case 13
                sELayer = "Drill Holes"
            Case 15
                sELayer = "Text"
            Case 88
                sELayer = "Grouped Object"
            Case 16
                sELayer = "Symbols"
            Case 5
                sELayer = "Grade Ref Lines"
            Case 40
                sELayer = "Dart Legs"
            Case 42
                sELayer = "Alter"
            Case 43
                sELayer = "Client"
            Case 47
                sELayer = "Rules"
            Case 48
                sELayer = "Specification"

        End Select

    End Sub

    ''' <summary>
    ''' Sets glCurrUserTool back to 0 and disposes the form. A disposed form cannot be shown again,
    ''' so a fresh instance is needed to reopen the dialog.
    ''' </summary>
    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click

        ' glCurrUserTool is set to 0 before the form is disposed, so it is reset each time this
        ' button closes the dialog.
        glCurrUserTool = 0

        Me.Dispose()
    End Sub
End Class

' Builds a formatted text report of the objects currently selected in the active CAD drawing and
' shows it in a rich text box. On load, the unit setting picks one of two walks over the
' selection: one prints values as the CAD returns them, and the other multiplies line, arc and
' circle lengths and coordinates by a unit factor first. A third walk runs when the Symbols check
' box is checked and lists symbol references only. Each walk starts at FirstSelected, advances
' with NextSelected, and branches on the kind from GetKind, appending bold and regular runs at the
' caret. All three share the class-level scratch fields, including the record counter, the point
' buffers and the bReturnVal flag that decides whether the loop continues.
Imports System.Reflection
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Read-only report of the current CAD selection, written into a RichTextBox when the form loads
''' and rebuilt only by the Symbols check box. The class fields are scratch values reused on every
''' pass of the listing loops.
''' </summary>
Public Class frmObjectInfo
    ''' <summary>
    ''' Receives the center from GetArcData through its X and Y members.
    ''' </summary>
    Private ArcCenter As Point2d
    ''' <summary>
    ''' Shared result flag. It is written by the selection walk and by the measuring calls inside
    ''' the loop.
    ''' </summary>
    Dim bReturnVal As Boolean = False
    ''' <summary>
    ''' Kind code of the current object, set by GetKind at the top of every pass and compared
    ''' against the eObjectKind members in each walk. Because every pass writes it before reading
    ''' it, the starting -1 never reaches a Select Case.
    ''' </summary>
    Dim lKind As Long = -1
    ''' <summary>
    ''' Length that EntityLength returns for the current line, arc or circle. Each walk compares it
    ''' with zero to choose between the full record and the red zero-length line. The arc cases set
    ''' it back to 0 afterwards, while the line and circle cases leave it as it is until the next
    ''' EntityLength call.
    ''' </summary>
    Dim dELength As Double = 0
    ''' <summary>
    ''' First point buffer, filled by GetPointBP with index 0. Every listed kind prints it as P1.
    ''' The metric line, arc and circle cases scale it in place, so after those cases it holds
    ''' scaled values, not the values read from the CAD.
    ''' </summary>
    Dim dpP0 As Point2d
    ''' <summary>
    ''' Second point buffer, filled by GetPointBP with index 1 and printed as P2. Only the line, arc
    ''' and circle cases read it.
    ''' </summary>
    Dim dpP1 As Point2d
    ''' <summary>
    ''' Third point buffer, filled by GetPointBP with index 2. Only the arc cases read it, and they
    ''' print it as P3.
    ''' </summary>
    Dim dpP2 As Point2d
    Dim lELayer As Long = -1
    ''' <summary>
    ''' The handle of the object the walk is on. The Handle line in each record prints it.
    ''' </summary>
    Dim EHandle As Long = -1
    ''' <summary>
    ''' The record number printed after the # sign. It counts every selected object visited, printed
    ''' or not.
    ''' </summary>
    Dim iCount As Integer = 0
    ''' <summary>
    ''' Line angle. It holds the ComputeLineAngle result, which is then replaced by the RAD2DEG
    ''' result. Only the line cases set it or print it.
    ''' </summary>
    Dim dAngle As Double = 0
    Dim dArcCenter As Point2d
    ''' <summary>
    ''' Arc radius from GetArcData. The metric walk multiplies it by dUnits, and the inch walk
    ''' prints it as returned.
    ''' </summary>
    Dim dArcRadius As Double = 0
    ''' <summary>
    ''' Arc start angle from GetArcData. Both walks print it rounded to RoundUnits and never
    ''' multiply it by dUnits, because an angle does not change with the length unit.
    ''' </summary>
    Dim dArcStartAngle As Double = 0
    ''' <summary>
    ''' Arc span angle from GetArcData. Like the start angle, it is rounded for display and never
    ''' scaled.
    ''' </summary>
    Dim dArcSpanAngle As Double = 0
    ''' <summary>
    ''' Result of LINELENGTH over the circle's first two points, printed on the Radius line. In the
    ''' metric walk the points are scaled before this call, so the result is already in the scaled
    ''' units.
    ''' </summary>
    Dim dCircleRadius As Double = 0
    ''' <summary>
    ''' Kind label printed on the Object line. Each case assigns it just before writing the record,
    ''' so the label always belongs to the record being written.
    ''' </summary>
    Dim sEType As String = ""
    ''' <summary>
    ''' Text printed after the Type label in every record of all three walks.
    ''' </summary>
    Dim sELayer As String = ""
    Dim sELength As String = ""
    Dim sEHandle As String = ""
    Dim sEInfo1 As String = ""
    Dim sEInfo2 As String = ""
    Dim sEInfo3 As String = ""
    Dim sEInfo4 As String = ""
    Dim sEInfo5 As String = ""
    Dim sEInfo6 As String = ""
    Dim sP1x As String = ""
    Dim sP1y As String = ""
    Dim sP2x As String = ""
    Dim sP2y As String = ""
    Dim sP3x As String = ""
    Dim sP3y As String = ""
    Dim sTempString As String = ""
    ''' <summary>
    ''' Name from GetSymbolName, inserted after the Symbol label. Every symbol branch reads it again
    ''' before printing, so one symbol's name never appears in the next symbol's record.
    ''' </summary>
    Dim sSymName As String = ""
    ''' <summary>
    ''' Text content from GetTextString. Only the two Text cases set it, and they print it after the
    ''' Text label.
    ''' </summary>
    Dim sTextString As String = ""

    ''' <summary>
    ''' Applies the skin, then fills the box for the current unit setting. Any iUnits value other
    ''' than Inches or Metric leaves the box empty. Both listing methods catch their own errors, so
    ''' a failure while listing still lets the Symbols check box appear.
    ''' </summary>
    Private Sub frmObjects_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Skin setup and the unit dispatch share one Try. An exception from SetSkinStyle therefore
        ' skips the listing, the check box and the caption. Errors raised inside the listing
        ' methods are caught there and never reach this Catch.
        Try
            ' The skin is applied before any text is written, so the box is filled under its final
            ' look. The skin name is read from udtGlobal.
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' This clear has to stay before the listing calls, because GetCMObjectInfo appends to
            ' whatever the box already holds.
            txtObjectInfo.Text = ""
            ' Exactly one listing runs, chosen by the unit setting read at this moment. Because
            ' iUnits is read only here, a later change to the unit setting does not affect an open
            ' form. A new instance must load to list in the other units.
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    GetObjectInfo()
                Case eUnits.Metric
                    GetCMObjectInfo()
            End Select

            ' The Symbols check box is shown only when gbReleaseMode is False. Otherwise it keeps
            ' the hidden state set in the designer.
            If gbReleaseMode = False Then chkSY.Visible = True

            ' The caption is assigned in code and replaces the designer's title. This line is
            ' reached even after a listing method has reported an error, because those methods
            ' handle their own exceptions.
            Me.Text = "Object Information"

CleanUp:
            ' Leaves the method on the normal path. The Catch below runs only when a statement
            ' above this line threw.
            Exit Sub
        Catch ex As Exception
            ' The name passed to GeneralError is read at run time, so it stays correct if the
            ' method is renamed.
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            ' The method name read above and the caught exception go to GeneralError. Nothing is
            ' rethrown, so from the caller's view the Load event finishes normally.
            GeneralError(sProcName, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Inch listing, called from Load when iUnits is Inches. It writes one record per selected
    ''' object: number, kind, the sELayer text under Type, handle, then fields for that kind, with a
    ''' blank line after each record. Coordinates and lengths are printed as the CAD returns them,
    ''' rounded to RoundUnits.
    ''' </summary>
    Private Sub GetObjectInfo()
        ' This local hides the class field of the same name. GetLayerIndex results stay inside
        ' this method and feed only the symbol layer test.
        Dim lELayer As Long = -1
        ' The whole walk is inside one Try. An exception on any object stops the listing at that
        ' object, keeps the records already written, and skips the caret reset at the end.
        Try
            ' The counter is a shared field, so it is reset here to make the first record #1
            ' whatever an earlier walk on this instance left in it.
            iCount = 0
            bReturnVal = gActiveCAD.First(EHandle)
            ' Only this result starts the loop; the value from First on the line above is
            ' overwritten here. With nothing selected the loop never runs and the box stays empty.
            bReturnVal = gActiveCAD.FirstSelected(EHandle)
            ' Each pass handles the handle that FirstSelected or NextSelected left in EHandle. The
            ' loop ends the first time NextSelected returns False.
            While bReturnVal
                ' Every selected object takes a number, including kinds this Select does not list
                ' and symbols dropped by the layer test below. The numbers shown can therefore
                ' have gaps.
                iCount = iCount + 1
                ' The kind read here selects one of six cases. Every record that is printed starts
                ' with the same four header lines: number, Object, Type and Handle.
                lKind = gActiveCAD.GetKind(EHandle)
                ' The layer index is read for every object, but only the SYMBOLREF case looks at
                ' it.
                lELayer = gActiveCAD.GetLayerIndex(EHandle)
                Select Case lKind
                    Case eObjectKind.LINE
                        sEType = "Line"
                        ' Both end points are read before the angle and length are computed.
                        ' Because the buffers are class fields, they hold whatever the last
                        ' GetPointBP call wrote into them.
                        GetPointBP(EHandle, 0, dpP0)
                        GetPointBP(EHandle, 1, dpP1)
                        ' The angle is computed from the two end points, then passed through
                        ' RAD2DEG before it is rounded for display.
                        dAngle = CADEngine.NET.CADControl.ComputeLineAngle(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
                        dAngle = RAD2DEG(dAngle)
                        ' The Boolean result is overwritten later by NextSelected. What this call
                        ' contributes is dELength, which picks the branch below.
                        bReturnVal = gActiveCAD.EntityLength(EHandle, dELength)
                        ' Every run is written by setting SelectionFont and then assigning
                        ' SelectedText. The insert happens at the caret, and the caret moves past
                        ' the new text, so each pair appends one styled run: bold labels followed
                        ' by regular values. Swapping a pair styles the wrong run.
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' Example: the third selected object begins with a bold "# " followed by a
                        ' regular "3 " and a line feed. The number therefore sits on its own line
                        ' above the Object label.
                        txtObjectInfo.SelectedText = CStr(iCount) & " " & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        ' Labels end in one or two tabs so the values line up in a column. The
                        ' shorter labels, such as Type, P1 and Angle, take two tabs to reach the
                        ' same stop as Object and Handle.
                        txtObjectInfo.SelectedText = "Object: " & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & ControlChars.Tab & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sELayer & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Handle: " & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' The handle is written as a plain integer through CStr. It is the same
                        ' value that every CAD call for this record received.
                        txtObjectInfo.SelectedText = CStr(EHandle) & vbCrLf
                        ' An entry whose length is not above zero gets only a red "Length: 0"
                        ' line, with no points, angle or other fields.
                        If dELength > 0 Then
                            ' Zero and nonzero coordinates take separate branches. A nonzero X is
                            ' rounded, while an X of exactly 0 goes straight through CStr. Both
                            ' branches print the same P1 label, so the layout does not depend on
                            ' the value. Example with RoundUnits = 3: X = 1.23456 prints "1.235,
                            ' ", and X = 0 prints "0, ".
                            If dpP0.X <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                ' Math.Round with RoundUnits digits uses round-half-to-even. With
                                ' RoundUnits = 2, 2.125 prints as 2.12. RoundUnits has to lie
                                ' between 0 and 15, or Math.Round throws and the Catch ends the
                                ' list at that point.
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.X, udtGlobal.RoundUnits)) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(dpP0.X) & ", "
                            End If
                            ' The Y value has no label of its own. It continues the P1 line after
                            ' the comma and ends it with a line break. Example: P0 = (4.5, 0)
                            ' prints "P1:" followed by "4.5, 0".
                            If dpP0.Y <> 0 Then
                                ' The font is set to Regular again, although the X value before it
                                ' was already Regular. Each run therefore states its own style and
                                ' does not depend on which X branch ran.
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.Y, udtGlobal.RoundUnits)) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                ' dpP0.Y is a Double joined with &. VB converts it to text the
                                ' same way CStr does, so a zero Y prints as 0, the same as on the
                                ' other branches.
                                txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                            End If

                            ' The P2 line repeats the P1 pattern for the second end point, with
                            ' the same split between zero and nonzero values for X and Y.
                            If dpP1.X <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP1.X, udtGlobal.RoundUnits)) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(dpP1.X) & ", "
                            End If
                            ' The Y of P2 ends its line with vbCrLf, so the Angle label that
                            ' follows starts on a new line.
                            If dpP1.Y <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP1.Y, udtGlobal.RoundUnits)) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(dpP1.Y) & vbCrLf
                            End If
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            ' The angle is rounded only for display, and dAngle itself keeps full
                            ' precision. Example with RoundUnits = 1: 45.04 prints as 45, because
                            ' CStr drops the trailing zero.
                            txtObjectInfo.SelectedText = "Angle: " & ControlChars.Tab & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(Math.Round(dAngle, udtGlobal.RoundUnits)) & vbCrLf
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Length: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The length line closes the record. vbCrLf ends the line, and the
                            ' extra vbLf leaves a blank line before the next "#".
                            txtObjectInfo.SelectedText = CStr(Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits))) & vbCrLf & vbLf
                        Else
                            ' This branch also takes negative lengths, since the test above is >
                            ' 0. A line whose length comes back as -2 therefore prints a red
                            ' "Length: 0" and no value.
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            ' SelectionColor set before the insert colors only the run that
                            ' follows. Setting it back to ForeColor right after keeps the red from
                            ' spreading into the next record's labels and values.
                            txtObjectInfo.SelectionColor = Color.Red
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                            txtObjectInfo.SelectionColor = txtObjectInfo.ForeColor
                        End If
                    Case eObjectKind.ARC
                        sEType = "Arc"
                        ' Arc records read three points by index 0, 1 and 2, and print them as P1,
                        ' P2 and P3 in that order, ahead of the center and radius.
                        GetPointBP(EHandle, 0, dpP0)
                        GetPointBP(EHandle, 1, dpP1)
                        GetPointBP(EHandle, 2, dpP2)
                        ' GetArcData fills the center, radius, start angle and span through its
                        ' ByRef arguments. These values are printed as returned, rounded to
                        ' RoundUnits.
                        bReturnVal = gActiveCAD.GetArcData(EHandle, ArcCenter.X, ArcCenter.Y, dArcRadius, dArcStartAngle, dArcSpanAngle)
                        ' GetArcData and EntityLength both write bReturnVal. The printing below
                        ' depends only on the values they fill, not on their Boolean results.
                        bReturnVal = gActiveCAD.EntityLength(EHandle, dELength)
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = CStr(iCount) & " " & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & ControlChars.Tab & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sELayer & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Handle: " & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = CStr(EHandle) & vbCrLf

                        ' The arc prints its points, center, radius and angles only when its
                        ' length is above zero.
                        If dELength > 0 Then
                            If dpP0.X <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.X, udtGlobal.RoundUnits)) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(dpP0.X) & ", "
                            End If
                            If dpP0.Y <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.Y, udtGlobal.RoundUnits)) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                            End If

                            If dpP1.X <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP1.X, udtGlobal.RoundUnits)) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(dpP1.X) & ", "
                            End If
                            If dpP1.Y <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP1.Y, udtGlobal.RoundUnits)) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP1.Y & vbCrLf
                            End If

                            ' P3 uses the same zero test as P1 and P2, applied to the third arc
                            ' point. Its Y branch ends the line before the Center label.
                            If dpP2.X <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P3: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP2.X, udtGlobal.RoundUnits)) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P3: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(dpP2.X) & ", "
                            End If
                            If dpP2.Y <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP2.Y, udtGlobal.RoundUnits)) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP2.Y & vbCrLf
                            End If
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Center: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' Center prints both coordinates on one line and always rounds them.
                            ' Unlike the point lines it has no separate branch for zero, and
                            ' Math.Round of 0 still prints 0.
                            txtObjectInfo.SelectedText = CStr(Math.Round(ArcCenter.X, udtGlobal.RoundUnits)) & ", " & CStr(Math.Round(ArcCenter.Y, udtGlobal.RoundUnits)) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Radius: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' Example with RoundUnits = 2: a radius of 3.14159 from GetArcData
                            ' prints as 3.14.
                            txtObjectInfo.SelectedText = CStr(Math.Round(dArcRadius, udtGlobal.RoundUnits)) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Start Angle: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The start and span angles use the same RoundUnits rounding as the
                            ' lengths and coordinates, so changing RoundUnits changes the
                            ' precision of every numeric field at once.
                            txtObjectInfo.SelectedText = CStr(Math.Round(dArcStartAngle, udtGlobal.RoundUnits)) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Span Angle: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(Math.Round(dArcSpanAngle, udtGlobal.RoundUnits)) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Length: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The arc's length line carries the blank-line ending of the record,
                            ' as the Length line does for lines.
                            txtObjectInfo.SelectedText = CStr(Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits))) & vbCrLf & vbLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectionColor = Color.Red
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                            txtObjectInfo.SelectionColor = txtObjectInfo.ForeColor
                        End If
                        ' dELength is a class field shared by every pass of the loop, and the arc
                        ' case sets it back to 0 after printing.
                        dELength = 0
                    Case eObjectKind.CIRCLE
                        sEType = "Circle"
                        ' Circle records read two points, index 0 and 1. Both are printed, and the
                        ' radius below is computed from them.
                        GetPointBP(EHandle, 0, dpP0)
                        GetPointBP(EHandle, 1, dpP1)
                        ' The value this call writes into dELength is both the > 0 test and the
                        ' number printed on the Circum line.
                        bReturnVal = gActiveCAD.EntityLength(EHandle, dELength)
                        ' The radius comes from LINELENGTH of the first two points, not from the
                        ' EntityLength value printed as Circum.
                        dCircleRadius = LINELENGTH(dpP0, dpP1)
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = CStr(iCount) & " " & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & ControlChars.Tab & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sELayer & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Handle: " & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = CStr(EHandle) & vbCrLf
                        ' A circle with no positive length gets only the red "Length: 0" line.
                        If dELength > 0 Then
                            If dpP0.X <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.X, udtGlobal.RoundUnits)) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(dpP0.X) & ", "
                            End If
                            If dpP0.Y <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.Y, udtGlobal.RoundUnits)) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                            End If

                            If dpP1.X <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP1.X, udtGlobal.RoundUnits)) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(dpP1.X) & ", "
                            End If
                            If dpP1.Y <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP1.Y, udtGlobal.RoundUnits)) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP1.Y & vbCrLf
                            End If
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            ' The circle labels the EntityLength value Circum, while its red zero
                            ' branch below still reads "Length: 0".
                            txtObjectInfo.SelectedText = "Circum: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' This line joins the rounded value with & and not CStr. The text it
                            ' produces is the same.
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Radius: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' Radius is the last field of the circle record, so it carries the
                            ' blank-line ending.
                            txtObjectInfo.SelectedText = CStr(Math.Round(dCircleRadius, udtGlobal.RoundUnits)) & vbCrLf & vbLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectionColor = Color.Red
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                            txtObjectInfo.SelectionColor = txtObjectInfo.ForeColor
                        End If
                    ' Points have no length test; every selected point prints its single
                    ' coordinate pair.
                    Case eObjectKind.POINT
                        ' A point record has the header plus one P1 line and nothing else. The
                        ' blank line that ends it comes from the Y branch below.
                        sEType = "Point"
                        GetPointBP(EHandle, 0, dpP0)
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = CStr(iCount) & " " & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & ControlChars.Tab & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sELayer & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Handle: " & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = CStr(EHandle) & vbCrLf
                        If dpP0.X <> 0 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.X, udtGlobal.RoundUnits)) & ", "
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(dpP0.X) & ", "
                        End If
                        If dpP0.Y <> 0 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' Both Y branches end with vbCrLf & vbLf here, because the P1 line is
                            ' also the last line of a point record.
                            txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.Y, udtGlobal.RoundUnits)) & vbCrLf & vbLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = dpP0.Y & vbCrLf & vbLf
                        End If
                    Case eObjectKind.TEXT
                        sEType = "Text"
                        ' Text reads only its first point, printed as P1 before the Text line.
                        GetPointBP(EHandle, 0, dpP0)
                        ' The text is inserted unchanged after the Text label, so any line breaks
                        ' inside it also break the record.
                        sTextString = gActiveCAD.GetTextString(EHandle)
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = CStr(iCount) & " " & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & ControlChars.Tab & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sELayer & vbCrLf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Handle: " & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = CStr(EHandle) & vbCrLf
                        If dpP0.X <> 0 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.X, udtGlobal.RoundUnits)) & ", "
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(dpP0.X) & ", "
                        End If
                        If dpP0.Y <> 0 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.Y, udtGlobal.RoundUnits)) & vbCrLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                        End If
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        ' Two tabs follow the Text label so that its value lines up with the other
                        ' values in the record.
                        txtObjectInfo.SelectedText = "Text: " & ControlChars.Tab & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' The text value closes the record with the usual line break and blank
                        ' line.
                        txtObjectInfo.SelectedText = sTextString & vbCrLf & vbLf
                    Case eObjectKind.SYMBOLREF
                        ' Symbol references with a layer index of 99 or more print nothing, yet
                        ' they have already used up a number from iCount.
                        If lELayer < 99 Then
                            ' "Symbols" is the label printed on the Object line for a symbol
                            ' reference. All three walks use this label.
                            sEType = "Symbols"
                            ' Only the first point of a symbol reference is read. It prints as P1
                            ' ahead of the Symbol line.
                            GetPointBP(EHandle, 0, dpP0)
                            ' The symbol name is inserted unchanged after the Symbol label.
                            sSymName = gActiveCAD.GetSymbolName(EHandle)

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "# "
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(iCount) & " " & ControlChars.Lf
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Object: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = sEType & ControlChars.Lf
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Type: " & ControlChars.Tab & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = sELayer & vbCrLf
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Handle: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(EHandle) & vbCrLf
                            If dpP0.X <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.X, udtGlobal.RoundUnits)) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(dpP0.X) & ", "
                            End If
                            If dpP0.Y <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.Y, udtGlobal.RoundUnits)) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                            End If
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Symbol: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The symbol name closes the record with a line break and a blank
                            ' line.
                            txtObjectInfo.SelectedText = sSymName & vbCrLf & vbLf
                        Else
                            sTempString = "Digital Fabrics Pattern"
                        End If
                End Select

                ' NextSelected is the only call whose result reaches the While test. EntityLength
                ' and GetArcData also write bReturnVal inside the loop, so any new call that sets
                ' it must run before this line, or that call will decide whether the walk
                ' continues.
                bReturnVal = gActiveCAD.NextSelected(EHandle)
            End While
            ' Puts the caret back at the first character. Any SelectedText written after this line
            ' would be inserted at the top of the list, not appended.
            txtObjectInfo.SelectionStart = 0
CleanUp:
            Exit Sub
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Metric listing, called from Load when iUnits is Metric. Line, Arc and Circle points and
    ''' lengths are multiplied by udtGlobal.dUnits before printing. With dUnits = 10, a point at
    ''' (1.5, 2) prints as 15, 20. The Handle line is not written here. Unlike GetObjectInfo, this
    ''' method neither clears the box nor resets iCount, so it relies on Load having just cleared
    ''' the box while iCount still holds its starting 0.
    ''' </summary>
    Private Sub GetCMObjectInfo()
        ' As in GetObjectInfo, this local hides the class field; only the symbol layer test reads
        ' it.
        Dim lELayer As Long = -1
        ' As in the inch walk, one Try covers the whole loop, and an exception stops the listing
        ' at the object that raised it.
        Try

            ' The same First and FirstSelected calls as in the inch walk start the selection walk,
            ' so records appear in the order NextSelected gives.
            bReturnVal = gActiveCAD.First(EHandle)
            bReturnVal = gActiveCAD.FirstSelected(EHandle)
            While bReturnVal
                ' Example: with a line, a point and a circle selected, the records are numbered 1,
                ' 2 and 3, the same numbering the inch walk would give.
                iCount = iCount + 1
                lKind = gActiveCAD.GetKind(EHandle)
                lELayer = gActiveCAD.GetLayerIndex(EHandle)
                Select Case lKind
                    Case eObjectKind.LINE
                        sEType = "Line"
                        GetPointBP(EHandle, 0, dpP0)
                        GetPointBP(EHandle, 1, dpP1)
                        ' Points are scaled right after they are read, so every later use,
                        ' including the angle, sees metric values.
                        dpP0.X = dpP0.X * udtGlobal.dUnits
                        dpP0.Y = dpP0.Y * udtGlobal.dUnits
                        dpP1.X = dpP1.X * udtGlobal.dUnits
                        dpP1.Y = dpP1.Y * udtGlobal.dUnits
                        ' The angle is taken after scaling. Multiplying both points by the same
                        ' positive dUnits keeps the direction, so the angle matches the inch
                        ' listing.
                        dAngle = CADEngine.NET.CADControl.ComputeLineAngle(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
                        dAngle = RAD2DEG(dAngle)
                        ' EntityLength reads the length from the CAD object, so the in-place
                        ' scaling of the point buffers above has no effect on it. The multiply on
                        ' the next line is what converts it. Example with dUnits = 2.54: a length
                        ' of 4 becomes 10.16.
                        bReturnVal = gActiveCAD.EntityLength(EHandle, dELength)
                        ' The length is scaled before the > 0 test below. A positive factor keeps
                        ' the sign, so the test still separates zero-length lines.
                        dELength = dELength * udtGlobal.dUnits
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = CStr(iCount) & " " & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & ControlChars.Tab & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' The metric record has no Handle line. After Type it goes straight to the
                        ' point lines or to the zero-length line.
                        txtObjectInfo.SelectedText = sELayer & vbCrLf
                        ' The test sees the scaled length. With dUnits = 10, a length of 0.001
                        ' becomes 0.01 and still prints in full. Only a value that is not above
                        ' zero after scaling gets the red line.
                        If dELength > 0 Then
                            If dpP0.X <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                ' The rounding applies to the scaled value. Example: a raw X of
                                ' 1.25 with dUnits = 10 becomes 12.5, and with RoundUnits = 0 it
                                ' prints 12 under round-half-to-even.
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.X, udtGlobal.RoundUnits)) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(dpP0.X) & ", "
                            End If
                            If dpP0.Y <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.Y, udtGlobal.RoundUnits)) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                            End If

                            If dpP1.X <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP1.X, udtGlobal.RoundUnits)) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(dpP1.X) & ", "
                            End If
                            If dpP1.Y <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP1.Y, udtGlobal.RoundUnits)) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP1.Y & vbCrLf
                            End If
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Angle: " & ControlChars.Tab & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The angle gets the same rounding as in the inch walk. It is not
                            ' multiplied by dUnits because it describes a direction, not a
                            ' distance.
                            txtObjectInfo.SelectedText = CStr(Math.Round(dAngle, udtGlobal.RoundUnits)) & vbCrLf
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Length: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits))) & vbCrLf & vbLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectionColor = Color.Red
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                            txtObjectInfo.SelectionColor = txtObjectInfo.ForeColor
                        End If
                    ' In the metric walk the arc case scales its points, center, radius and
                    ' length. The start and span angles keep the values GetArcData returned.
                    Case eObjectKind.ARC
                        sEType = "Arc"
                        GetPointBP(EHandle, 0, dpP0)
                        GetPointBP(EHandle, 1, dpP1)
                        GetPointBP(EHandle, 2, dpP2)
                        ' All three arc points are scaled before printing. The center, radius and
                        ' angles come from GetArcData further down.
                        dpP0.X = dpP0.X * udtGlobal.dUnits
                        dpP0.Y = dpP0.Y * udtGlobal.dUnits
                        dpP1.X = dpP1.X * udtGlobal.dUnits
                        dpP1.Y = dpP1.Y * udtGlobal.dUnits
                        dpP2.X = dpP2.X * udtGlobal.dUnits
                        dpP2.Y = dpP2.Y * udtGlobal.dUnits
                        ' This first EntityLength result is replaced by the second call further
                        ' down before anything reads dELength.
                        bReturnVal = gActiveCAD.EntityLength(EHandle, dELength)
                        ' GetArcData returns the center and radius in CAD units, so the next three
                        ' lines scale them to match the already scaled points.
                        bReturnVal = gActiveCAD.GetArcData(EHandle, ArcCenter.X, ArcCenter.Y, dArcRadius, dArcStartAngle, dArcSpanAngle)
                        ' Example with dUnits = 10: a center of (0.5, 1) and a radius of 0.25
                        ' print as "5, 10" and 2.5.
                        ArcCenter.X = ArcCenter.X * udtGlobal.dUnits
                        ArcCenter.Y = ArcCenter.Y * udtGlobal.dUnits
                        dArcRadius = dArcRadius * udtGlobal.dUnits
                        bReturnVal = gActiveCAD.EntityLength(EHandle, dELength)
                        ' The length is scaled once, after the second EntityLength call. Moving
                        ' this line above that call would let the unscaled value overwrite the
                        ' scaled one.
                        dELength = dELength * udtGlobal.dUnits
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = CStr(iCount) & " " & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & ControlChars.Tab & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sELayer & vbCrLf
                        ' The arc's zero test uses the length after scaling, so with a positive
                        ' dUnits it separates the same arcs as the inch walk does.
                        If dELength > 0 Then
                            If dpP0.X <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.X, udtGlobal.RoundUnits)) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(dpP0.X) & ", "
                            End If
                            If dpP0.Y <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.Y, udtGlobal.RoundUnits)) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                            End If

                            If dpP1.X <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP1.X, udtGlobal.RoundUnits)) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(dpP1.X) & ", "
                            End If
                            If dpP1.Y <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP1.Y, udtGlobal.RoundUnits)) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP1.Y & vbCrLf
                            End If

                            If dpP2.X <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P3: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP2.X, udtGlobal.RoundUnits)) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P3: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(dpP2.X) & ", "
                            End If
                            If dpP2.Y <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP2.Y, udtGlobal.RoundUnits)) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP2.Y & vbCrLf
                            End If
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Center: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The center is printed from the scaled ArcCenter fields, so it uses
                            ' the same units as P1 to P3 above it.
                            txtObjectInfo.SelectedText = CStr(Math.Round(ArcCenter.X, udtGlobal.RoundUnits)) & ", " & CStr(Math.Round(ArcCenter.Y, udtGlobal.RoundUnits)) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Radius: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(Math.Round(dArcRadius, udtGlobal.RoundUnits)) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Start Angle: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(Math.Round(dArcStartAngle, udtGlobal.RoundUnits)) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Span Angle: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(Math.Round(dArcSpanAngle, udtGlobal.RoundUnits)) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Length: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The length line closes the arc record, and the reset just after it
                            ' clears dELength for the next pass.
                            txtObjectInfo.SelectedText = CStr(Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits))) & vbCrLf & vbLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectionColor = Color.Red
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                            txtObjectInfo.SelectionColor = txtObjectInfo.ForeColor
                        End If
                        ' Same reset as in the inch listing; the field carries over between
                        ' passes.
                        dELength = 0
                    Case eObjectKind.CIRCLE
                        sEType = "Circle"
                        ' Circle points are read and then scaled in place, so the printed P1 and
                        ' P2 and the radius computed from them all use the scaled units.
                        GetPointBP(EHandle, 0, dpP0)
                        GetPointBP(EHandle, 1, dpP1)
                        dpP0.X = dpP0.X * udtGlobal.dUnits
                        dpP0.Y = dpP0.Y * udtGlobal.dUnits
                        dpP1.X = dpP1.X * udtGlobal.dUnits
                        dpP1.Y = dpP1.Y * udtGlobal.dUnits
                        ' The circumference comes from the CAD object and is scaled on its own
                        ' below. It is not derived from the scaled points.
                        bReturnVal = gActiveCAD.EntityLength(EHandle, dELength)
                        ' The length is scaled here, before the > 0 test, so Circum prints in the
                        ' scaled units.
                        dELength = dELength * udtGlobal.dUnits
                        ' The points are already converted, so the radius is too
                        dCircleRadius = LINELENGTH(dpP0, dpP1)
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = CStr(iCount) & " " & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & ControlChars.Tab & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' As in the other metric records, the Type line is followed directly by
                        ' the points, with no Handle line.
                        txtObjectInfo.SelectedText = sELayer & vbCrLf
                        ' The circle's full record needs a scaled length above zero. Otherwise
                        ' only the zero-length line is written.
                        If dELength > 0 Then
                            If dpP0.X <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.X, udtGlobal.RoundUnits)) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(dpP0.X) & ", "
                            End If
                            If dpP0.Y <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.Y, udtGlobal.RoundUnits)) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(dpP0.Y) & vbCrLf
                            End If

                            If dpP1.X <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP1.X, udtGlobal.RoundUnits)) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(dpP1.X) & ", "
                            End If
                            If dpP1.Y <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP1.Y, udtGlobal.RoundUnits)) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP1.Y & vbCrLf
                            End If
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Circum: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' Circum is the scaled EntityLength value. Example: a raw length of 3
                            ' with dUnits = 10 prints as 30.
                            txtObjectInfo.SelectedText = CStr(Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits))) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Radius: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The scaled radius closes the circle record with the blank-line
                            ' ending.
                            txtObjectInfo.SelectedText = CStr(Math.Round(dCircleRadius, udtGlobal.RoundUnits)) & vbCrLf & vbLf
                        Else
                            ' This branch sets the bold font but does not touch SelectionColor, so
                            ' the zero-length text takes whatever color is current at the caret.
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                        End If
                    ' The metric point record is the header without a Handle line, then P1, which
                    ' ends with the blank line.
                    Case eObjectKind.POINT
                        sEType = "Point"
                        GetPointBP(EHandle, 0, dpP0)
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = CStr(iCount) & " " & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & ControlChars.Tab & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sELayer & vbCrLf
                        If dpP0.X <> 0 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.X, udtGlobal.RoundUnits)) & ", "
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(dpP0.X) & ", "
                        End If
                        If dpP0.Y <> 0 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The point's Y value closes its record, so both Y branches add the
                            ' extra vbLf.
                            txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.Y, udtGlobal.RoundUnits)) & vbCrLf & vbLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = dpP0.Y & vbCrLf & vbLf
                        End If
                    Case eObjectKind.TEXT
                        sEType = "Text"
                        GetPointBP(EHandle, 0, dpP0)
                        ' The text string is read once per text object and printed without change
                        ' after the Text label.
                        sTextString = gActiveCAD.GetTextString(EHandle)
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = CStr(iCount) & " " & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & ControlChars.Lf
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Type: " & ControlChars.Tab & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sELayer & vbCrLf
                        If dpP0.X <> 0 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.X, udtGlobal.RoundUnits)) & ", "
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(dpP0.X) & ", "
                        End If
                        If dpP0.Y <> 0 Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.Y, udtGlobal.RoundUnits)) & vbCrLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                        End If
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Text: " & ControlChars.Tab & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' The text value closes the record with a line break and a blank line, as
                        ' in the inch walk.
                        txtObjectInfo.SelectedText = sTextString & vbCrLf & vbLf
                    Case eObjectKind.SYMBOLREF
                        ' Same layer rule as the inch listing: symbols at index 99 or above are
                        ' counted but not printed.
                        If lELayer < 99 Then
                            sEType = "Symbols"
                            GetPointBP(EHandle, 0, dpP0)
                            ' The symbol name comes from the CAD for this handle and is printed
                            ' without change on the Symbol line.
                            sSymName = gActiveCAD.GetSymbolName(EHandle)

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "# "
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = CStr(iCount) & " " & ControlChars.Lf
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Object: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = sEType & ControlChars.Lf
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Type: " & ControlChars.Tab & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = sELayer & vbCrLf
                            If dpP0.X <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.X, udtGlobal.RoundUnits)) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(dpP0.X) & ", "
                            End If
                            If dpP0.Y <> 0 Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.Y, udtGlobal.RoundUnits)) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                            End If
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Symbol: " & ControlChars.Tab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The symbol name closes the record. Symbols that failed the layer
                            ' test above produced no lines at all.
                            txtObjectInfo.SelectedText = sSymName & vbCrLf & vbLf
                        Else
                            sTempString = "Digital Fabrics Pattern"
                        End If
                End Select

                ' As in GetObjectInfo, this must stay the last write to bReturnVal in the loop
                ' body; the earlier EntityLength and GetArcData results would otherwise decide
                ' whether the loop continues.
                bReturnVal = gActiveCAD.NextSelected(EHandle)
            End While
' Leaves on the normal path. Unlike GetObjectInfo, this method does not move the caret back to the
' start after the loop.
CleanUp:
            Exit Sub
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try


    End Sub
    ''' <summary>
    ''' Resets the current tool to None, then disposes the form. A disposed form cannot be shown
    ''' again, so the caller needs a new instance to reopen the dialog.
    ''' </summary>
    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        ' The global tool is reset first, so the shared state is cleared even though the form is
        ' released on the next line.
        glCurrUserTool = eCurrentTool.None
        ' Dispose releases the form and its controls, including the RichTextBox that holds the
        ' listing.
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Rebuilds the box with symbol references only. It clears the text and restarts iCount, but
    ''' other selected objects still take numbers. Unlike the two main listings, it has no layer
    ''' test and no unit scaling.
    ''' </summary>
    Private Sub GetSymbolsObjectInfo()
        Dim lELayer As Long = -1
        ' One Try covers the clear and the whole walk. An exception stops the symbol list at the
        ' object that raised it.
        Try
            ' Clears the previous listing before the symbol records are appended.
            txtObjectInfo.Text = ""
            ' Restarting at 0 makes each rebuild count from 1. Because every selected object is
            ' counted, the first symbol can print as #2 or higher. Example: a line followed by a
            ' symbol gives one record, numbered 2.
            iCount = 0
            ' The selection is walked again from the start, so the symbol list reflects the
            ' selection at the moment the box is checked, not at load.
            bReturnVal = gActiveCAD.First(EHandle)
            bReturnVal = gActiveCAD.FirstSelected(EHandle)
            While bReturnVal
                iCount = iCount + 1
                ' Only the kind is read here. No layer index is used, so symbol references on
                ' every layer are printed, including those the main listings leave out.
                lKind = gActiveCAD.GetKind(EHandle)
                ' Non-symbol objects are skipped here after iCount has already counted them.
                If lKind = eObjectKind.SYMBOLREF Then
                    sEType = "Symbols"
                    ' The point is printed as GetPointBP returns it. iUnits and dUnits play no
                    ' part in this listing.
                    GetPointBP(EHandle, 0, dpP0)
                    sSymName = gActiveCAD.GetSymbolName(EHandle)

                    txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                    txtObjectInfo.SelectedText = "# "
                    txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                    txtObjectInfo.SelectedText = CStr(iCount) & " " & ControlChars.Lf
                    txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                    txtObjectInfo.SelectedText = "Object: " & ControlChars.Tab
                    txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                    txtObjectInfo.SelectedText = sEType & ControlChars.Lf
                    txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                    txtObjectInfo.SelectedText = "Type: " & ControlChars.Tab & ControlChars.Tab
                    txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                    txtObjectInfo.SelectedText = sELayer & vbCrLf
                    txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                    ' The Handle line is printed here whatever the unit setting, even though the
                    ' metric walk leaves it out.
                    txtObjectInfo.SelectedText = "Handle: " & ControlChars.Tab
                    txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                    txtObjectInfo.SelectedText = CStr(EHandle) & vbCrLf
                    If dpP0.X <> 0 Then
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.X, udtGlobal.RoundUnits)) & ", "
                    Else
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "P1: " & ControlChars.Tab & ControlChars.Tab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = CStr(dpP0.X) & ", "
                    End If
                    If dpP0.Y <> 0 Then
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = CStr(Math.Round(dpP0.Y, udtGlobal.RoundUnits)) & vbCrLf
                    Else
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                    End If
                    txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                    txtObjectInfo.SelectedText = "Symbol: " & ControlChars.Tab
                    txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                    ' The symbol name closes the record with a line break and a blank line, as in
                    ' the main listings.
                    txtObjectInfo.SelectedText = sSymName & vbCrLf & vbLf
                End If
                ' Inside this loop nothing but NextSelected writes bReturnVal, so the walk ends
                ' exactly when NextSelected returns False.
                bReturnVal = gActiveCAD.NextSelected(EHandle)
            End While
            ' Moves the caret back to the top, as in GetObjectInfo. Anything written after this
            ' line would land at the start of the text.
            txtObjectInfo.SelectionStart = 0
        Catch ex As Exception
            ' The method name and the exception go to GeneralError, and the records written before
            ' the failure stay in the box.
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs whenever Checked changes, including changes made from code. After a symbols-only
    ''' rebuild, only Load produces the full listing again, and Load runs once per form instance.
    ''' </summary>
    Private Sub chkSY_CheckedChanged(sender As Object, e As EventArgs) Handles chkSY.CheckedChanged
        ' Only checking rebuilds the list. Unchecking leaves the symbols-only list in place.
        If chkSY.Checked Then
            ' Each call clears the box and rebuilds it, so checking, unchecking and checking again
            ' lists the symbols in the current selection anew.
            GetSymbolsObjectInfo()
        End If
    End Sub

End Class

' Drives the editor and the message box through their controls in code, with canvas clicks given
' by coordinate. The rotation test repeats one set of steps for each turn and reads the line's end
' point back into a shared array. The message test replaces the shared answering timer with its
' own.
Imports System.Reflection
Imports System.Windows.Forms
Imports RenroRen

''' <summary>
''' The editor's Rotate by Units docker, and the message box that its complaints show.
''' </summary>
Public Class RotateAndMessageTests

    <Fact>
    Public Sub RotateByUnitsTurnsSelectionByTypedDistanceAlongItsCircle()
        EditorTests.OpenEditor()
        Dim ed As frmEditor = StartTests.Forms.frmEditor
        ed.btnLine.PerformClick()
        ed.CAD1.ClickAt(0, 0)
        ed.CAD1.ClickAt(10, 0)
        ' Last puts the handle of the line just drawn into h; point 1 of that line is the (10,0)
        ' end that each rotation moves.
        Dim h As Long = 0
        Dim d(1) As Double
        ed.CAD1.Last(h)
        ' Pivot (0,0), axis end (10,0): each unit along that circle of radius 10 turns 0.1 radian.
        Dim rotate = Sub(sUnits As String, bClockwise As Boolean)
                         ed.btnSelectAll.PerformClick()
                         ed.btnRotateUnits.PerformClick()
                         ed.CAD1.ClickAt(0, 0)
                         ed.CAD1.ClickAt(10, 0)
                         Dim dk As frmDocker = StartTests.Forms.frmDocker ' the docker each tool opens anew
                         dk.txtRU.Text = sUnits
                         ' Calls Control's protected OnClick on the chosen direction option, so
                         ' the docker's click handler runs as if the user had picked it.
                         GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(If(bClockwise, dk.optRUDirection1, dk.optRUDirection0), {EventArgs.Empty})
                         dk.cmdRUApply.PerformClick()
                         ed.CAD1.GetPoint(h, 1, d(0), d(1))
                     End Sub

        rotate("5", True)   ' Clockwise: to -0.5 radian
        ' Rotations add up: 5 units clockwise leaves -0.5 radian, then 10 units back leaves +0.5
        ' radian. Both sides are rounded to 6 places so floating-point error cannot fail the
        ' match.
        Assert.Equal({Math.Round(10 * Math.Cos(0.5), 6), Math.Round(-10 * Math.Sin(0.5), 6)}, {Math.Round(d(0), 6), Math.Round(d(1), 6)})
        rotate("10", False)  ' Counter-clockwise: on to +0.5 radian
        Assert.Equal({Math.Round(10 * Math.Cos(0.5), 6), Math.Round(10 * Math.Sin(0.5), 6)}, {Math.Round(d(0), 6), Math.Round(d(1), 6)})
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub MessageBoxOpensAtItsOwnSizeEachTime()
        StartTests.StartUp()
        StartTests.Forms.frmMain.Show()
        StartTests.tmrAnswer.Stop() ' this test answers the messages itself
        Dim sizes As New List(Of Drawing.Size)
        ' CustomBox blocks until it is answered, but its modal loop still runs this timer, which
        ' records each visible dialog's size and presses btn0 so the call returns.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As frmDialog In Application.OpenForms.OfType(Of frmDialog)().Where(Function(x) x.Visible).ToList()
                                   sizes.Add(f.Size)
                                   f.btn0.PerformClick()
                               Next
                           End Sub
        t.Start()
        modUtilities.CustomBox("One", 1)
        modUtilities.CustomBox("Two", 1)
        t.Dispose()

        Assert.Equal(2, sizes.Count)
        Assert.Equal(sizes(0), sizes(1))
        StartTests.Forms.frmMain.Dispose()
    End Sub

End Class

' Each test seeds SK100 through Sample, starts the program, opens the tag setup from home and
' picks SK100 by calling the private tvStyles_NodeMouseClick handler with a left single click,
' then presses Next to reach frmTags or frmChangeTags. Dialogs raised during the clicks are
' answered by the timer from Sample.AnswerDialogs. Results are read back from the saved SK100.tag
' text, from udtPatterns or from the entities of gActiveCAD. The untagged runs tick chkShowTags1
' after MarkUntagged; the change-tag runs tick chkShowTags0 after MarkAltered.
Imports System.Windows.Forms
Imports TorreVan

''' <summary>
''' The tag setup lists the untagged style, frmTags attaches tags to its base pattern
''' and saves the tagged file.
''' </summary>
Public Class TagsTests

    <Fact>
    Public Sub SkipAttachesZeroTagsAndSaveWritesTagFile()
        StartTests.StartUp()
        Sample.AddSample()
        Sample.MarkUntagged()
        ' AddSample has just written a tagged SK100.tag; deleting it means anything read from that
        ' path at the end can only come from frmTags' save.
        File.Delete(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Tags/Women/SK100.tag"))
        modLicense.StartProgram()
        Forms.frmWelcome.btnAttach.PerformClick()
        Dim f As frmTagsSetup = Forms.frmTagsSetup
        f.chkShowTags1.Checked = True
        For Each n As TreeNode In f.tvStyles.Nodes
            If CStr(n.Tag) = "SK100" Then Raise(f, "tvStyles_NodeMouseClick", f.tvStyles, New TreeNodeMouseClickEventArgs(n, MouseButtons.Left, 1, 0, 0))
        Next
        f.btnNext.PerformClick()
        ' The timer lives until End Using, so every dialog raised by the three clicks gets YES
        ' where that button is shown, and OK otherwise.
        Using Sample.AnswerDialogs(2)
            ' Front, then Back: a zero tag on every point of each piece.
            Forms.frmTags.btnSkip.PerformClick()
            Forms.frmTags.btnSkip.PerformClick()
            Forms.frmTags.btnSave.PerformClick()
        End Using

        Dim sTag As String = File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Tags/Women/SK100.tag"))
        ' With the old file gone, a start-tag line with tag 0 can only have come from the
        ' skip-and-save path.
        Assert.Contains("X 1 0", sTag)
        ' MarkUntagged left the row at 0, so 2 here follows from both pieces being skipped and
        ' then saved.
        Assert.Equal(2, udtPatterns.TagsDone)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub SaveAgainAfterMoreTagsWritesThem()
        StartTests.StartUp()
        Sample.AddSample()
        Sample.MarkUntagged()
        File.Delete(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Tags/Women/SK100.tag"))
        modLicense.StartProgram()
        Forms.frmWelcome.btnAttach.PerformClick()
        Dim f As frmTagsSetup = Forms.frmTagsSetup
        f.chkShowTags1.Checked = True
        For Each n As TreeNode In f.tvStyles.Nodes
            If CStr(n.Tag) = "SK100" Then Raise(f, "tvStyles_NodeMouseClick", f.tvStyles, New TreeNodeMouseClickEventArgs(n, MouseButtons.Left, 1, 0, 0))
        Next
        f.btnNext.PerformClick()
        Using Sample.AnswerDialogs(2)
            ' Saved once on opening, then both pieces are tagged and saved again.
            Forms.frmTags.btnSave.PerformClick()
            Forms.frmTags.btnSkip.PerformClick()
            Forms.frmTags.btnSkip.PerformClick()
            Forms.frmTags.btnSave.PerformClick()
        End Using

        ' The zero tags' labels are in the saved file.
        Dim sTag As String = File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Tags/Women/SK100.tag"))
        ' The line feeds around "S 0" match a whole label line, so a label such as "S 07" cannot
        ' satisfy the check.
        Assert.Contains(vbLf & "S 0" & vbLf, sTag)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    ''' <summary>
    ''' frmChangeTags on tagged SK100, whose tag file holds the label frmTags writes at the
    ''' front's side-hip point (and the labels given); the user picks the front, the right side and
    ''' clicks that label.
    ''' </summary>
    Private Shared Function OpenChangeTags(Optional ByVal sLabels As String = "") As frmChangeTags
        StartTests.StartUp()
        Sample.AddSample()
        Sample.MarkAltered()
        ' (9.5, 47.16) is (BaseFHip, BaseHipY). SkirtLas ends the front's third line there with
        ' tag 13 and starts its fourth line there with 13, so this label marks the corner the test
        ' will click.
        File.AppendAllText(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Tags/Women/SK100.tag"), TagLabel(9.5, 47.16, 13) & sLabels)
        modLicense.StartProgram()
        Forms.frmWelcome.btnAttach.PerformClick()
        Dim f As frmTagsSetup = Forms.frmTagsSetup
        f.chkShowTags0.Checked = True
        For Each n As TreeNode In f.tvStyles.Nodes
            If CStr(n.Tag) = "SK100" Then Raise(f, "tvStyles_NodeMouseClick", f.tvStyles, New TreeNodeMouseClickEventArgs(n, MouseButtons.Left, 1, 0, 0))
        Next
        f.btnNext.PerformClick()

        Dim c As frmChangeTags = Forms.frmChangeTags
        ' Node 0 is taken as the front, since PieceNames lists 'Front,Back,'; the body side is set
        ' next with optBodySide0 as the sender.
        Raise(c, "tvPatterns_NodeMouseClick", c.tvPatterns, New TreeNodeMouseClickEventArgs(c.tvPatterns.Nodes(0), MouseButtons.Left, 1, 0, 0))
        Raise(c, "BodySideBtns_CheckedChanged", c.optBodySide0, EventArgs.Empty)
        ' Clicking at the same point as the appended label picks that label, which is why this
        ' click follows the piece and side choices.
        c.CAD1.ClickAt(Sample.BaseFHip, Sample.BaseHipY)
        Return c
    End Function

    <Fact>
    Public Sub ChangeTagOfPickedLabelAndSave()
        Dim c As frmChangeTags = OpenChangeTags()
        For Each n As TreeNode In c.tvTags.Nodes
            If CStr(n.Tag) = "17" Then Raise(c, "tvTags_NodeMouseClick", c.tvTags, New TreeNodeMouseClickEventArgs(n, MouseButtons.Left, 1, 0, 0))
        Next
        Using Sample.AnswerDialogs(2)
            c.btnChange.PerformClick()
            c.btnSave.PerformClick()
        End Using

        ' Both outline lines meeting the point take the new tag, and the label reads it.
        Dim sTag As String = File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Tags/Women/SK100.tag"))
        ' Before the change, the side lines read 11→13 and 13→15. Changing 13 to 17 rewrites the
        ' shared end of both lines and the label text, giving 11→17 and 17→15 with "S 17". No "S
        ' 13" remains.
        Assert.Contains(" 9.5 56 9.5 47.16" & vbLf & "X 0 1001" & vbLf & "X 1 11" & vbLf & "X 2 17" & vbLf, sTag)
        Assert.Contains(" 9.5 47.16 9.5 0" & vbLf & "X 0 1001" & vbLf & "X 1 17" & vbLf & "X 2 15" & vbLf, sTag)
        Assert.Contains(" 9.5 47.16" & vbLf & "S 17" & vbLf, sTag)
        Assert.DoesNotContain("S 13", sTag)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    ''' <summary>A tag label as frmTags writes it into the tag file: its text at the point, on layer 47.</summary>
    Private Shared Function TagLabel(ByVal dX As Double, ByVal dY As Double, ByVal iTag As Integer) As String
        ' Kind 7 is the text kind that Sample.Texts collects, and 47 is the layer Object Info
        ' reports below. Invariant culture keeps 9.5 from being written as 9,5. TagLabel(9.5,
        ' 47.16, 13) yields an E 7 line ending "9.5 47.16" followed by "S 13".
        Return String.Format(Globalization.CultureInfo.InvariantCulture, "E 7 47 -16777216 0 0 0 0 0.5 0 76 1 1 1 {0} {1}" & vbLf & "S {2}" & vbLf, dX, dY, iTag)
    End Function

    <Fact>
    Public Sub ThreeTagChangesInARowEachLandOnThePickedPoint()
        ' The side-hip point has its label twice, one per line meeting there, as frmTags writes it.
        Dim c As frmChangeTags = OpenChangeTags(TagLabel(9.5, 47.16, 13) & TagLabel(9.5, 56, 11) & TagLabel(9.5, 0, 15))
        ' Row i of dpPick gets tag iNew(i). The side-hip point goes from 13 to 17, the waist
        ' corner from 11 to 9, and the hem corner from 15 to 7.
        Dim dpPick(,) As Double = {{9.5, 47.16}, {9.5, 56}, {9.5, 0}}
        Dim iNew() As Integer = {17, 9, 7}
        Using Sample.AnswerDialogs(2)
            For i As Integer = 0 To 2
                ' The side-hip label was clicked when the screen opened; each next one is clicked here.
                If i > 0 Then c.CAD1.ClickAt(dpPick(i, 0), dpPick(i, 1))
                For Each n As TreeNode In c.tvTags.Nodes
                    If CStr(n.Tag) = CStr(iNew(i)) Then Raise(c, "tvTags_NodeMouseClick", c.tvTags, New TreeNodeMouseClickEventArgs(n, MouseButtons.Left, 1, 0, 0))
                Next
                c.btnChange.PerformClick()
            Next
            c.btnSave.PerformClick()
        End Using

        Dim sTag As String = File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Tags/Women/SK100.tag"))
        ' The four front outline lines after the changes: (0,56)-(9.5,56) was 2→11 and is now 2→9;
        ' the two side lines now run 9→17 and 17→7; and (9.5,0)-(0,0), which was 15→0, is now 7→0.
        ' Lines on X 0 keep tags 0 and 2.
        Assert.Contains(" 0 56 9.5 56" & vbLf & "X 0 1001" & vbLf & "X 1 2" & vbLf & "X 2 9" & vbLf, sTag)
        Assert.Contains(" 9.5 56 9.5 47.16" & vbLf & "X 0 1001" & vbLf & "X 1 9" & vbLf & "X 2 17" & vbLf, sTag)
        Assert.Contains(" 9.5 47.16 9.5 0" & vbLf & "X 0 1001" & vbLf & "X 1 17" & vbLf & "X 2 7" & vbLf, sTag)
        Assert.Contains(" 9.5 0 0 0" & vbLf & "X 0 1001" & vbLf & "X 1 7" & vbLf & "X 2 0" & vbLf, sTag)
        Assert.Contains(" 9.5 47.16" & vbLf & "S 17" & vbLf, sTag)
        Assert.Contains(" 9.5 56" & vbLf & "S 9" & vbLf, sTag)
        Assert.Contains(" 9.5 0" & vbLf & "S 7" & vbLf, sTag)
        ' None of the three replaced labels may remain, including the duplicate labels appended at
        ' open.
        Assert.DoesNotContain("S 13", sTag)
        Assert.DoesNotContain("S 11", sTag)
        Assert.DoesNotContain("S 15", sTag)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub ObjectInfoListsPickedLabelOnItsLayer()
        Dim c As frmChangeTags = OpenChangeTags()
        ' Object Info shows the picked label; the user reads it and closes the dialog.
        Dim sInfo As String = ""
        ' This timer stops on its first sight of frmObjectInfo so it acts only once; it copies the
        ' text before pressing Close.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               If Forms.frmObjectInfo.Visible Then
                                   t.Stop()
                                   sInfo = Forms.frmObjectInfo.txtObjectInfo.Text
                                   Forms.frmObjectInfo.cmdClose.PerformClick()
                               End If
                           End Sub
        t.Start()
        ' The asserts rely on this click returning only after the timer has read and closed the
        ' dialog; otherwise sInfo would still be empty.
        c.btnOI.PerformClick()

        Assert.Contains("Object: " & vbTab & "Text", sInfo)
        ' Layer 47 and text 13 are those of the label that OpenChangeTags appended and clicked at
        ' (9.5, 47.16).
        Assert.Contains("Layer: " & vbTab & vbTab & "47" & vbCrLf, sInfo)
        Assert.Contains("Text: " & vbTab & vbTab & "13" & vbCrLf, sInfo)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    ''' <summary>A protected drill mark centred on the front's waist corner (0, 0) is kept when frmTags opens.</summary>
    <Fact>
    Public Sub SymbolCentredOnOriginIsNotErasedAsEmpty()
        StartTests.StartUp()
        Sample.AddSample()
        Sample.MarkUntagged()
        ' A block named Drill is defined as one short line across the origin, then inserted once
        ' as a kind-14 entity at (0, 0), the front's waist corner.
        Dim sDrill As String = "DEF 0 0 1 Drill" & vbLf & "E 1 1 -16777216 0 0 0 0 0 0 0 1 1 2 -0.25 -0.25 0.25 0.25" & vbLf & "ENDDEF" & vbLf &
                               "E 14 1 -16777216 0 0 0 0 0 0 76 1 1 1 0 0" & vbLf & "S Drill" & vbLf
        File.AppendAllText(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Base/Women/SK100.gst"), sDrill)
        ' The mark is appended to both files, so it is present whichever file frmTags loads.
        File.AppendAllText(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Tags/Women/SK100.tag"), sDrill)
        modLicense.StartProgram()
        Forms.frmWelcome.btnAttach.PerformClick()
        Dim f As frmTagsSetup = Forms.frmTagsSetup
        f.chkShowTags1.Checked = True
        For Each n As TreeNode In f.tvStyles.Nodes
            If CStr(n.Tag) = "SK100" Then Raise(f, "tvStyles_NodeMouseClick", f.tvStyles, New TreeNodeMouseClickEventArgs(n, MouseButtons.Left, 1, 0, 0))
        Next
        ' AnswerDialogs(0) answers OK to any dialog raised while Next opens frmTags.
        Using Sample.AnswerDialogs(0)
            f.btnNext.PerformClick()
        End Using

        Dim lHandle As Long, iSymbols As Integer
        Dim bMore As Boolean = modGlobals.gActiveCAD.First(lHandle)
        Do While bMore
            If modGlobals.gActiveCAD.GetKind(lHandle) = 14 Then iSymbols += 1
            bMore = modGlobals.gActiveCAD.Next(lHandle)
        Loop
        ' Exactly one kind-14 entity means the mark at the origin was neither erased nor inserted
        ' twice.
        Assert.Equal(1, iSymbols)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

End Class

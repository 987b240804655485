Imports System.Windows.Forms
Imports TorreVan

''' <summary>
''' J2/J3a/J3b/J8: the tag setup lists the untagged style, frmTags attaches tags to its base pattern
''' and saves the tagged file.
''' </summary>
Public Class TagsTests

    <Fact>
    Public Sub SkipAttachesZeroTagsAndSaveWritesTagFile()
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
            ' Front, then Back: a zero tag on every point of each piece.
            Forms.frmTags.btnSkip.PerformClick()
            Forms.frmTags.btnSkip.PerformClick()
            Forms.frmTags.btnSave.PerformClick()
        End Using

        Dim sTag As String = File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Tags/Women/SK100.tag"))
        Assert.Contains("X 1 0", sTag)
        Assert.Equal(2, udtPatterns.TagsDone)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    ''' <summary>
    ''' J3b: frmChangeTags on tagged SK100; the user picks the front, the right side and the line
    ''' from the front's side-waist point.
    ''' </summary>
    Private Shared Function OpenChangeTags() As frmChangeTags
        StartTests.StartUp()
        Sample.AddSample()
        Sample.MarkAltered()
        modLicense.StartProgram()
        Forms.frmWelcome.btnAttach.PerformClick()
        Dim f As frmTagsSetup = Forms.frmTagsSetup
        f.chkShowTags0.Checked = True
        For Each n As TreeNode In f.tvStyles.Nodes
            If CStr(n.Tag) = "SK100" Then Raise(f, "tvStyles_NodeMouseClick", f.tvStyles, New TreeNodeMouseClickEventArgs(n, MouseButtons.Left, 1, 0, 0))
        Next
        f.btnNext.PerformClick()

        Dim c As frmChangeTags = Forms.frmChangeTags
        Raise(c, "tvPatterns_NodeMouseClick", c.tvPatterns, New TreeNodeMouseClickEventArgs(c.tvPatterns.Nodes(0), MouseButtons.Left, 1, 0, 0))
        Raise(c, "BodySideBtns_CheckedChanged", c.optBodySide0, EventArgs.Empty)
        Dim lHandle As Long
        Dim dpP0 As Point2d
        Dim bMore As Boolean = c.CAD1.First(lHandle)
        Do While bMore
            modFunctionCalls.GetPointBP(lHandle, 0, dpP0)
            If dpP0.X = Sample.BaseFHip And dpP0.Y = Sample.BaseOutseam Then c.CAD1.SetSelected(lHandle, True)
            bMore = c.CAD1.Next(lHandle)
        Loop
        Return c
    End Function

    <Fact>
    Public Sub ChangeTagOfSelectedPointAndSave()
        Dim c As frmChangeTags = OpenChangeTags()
        For Each n As TreeNode In c.tvTags.Nodes
            If CStr(n.Tag) = "13" Then Raise(c, "tvTags_NodeMouseClick", c.tvTags, New TreeNodeMouseClickEventArgs(n, MouseButtons.Left, 1, 0, 0))
        Next
        Assert.Equal(13, modGlobals.giRuleNum)
        Using Sample.AnswerDialogs(2)
            c.btnChange.PerformClick()
            c.btnSave.PerformClick()
        End Using

        Dim sTag As String = File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Tags/Women/SK100.tag"))
        Assert.Contains(" 9.5 56 9.5 47.16" & vbLf & "X 0 1001" & vbLf & "X 1 13" & vbLf, sTag)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub ObjectInfoListsSelectedLineAndItsTags()
        Dim c As frmChangeTags = OpenChangeTags()
        ' J8: Object Info shows the selected line; the user reads it and closes the dialog.
        Dim sInfo As String = ""
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               If Forms.frmObjectInfo.Visible Then
                                   t.Stop()
                                   sInfo = Forms.frmObjectInfo.txtObjectInfo.Text
                                   Forms.frmObjectInfo.cmdClose.PerformClick()
                               End If
                           End Sub
        t.Start()
        c.btnOI.PerformClick()

        Assert.Contains("Object: " & vbTab & "Line", sInfo)
        Assert.Contains("P1: " & vbTab & vbTab & "9.5, 56" & vbCrLf, sInfo)
        Assert.Contains("XData1: " & vbTab & "11" & vbCrLf, sInfo)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

End Class

Imports System.Windows.Forms
Imports TorreVan

''' <summary>
''' J2/J3a: the tag setup lists the untagged style, and frmTags attaches tags to its base pattern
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

End Class

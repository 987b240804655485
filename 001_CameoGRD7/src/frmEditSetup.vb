' Lets the user narrow the style list by body type, season and garment, pick one style from the
' tree, and then hands control to the edit or print screen. Load fills the filter combos and the
' tree while bIsLoading is set, so the combo and tree handlers ignore the changes that filling
' causes. After load, the combo handler copies the three filters into udtShow and reloads the
' tree, and a tree selection stores the node's Tag in udtStyle.StyleNum. Both Edit and Print need
' OpenStyle to succeed first, because it loads the style, pattern and size range records those
' screens read.
Imports DevExpress.XtraEditors

''' <summary>
''' Lists the styles whose graded nest exists and opens the chosen one in frmEdit (Edit) or frmPrint
''' (Print). The welcome screen's Edit and Print buttons both open this form.
''' </summary>
Public Class frmEditSetup
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' It starts True, so any handler raised before Load has finished does nothing.
    ''' </summary>
    Dim bIsLoading As Boolean = True

    Private Sub frmEditSetup_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsFormFlag = MyBase.Name
            LoadViewSetupArrays()

            cboShowBodyType.Properties.Items.Add("Women")
            cboShowBodyType.Properties.Items.Add("Men")
            cboShowBodyType.Properties.Items.Add("Children")
            ' BodyType 1 is Men and 2 is Children. Any other value, 0 included, falls back to
            ' Women, the same mapping cboShow_SelectedIndexChanged uses in reverse.
            Select Case udtGlobal.BodyType
                Case 1
                    cboShowBodyType.Text = "Men"
                    LoadMenGarmentCombo()
                Case 2
                    cboShowBodyType.Text = "Children"
                    LoadChildrenGarmentCombo()
                Case Else
                    cboShowBodyType.Text = "Women"
                    LoadWomenGarmentCombo()
            End Select
            udtShow.ShowBodyType = udtGlobal.BodyType
            LoadShowSeasonCombo()
            cboShowGarment.Text = "All"
            cboShowSeason.Text = "All"
            udtShow.ShowSeason = "All"
            udtShow.ShowGarmentType = "All"
            udtShow.ShowView = 0

            giPatternType = 1
            LoadViewEditStyles(giPatternType)
            ' StyleNum is emptied so OpenStyle refuses to open anything until the user has
            ' selected a node.
            udtStyle.StyleNum = ""
        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

    Private Sub cboShow_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShowBodyType.SelectedIndexChanged, cboShowSeason.SelectedIndexChanged, cboShowGarment.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        Select Case cboShowBodyType.Text
            Case "Men" : udtShow.ShowBodyType = 1
            Case "Children" : udtShow.ShowBodyType = 2
            Case Else : udtShow.ShowBodyType = 0
        End Select
        ' Writing the choice back to udtGlobal.BodyType makes the next Load start on the same body
        ' type.
        udtGlobal.BodyType = udtShow.ShowBodyType
        udtShow.ShowSeason = cboShowSeason.Text
        udtShow.ShowGarmentType = cboShowGarment.Text
        LoadViewEditStyles(giPatternType)
    End Sub

    Private Sub tvStyles_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvStyles.AfterSelect
        ' Selections made while the tree is being filled are ignored. A node with no Tag gives an
        ' empty StyleNum, which OpenStyle rejects.
        If bIsLoading Or e.Node Is Nothing Then Exit Sub
        udtStyle.StyleNum = CStr(e.Node.Tag)
    End Sub

    ''' <summary>
    ''' Loads the chosen style, its pieces and its size range, as the edit and print screens read
    ''' them, with the graded nest (GradingType 4) as the file to open.
    ''' </summary>
    Private Function OpenStyle() As Boolean
        If udtStyle.StyleNum = "" Then
            sMsg = "Please select a style."
            iResponse = CustomBox(sMsg, 1)
            Return False
        End If
        LoadStyleRecord()
        LoadPatternRecord()
        udtSizeRange.SizeRangeName = udtStyle.SizeRange
        ' A style whose size range name has no matching record stops here, before
        ' LoadSizeRangeRecord runs on it.
        If CheckForSizeRangeName() = False Then
            sMsg = "The size range of this style could not be found."
            iResponse = CustomBox(sMsg, 1)
            Return False
        End If
        LoadSizeRangeRecord()
        udtGlobal.GradingType = GradingTypes.gtOpus
        Return True
    End Function

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        Try
            If Not OpenStyle() Then Exit Sub
            ' OpenStyle has already filled the shared records, so the setup form can be disposed
            ' before the next screen opens as a child of frmMain.
            Me.Dispose()
            frmEdit.MdiParent = frmMain
            frmEdit.Show()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            If Not OpenStyle() Then Exit Sub
            Me.Dispose()
            frmPrint.MdiParent = frmMain
            frmPrint.Show()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub btnBack_Click(sender As System.Object, e As System.EventArgs) Handles btnBack.Click
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub

End Class

' Keeps module-wide references to controls that live on several forms, so shared code can reach
' the controls of whichever form is active through one set of names. Each Load sub copies the
' controls of one form into these fields. The three designer subs fill the same gallery,
' navigation, sort and CAD fields, and LoadSaveArrays and LoadFormPrintArrays also overwrite CAD2
' and CAD3, so the most recent call decides which form those fields point to. A Load sub must run
' before code reads its fields, because until then they hold Nothing.
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports CADEngine.NET
Imports AxWMPLib
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors

Module modControlArrays

    ''' <summary>
    ''' Printing objects and the rich editor come from frmHelp and are set only by
    ''' LoadHelpControlArrays.
    ''' </summary>
    Friend ctrlPrintLink As PrintableComponentLink
    Friend ctrlPrintSys As PrintingSystem
    Friend rtfEdit As RichEditControl

    Friend cmbLearning As ComboBoxEdit
    Friend cmbContents As ComboBoxEdit
    Friend cmbVideos As ComboBoxEdit

    ''' <summary>
    ''' Tree views from frmHelp; they stay Nothing until LoadHelpControlArrays runs.
    ''' </summary>
    Friend tvLearning As TreeView
    Friend tvContents As TreeView
    Friend tvIndex As TreeView
    Friend tvSettings As TreeView
    Friend tvArticles As TreeView
    Friend tvVideos As TreeView
    Friend tvClasses As TreeView

    Friend WMP As AxWindowsMediaPlayer
    Friend WMPHelp As AxWindowsMediaPlayer

    Friend webArticles As WebBrowser
    Friend webDictionary As WebBrowser
    Friend webLearning As WebBrowser
    Friend webClasses As WebBrowser
    Friend webContents As WebBrowser
    Friend webSettings As WebBrowser

    Friend SD1 As XtraSaveFileDialog


    Friend tbHome As BarButtonItem
    Friend tbSave As BarButtonItem
    Friend tbPrint As BarButtonItem
    Friend tbHelp As BarButtonItem

    ''' <summary>
    ''' The gallery and navigation fields are shared by the three designer forms, and whichever
    ''' designer Load sub ran last owns them.
    ''' </summary>
    Friend galleryStyle As GalleryControl
    Friend galleryOptions1 As GalleryControl
    Friend galleryOptions2 As GalleryControl
    Friend galleryOptions3 As GalleryControl

    Friend navFrame As NavigationFrame
    Friend navPage1 As NavigationPage
    Friend navPage2 As NavigationPage

    Friend navNext As BarButtonItem
    Friend navBack As BarButtonItem
    Friend navDraft As BarButtonItem

    Friend chkSort As BarCheckItem

    ''' <summary>
    ''' Five subs write these two fields, more than any other field here, so code using CAD2 or CAD3
    ''' acts on the designer, save or print form depending on the last Load call.
    ''' </summary>
    Friend CAD2 As CADControl
    Friend CAD3 As CADControl

    ''' <summary>
    ''' Repoints only CAD2 and CAD3 at frmSave; the gallery and navigation fields keep the designer
    ''' they were last set from.
    ''' </summary>
    Friend Sub LoadSaveArrays()
        'form frmSave

        CAD2 = frmSave.CAD2
        CAD3 = frmSave.CAD3

    End Sub

    ''' <summary>
    ''' Fills the same set of fields as the M and W designer subs, here from frmCDesigner; a field
    ''' added to one of the three belongs in all three.
    ''' </summary>
    Friend Sub LoadCDesignerControlArrays()
        'form frmCDesigner

        galleryStyle = frmCDesigner.galleryStyle
        galleryOptions1 = frmCDesigner.galleryOptions1
        galleryOptions2 = frmCDesigner.galleryOptions2
        galleryOptions3 = frmCDesigner.galleryOptions3

        navFrame = frmCDesigner.navFrame
        navPage1 = frmCDesigner.navPage1
        navPage2 = frmCDesigner.navPage2

        ' The form's buttons are named btnNext, btnBack and btnDraft but are stored under nav
        ' names.
        navNext = frmCDesigner.btnNext
        navBack = frmCDesigner.btnBack

        chkSort = frmCDesigner.chkSort

        navDraft = frmCDesigner.btnDraft

        CAD2 = frmCDesigner.CAD2
        CAD3 = frmCDesigner.CAD3
    End Sub

    ''' <summary>
    ''' Fills the same fields as LoadCDesignerControlArrays, here from frmMDesigner.
    ''' </summary>
    Friend Sub LoadMDesignerControlArrays()
        'form frmMDesigner

        galleryStyle = frmMDesigner.galleryStyle
        galleryOptions1 = frmMDesigner.galleryOptions1
        galleryOptions2 = frmMDesigner.galleryOptions2
        galleryOptions3 = frmMDesigner.galleryOptions3

        navFrame = frmMDesigner.navFrame
        navPage1 = frmMDesigner.navPage1
        navPage2 = frmMDesigner.navPage2

        navNext = frmMDesigner.btnNext
        navBack = frmMDesigner.btnBack

        chkSort = frmMDesigner.chkSort

        navDraft = frmMDesigner.btnDraft

        CAD2 = frmMDesigner.CAD2
        CAD3 = frmMDesigner.CAD3
    End Sub


    ''' <summary>
    ''' Fills the same fields as LoadCDesignerControlArrays, here from frmWDesigner.
    ''' </summary>
    Friend Sub LoadWDesignerControlArrays()
        'form frmWDesigner

        galleryStyle = frmWDesigner.galleryStyle
        galleryOptions1 = frmWDesigner.galleryOptions1
        galleryOptions2 = frmWDesigner.galleryOptions2
        galleryOptions3 = frmWDesigner.galleryOptions3

        navFrame = frmWDesigner.navFrame
        navPage1 = frmWDesigner.navPage1
        navPage2 = frmWDesigner.navPage2

        navNext = frmWDesigner.btnNext
        navBack = frmWDesigner.btnBack

        chkSort = frmWDesigner.chkSort

        navDraft = frmWDesigner.btnDraft

        CAD2 = frmWDesigner.CAD2
        CAD3 = frmWDesigner.CAD3
    End Sub

    ''' <summary>
    ''' Fills the help-related fields from frmHelp and touches none of the designer or CAD fields.
    ''' </summary>
    Friend Sub LoadHelpControlArrays()

        ' The player on frmHelp is named WPM1.
        WMP = frmHelp.WPM1

        tvContents = frmHelp.tvContents
        tvIndex = frmHelp.tvIndex

        tvArticles = frmHelp.tvArticles

        tvVideos = frmHelp.tvVideos
        tvLearning = frmHelp.tvLearning

        tvClasses = frmHelp.tvClasses

        tvSettings = frmHelp.tvSettings

        webClasses = frmHelp.webClasses
        webArticles = frmHelp.webArticles
        webLearning = frmHelp.webLearning
        webContents = frmHelp.webContents
        webSettings = frmHelp.webSettings

        cmbLearning = frmHelp.cmbLearning
        cmbContents = frmHelp.cmbContents
        cmbVideos = frmHelp.cmbVideos

        rtfEdit = frmHelp.rtfEdit

        ' The print link and printing system are components of frmHelp.
        ctrlPrintLink = frmHelp.PrintableComponentLink1
        ctrlPrintSys = frmHelp.PrintingSystem1
    End Sub

    ''' <summary>
    ''' Like LoadSaveArrays, changes only CAD2 and CAD3, here pointing them at frmPrint.
    ''' </summary>
    Friend Sub LoadFormPrintArrays()
        'frmDesigner Print form
        CAD2 = frmPrint.CAD2
        CAD3 = frmPrint.CAD3
    End Sub

End Module

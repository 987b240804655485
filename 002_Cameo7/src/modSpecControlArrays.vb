''' <summary>
''' Gathers controls from several forms into shared module-level variables, so that common code can
''' work on whichever form is active through one set of names. Each Load routine copies one form's
''' controls into these variables, plus into print, rich-text and photo variables that are used here
''' but not declared here. Every load overwrites the same shared references, so the most recent call
''' decides which form later code reaches. A form's loader must run before code that uses these
''' variables for that form.
''' </summary>
Module modSpecControlArrays

    ''' <summary>
    ''' Filled by both the costing and materials loaders, so it points at whichever of those two
    ''' forms loaded last.
    ''' </summary>
    Friend tvMaterials As TreeView
    Friend tvTrims As TreeView

    Friend txtColors As FocusedTextBox.FocusedTextBox
    Friend cboMaterialGroup As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboConstruction As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboSpreadType As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboDirection As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboSpecFabrics As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboTrimType As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboStyles As DevExpress.XtraEditors.ComboBoxEdit
    Friend lstTemplates As DevExpress.XtraEditors.ListBoxControl

    Friend cboShowBodyType As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboShowView As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboShowSeason As DevExpress.XtraEditors.ComboBoxEdit
    Friend cboShowGarment As DevExpress.XtraEditors.ComboBoxEdit

    ''' <summary>
    ''' Declared with an upper bound of 10, so each array has 11 slots, 0 through 10. The loaders
    ''' fill only 0 through 9, which leaves slot 10 as Nothing.
    ''' </summary>
    Friend picColors(10) As PictureBox
    Friend cboColor(10) As DevExpress.XtraEditors.ColorEdit
    Friend txtColorCodes(10) As FocusedTextBox.FocusedTextBox
    Friend txtColorNames(10) As FocusedTextBox.FocusedTextBox

    ''' <summary>
    ''' Assigns only print, editor and photo references. Fields such as tvMaterials keep whatever an
    ''' earlier loader set.
    ''' </summary>
    Friend Sub LoadSewingSpecSheetArrays()

        ' The print link and printing system are taken from the same form, so printing goes
        ' through the form that loaded last.
        ctrlPrintLink = frmSewingSpecSheet.PrintableComponentLink1
        ctrlPrintSys = frmSewingSpecSheet.PrintingSystem1
        rtfEdit = frmSewingSpecSheet.rtfEdit

        ' Photo slots start at index 1. Index 0 is never assigned in this module.
        picPhoto(1) = frmSewingSpecSheet.picPhoto1
        picPhoto(2) = frmSewingSpecSheet.picPhoto2
        picPhoto(3) = frmSewingSpecSheet.picPhoto3

    End Sub

    Friend Sub LoadSpecSheetArrays()

        ctrlPrintLink = frmSpecSheet.PrintableComponentLink1
        ctrlPrintSys = frmSpecSheet.PrintingSystem1
        rtfEdit = frmSpecSheet.rtfEdit

        picPhoto(1) = frmSpecSheet.picPhoto1
        picPhoto(2) = frmSpecSheet.picPhoto2
        picPhoto(3) = frmSpecSheet.picPhoto3

    End Sub

    Friend Sub LoadCostingArrays()

        ctrlPrintLink = frmCosting.PrintableComponentLink1
        ctrlPrintSys = frmCosting.PrintingSystem1
        rtfEdit = frmCosting.rtfEdit

        tvMaterials = frmCosting.tvMaterials

    End Sub

    ''' <summary>
    ''' The target names differ from the form's control names. cboFabric goes into cboSpecFabrics,
    ''' and cboStyleNums goes into cboStyles.
    ''' </summary>
    Friend Sub LoadPatternSpecsArrays()

        ctrlPrintLink = frmPatternSpecSheet.PrintableComponentLink1
        ctrlPrintSys = frmPatternSpecSheet.PrintingSystem1
        rtfEdit = frmPatternSpecSheet.rtfEdit

        cboMaterialGroup = frmPatternSpecSheet.cboMaterialGroup
        cboSpecFabrics = frmPatternSpecSheet.cboFabric
        cboStyles = frmPatternSpecSheet.cboStyleNums
        tvTrims = frmPatternSpecSheet.tvTrims

        picPhoto(1) = frmPatternSpecSheet.picPhoto1
        picPhoto(2) = frmPatternSpecSheet.picPhoto2
        picPhoto(3) = frmPatternSpecSheet.picPhoto3

    End Sub

    ''' <summary>
    ''' Does not touch the print or editor references, so those keep pointing at whichever form
    ''' loaded before.
    ''' </summary>
    Friend Sub LoadColorArrays()

        cboColor(0) = frmColors.cboColor0
        cboColor(1) = frmColors.cboColor1
        cboColor(2) = frmColors.cboColor2
        cboColor(3) = frmColors.cboColor3
        cboColor(4) = frmColors.cboColor4
        cboColor(5) = frmColors.cboColor5
        cboColor(6) = frmColors.cboColor6
        cboColor(7) = frmColors.cboColor7
        cboColor(8) = frmColors.cboColor8
        cboColor(9) = frmColors.cboColor9

        txtColorCodes(0) = frmColors.txtCode0
        txtColorCodes(1) = frmColors.txtCode1
        txtColorCodes(2) = frmColors.txtCode2
        txtColorCodes(3) = frmColors.txtCode3
        txtColorCodes(4) = frmColors.txtCode4
        txtColorCodes(5) = frmColors.txtCode5
        txtColorCodes(6) = frmColors.txtCode6
        txtColorCodes(7) = frmColors.txtCode7
        txtColorCodes(8) = frmColors.txtCode8
        txtColorCodes(9) = frmColors.txtCode9

        txtColorNames(0) = frmColors.txtName0
        txtColorNames(1) = frmColors.txtName1
        txtColorNames(2) = frmColors.txtName2
        txtColorNames(3) = frmColors.txtName3
        txtColorNames(4) = frmColors.txtName4
        txtColorNames(5) = frmColors.txtName5
        txtColorNames(6) = frmColors.txtName6
        txtColorNames(7) = frmColors.txtName7
        txtColorNames(8) = frmColors.txtName8
        txtColorNames(9) = frmColors.txtName9

    End Sub

    ''' <summary>
    ''' Only photo slot 1 is assigned here. Slots 2 and 3 keep references from any earlier
    ''' spec-sheet loader.
    ''' </summary>
    Friend Sub LoadMaterialsArrays()

        ctrlPrintLink = frmMaterials.PrintableComponentLink1
        ctrlPrintSys = frmMaterials.PrintingSystem1
        rtfEdit = frmMaterials.rtfEdit

        tvMaterials = frmMaterials.tvMaterials

        picPhoto(1) = frmMaterials.picPhoto1

        cboMaterialGroup = frmMaterials.cboGroup
        cboConstruction = frmMaterials.cboConstruction
        cboDirection = frmMaterials.cboDirection
        cboSpreadType = frmMaterials.cboSpreadType

        ' picColors is filled only by this loader. Until it runs, every slot is Nothing.
        picColors(0) = frmMaterials.picColor0
        picColors(1) = frmMaterials.picColor1
        picColors(2) = frmMaterials.picColor2
        picColors(3) = frmMaterials.picColor3
        picColors(4) = frmMaterials.picColor4
        picColors(5) = frmMaterials.picColor5
        picColors(6) = frmMaterials.picColor6
        picColors(7) = frmMaterials.picColor7
        picColors(8) = frmMaterials.picColor8
        picColors(9) = frmMaterials.picColor9

        txtColors = frmMaterials.txtColors

    End Sub

    ''' <summary>
    ''' tvStyles and cboSizeRange are shared variables declared outside this module.
    ''' </summary>
    Friend Sub LoadSpecSetupControlArrays()

        cboShowView = frmSpecSetup.cboShowView
        cboShowGarment = frmSpecSetup.cboShowGarment
        cboShowSeason = frmSpecSetup.cboShowSeason
        cboShowBodyType = frmSpecSetup.cboShowBodyType

        tvStyles = frmSpecSetup.tvStyles
        lstTemplates = frmSpecSetup.lstTemplates
        cboSizeRange = frmSpecSetup.cboSizeRange

    End Sub

    ''' <summary>
    ''' Shares lstTemplates with the spec setup loader, so the two forms replace each other's
    ''' reference.
    ''' </summary>
    Friend Sub LoadTemplateSetupControlArrays()

        lstTemplates = frmSpecTemplateSetup.lstTemplates

    End Sub

End Module

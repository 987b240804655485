''' <summary>
''' Holds the record layouts for styles, color palettes, pattern pieces, stripe and plaid repeats,
''' vendors and production schedules, each paired with one module-level Friend variable that acts as
''' the shared working copy. Because module members are shared, every part of the program that
''' touches udtStyle or the others sees the same single instance. Structures are value types:
''' assigning one to a local copies its scalar fields, but array fields copy only the reference, so
''' both copies share the same elements. Array fields start as Nothing and must be sized with ReDim
''' before any element is read or written.
''' </summary>
Module modSMStructures

    Structure NewStyle
        Dim StyleNum As String
        Dim StyleName As String
        Dim ClientName As String
        Dim StyleType As Integer
        Dim Season As String
        Dim sGarmentType As String
        ''' <summary>
        ''' sGarmentType and iGarmentType both carry the garment type, one as text and one as a
        ''' number; nothing here keeps them in step, so code that sets one has to set the other.
        ''' </summary>
        Dim iGarmentType As Integer
        Dim SizeRange As String
        Dim Description As String
        ''' <summary>
        ''' The date is kept as a String, so sorting or comparing dates depends on the text format
        ''' whoever fills it chooses.
        ''' </summary>
        Dim DateCreated As String
        Dim StyleActive As Boolean
        Dim GradeMethod As Integer
        Dim CALRAFENGradeMethod As Boolean
        Dim MGRGradeMethod As Boolean
        Dim CALRAFENGradingDone As Boolean
        Dim MGRGradingDone As Boolean
        Dim CALRAFENTableName As String
        Dim MGRTableName As String
        Dim MTFDone As Boolean
        Dim LayoutSaved As Boolean
        Dim PatternSheet As Boolean
        Dim SpecSheet As Boolean
        Dim SewingSpecSheet As Boolean
        Dim CostSheet As Boolean
        Dim PatternSpecSheet As Boolean
        Dim Schedule As Boolean
        Dim Sketch As String
        Dim TechDrawing As String
        Dim Colors As String
        Dim ColorPaletteName As String
        Dim Notes As String
        Dim Upgraded As Boolean
    End Structure
    ''' <summary>
    ''' Only one style record exists at a time; loading another style overwrites every field here,
    ''' including the arrays-free flags below.
    ''' </summary>
    Friend udtStyle As NewStyle

    Structure NewColor
        Dim Name As String
        ''' <summary>
        ''' NumColors is stored apart from the three arrays, and the structure does not tie it to
        ''' their lengths, so it has to be updated whenever they are resized.
        ''' </summary>
        Dim NumColors As Integer
        Dim Color() As System.Drawing.Color
        Dim ColorCode() As String
        Dim ColorName() As String
    End Structure
    ''' <summary>
    ''' Shared palette slot; a second palette loaded into it replaces the first, and any local copy
    ''' still points at the old arrays only if they were not ReDim'd.
    ''' </summary>
    Friend udtColor As NewColor

    Structure NewPattern
        Dim StyleNum As String
        ''' <summary>
        ''' NumPieces is independent of the lengths of the piece and dart arrays below; loops should
        ''' use it only after the arrays have been sized to at least that many entries.
        ''' </summary>
        Dim NumPieces As Integer
        Dim PieceNames() As String
        Dim PieceTypes() As String
        Dim BodySide() As String
        Dim TagsDone As Integer
        Dim RulesDone As Integer
        Dim NumDarts() As Integer
        Dim CenterDart() As Integer
        Dim NeckDart() As Integer
        Dim ShoulderDart() As Integer
        Dim ArmscyeDart() As Integer
        Dim SideDart() As Integer
        Dim AboveWaistDart() As Integer
        Dim BelowWaistDart() As Integer
    End Structure
    Friend udtPatterns As NewPattern

    Structure NewStripePlaid
        Dim StripePlaidName As String
        Dim StripeRepeatWidth As Double
        Dim StripeRepeatLength As Double
        Dim StripeFWidth As Double
        Dim StripeFLength As Double
        Dim StripeWidth() As Double
        Dim StripeLength() As Double
        Dim SpreadType As Integer
        ''' <summary>
        ''' LengthColor and WidthColor hold System.Drawing.Color values, so their elements copy by
        ''' value, unlike reference-type contents.
        ''' </summary>
        Dim LengthColor() As System.Drawing.Color
        Dim WidthColor() As System.Drawing.Color
        Dim NumHorzStripes As Integer
        Dim NumVertStripes As Integer
    End Structure
    Friend udtStripe As NewStripePlaid

    Structure NewVendor
        Dim DateEntered As String
        Dim AccountNum As String
        Dim VendorName As String
        Dim ContactName As String
        Dim Address1 As String
        Dim Address2 As String
        Dim City As String
        Dim Zip As String
        Dim State As String
        Dim Country As String
        Dim Telephone As String
        Dim Fax As String
        Dim Email As String
        Dim URL As String
        Dim TaxID As String
        Dim Terms As String
        Dim Notes As String
        Dim VendorActive As Boolean
    End Structure
    Friend udtVendor As NewVendor

    Structure NewSchedule
        'Array 0 to 16
        '0 - Creation Date
        '1 - Pattern, Sketch, Spec
        '2 - Layout & Marking
        '3 - Cutting
        '4 - Trimming
        '5 - QC Checking
        '6 - Generate MPDs
        '7 - Send out Spec, Pattern, & MPDs to subcontractor
        '8 - Assemble Fabric and Trims
        '9 - Lay-Dtl Shoulder and send to factory
        '10 - 1st Serial Assembly Piece
        '11 - Production target date
        '12 - 1st Alteration
        '13 - 1st Production check
        '14 - Send out for production fit
        '15 - Production Fit
        '16 - In Store
        Friend Target() As String
        ''' <summary>
        ''' These fields use Friend rather than Dim, so unlike the other structures' members they
        ''' are reachable only within this assembly.
        ''' </summary>
        Friend Actual() As String
        Friend By() As String
        Friend Milestone() As String
        ''' <summary>
        ''' UseDate is a Boolean array alongside the String arrays and, like them, needs its own
        ''' ReDim before use.
        ''' </summary>
        Friend UseDate() As Boolean
    End Structure
    Friend udtStyleSchedule As NewSchedule


End Module

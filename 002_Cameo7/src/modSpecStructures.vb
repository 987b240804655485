''' <summary>
''' Holds the record layouts for cutting layouts, materials, spec templates, spec sheets, pattern
''' spec sheets and style cost sheets, each with one module-level Friend variable that serves as the
''' shared working copy. Measurements and prices in scalar fields are Doubles, while most list
''' fields, including quantities and prices, are String arrays, so their contents need converting
''' before any arithmetic. Several records keep a count field beside their arrays; nothing in these
''' structures links the count to the array sizes, so both have to be maintained together. Array
''' fields are Nothing until sized with ReDim.
''' </summary>
Module modSpecStructures

    Structure NewLayout
        Dim StyleNum As String
        Dim LayoutName As String
        Dim MaterialCode As String
        Dim Length As Double
        Dim Width As Double
        Dim Group As String
        Dim TopSelvage As Double
        Dim BottomSelvage As Double
        ''' <summary>
        ''' SpreadType is a Boolean here but a String in NewMaterial and an Integer in
        ''' NewStripePlaid, so moving the value between these records needs an explicit conversion.
        ''' </summary>
        Dim SpreadType As Boolean
        Dim StripePlaid As String
        Dim DateSaved As String
    End Structure
    ''' <summary>
    ''' A single shared layout record; saving or loading another layout reuses and overwrites this
    ''' same instance.
    ''' </summary>
    Friend udtLayout As NewLayout

    Structure NewMaterial
        Dim Active As Boolean
        Dim Type As String
        Dim Code As String
        Dim Name As String
        Dim Group As String
        Dim Construction As String
        Dim Description As String
        Dim Colors As String
        Dim Fibers As String
        Dim Width As Double
        Dim Weight As Double
        Dim TopSelvage As Double
        Dim BottomSelvage As Double
        Dim Direction As String
        Dim SpreadType As String
        Dim Length As Double
        Dim Size As Double
        Dim ColorName As String
        Dim ShowStripePlaid As Boolean
        Dim StripePlaidName As String
        Dim ImageName As String
        Dim VendorName As String
        Dim Price As Double
        Dim Quantity As Double
        Dim QuantityLeft As Double
        Dim Units As String
        Dim DatePurchased As String
    End Structure
    Friend udtMaterial As NewMaterial

    Structure NewSpecTemplate
        Dim Name As String
        ''' <summary>
        ''' Count and SpecDescCount are two separate counters beside the Templates and SpecDesc
        ''' arrays; each must be kept within its array's bounds by the code that fills them.
        ''' </summary>
        Dim Count As Integer
        Dim Templates() As String
        Dim SpecDesc() As String
        Dim SpecDescCount As Integer
        Dim EditFlag As Boolean
    End Structure
    Friend udtSpecTemplate As NewSpecTemplate

    Structure NewSpecTable
        Dim Name As String
        Dim Type As Integer
        Dim DateCreated As String
        Dim BaseSize As String
        ''' <summary>
        ''' BaseSize and iBaseSize hold the base size as text and as a number; the structure does
        ''' not derive one from the other.
        ''' </summary>
        Dim iBaseSize As Integer
        Dim SizeCount As Integer
        Dim Sizes() As String
        Dim Image1 As String
        Dim Image2 As String
        Dim Image3 As String
        Dim PatternsImage As Boolean
        Dim Comments As String
        Dim EditFlag As Boolean
    End Structure
    Friend udtSpecSheet As NewSpecTable

    Structure NewPatternSpecTable
        Dim Name As String
        Dim BodyType As Integer
        ''' <summary>
        ''' PatternCount and TrimCount are separate counters for the two groups of arrays below, so
        ''' the pattern and trim arrays may be sized differently.
        ''' </summary>
        Dim PatternCount As Integer
        Dim TrimCount As Integer
        Dim DateCreated As String
        Dim PieceNames() As String
        Dim MaterialGroup() As String
        Dim MaterialName() As String
        ''' <summary>
        ''' Quantities are Strings, so a value such as "2" must be parsed (for example with CInt or
        ''' Double.Parse) before it can be multiplied or summed.
        ''' </summary>
        Dim PatternQty() As String
        Dim PatternCut() As String
        Dim PatternComments() As String
        Dim PatternFuse() As String
        Dim TrimName() As String
        Dim TrimQty() As String
        Dim TrimSize() As String
        Dim TrimUnits() As String
        Dim TrimSizeUnits() As String
        Dim TrimComments() As String
        Dim Image1 As String
        Dim Image2 As String
        Dim Image3 As String
        Dim PatternsImage As Boolean
        Dim Comments As String
        Dim EditFlag As Boolean
    End Structure
    Friend udtPatternSpecSheet As NewPatternSpecTable

    Structure NewStyleCost

        'Basic Information
        Dim Name As String
        Dim Comments As String
        Dim DateCreated As String
        Dim EditFlag As Boolean

        'Sample Making
        'Total Hours
        'Rate
        '$ Value
        Dim Patterns0 As Double
        Dim Patterns1 As Double
        Dim Fitting0 As Double
        Dim Fitting1 As Double
        Dim Sample0 As Double
        Dim Sample1 As Double

        'Marker Making
        'Total Hours
        'Rate
        '$ Value
        Dim Fabric0 As Double
        Dim Fabric1 As Double
        Dim Layout0 As Double
        Dim Layout1 As Double

        'Production
        'Type
        'Total Hours
        'Rate
        '$ Value
        Dim Cutting0 As Double
        Dim Cutting1 As Double
        Dim Sewing0 As Double
        Dim Sewing1 As Double
        Dim Finishing0 As Double
        Dim Finishing1 As Double

        ''' <summary>
        ''' These totals are plain stored Doubles; nothing here computes them from the line items,
        ''' so they keep whatever value was last assigned.
        ''' </summary>
        Dim MaterialsCost As Double
        Dim ILabor As Double
        Dim DLabor As Double
        Dim ICosts As Double
        Dim TotalMfgCost As Double
        Dim Margin As Double
        Dim WholesalePrice As Double

        'Material Cost Spreadsheet
        Dim MaterialCount As Integer
        Dim MaterialGroup() As String
        Dim MaterialName() As String
        Dim MaterialQuantity() As String
        Dim MaterialUnits() As String
        Dim MaterialPrice() As String
        Dim MaterialSubTotal() As String

    End Structure
    Friend udtCosting As NewStyleCost

End Module

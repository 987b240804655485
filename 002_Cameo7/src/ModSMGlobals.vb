Imports CADEngine.NET
Module modSMGlobals

    ''' <summary>
    ''' Declared without bounds, so it is Nothing until dimensioned.
    ''' </summary>
    Friend gdSpecSizeArray() As Double 'Holds 12 measurements for specified size
    '-------------------------------------------------------------------------------------------------------------------
    'Event Handlers to capture events from properties and styles
    '--------------------------------------------------------------------------------------------------------------------
    Friend glEHandle0 As Integer 'Handle for the frmRibbon (grdToolbar) object.
    Friend glEHandle As Integer 'Handle for all properties and styles
    '--------------------------------------------------------------------------------------------------------------------
    'Globals used to determine new base pattern number
    Friend giPieceCounter As Integer
    Friend giPieceIndexDeleted As Integer
    Friend giPrevPieceNum As Integer
    Friend gsOldStyleNum As String
    Friend gsNewStyleNum As String
    Friend giChangeTagsDone As Integer

    'Used to track number of pieces currently in file
    Friend gbApply As Boolean
    Friend gbChange As Boolean
    Friend gbDelete As Boolean
    Friend gbSave As Boolean
    Friend giNumPiecesAdded As Integer

    ''' <summary>
    ''' Nothing until assigned. As one module-level reference, it is a single active CAD control
    ''' shared by all forms.
    ''' </summary>
    Friend gActiveCAD As CADControl

End Module

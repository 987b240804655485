

''' <summary>
''' Loads saved layout preferences from the LayoutSettings table of the database whose connection
''' string is passed in. It copies them into the shared text, constraint and print structures, the
''' global structure and three module-level flags. Each column is copied only when it is not DBNull,
''' so a NULL column keeps whatever value the global already held. When the whole row has been read,
''' UpdateLayoutSettings is called once to apply the set. Any exception, such as a missing table or
''' column, is reported through GeneralError with the method name, and the settings read before it
''' stay in place.
''' </summary>
Module modLoadLayouts

    ''' <summary>
    ''' Reads global settings from the first row of LayoutSettings in sSourceDB and hands them to
    ''' UpdateLayoutSettings.
    ''' </summary>
    Friend Sub LoadLayoutSettings(ByVal sSourceDB As String)
        'this table holds global settings
        Dim cnnDB As New SqlServerCe.SqlCeConnection(sSourceDB)
        Dim sSQL As String = ""
        Dim drSettings As DataRow = Nothing
        Dim daSettings As SqlServerCe.SqlCeDataAdapter = Nothing
        Dim dtSettings As New DataTable
        Try
            sSQL = "SELECT * FROM LayoutSettings"
            ' The connection is never opened here; Fill opens the closed connection itself and
            ' closes it again when done.
            daSettings = New SqlServerCe.SqlCeDataAdapter(sSQL, cnnDB)
            ' A missing LayoutSettings table or an unreachable database file makes Fill throw,
            ' which goes straight to the Catch with no setting changed.
            daSettings.Fill(dtSettings)
            ' An empty table leaves every setting unchanged and skips UpdateLayoutSettings, and
            ' any rows after the first are ignored.
            If dtSettings.Rows.Count <> 0 Then
                ' Each column is looked up by name below, so a column absent from the table throws
                ' at its lookup, keeping the values already copied and skipping the rest and
                ' UpdateLayoutSettings.
                drSettings = dtSettings.Rows(0)
                With drSettings
                    'load up the makerprofile
                    If Not System.DBNull.Value.Equals(drSettings.Item("FontName")) Then _
                       udtText.FontName = CStr(drSettings.Item("FontName"))
                    ' Colours are stored as one ARGB integer with alpha in the top byte. For
                    ' example, -16777216 is FF000000 and gives opaque black, while a value with a
                    ' zero top byte, such as 255, gives a fully transparent blue.
                    If Not System.DBNull.Value.Equals(drSettings.Item("TextColor")) Then _
                       udtText.TextColor = Color.FromArgb(CInt(drSettings.Item("TextColor")))
                    If Not System.DBNull.Value.Equals(drSettings.Item("TextHeight")) Then _
                       udtText.TextHeight = CDbl(drSettings.Item("TextHeight"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("TextAngle")) Then _
                       udtText.TextAngle = CDbl(drSettings.Item("TextAngle"))
                    ' CShort narrows to 16 bits, so a stored value outside -32768 to 32767 throws
                    ' an OverflowException and ends the load here.
                    If Not System.DBNull.Value.Equals(drSettings.Item("TextJustify")) Then _
                       udtText.Justify = CShort(drSettings.Item("TextJustify"))
                    ' For a numeric column, CBool turns 0 into False and any other number into
                    ' True.
                    If Not System.DBNull.Value.Equals(drSettings.Item("AllowCopy")) Then _
                       udtConstraint.AllowCopy = CBool(drSettings.Item("AllowCopy"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("AllowFlip")) Then _
                       udtConstraint.AllowFlip = CBool(drSettings.Item("AllowFlip"))
                    ' The column names put H and V last, while the fields put them before Flip, so
                    ' a search by one spelling will not find the other.
                    If Not System.DBNull.Value.Equals(drSettings.Item("AllowFlipH")) Then _
                       udtConstraint.AllowHFlip = CBool(drSettings.Item("AllowFlipH"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("AllowFlipV")) Then _
                       udtConstraint.AllowVFlip = CBool(drSettings.Item("AllowFlipV"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("AllowMirror")) Then _
                       udtConstraint.AllowMirror = CBool(drSettings.Item("AllowMirror"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("AllowMove")) Then _
                       udtConstraint.AllowMove = CBool(drSettings.Item("AllowMove"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("AllowRotate")) Then _
                       udtConstraint.AllowRotate = CBool(drSettings.Item("AllowRotate"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("AllowScale")) Then _
                       udtConstraint.AllowScale = CBool(drSettings.Item("AllowScale"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("AllowTilt")) Then _
                       udtConstraint.AllowTilt = CBool(drSettings.Item("AllowTilt"))
                    ' CInt rounds halves to the nearest even number, so a stored 2.5 becomes 2 and
                    ' 3.5 becomes 4; this holds for every CInt field read here.
                    If Not System.DBNull.Value.Equals(drSettings.Item("MaxTilt")) Then _
                       udtConstraint.MaxTilt = CInt(drSettings.Item("MaxTilt"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("MoveIncrement")) Then _
                       udtConstraint.MoveIncrement = CDbl(drSettings.Item("MoveIncrement"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("RotateAngle")) Then _
                       udtConstraint.RotateAngle = CInt(drSettings.Item("RotateAngle"))
                    ' ScaleX and ScaleY are converted with CInt, so a fractional scale stored in
                    ' the table loses its fraction by rounding.
                    If Not System.DBNull.Value.Equals(drSettings.Item("ScaleX")) Then _
                       udtConstraint.HorzScale = CInt(drSettings.Item("ScaleX"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("ScaleY")) Then _
                       udtConstraint.VertScale = CInt(drSettings.Item("ScaleY"))
                    ' From here to PrintCompany each column is copied as a Boolean into
                    ' udtPrintInfo, and most field names differ from their column names, such as
                    ' PrintSpread into SpreadType.
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintRect")) Then _
                       udtPrintInfo.Rectangle = CBool(drSettings.Item("PrintRect"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintData")) Then _
                       udtPrintInfo.PrintData = CBool(drSettings.Item("PrintData"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintName")) Then _
                       udtPrintInfo.LayoutName = CBool(drSettings.Item("PrintName"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintDate")) Then _
                       udtPrintInfo.LayoutDate = CBool(drSettings.Item("PrintDate"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintWidth")) Then _
                       udtPrintInfo.Width = CBool(drSettings.Item("PrintWidth"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintLength")) Then _
                       udtPrintInfo.Length = CBool(drSettings.Item("PrintLength"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintFoldline")) Then _
                       udtPrintInfo.Foldline = CBool(drSettings.Item("PrintFoldline"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintSpread")) Then _
                       udtPrintInfo.SpreadType = CBool(drSettings.Item("PrintSpread"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintTop")) Then _
                       udtPrintInfo.TopSelvage = CBool(drSettings.Item("PrintTop"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintBottom")) Then _
                       udtPrintInfo.BottomSelvage = CBool(drSettings.Item("PrintBottom"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintStyles")) Then _
                       udtPrintInfo.StyleNums = CBool(drSettings.Item("PrintStyles"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintSizes")) Then _
                       udtPrintInfo.SizeRanges = CBool(drSettings.Item("PrintSizes"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintClients")) Then _
                       udtPrintInfo.Clients = CBool(drSettings.Item("PrintClients"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintTotal")) Then _
                       udtPrintInfo.TotalPlaced = CBool(drSettings.Item("PrintTotal"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintMaterial")) Then _
                       udtPrintInfo.MaterialName = CBool(drSettings.Item("PrintMaterial"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintGroup")) Then _
                       udtPrintInfo.MaterialGroup = CBool(drSettings.Item("PrintGroup"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintStripe")) Then _
                       udtPrintInfo.StripePlaid = CBool(drSettings.Item("PrintStripe"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintEfficiency")) Then _
                       udtPrintInfo.Efficiency = CBool(drSettings.Item("PrintEfficiency"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintNotes")) Then _
                       udtPrintInfo.Notes = CBool(drSettings.Item("PrintNotes"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintCompany")) Then _
                       udtPrintInfo.CompanyInfo = CBool(drSettings.Item("PrintCompany"))
                    ' PrintMarks goes into udtPrint, not into udtPrintInfo like the print flags
                    ' above.
                    If Not System.DBNull.Value.Equals(drSettings.Item("PrintMarks")) Then _
                       udtPrint.PrintMarks = CBool(drSettings.Item("PrintMarks"))
                    ' Uses the same ARGB integer encoding as TextColor.
                    If Not System.DBNull.Value.Equals(drSettings.Item("GuideColor")) Then _
                       udtGlobal.GuideColor = Color.FromArgb(CInt(drSettings.Item("GuideColor")))
                    If Not System.DBNull.Value.Equals(drSettings.Item("GuideWidth")) Then _
                       udtGlobal.GuideWidth = CInt(drSettings.Item("GuideWidth"))
                    ' The last three columns set module-level globals rather than structure
                    ' fields, with names that differ from their columns.
                    If Not System.DBNull.Value.Equals(drSettings.Item("RotateOnPlaceFlag")) Then _
                       gbRotateOnPlace = CBool(drSettings.Item("RotateOnPlaceFlag"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("RotateAll")) Then _
                       gbRotateAllPatterns = CBool(drSettings.Item("RotateAll"))
                    If Not System.DBNull.Value.Equals(drSettings.Item("LayAll")) Then _
                       gbLayAllPatterns = CBool(drSettings.Item("LayAll"))

                    ' This is called only after every column has been read, so it sees the full
                    ' set, and any exception above skips it.
                    UpdateLayoutSettings()

                End With
            End If

        Catch ex As Exception
            ' GetCurrentMethod reports LoadLayoutSettings, so the error message names this
            ' routine.
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ThisMethod, ex)
        Finally
            ' The table is disposed on every path, whether Fill succeeded, the table was empty or
            ' an exception was caught.
            dtSettings.Dispose()
        End Try

    End Sub

End Module

' Saves the current layout constraints, print-info fields, text style, guide style and rotate/lay
' flags into the LayoutSettings row with ID 0 of the styles database, so the next new layout
' starts from the same values. UpdateLayoutSettings builds one UPDATE statement, binds only the
' font name through SetTextParameter, and runs it. It then copies the database file to the backup
' folder. A failed update goes to GeneralError, and the copy still runs afterwards.
Imports System.Data.SqlServerCe
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Globalization
Imports System.Reflection
Imports System.Runtime.InteropServices

Module Settings

    ''' <summary>
    ''' Reads the shared settings structures and flags directly, so call it after they hold the
    ''' values to keep.
    ''' </summary>
    Friend Sub UpdateLayoutSettings()

        ' Writes all of the settings fields to the LayoutSettings Database table so they will be consistent for the next new layout.
        '    Input:  public objects
        '    Output: None

        Dim connLayouts As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim cmdUpdate As New SqlCeCommand
        Dim sCmd As String = Nothing
        Dim sFileName As String
        Dim sCopyFileName As String

        Try
            'set the connection
            cmdUpdate.Connection = connLayouts
            connLayouts.Open()

            ' Every value except the font name is written into the SQL text. Fractional values use
            ' invariant formatting so the separator is a point, for example a MoveIncrement of 0.5
            ' becomes "0.5" under any culture. Colors are stored as ARGB integers.
            sCmd = "UPDATE LayoutSettings " &
                   "SET FontName = @FontName" &
                   ", AllowCopy = '" & udtConstraint.AllowCopy &
                   "', AllowFlip = '" & udtConstraint.AllowFlip &
                   "', AllowFlipH = '" & udtConstraint.AllowHFlip &
                   "', AllowFlipV = '" & udtConstraint.AllowVFlip &
                   "', AllowMirror = '" & udtConstraint.AllowMirror &
                   "', AllowMove = '" & udtConstraint.AllowMove &
                   "', AllowRotate = '" & udtConstraint.AllowRotate &
                   "', AllowScale = '" & udtConstraint.AllowScale &
                   "', AllowTilt = '" & udtConstraint.AllowTilt &
                   "', MoveIncrement = " & udtConstraint.MoveIncrement.ToString(CultureInfo.InvariantCulture) &
                   ", MaxTilt = " & udtConstraint.MaxTilt &
                   ", RotateAngle = " & udtConstraint.RotateAngle &
                   ", ScaleX = " & udtConstraint.HorzScale &
                   ", ScaleY = " & udtConstraint.VertScale &
                   ", PrintRect = '" & udtPrintInfo.Rectangle &
                   "', PrintData = '" & udtPrintInfo.PrintData &
                   "', PrintName = '" & udtPrintInfo.LayoutName &
                   "', PrintDate = '" & udtPrintInfo.LayoutDate &
                   "', PrintWidth = '" & udtPrintInfo.Width &
                   "', PrintLength = '" & udtPrintInfo.Length &
                   "', PrintFoldline = '" & udtPrintInfo.Foldline &
                   "', PrintSpread = '" & udtPrintInfo.SpreadType &
                   "', PrintTop = '" & udtPrintInfo.TopSelvage &
                   "', PrintBottom = '" & udtPrintInfo.BottomSelvage &
                   "', PrintStyles = '" & udtPrintInfo.StyleNums &
                   "', PrintSizes = '" & udtPrintInfo.SizeRanges &
                   "', PrintClients = '" & udtPrintInfo.Clients &
                   "', PrintTotal = '" & udtPrintInfo.TotalPlaced &
                   "', PrintMaterial = '" & udtPrintInfo.MaterialName &
                   "', PrintGroup = '" & udtPrintInfo.MaterialGroup &
                   "', PrintStripe = '" & udtPrintInfo.StripePlaid &
                   "', PrintEfficiency = '" & udtPrintInfo.Efficiency &
                   "', PrintNotes = '" & udtPrintInfo.Notes &
                   "', PrintCompany = '" & udtPrintInfo.CompanyInfo &
                   "', PrintMarks = '" & udtPrint.PrintMarks &
                   "', TextColor = " & udtText.TextColor.ToArgb() &
                   ", TextAngle = " & udtText.TextAngle.ToString(CultureInfo.InvariantCulture) &
                   ", TextHeight = " & udtText.TextHeight.ToString(CultureInfo.InvariantCulture) &
                   ", TextJustify = " & udtText.Justify &
                   ", GuideColor = " & udtGlobal.GuideColor.ToArgb() &
                   ", GuideWidth = " & udtGlobal.GuideWidth &
                   ", RotateOnPlaceFlag = '" & gbRotateOnPlace &
                   "', RotateAll = '" & gbRotateAllPatterns &
                   "', LayAll = '" & gbLayAllPatterns &
                   "'" &
                   " WHERE ID = 0"
                                                                                    'the first record will always be index "0"

            cmdUpdate.CommandText = sCmd
            ' Leaves @FontName as the only bound parameter, which matches the single placeholder
            ' in the text.
            cmdUpdate.Parameters.Clear()
            SetTextParameter(cmdUpdate, "@FontName", udtText.FontName)
            ' Only the row with ID 0 is changed; if that row is absent the UPDATE affects nothing
            ' and raises no error.
            cmdUpdate.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The routine's own name is passed so the error report identifies where it failed.
            GeneralError(sProcName, ex)

        Finally
            ' Runs on success and failure alike, so the connection is released even when the
            ' update throws.
            connLayouts.Close()

        End Try

        'copy the updated Layouts database to the PCSystem backup folder
        sFileName = ""
        sCopyFileName = ""
        sFileName = gsSystemPath & "\" & "Databases\CameoStyles.sdf"
        ' The source and backup share a file name and differ only in folder.
        sCopyFileName = gsSystemPath & "\" & "BackUp\CameoStyles.sdf"

        ' The copy is skipped when the database is missing, and it overwrites an earlier backup.
        ' It sits outside the Try block, so a copy error is not passed to GeneralError.
        If My.Computer.FileSystem.FileExists(sFileName) Then
            My.Computer.FileSystem.CopyFile(sFileName, sCopyFileName, True)
        End If

    End Sub

    ''' <summary>
    ''' If() turns a Nothing value into "", so the column receives an empty string instead of a
    ''' null.
    ''' </summary>
    Private Sub SetTextParameter(cmd As SqlCeCommand, sName As String, sValue As String)

        'adds a text value as a query parameter, an empty value is stored as an empty string

        cmd.Parameters.AddWithValue(sName, If(sValue, ""))

    End Sub

End Module

''' <summary>
''' Loads default accessory measurements for the currently selected historic style. Each chosen
''' value is stored in udtAccess and then shown, scaled by udtGlobal.dUnits and rounded to a whole
''' number, in the matching combo box. Only the fields named in the matched case change. An
''' unmatched style leaves the stored values and the boxes untouched. Any exception is passed to
''' GeneralError together with the method's name.
''' </summary>
Module modHistoricInitialOptions

    ''' <summary>
    ''' Call this after udtStyleText.UStyle and udtGlobal.dUnits are set, because both are read here
    ''' and not checked.
    ''' </summary>
    Friend Sub InitialHistoricPMB04Settings()
        Try

            ' Styles are picked by exact name. Fields that a case does not set, such as Width for
            ' "Tailed Cap", keep whatever value they had before.
            Select Case udtStyleText.UStyle

                Case "Tailed Cap"
                    ' Each field is assigned before its box text is built from it, so the box
                    ' always shows the new value. CInt rounds half to even: with a dUnits of 2.54,
                    ' 25 becomes 63.5 and is shown as "64".
                    udtAccess.Length = 25
                    cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString()
                    udtAccess.Height = 12
                    cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString()
                    udtAccess.Depth = 12
                    cmbADepth.Text = CInt(udtAccess.Depth * udtGlobal.dUnits).ToString()

                Case "Fillet"
                    udtAccess.Length = 20
                    cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString()
                    udtAccess.Width = 4
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString()

                Case "Barbette"
                    udtAccess.Length = 20
                    cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString()
                    udtAccess.Width = 4
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString()

                ' Both names share one set of defaults, so changing one changes the other.
                Case "Wimple", "Gorget"
                    udtAccess.Length = 28
                    cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString()
                    udtAccess.Width = 16
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString()

                Case "Snood 1"
                    udtAccess.Length = 16
                    cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString()
                    udtAccess.Width = 18
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString()

                Case "Snood 2"
                    udtAccess.Length = 15
                    cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString()
                    udtAccess.Width = 36
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString()

                ' Only Circum and Height are set here. Length, Width and Depth stay as they were.
                Case "Coif 1"
                    udtAccess.Circum = 22
                    cmbACircum.Text = CInt(udtAccess.Circum * udtGlobal.dUnits).ToString()
                    udtAccess.Height = 3
                    cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString()

                ' The three variants share the same Height and Depth defaults.
                Case "Coif 2", "Coif 3", "Coif 4"
                    udtAccess.Height = 10
                    cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString()
                    udtAccess.Depth = 8
                    cmbADepth.Text = CInt(udtAccess.Depth * udtGlobal.dUnits).ToString()

                ' This style sets all four of Circum, Height, Width and Length.
                Case "Hennin"
                    udtAccess.Circum = 20
                    cmbACircum.Text = CInt(udtAccess.Circum * udtGlobal.dUnits).ToString()
                    udtAccess.Height = 7
                    cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString()
                    udtAccess.Width = 4
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString()
                    udtAccess.Length = 16
                    cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString()

                Case "Liripipe Hood"
                    udtAccess.Length = 15
                    cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString()
                    udtAccess.Height = 12
                    cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString()
                    udtAccess.Depth = 8
                    cmbADepth.Text = CInt(udtAccess.Depth * udtGlobal.dUnits).ToString()
                    udtAccess.Width = 3
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString()

                Case "Templers"
                    udtAccess.Height = 5
                    cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString()
                    udtAccess.Width = 6
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString()
                    udtAccess.Depth = 1
                    cmbADepth.Text = CInt(udtAccess.Depth * udtGlobal.dUnits).ToString()

                ' This differs from "Templers" only in Depth, 4 against 1.
                Case "Bucket Templers"
                    udtAccess.Height = 5
                    cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString()
                    udtAccess.Width = 6
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString()
                    udtAccess.Depth = 4
                    cmbADepth.Text = CInt(udtAccess.Depth * udtGlobal.dUnits).ToString()

            End Select

        Catch ex As Exception
            ' Reflection returns the name of this method, so the error report shows where it
            ' failed.
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            ' The exception stops the remaining assignments in the case. Values already written to
            ' udtAccess and the boxes stay as they are.
            GeneralError(st, ex)
        End Try
    End Sub

End Module

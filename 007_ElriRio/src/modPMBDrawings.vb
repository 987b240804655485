''' <summary>
''' Chooses the sketch symbols for the front bodice drawing from the current style records
''' (udtStyle, udtStyleText and giGarmentType). Both subs take no arguments and return nothing.
''' Their only effect is the sequence of PlaceDrawingSymbolBP calls, and the order of those calls is
''' the order the symbols are placed.
''' </summary>
Module modPMBDrawings
    ''' <summary>
    ''' dpP0 is never assigned in this module. Every neckline-extension placement therefore receives
    ''' the same default Point2d, so where each symbol lands depends only on what
    ''' PlaceDrawingSymbolBP does with that default point.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim bReturnVal As Boolean = False
    ''' <summary>
    ''' SymbolName is shared by every placement in PMBGetNecklineExtensionDrawing. Each call sets it
    ''' just before use, so no branch depends on a value left from an earlier placement.
    ''' </summary>
    Dim SymbolName As String = ""
    ''' <summary>
    ''' iLength is module state shared by both public subs. Each sub refreshes it from
    ''' GetDrawingLength before reading it. The crop-top hemline branch does not call
    ''' GetDrawingLength, so there it keeps whatever value an earlier call left, but that branch
    ''' never reads it.
    ''' </summary>
    Dim iLength As Integer = 0

    ''' <summary>
    ''' Places the neckline-extension symbols for the current style. The neckline is checked first,
    ''' then the closure, then the darts, neckline and collar. Within each choice the drawing length
    ''' decides how many extension layers are added.
    ''' </summary>
    Friend Sub PMBGetNecklineExtensionDrawing()
        ' The length is read once up front, so every branch below sees the same value for the
        ' whole call.
        iLength = GetDrawingLength()

        ' The neckline is checked before the closure. Surplice (13) and Hid (14) decide the
        ' extension symbols on their own, so udtStyle.UClosure is never read for those two
        ' necklines, whatever closure was chosen.
        Select Case udtStyle.FNeckline

            ' Only the text UStyle and PeplumStyle fields and iLength are read on the surplice
            ' path. The collar, darts and garment type have no effect here, and unlike the closure
            ' branches no crotch extension is added, so garment type 5 gets none with a surplice
            ' neckline.
            Case 13 'Surplice
                ' Only the exact text "Peplum" takes the peplum path. Any other upper style,
                ' including an empty string, goes to Case Else and draws the full surplice set.
                Select Case udtStyleText.UStyle
                    Case "Peplum"
                        ' Petal, Split and Handkerchief peplums deliberately fall into an empty
                        ' Case, so a surplice neckline on those peplums places no extension
                        ' symbols at all. Every other peplum style draws the same set as a
                        ' non-peplum surplice.
                        Select Case udtStyleText.PeplumStyle
                            ' Listing the three peplum styles in one Case with an empty body is
                            ' what excludes them. Removing this Case would send them to Case Else,
                            ' which would draw the surplice extensions for them too.
                            Case "Petal", "Split", "Handkerchief"

                            ' Case Else covers every other peplum style text, including an empty
                            ' PeplumStyle, so an unset peplum style draws the same symbols as a
                            ' non-peplum surplice.
                            Case Else
                                ' The base symbol is placed before the length Select, so
                                ' SurpliceExtension is always the first surplice symbol in the
                                ' call sequence and the length layers follow it.
                                SymbolName = "SurpliceExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' Length symbols build on each other rather than replacing each
                                ' other. Length 2 adds the Sheath symbol on top of the base
                                ' extension. Length 3 adds both the Sheath and the Long symbols.
                                ' Any other value, including 1, 0 or an unexpected number, leaves
                                ' only the base extension.
                                Select Case iLength
                                    ' Example: iLength 2 places SurpliceExtension and then
                                    ' SurpliceSheathExtension, two calls in all.
                                    Case 2
                                        SymbolName = "SurpliceSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' Length 3 places three symbols in total: base, Sheath, then
                                    ' Long. The Long layer never appears without the Sheath layer
                                    ' before it.
                                    Case 3
                                        SymbolName = "SurpliceSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "SurpliceLongExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' A non-peplum surplice draws the full extension set. Example: iLength 3
                    ' places SurpliceExtension, then SurpliceSheathExtension, then
                    ' SurpliceLongExtension.
                    Case Else
                        ' The non-peplum path repeats the body of the peplum Case Else above. A
                        ' change to the surplice layering has to be made in both places to keep
                        ' the two paths the same.
                        SymbolName = "SurpliceExtension"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Any length other than 2 or 3 stops after the base symbol. For example,
                        ' iLength 1 places only SurpliceExtension.
                        Select Case iLength
                            Case 2
                                SymbolName = "SurpliceSheathExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SurpliceSheathExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "SurpliceLongExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' The Hid neckline ignores the upper style, the peplum style and the garment type, so
            ' it always places HidExtension plus any length additions.
            Case 14 'Hid
                ' The Hid neckline draws the same HidExtension name that closure 8 uses further
                ' down. This path has no garment-type test, so HidCrotchExtension is never placed
                ' for a Hid neckline.
                SymbolName = "HidExtension"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Example: iLength 3 places HidExtension, HidSheathExtension and HidLongExtension,
                ' three calls. iLength 0 places only HidExtension.
                Select Case iLength
                    Case 2
                        SymbolName = "HidSheathExtension"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "HidSheathExtension"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "HidLongExtension"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Closures without a Case of their own fall to the neckline-and-collar logic further
            ' down. That logic can draw neckline-specific open symbols, lapels, shawls or revers
            ' instead of closure extensions.
            Case Else
                ' UClosure is read only for necklines other than 13 and 14. Closure codes 11, 10,
                ' 5, 3, 4, 2 and 8 have their own Cases here. Any other closure value reaches the
                ' Case Else at the bottom, where darts, neckline and collar decide the symbols.
                Select Case udtStyle.UClosure
                    ' The open-front closure never reads giGarmentType, so no crotch extension is
                    ' placed for it, whatever the garment type.
                    Case 11 'Open Front
                        ' An open front adds extensions only on a peplum style. For any other
                        ' upper style this closure places no symbol at all.
                        If udtStyleText.UStyle = "Peplum" Then
                            ' Petal and Split peplums get no base open extension. A Handkerchief
                            ' peplum still gets the base extension here.
                            If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" Then
                                ' Example: PeplumStyle "Handkerchief" passes this test, so a
                                ' Handkerchief peplum gets OpenExtension. The length tests below
                                ' exclude it, so it gets nothing more.
                                SymbolName = "OpenExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                            ' The length Select runs for every peplum, including Petal and Split.
                            ' The exclusions repeated inside each Case are what keep those styles
                            ' without length layers.
                            Select Case iLength
                                Case 2

                                    ' The Sheath and Long open extensions are left out for
                                    ' Handkerchief peplums as well as Petal and Split. For a
                                    ' Handkerchief peplum only the base OpenExtension from above
                                    ' is drawn.
                                    If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" And udtStyleText.PeplumStyle <> "Handkerchief" Then
                                        SymbolName = "OpenSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If

                                ' Example: a "Gathered" peplum with iLength 3 places
                                ' OpenExtension, OpenSheathExtension and OpenLongExtension, in
                                ' that order.
                                Case 3

                                    If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" And udtStyleText.PeplumStyle <> "Handkerchief" Then
                                        SymbolName = "OpenSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "OpenLongExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If

                            End Select
                        End If

                    ' A V front behaves like an open front on a peplum style, but a non-peplum V
                    ' front uses its own VeeFront drawings instead of extensions.
                    Case 10 'V Front
                        ' Only the exact text "Peplum" takes the extension path. Every other upper
                        ' style, including an empty string, takes the VeeFront path in the Else
                        ' arm.
                        If udtStyleText.UStyle = "Peplum" Then
                            ' On a V front the base extension is left out for Handkerchief peplums
                            ' too, so Petal, Split and Handkerchief peplums get no V-front
                            ' extension at any length.
                            If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" And udtStyleText.PeplumStyle <> "Handkerchief" Then
                                ' The closure is V front, but the peplum path draws the Open
                                ' extension symbols, the same names closure 11 uses.
                                SymbolName = "OpenExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                            ' This is the same peplum exclusion as the base extension, so no
                            ' Sheath or Long layer is drawn without its base.
                            Select Case iLength
                                ' Example: a peplum style outside the three exclusions with
                                ' iLength 2 places OpenExtension and then OpenSheathExtension.
                                Case 2

                                    If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" And udtStyleText.PeplumStyle <> "Handkerchief" Then
                                        SymbolName = "OpenSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If

                                Case 3

                                    If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" And udtStyleText.PeplumStyle <> "Handkerchief" Then
                                        SymbolName = "OpenSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "OpenLongExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If

                            End Select
                        Else
                            ' A V front on a non-peplum style replaces the extension layering with
                            ' a single full-length drawing chosen by length. Only lengths 1, 2 and
                            ' 3 place a symbol, and any other value places nothing.
                            Select Case iLength
                                ' VeeFrontShort is reached only by iLength 1 and is not a
                                ' fallback. This differs from the hemline Selects, where Case Else
                                ' gives the Short drawing, so iLength 0 here draws no V front at
                                ' all.
                                Case 1
                                    SymbolName = "VeeFrontShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "VeeFrontKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "VeeFrontLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If

                    ' Closures 5, 3, 4, 2 and 8 share one rule. On a peplum, Petal and Split get
                    ' no front extension symbols. Non-peplum styles always get them, except that
                    ' closure 3 also drops them for a Wrap skirt. The crotch extension for garment
                    ' type 5 is added in every case.
                    Case 5
                        ' Closure 5 uses the Bp family for the base and length layers, but its
                        ' crotch symbol is SngCrotchExtension, the same name closure 3 uses.
                        If udtStyleText.UStyle = "Peplum" Then
                            If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" Then
                                SymbolName = "BpExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Else
                            ' Non-peplum styles always take this arm. Closure 5 has no skirt-style
                            ' exclusion like the Wrap test of closure 3.
                            SymbolName = "BpExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        ' The crotch extension sits outside the peplum test, so garment type 5
                        ' gets it even when a Petal or Split peplum suppresses the other
                        ' extensions. Example: closure 4, non-peplum, garment type 5, iLength 3
                        ' places DblExtension, DblCrotchExtension, DblSheathExtension and
                        ' DblLongExtension, in that order.
                        If giGarmentType = 5 Then
                            SymbolName = "SngCrotchExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        ' The Sheath and Long layers repeat the peplum exclusion of the base
                        ' extension, so a suppressed base never gets length layers drawn over it.
                        Select Case iLength
                            ' Example: a non-peplum style on garment type 5 with iLength 2 places
                            ' BpExtension, SngCrotchExtension and BpSheathExtension, in that
                            ' order.
                            Case 2

                                If udtStyleText.UStyle = "Peplum" Then
                                    If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" Then
                                        SymbolName = "BpSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Else
                                    SymbolName = "BpSheathExtension"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            ' With a Petal or Split peplum, none of the Bp symbols appear at any
                            ' length. The only symbol left is SngCrotchExtension, when the garment
                            ' type is 5.
                            Case 3

                                If udtStyleText.UStyle = "Peplum" Then
                                    If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" Then
                                        SymbolName = "BpSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "BpLongExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Else
                                    SymbolName = "BpSheathExtension"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BpLongExtension"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If

                        End Select

                    ' Closure 3 uses the Sng family for the base, crotch and length layers.
                    Case 3
                        ' On a peplum the skirt style is not checked, so a Wrap skirt with a
                        ' peplum still gets SngExtension unless the peplum is Petal or Split.
                        If udtStyleText.UStyle = "Peplum" Then
                            If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" Then
                                SymbolName = "SngExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Else
                            ' For a non-peplum style with closure 3, a Wrap skirt (LStyle exactly
                            ' "Wrap") suppresses the Sng extension and its Sheath and Long
                            ' additions. The crotch extension below is still placed.
                            If udtStyleText.LStyle <> "Wrap" Then
                                SymbolName = "SngExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                        ' This runs even when the Wrap or peplum test above placed no Sng
                        ' extension, so garment type 5 can end up with only the crotch symbol.
                        If giGarmentType = 5 Then
                            SymbolName = "SngCrotchExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        ' Example: a non-peplum style with LStyle "Wrap" on garment type 5 with
                        ' iLength 3 places only SngCrotchExtension, because every Sng layer is
                        ' suppressed by the Wrap test.
                        Select Case iLength
                            Case 2

                                ' The peplum and non-peplum arms of both length Cases mirror the
                                ' base-extension test above, so the base and its layers are always
                                ' either all drawn or all left out.
                                If udtStyleText.UStyle = "Peplum" Then
                                    If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" Then
                                        SymbolName = "SngSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Else
                                    ' This is the same Wrap exclusion as the base extension,
                                    ' applied to the Sheath layer so that no Sheath symbol is
                                    ' drawn without its base.
                                    If udtStyleText.LStyle <> "Wrap" Then
                                        SymbolName = "SngSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                End If

                            ' Example: a non-peplum style with LStyle "Gored" on a garment type
                            ' other than 5 with iLength 3 places SngExtension, SngSheathExtension
                            ' and SngLongExtension.
                            Case 3

                                If udtStyleText.UStyle = "Peplum" Then
                                    If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" Then
                                        SymbolName = "SngSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "SngLongExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Else
                                    ' A Wrap skirt keeps the Long and Sheath layers out too,
                                    ' matching the base extension rule for closure 3.
                                    If udtStyleText.LStyle <> "Wrap" Then
                                        SymbolName = "SngSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "SngLongExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                End If

                        End Select

                    ' Closure 4 follows the shared closure rule using the Dbl symbol family. It
                    ' has no Wrap exclusion.
                    Case 4
                        ' Closure 4 uses the Dbl family for its base, crotch and length layers,
                        ' and its crotch symbol is DblCrotchExtension.
                        If udtStyleText.UStyle = "Peplum" Then
                            If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" Then
                                SymbolName = "DblExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Else
                            SymbolName = "DblExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        ' The crotch symbol is placed after the base and before the length layers.
                        ' For garment type 5 the call order is therefore base, crotch, Sheath,
                        ' Long.
                        If giGarmentType = 5 Then
                            SymbolName = "DblCrotchExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        Select Case iLength
                            Case 2
                                If udtStyleText.UStyle = "Peplum" Then
                                    If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" Then
                                        SymbolName = "DblSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Else
                                    SymbolName = "DblSheathExtension"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            ' Example: a Split peplum with iLength 3 on garment type 2 places no
                            ' Dbl symbol at all.
                            Case 3

                                If udtStyleText.UStyle = "Peplum" Then
                                    If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" Then
                                        SymbolName = "DblSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "DblLongExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Else
                                    SymbolName = "DblSheathExtension"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "DblLongExtension"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If

                        End Select

                    ' Closure 2 follows the shared closure rule with Zipper and Zip symbols. Its
                    ' crotch symbol is ZipCrotchExtension.
                    Case 2
                        ' The base symbol name is ZipperExtension, while the crotch and length
                        ' layers use the shorter Zip prefix.
                        If udtStyleText.UStyle = "Peplum" Then
                            If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" Then
                                SymbolName = "ZipperExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Else
                            SymbolName = "ZipperExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        ' Example: a Petal peplum on garment type 5 with iLength 3 places only
                        ' ZipCrotchExtension, because the peplum test suppresses every other Zip
                        ' symbol.
                        If giGarmentType = 5 Then
                            SymbolName = "ZipCrotchExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        Select Case iLength
                            Case 2
                                If udtStyleText.UStyle = "Peplum" Then
                                    If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" Then
                                        SymbolName = "ZipSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Else
                                    SymbolName = "ZipSheathExtension"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            ' Example: a non-peplum style on garment type 1 with iLength 3 places
                            ' ZipperExtension, ZipSheathExtension and ZipLongExtension.
                            Case 3

                                If udtStyleText.UStyle = "Peplum" Then
                                    If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" Then
                                        SymbolName = "ZipSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "ZipLongExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Else
                                    SymbolName = "ZipSheathExtension"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ZipLongExtension"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If

                        End Select

                    ' Closure 8 draws the same Hid symbols as the Hid neckline, but only under the
                    ' peplum rule, and it adds HidCrotchExtension for garment type 5.
                    Case 8
                        ' Closure 8 and neckline 14 both start with HidExtension, but only this
                        ' path applies the Petal and Split peplum exclusion and the garment-type
                        ' crotch symbol.
                        If udtStyleText.UStyle = "Peplum" Then
                            If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" Then
                                SymbolName = "HidExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Else
                            SymbolName = "HidExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        If giGarmentType = 5 Then
                            SymbolName = "HidCrotchExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        ' Example: a non-peplum style on garment type 5 with iLength 2 places
                        ' HidExtension, HidCrotchExtension and HidSheathExtension, in that order.
                        Select Case iLength
                            Case 2
                                If udtStyleText.UStyle = "Peplum" Then
                                    If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" Then
                                        SymbolName = "HidSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Else
                                    SymbolName = "HidSheathExtension"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            Case 3

                                If udtStyleText.UStyle = "Peplum" Then
                                    If udtStyleText.PeplumStyle <> "Petal" And udtStyleText.PeplumStyle <> "Split" Then
                                        SymbolName = "HidSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "HidLongExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Else
                                    SymbolName = "HidSheathExtension"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "HidLongExtension"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If

                        End Select

                    ' This arm is reached for any closure code not listed above. From here the
                    ' darts, neckline and collar decide the symbols. Neither the peplum style nor
                    ' the garment type is read on this path, so no crotch extension is placed.
                    Case Else
                        ' This test decides which neckline codes can reach the inner Select. If
                        ' FDarts is 7, any FNeckline value gets through, so every Case below can
                        ' be hit. Otherwise only necklines 9, 10, 15 and 18 get through, and the
                        ' other listed Cases are reachable only together with FDarts 7. Necklines
                        ' 13 and 14 never arrive here because the outer Select has already handled
                        ' them.
                        If udtStyle.FDarts = 7 Or udtStyle.FNeckline = 9 Or udtStyle.FNeckline = 10 Or udtStyle.FNeckline = 18 Or udtStyle.FNeckline = 15 Then
                            ' Collar style 0 or 23 draws a neckline-specific open-front symbol and
                            ' then the open extensions. Any other collar style draws only the open
                            ' extensions.
                            If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 23 Then 'Collar
                                ' A neckline code with no Case here draws no neckline symbol, but
                                ' the open extensions after this Select are still placed.
                                Select Case udtStyle.FNeckline
                                    ' Necklines 1, 24, 25 and 31 share the jewel symbol, and 5 and
                                    ' 27 share the sweetheart symbol below. Select Case runs only
                                    ' the first matching Case, so adding a code that is already
                                    ' listed in an earlier Case would have no effect.
                                    Case 1, 24, 25, 31
                                        SymbolName = "FOpenJewel"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "FOpenScoop"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FOpenVNeck"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 16
                                        SymbolName = "FOpenCurvedVee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "FOpenBoat"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 17
                                        SymbolName = "FOpenVeeBoat"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5, 27
                                        SymbolName = "FOpenSweetheart"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 6
                                        SymbolName = "FOpenSquare"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 7
                                        SymbolName = "FOpenFunnel"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' Neckline 15 is one of the four codes that reach this Select
                                    ' whatever FDarts is, so a built-up neckline with collar 0 or
                                    ' 23 always gets FOpenBuiltUp.
                                    Case 15
                                        SymbolName = "FOpenBuiltUp"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 8
                                        ' Neckline 8 uses the DrapedNeck symbol, which does not
                                        ' carry the FOpen prefix that most symbols in this Select
                                        ' use.
                                        SymbolName = "DrapedNeck"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' Necklines 9 and 10 pass the entry test on their own, so
                                    ' their triangle and keyhole symbols do not depend on FDarts
                                    ' being 7.
                                    Case 9
                                        SymbolName = "FOpenTriangle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 10
                                        SymbolName = "FOpenKeyhole"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' Necklines 22, 23 and 19 use Sng-prefixed symbol names rather
                                    ' than FOpen names.
                                    Case 22
                                        SymbolName = "SngStraight"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 23
                                        SymbolName = "SngSabrina"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 18
                                        SymbolName = "FOpenDiamond"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        ' A diamond neckline gets an extra jewel symbol when the
                                        ' back neckline is 1 or 17. It is placed after
                                        ' FOpenDiamond so that it is drawn over it.
                                        If udtStyle.BNeckline = 1 Or udtStyle.BNeckline = 17 Then
                                            ' BNeckline is read only here in this module. Any
                                            ' other back neckline, including 0, leaves
                                            ' FOpenDiamond on its own.
                                            SymbolName = "JewelForTriangle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If

                                    Case 19
                                        SymbolName = "SngHorseshoe"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 34
                                        SymbolName = "FOpenShelley"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 35
                                        SymbolName = "FOpenSally"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' Neckline 11 uses the same FOpenLapel symbol as lapel notch
                                    ' shape 1 in the collar-style path below.
                                    Case 11
                                        SymbolName = "FOpenLapel"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 12
                                        ' Shawl types outside 1 to 4 place no shawl symbol. Type 3
                                        ' further depends on NotchShape, and a notch shape other
                                        ' than 1, 2 or 3 there places nothing.
                                        Select Case udtStyle.ShawlType
                                            Case 1
                                                SymbolName = "FOpenShawl"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "FOpenWingShawl"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                ' NotchShape is shared with the lapel collar path
                                                ' below, so one field picks the notch for both a
                                                ' type 3 shawl and a lapel.
                                                Select Case udtStyle.NotchShape
                                                    Case 1
                                                        SymbolName = "FOpenVNotchShawl"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 2
                                                        SymbolName = "FOpenSquareNotchShawl"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 3
                                                        SymbolName = "FOpenRoundNotchShawl"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                            Case 4
                                                ' Shawl type 4 places a single scalloped symbol and
                                                ' does not read NotchShape.
                                                SymbolName = "FOpenScallopedShawl"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                                ' The open extensions follow every neckline symbol, whether or not
                                ' the neckline matched a Case, and they use the same length
                                ' layering as the closure extensions.
                                SymbolName = "OpenExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                ' Example: FNeckline 18, BNeckline 17, collar style 0 and iLength
                                ' 3 place FOpenDiamond, JewelForTriangle, OpenExtension,
                                ' OpenSheathExtension and OpenLongExtension, five calls.
                                Select Case iLength
                                    Case 2
                                        SymbolName = "OpenSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "OpenSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "OpenLongExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Else
                                ' With a collar style other than 0 or 23, no neckline symbol is
                                ' drawn, and only the open extensions are placed, layered by
                                ' length.
                                SymbolName = "OpenExtension"
                                ' Unlike closures 11 and 10, this open path applies no peplum
                                ' exclusion, so Petal, Split and Handkerchief peplums still get
                                ' the open extensions here.
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                ' Example: collar style 5 with iLength 2 places OpenExtension and
                                ' then OpenSheathExtension, with no neckline symbol before them.
                                Select Case iLength
                                    Case 2
                                        SymbolName = "OpenSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "OpenSheathExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "OpenLongExtension"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            End If
                        Else

                            ' This path is taken when FDarts is not 7 and the neckline is not 9,
                            ' 10, 15 or 18. Only collar styles 26, 27 and 28 draw anything, and no
                            ' extension symbols are placed at all. Any other collar style leaves
                            ' the drawing without a neckline extension.
                            Select Case udtStyle.CollarStyle
                                ' Collar styles 26, 27 and 28 are checked only on this path. On
                                ' the open-neckline path above they count as collar styles other
                                ' than 0 or 23, so they draw only the open extensions there.
                                Case 26 'Lapel
                                    ' Lapel notch shapes other than 1, 2 or 3 place no lapel
                                    ' symbol.
                                    Select Case udtStyle.NotchShape
                                        ' Notch shape 1 draws FOpenLapel, the same symbol neckline
                                        ' 11 draws on the open-neckline path.
                                        Case 1
                                            SymbolName = "FOpenLapel"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "FOpenLapelClover"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FOpenLapelPeaked"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 27 'Shawl
                                    ' This is the same shawl rule as in the open-neckline path.
                                    ' Types 1 to 4 are drawn, type 3 is split by NotchShape, and
                                    ' anything else places nothing.
                                    Select Case udtStyle.ShawlType
                                        ' The shawl symbols here use the same names as on the
                                        ' open-neckline path, so a given ShawlType and NotchShape
                                        ' draw the same symbol from either path.
                                        Case 1
                                            SymbolName = "FOpenShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "FOpenWingShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            Select Case udtStyle.NotchShape
                                                Case 1
                                                    SymbolName = "FOpenVNotchShawl"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 2
                                                    SymbolName = "FOpenSquareNotchShawl"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "FOpenRoundNotchShawl"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                        Case 4
                                            SymbolName = "FOpenScallopedShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                ' The revere collar has no notch or type variants, so collar style
                                ' 28 always places exactly one symbol here.
                                Case 28 'Revere
                                    SymbolName = "FOpenRevere"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Places the hemline-treatment symbols. Crop, cropped and box styles get a single crop-top
    ''' symbol picked by treatment code. Every other style combines the treatment text, the hem
    ''' sweep and the drawing length, and godets also depend on the garment type, skirt style, darts
    ''' and waist fit.
    ''' </summary>
    Friend Sub PMBGetHemlineTreatment()
        ' tpP0 is a local that is never assigned, so every hem symbol is placed with the same
        ' default Point2d.
        Dim tpP0 As Point2d
        ' Symbol is local and starts empty on each call, unlike SymbolName, which the neckline sub
        ' keeps at module level.
        Dim Symbol As String = ""

        ' Upper-style names are matched as exact text, so only these three spellings take the
        ' crop-top path.
        Select Case udtStyleText.UStyle
            ' Crop-top styles do not call GetDrawingLength and do not read HemlineSweep. Their
            ' symbols carry neither a length nor a sweep variant.
            Case "Crop Top", "Cropped", "Box" 'CROP TOP
                ' The crop-top branch switches on the numeric udtStyle.HemlineTreatment. Every
                ' other style switches on the text in udtStyleText.HemlineTreatment, so the two
                ' fields must describe the same treatment. The codes here are 1 Ruffle, 2 Flounce,
                ' 3 Graduated, 4 Scallops, 5 Points, 6 Godets, 7 Handkerchief, 8 Ribbing and 9
                ' Pleats. Any other code places nothing.
                Select Case udtStyle.HemlineTreatment
                    ' The Cases are listed out of numeric order. Order does not change the result
                    ' because each code appears only once, and each matching code places exactly
                    ' one symbol.
                    Case 2 'Flounce
                        Symbol = "FlounceCropTop"
                        PlaceDrawingSymbolBP(Symbol, tpP0)
                    Case 1 'Ruffle
                        Symbol = "RuffleCropTop"
                        PlaceDrawingSymbolBP(Symbol, tpP0)
                    Case 3 'Graduated
                        Symbol = "GraduatedCropTop"
                        PlaceDrawingSymbolBP(Symbol, tpP0)
                    Case 6 'Godets
                        Symbol = "GodetCropTop"
                        PlaceDrawingSymbolBP(Symbol, tpP0)
                    Case 7 'Handkerchief
                        Symbol = "HandkerchiefCropTop"
                        PlaceDrawingSymbolBP(Symbol, tpP0)
                    Case 9 'Pleats
                        Symbol = "PleatsCropTop"
                        PlaceDrawingSymbolBP(Symbol, tpP0)
                    Case 5 'Points
                        Symbol = "PointsCropTop"
                        PlaceDrawingSymbolBP(Symbol, tpP0)
                    Case 8 'Ribbing
                        Symbol = "RibbingCropTop"
                        PlaceDrawingSymbolBP(Symbol, tpP0)
                    Case 4 'Scallops
                        Symbol = "ScallopsCropTop"
                        PlaceDrawingSymbolBP(Symbol, tpP0)
                End Select

            ' Any UStyle text other than the three crop-top names, including "Peplum" or an empty
            ' string, takes this path.
            Case Else
                ' The length is read only for full-length styles, because crop-top symbols do not
                ' vary by length.
                iLength = GetDrawingLength()
                ' Matching is on exact treatment text. A treatment text with no Case here,
                ' including an empty string, places no hem symbol. The same is true of any
                ' HemlineSweep code other than 1, 2 or 3 in the branches below.
                Select Case udtStyleText.HemlineTreatment
                    ' Ruffle and Godets are the only treatments here whose symbols depend on
                    ' anything besides HemlineSweep and iLength. Ruffle reads the skirt and peplum
                    ' style text.
                    Case "Ruffle"
                        ' A gathered ruffle is chosen when either the skirt style or the peplum
                        ' style is exactly "Gathered". The comparison is case-sensitive string
                        ' equality, so other spellings fall to the plain ruffle symbols.
                        If udtStyleText.LStyle = "Gathered" Or udtStyleText.PeplumStyle = "Gathered" Then
                            ' The gathered ruffle has only Straight and Flared variants. A
                            ' gathered ruffle with a tapered sweep (3), or any other sweep code,
                            ' places nothing.
                            Select Case udtStyle.HemlineSweep
                                Case 1 'Straight 
                                    ' In every hemline length Select, Case Else is the short
                                    ' drawing. Any iLength other than 2 or 3, including 0 or 1,
                                    ' gets the Short symbol.
                                    Select Case iLength
                                        ' Example: a gathered skirt with HemlineSweep 1 and
                                        ' iLength 3 places only StraightGatheredRuffleLong.
                                        Case 3
                                            Symbol = "StraightGatheredRuffleLong"
                                            PlaceDrawingSymbolBP(Symbol, tpP0)

                                        Case 2
                                            Symbol = "StraightGatheredRuffleKnee"
                                            PlaceDrawingSymbolBP(Symbol, tpP0)

                                        Case Else
                                            Symbol = "StraightGatheredRuffleShort"
                                            PlaceDrawingSymbolBP(Symbol, tpP0)

                                    End Select
                                ' Example: a gathered peplum with HemlineSweep 2 and iLength 0
                                ' places FlaredGatheredRuffleShort, because 0 falls to Case Else.
                                Case 2 'Flared 
                                    Select Case iLength
                                        Case 3
                                            Symbol = "FlaredGatheredRuffleLong"
                                            PlaceDrawingSymbolBP(Symbol, tpP0)

                                        Case 2
                                            Symbol = "FlaredGatheredRuffleKnee"
                                            PlaceDrawingSymbolBP(Symbol, tpP0)

                                        Case Else
                                            Symbol = "FlaredGatheredRuffleShort"
                                            PlaceDrawingSymbolBP(Symbol, tpP0)

                                    End Select
                            End Select

                        Else
                            ' Non-gathered ruffles add a Tapered variant that the gathered branch
                            ' does not have.
                            Select Case udtStyle.HemlineSweep
                                ' A non-gathered ruffle reads only the sweep and the length, so
                                ' every other skirt or peplum text gives the same symbols.
                                Case 1 'Straight 
                                    Select Case iLength
                                        Case 3
                                            Symbol = "StraightRuffleLong"
                                            PlaceDrawingSymbolBP(Symbol, tpP0)

                                        Case 2
                                            Symbol = "StraightRuffleKnee"
                                            PlaceDrawingSymbolBP(Symbol, tpP0)

                                        Case Else
                                            Symbol = "StraightRuffleShort"
                                            PlaceDrawingSymbolBP(Symbol, tpP0)

                                    End Select
                                Case 2 'Flared 
                                    Select Case iLength
                                        Case 3
                                            Symbol = "FlaredRuffleLong"
                                            PlaceDrawingSymbolBP(Symbol, tpP0)

                                        Case 2
                                            Symbol = "FlaredRuffleKnee"
                                            PlaceDrawingSymbolBP(Symbol, tpP0)

                                        Case Else
                                            Symbol = "FlaredRuffleShort"
                                            PlaceDrawingSymbolBP(Symbol, tpP0)

                                    End Select
                                ' Example: LStyle "Gored" with HemlineSweep 3 and iLength 1 places
                                ' TaperedRuffleShort.
                                Case 3 'Tapered 
                                    Select Case iLength
                                        Case 3
                                            Symbol = "TaperedRuffleLong"
                                            PlaceDrawingSymbolBP(Symbol, tpP0)

                                        Case 2
                                            Symbol = "TaperedRuffleKnee"
                                            PlaceDrawingSymbolBP(Symbol, tpP0)

                                        Case Else
                                            Symbol = "TaperedRuffleShort"
                                            PlaceDrawingSymbolBP(Symbol, tpP0)

                                    End Select

                            End Select
                        End If
                    ' Flounce, Graduated, Scallops, Points and Handkerchief all follow one rule:
                    ' sweep 1, 2 or 3 picks Straight, Flared or Tapered, and the length picks
                    ' Long, Knee or Short. Each combination places exactly one symbol.
                    Case "Flounce"
                        ' Example: HemlineSweep 2 with iLength 0 places FlaredFlounceShort,
                        ' because 0 falls to Case Else.
                        Select Case udtStyle.HemlineSweep
                            Case 1 'Straight 
                                Select Case iLength
                                    Case 3
                                        Symbol = "StraightFlounceLong"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case 2
                                        Symbol = "StraightFlounceKnee"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case Else
                                        Symbol = "StraightFlounceShort"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                End Select
                            Case 2 'Flared 
                                Select Case iLength
                                    Case 3
                                        Symbol = "FlaredFlounceLong"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case 2
                                        Symbol = "FlaredFlounceKnee"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case Else
                                        Symbol = "FlaredFlounceShort"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                End Select
                            Case 3 'Tapered 
                                Select Case iLength
                                    Case 3
                                        Symbol = "TaperedFlounceLong"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case 2
                                        Symbol = "TaperedFlounceKnee"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case Else
                                        Symbol = "TaperedFlounceShort"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                End Select

                        End Select

                    ' Graduated hems read no style field besides the sweep and the length, so the
                    ' upper, skirt and peplum styles do not change the symbol.
                    Case "Graduated"
                        Select Case udtStyle.HemlineSweep
                            Case 1 'Straight 
                                Select Case iLength
                                    Case 3
                                        Symbol = "StraightGraduatedLong"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case 2
                                        Symbol = "StraightGraduatedKnee"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case Else
                                        Symbol = "StraightGraduatedShort"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                End Select
                            Case 2 'Flared 
                                Select Case iLength
                                    Case 3
                                        Symbol = "FlaredGraduatedLong"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case 2
                                        Symbol = "FlaredGraduatedKnee"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case Else
                                        Symbol = "FlaredGraduatedShort"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                End Select
                            Case 3 'Tapered 
                                Select Case iLength
                                    Case 3
                                        Symbol = "TaperedGraduatedLong"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case 2
                                        Symbol = "TaperedGraduatedKnee"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case Else
                                        Symbol = "TaperedGraduatedShort"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                End Select

                        End Select

                    ' Example: HemlineSweep 3 with iLength 2 places TaperedScallopsKnee.
                    Case "Scallops"
                        Select Case udtStyle.HemlineSweep
                            Case 1 'Straight 
                                Select Case iLength
                                    Case 3
                                        Symbol = "StraightScallopsLong"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case 2
                                        Symbol = "StraightScallopsKnee"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case Else
                                        Symbol = "StraightScallopsShort"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                End Select
                            Case 2 'Flared 
                                Select Case iLength
                                    Case 3
                                        Symbol = "FlaredScallopsLong"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case 2
                                        Symbol = "FlaredScallopsKnee"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case Else
                                        Symbol = "FlaredScallopsShort"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                End Select
                            Case 3 'Tapered 
                                Select Case iLength
                                    Case 3
                                        Symbol = "TaperedScallopsLong"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case 2
                                        Symbol = "TaperedScallopsKnee"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case Else
                                        Symbol = "TaperedScallopsShort"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                End Select

                        End Select
                    ' A HemlineSweep of 0 or 4 places no Points symbol at all, whatever the
                    ' length.
                    Case "Points"
                        Select Case udtStyle.HemlineSweep
                            Case 1 'Straight 
                                Select Case iLength
                                    Case 3
                                        Symbol = "StraightPointsLong"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case 2
                                        Symbol = "StraightPointsKnee"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case Else
                                        Symbol = "StraightPointsShort"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                End Select
                            Case 2 'Flared 
                                Select Case iLength
                                    Case 3
                                        Symbol = "FlaredPointsLong"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case 2
                                        Symbol = "FlaredPointsKnee"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case Else
                                        Symbol = "FlaredPointsShort"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                End Select
                            Case 3 'Tapered 
                                Select Case iLength
                                    Case 3
                                        Symbol = "TaperedPointsLong"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case 2
                                        Symbol = "TaperedPointsKnee"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case Else
                                        Symbol = "TaperedPointsShort"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                End Select

                        End Select
                    ' Godets are the only treatment where one choice can place several symbols.
                    ' The base godet symbol is followed either by a matching hem symbol or by
                    ' princess-seam companions, depending on the garment and skirt style.
                    Case "Godets"
                        ' Godet drawings depend on the garment type first. Type 3 checks ULength
                        ' next, type 8 goes straight to the text LStyle, and all other types use
                        ' the bodice darts (FDarts) and waist fit instead of the skirt style.
                        Select Case giGarmentType
                            ' Garment type 3 is the only godet path that reads udtStyle.ULength.
                            Case 3
                                ' Only ULength 4 uses the numeric LStyle test below. Any other
                                ' length for garment type 3 falls to the text-based LStyle Select,
                                ' which has the same structure as the one used for garment type 8.
                                Select Case udtStyle.ULength
                                    Case 4
                                        ' This checks the numeric udtStyle.LStyle. The sibling
                                        ' branches check the text udtStyleText.LStyle, so the
                                        ' codes 5 and 17 are the only way into the princess-godet
                                        ' layout for ULength 4.
                                        Select Case udtStyle.LStyle
                                            ' Under ULength 4 only the numeric LStyle is read. Any
                                            ' code other than 5 or 17 goes to the godet-plus-hem
                                            ' Case Else, even when the text LStyle is "Gored".
                                            Case 5, 17
                                                Select Case udtStyle.HemlineSweep
                                                    Case 1 'Straight 
                                                        ' The first pass places the godet for this length.
                                                        ' The companion pass below adds to it rather than
                                                        ' replacing it.
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "StraightGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case 2
                                                                Symbol = "StraightGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case Else
                                                                Symbol = "StraightGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                        ' This second Select runs after the first one and
                                                        ' adds princess-seam companions. Knee and long
                                                        ' lengths get extra symbols, and short gets none.
                                                        ' Length 3 ends with StraightLong, so a long
                                                        ' straight princess godet places three symbols here
                                                        ' on top of the one from the first Select.
                                                        Select Case iLength
                                                            ' Example: iLength 2 places StraightGodetKnee, then
                                                            ' PrincessGodetKnee, then StraightGodetKnee again,
                                                            ' three calls in all. Whether a repeated name draws
                                                            ' twice depends on PlaceDrawingSymbolBP.
                                                            Case 2
                                                                Symbol = "PrincessGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "StraightGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case 3
                                                                Symbol = "PrincessGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "StraightGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "StraightLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                    Case 2 'Flared 
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "FlaredGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case 2
                                                                Symbol = "FlaredGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case Else
                                                                Symbol = "FlaredGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                        ' This is the flared companion pass. Length 2 adds
                                                        ' FlaredKnee and FlaredPrincessGodetKnee. Length 3
                                                        ' adds FlaredKnee as well as FlaredLong before
                                                        ' FlaredPrincessGodetLong, so a long skirt shows
                                                        ' both the knee and the long flared outlines.
                                                        ' Example: iLength 3 gives FlaredGodetLong,
                                                        ' FlaredKnee, FlaredLong and
                                                        ' FlaredPrincessGodetLong, in that order.
                                                        Select Case iLength
                                                            ' Short lengths get no flared companions here, so
                                                            ' iLength 1 places only FlaredGodetShort.
                                                            Case 2
                                                                Symbol = "FlaredKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredPrincessGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case 3
                                                                Symbol = "FlaredKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredPrincessGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                    Case 3 'Tapered 
                                                        ' A tapered princess godet gets only the godet and,
                                                        ' for knee or long, the matching PrincessGodet
                                                        ' symbol. It has no tapered companion outline.
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "TaperedGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case 2
                                                                Symbol = "TaperedGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case Else
                                                                Symbol = "TaperedGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                        ' Short tapered godets get no princess symbol, only
                                                        ' TaperedGodetShort.
                                                        Select Case iLength
                                                            Case 2
                                                                Symbol = "PrincessGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case 3
                                                                Symbol = "PrincessGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                End Select

                                            ' Godets on any other style code are drawn as a pair
                                            ' of symbols: the godet symbol and the plain hem
                                            ' symbol for the same sweep and length. Example:
                                            ' Flared with iLength 2 places FlaredGodetKnee and
                                            ' then FlaredKneeHem.
                                            Case Else
                                                Select Case udtStyle.HemlineSweep
                                                    ' Every length, including short, places two symbols
                                                    ' in this layout, so a godet is never drawn without
                                                    ' its hem here.
                                                    Case 1 'Straight 
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "StraightGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "StraightLongHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case 2
                                                                Symbol = "StraightGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "StraightKneeHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case Else
                                                                Symbol = "StraightGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "StraightShortHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                    Case 2 'Flared 
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "FlaredGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredLongHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case 2
                                                                Symbol = "FlaredGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredKneeHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case Else
                                                                Symbol = "FlaredGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredShortHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                    ' Example: HemlineSweep 3 with iLength 3 places
                                                    ' TaperedGodetLong and then TaperedLongHem.
                                                    Case 3 'Tapered 
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "TaperedGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "TaperedLongHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case 2
                                                                Symbol = "TaperedGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "TaperedKneeHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case Else
                                                                Symbol = "TaperedGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "TaperedShortHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                End Select
                                        End Select
                                    ' Garment type 3 with a ULength other than 4 is decided by the
                                    ' skirt style text, not by the numeric style code.
                                    Case Else
                                        ' From here the skirt style is read as text. "Gored" gets
                                        ' the princess-godet layout, "Yoked" branches again on the
                                        ' yoke text, and any other text gets the godet-plus-hem
                                        ' pairs.
                                        Select Case udtStyleText.LStyle
                                            Case "Gored"
                                                ' A gored skirt gets the princess-godet layout: a
                                                ' godet symbol for the length, then princess
                                                ' companions for knee and long.
                                                Select Case udtStyle.HemlineSweep
                                                    ' Example: a straight sweep with iLength 3 places
                                                    ' StraightGodetLong, PrincessGodetLong,
                                                    ' StraightGodetLong and StraightLong, four calls.
                                                    Case 1 'Straight 
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "StraightGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case 2
                                                                Symbol = "StraightGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case Else
                                                                Symbol = "StraightGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                        End Select

                                                        Select Case iLength
                                                            Case 2
                                                                Symbol = "PrincessGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "StraightGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case 3
                                                                Symbol = "PrincessGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "StraightGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "StraightLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                    Case 2 'Flared 
                                                        ' PrincessShort is placed before the length is
                                                        ' checked, so every flared gored godet gets it at
                                                        ' every length. The length-specific godet and
                                                        ' companion symbols are then layered over it.
                                                        Symbol = "PrincessShort"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        ' Example: a flared sweep with iLength 1 places
                                                        ' PrincessShort, then FlaredGodetShort, and nothing
                                                        ' from the companion Select.
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "FlaredGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case 2
                                                                Symbol = "FlaredGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case Else
                                                                Symbol = "FlaredGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                        End Select

                                                        ' The flared companions here match the
                                                        ' princess-style flared pass. Length 2 adds
                                                        ' FlaredKnee and FlaredPrincessGodetKnee. Length 3
                                                        ' adds FlaredKnee, FlaredLong and
                                                        ' FlaredPrincessGodetLong.
                                                        Select Case iLength
                                                            Case 2
                                                                Symbol = "FlaredKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredPrincessGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case 3
                                                                Symbol = "FlaredKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredPrincessGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                    ' Unlike the tapered arm of the godet-plus-hem
                                                    ' layout, no tapered hem symbol is placed here. Only
                                                    ' the godet and, for knee or long, PrincessGodet are
                                                    ' placed.
                                                    Case 3 'Tapered 

                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "TaperedGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case 2
                                                                Symbol = "TaperedGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case Else
                                                                Symbol = "TaperedGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                        End Select

                                                        ' Tapered gored godets add the PrincessGodet symbol
                                                        ' only for knee and long lengths.
                                                        Select Case iLength
                                                            Case 2
                                                                Symbol = "PrincessGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case 3
                                                                Symbol = "PrincessGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                End Select

                                            Case "Yoked"
                                                ' The yoke shape is matched as exact text. Only
                                                ' "Straight" and "Gored" place symbols, so any other
                                                ' yoke text places nothing for a yoked godet skirt.
                                                Select Case udtStyleText.LYoke
                                                    ' A straight yoke uses godet-plus-hem pairs for
                                                    ' every sweep, like an unstyled skirt.
                                                    Case "Straight"
                                                        ' A straight yoke reads only the sweep and the
                                                        ' length, and its symbols match the godet-plus-hem
                                                        ' layout of the Case Else further down.
                                                        Select Case udtStyle.HemlineSweep
                                                            Case 1 'Straight 
                                                                Select Case iLength
                                                                    Case 3
                                                                        Symbol = "StraightGodetLong"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                        Symbol = "StraightLongHem"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                    Case 2
                                                                        Symbol = "StraightGodetKnee"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                        Symbol = "StraightKneeHem"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                    Case Else
                                                                        Symbol = "StraightGodetShort"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                        Symbol = "StraightShortHem"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                End Select

                                                            Case 2 'Flared 
                                                                Select Case iLength
                                                                    Case 3
                                                                        Symbol = "FlaredGodetLong"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                        Symbol = "FlaredLongHem"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                                    Case 2
                                                                        Symbol = "FlaredGodetKnee"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                        Symbol = "FlaredKneeHem"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                                    Case Else
                                                                        Symbol = "FlaredGodetShort"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                        Symbol = "FlaredShortHem"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                End Select

                                                            Case 3 'Tapered 
                                                                Select Case iLength
                                                                    Case 3
                                                                        Symbol = "TaperedGodetLong"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                        Symbol = "TaperedLongHem"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                                    Case 2
                                                                        Symbol = "TaperedGodetKnee"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                        Symbol = "TaperedKneeHem"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                                    Case Else
                                                                        Symbol = "TaperedGodetShort"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                        Symbol = "TaperedShortHem"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                End Select

                                                        End Select
                                                    ' A gored yoke uses the princess-godet layout for
                                                    ' straight and flared sweeps.
                                                    Case "Gored" 'yoke gored
                                                        Select Case udtStyle.HemlineSweep
                                                            Case 1 'Straight 
                                                                Select Case iLength
                                                                    Case 3
                                                                        Symbol = "StraightGodetLong"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                    Case 2
                                                                        Symbol = "StraightGodetKnee"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                    Case Else
                                                                        Symbol = "StraightGodetShort"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                End Select

                                                                Select Case iLength
                                                                    Case 2
                                                                        Symbol = "PrincessGodetKnee"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                        Symbol = "StraightGodetKnee"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                    Case 3
                                                                        Symbol = "PrincessGodetLong"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                        Symbol = "StraightGodetLong"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                        Symbol = "StraightLong"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                End Select

                                                            Case 2 'Flared 
                                                                Select Case iLength
                                                                    Case 3
                                                                        Symbol = "FlaredGodetLong"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                                    Case 2
                                                                        Symbol = "FlaredGodetKnee"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                                    Case Else
                                                                        Symbol = "FlaredGodetShort"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                                End Select

                                                                Select Case iLength
                                                                    Case 2
                                                                        Symbol = "FlaredKnee"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                        Symbol = "FlaredPrincessGodetKnee"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                    Case 3
                                                                        Symbol = "FlaredKnee"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                        Symbol = "FlaredLong"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                        Symbol = "FlaredPrincessGodetLong"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                End Select

                                                            Case 3 'Tapered 

                                                                ' The tapered arm of a gored yoke uses
                                                                ' godet-plus-hem pairs rather than the princess
                                                                ' layout that the straight and flared arms use.
                                                                Select Case iLength
                                                                    Case 3
                                                                        Symbol = "TaperedGodetLong"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                        Symbol = "TaperedLongHem"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                                    Case 2
                                                                        Symbol = "TaperedGodetKnee"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                        Symbol = "TaperedKneeHem"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                                    Case Else
                                                                        Symbol = "TaperedGodetShort"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                        Symbol = "TaperedShortHem"
                                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                                End Select

                                                        End Select

                                                        Select Case iLength
                                                            Case 2
                                                                Symbol = "PrincessGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case 3
                                                                Symbol = "PrincessGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select
                                                End Select
                                            ' Any other skirt text, including an empty string,
                                            ' uses godet-plus-hem pairs for the sweep and length.
                                            Case Else
                                                ' Example: LStyle "Wrap" with HemlineSweep 2 and
                                                ' iLength 2 places FlaredGodetKnee and then
                                                ' FlaredKneeHem.
                                                Select Case udtStyle.HemlineSweep
                                                    Case 1 'Straight 
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "StraightGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "StraightLongHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case 2
                                                                Symbol = "StraightGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "StraightKneeHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case Else
                                                                Symbol = "StraightGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "StraightShortHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                    Case 2 'Flared 
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "FlaredGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredLongHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case 2
                                                                Symbol = "FlaredGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredKneeHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case Else
                                                                Symbol = "FlaredGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredShortHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                    Case 3 'Tapered 
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "TaperedGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "TaperedLongHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case 2
                                                                Symbol = "TaperedGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "TaperedKneeHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case Else
                                                                Symbol = "TaperedGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "TaperedShortHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                End Select

                                        End Select
                                End Select
                            ' Garment type 8 skips the ULength test and goes straight to the
                            ' skirt-style text. Its Gored, Yoked and default branches have the
                            ' same structure as the garment type 3 branches above.
                            Case 8

                                ' Garment type 8 reads neither ULength nor the numeric LStyle, so
                                ' only the skirt-style text chooses the layout.
                                Select Case udtStyleText.LStyle
                                    Case "Gored"
                                        Select Case udtStyle.HemlineSweep
                                            Case 1 'Straight 
                                                Select Case iLength
                                                    Case 3
                                                        Symbol = "StraightGodetLong"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                    Case 2
                                                        Symbol = "StraightGodetKnee"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                    Case Else
                                                        Symbol = "StraightGodetShort"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                End Select

                                                ' Example: a gored skirt with a straight sweep and
                                                ' iLength 2 places StraightGodetKnee,
                                                ' PrincessGodetKnee and StraightGodetKnee, three
                                                ' calls.
                                                Select Case iLength
                                                    Case 2
                                                        Symbol = "PrincessGodetKnee"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "StraightGodetKnee"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                    Case 3
                                                        Symbol = "PrincessGodetLong"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "StraightGodetLong"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "StraightLong"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                End Select

                                            Case 2 'Flared 
                                                ' As in the type 3 gored branch, PrincessShort is
                                                ' placed for every length before the flared godet
                                                ' symbols.
                                                Symbol = "PrincessShort"
                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                Select Case iLength
                                                    Case 3
                                                        Symbol = "FlaredGodetLong"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                    Case 2
                                                        Symbol = "FlaredGodetKnee"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                    Case Else
                                                        Symbol = "FlaredGodetShort"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                End Select

                                                Select Case iLength
                                                    Case 2
                                                        Symbol = "FlaredKnee"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "FlaredPrincessGodetKnee"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                    Case 3
                                                        Symbol = "FlaredKnee"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "FlaredLong"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "FlaredPrincessGodetLong"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                End Select

                                            ' Example: a tapered gored skirt with iLength 3 places
                                            ' TaperedGodetLong and then PrincessGodetLong, with no
                                            ' hem symbol.
                                            Case 3 'Tapered 

                                                Select Case iLength
                                                    Case 3
                                                        Symbol = "TaperedGodetLong"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                    Case 2
                                                        Symbol = "TaperedGodetKnee"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                    Case Else
                                                        Symbol = "TaperedGodetShort"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                End Select

                                                Select Case iLength
                                                    Case 2
                                                        Symbol = "PrincessGodetKnee"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                    Case 3
                                                        Symbol = "PrincessGodetLong"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                End Select

                                        End Select

                                    ' Yoked skirts on garment type 8 split on the yoke text
                                    ' exactly as for garment type 3. Only "Straight" and "Gored"
                                    ' yokes place symbols.
                                    Case "Yoked"
                                        Select Case udtStyleText.LYoke
                                            ' A straight yoke on garment type 8 gives the same
                                            ' godet-plus-hem pairs as on garment type 3.
                                            Case "Straight"
                                                Select Case udtStyle.HemlineSweep
                                                    Case 1 'Straight 
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "StraightGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "StraightLongHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case 2
                                                                Symbol = "StraightGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "StraightKneeHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case Else
                                                                Symbol = "StraightGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "StraightShortHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                    Case 2 'Flared 
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "FlaredGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredLongHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case 2
                                                                Symbol = "FlaredGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredKneeHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case Else
                                                                Symbol = "FlaredGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredShortHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                    Case 3 'Tapered 
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "TaperedGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "TaperedLongHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case 2
                                                                Symbol = "TaperedGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "TaperedKneeHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case Else
                                                                Symbol = "TaperedGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "TaperedShortHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                End Select
                                            Case "Gored"
                                                Select Case udtStyle.HemlineSweep
                                                    Case 1 'Straight 
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "StraightGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case 2
                                                                Symbol = "StraightGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case Else
                                                                Symbol = "StraightGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                        Select Case iLength
                                                            Case 2
                                                                Symbol = "PrincessGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "StraightGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case 3
                                                                Symbol = "PrincessGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "StraightGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "StraightLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                    Case 2 'Flared 
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "FlaredGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case 2
                                                                Symbol = "FlaredGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case Else
                                                                Symbol = "FlaredGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                        End Select

                                                        Select Case iLength
                                                            Case 2
                                                                Symbol = "FlaredKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredPrincessGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case 3
                                                                Symbol = "FlaredKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredPrincessGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                    ' Unlike garment type 3, the tapered arm of this
                                                    ' gored yoke follows the princess layout. The second
                                                    ' Select adds a PrincessGodet symbol for knee and
                                                    ' long, and a short length places TaperedGodetShort
                                                    ' on its own.
                                                    Case 3 'Tapered 

                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "TaperedGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case 2
                                                                Symbol = "TaperedGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "TaperedKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case Else
                                                                Symbol = "TaperedGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                        End Select

                                                        Select Case iLength
                                                            Case 2
                                                                Symbol = "PrincessGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case 3
                                                                Symbol = "PrincessGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                End Select
                                        End Select

                                    ' Other skirt styles on garment type 8 use godet-plus-hem
                                    ' pairs.
                                    Case Else
                                        ' Example: LStyle "Gathered" with HemlineSweep 1 and
                                        ' iLength 5 places StraightGodetShort and
                                        ' StraightShortHem, because 5 falls to Case Else.
                                        Select Case udtStyle.HemlineSweep
                                            Case 1 'Straight 
                                                Select Case iLength
                                                    Case 3
                                                        Symbol = "StraightGodetLong"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "StraightLongHem"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                    Case 2
                                                        Symbol = "StraightGodetKnee"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "StraightKneeHem"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                    Case Else
                                                        Symbol = "StraightGodetShort"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "StraightShortHem"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                End Select

                                            Case 2 'Flared 
                                                Select Case iLength
                                                    Case 3
                                                        Symbol = "FlaredGodetLong"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "FlaredLongHem"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                    Case 2
                                                        Symbol = "FlaredGodetKnee"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "FlaredKneeHem"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                    Case Else
                                                        Symbol = "FlaredGodetShort"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "FlaredShortHem"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                End Select

                                            Case 3 'Tapered 
                                                Select Case iLength
                                                    Case 3
                                                        Symbol = "TaperedGodetLong"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "TaperedLongHem"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                    Case 2
                                                        Symbol = "TaperedGodetKnee"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "TaperedKneeHem"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                    Case Else
                                                        Symbol = "TaperedGodetShort"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "TaperedShortHem"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                End Select

                                        End Select
                                End Select

                            ' For garment types other than 3 and 8 the bodice darts and waist fit
                            ' decide the godet layout. FDarts 8 or 9 gives the princess-godet
                            ' drawings, and other dart codes give godet-plus-hem pairs.
                            Case Else
                                Select Case udtStyle.HemlineSweep
                                    Case 1 'Straight
                                        ' FDarts 8 and 9 take the princess-godet drawings. With
                                        ' these darts only lengths 2 and 3 place anything, so a
                                        ' short straight godet hem with FDarts 8 or 9 adds no
                                        ' symbol.
                                        Select Case udtStyle.FDarts
                                            Case 8, 9
                                                ' Length 3 places StraightLong as well as the
                                                ' princess and straight godet symbols, so a long hem
                                                ' here places three symbols.
                                                Select Case iLength
                                                    ' Example: FDarts 9 with iLength 2 places
                                                    ' PrincessGodetKnee and then StraightGodetKnee.
                                                    Case 2
                                                        Symbol = "PrincessGodetKnee"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "StraightGodetKnee"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                    Case 3
                                                        Symbol = "PrincessGodetLong"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "StraightGodetLong"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "StraightLong"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                End Select

                                            Case Else

                                                ' Without princess darts, the straight sweep places
                                                ' a godet and its hem for every length, including
                                                ' short.
                                                Select Case iLength
                                                    ' Example: FDarts 0 with iLength 3 places
                                                    ' StraightGodetLong and then StraightLongHem.
                                                    Case 3
                                                        Symbol = "StraightGodetLong"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "StraightLongHem"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                    Case 2
                                                        Symbol = "StraightGodetKnee"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "StraightKneeHem"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                    Case Else
                                                        Symbol = "StraightGodetShort"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "StraightShortHem"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                End Select
                                        End Select

                                    ' The flared sweep on this path is the only place in the
                                    ' module where WaistFit is read.
                                    Case 2 'Flared 
                                        Select Case udtStyle.FDarts
                                            Case 8, 9
                                                ' Princess darts with a flared sweep always get
                                                ' PrincessShort first, whatever the waist fit and
                                                ' length.
                                                Symbol = "PrincessShort"
                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                ' WaistFit 1 or 2 keeps the flared godet symbols.
                                                ' Every other waist fit switches to the
                                                ' StraightSideFlGodet family, and only the princess
                                                ' companions remain flared.
                                                Select Case udtStyle.WaistFit
                                                    ' Example: FDarts 8, WaistFit 2 and iLength 3 place
                                                    ' PrincessShort, FlaredGodetLong, FlaredKnee,
                                                    ' FlaredLong and FlaredPrincessGodetLong, five
                                                    ' calls.
                                                    Case 1, 2
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "FlaredGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case 2
                                                                Symbol = "FlaredGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case Else
                                                                Symbol = "FlaredGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                        End Select

                                                        ' This is the flared companion pass for fitted
                                                        ' waists. Knee and long lengths get the flared
                                                        ' outline and the FlaredPrincessGodet symbol.
                                                        Select Case iLength
                                                            Case 2
                                                                Symbol = "FlaredKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredPrincessGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case 3
                                                                Symbol = "FlaredKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredPrincessGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                    ' For other waist fits the godet is drawn straight
                                                    ' at the sides. Only the princess godet stays
                                                    ' flared, and it is placed for knee and long lengths
                                                    ' only.
                                                    Case Else

                                                        ' Example: FDarts 9, WaistFit 3 and iLength 1 place
                                                        ' PrincessShort and StraightSideFlGodetShort only.
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "StraightSideFlGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case 2
                                                                Symbol = "StraightSideFlGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case Else
                                                                Symbol = "StraightSideFlGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                        End Select

                                                        ' Short lengths get no princess godet here. Only
                                                        ' StraightSideFlGodetShort is placed.
                                                        Select Case iLength
                                                            Case 2
                                                                Symbol = "FlaredPrincessGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case 3
                                                                Symbol = "FlaredPrincessGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                        End Select

                                                End Select

                                            Case Else
                                                ' Without princess darts the waist fit picks the
                                                ' godet symbol, and the hem symbol is always the
                                                ' flared one. Example: WaistFit 3 with iLength 2
                                                ' places StraightSideFlGodetKnee and then
                                                ' FlaredKneeHem.
                                                Select Case udtStyle.WaistFit
                                                    ' WaistFit 1 or 2 gives the same flared
                                                    ' godet-plus-hem pairs as the other godet-plus-hem
                                                    ' layouts in this sub.
                                                    Case 1, 2
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "FlaredGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredLongHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case 2
                                                                Symbol = "FlaredGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredKneeHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)

                                                            Case Else
                                                                Symbol = "FlaredGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredShortHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select

                                                    ' Any WaistFit other than 1 or 2, including 0, takes
                                                    ' this arm.
                                                    Case Else
                                                        Select Case iLength
                                                            Case 3
                                                                Symbol = "StraightSideFlGodetLong"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredLongHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case 2
                                                                Symbol = "StraightSideFlGodetKnee"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredKneeHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                            Case Else
                                                                Symbol = "StraightSideFlGodetShort"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                                Symbol = "FlaredShortHem"
                                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        End Select
                                                End Select
                                        End Select

                                    ' A tapered sweep always places a godet and its hem first. The
                                    ' dart Select below then adds to that.
                                    Case 3 'Tapered 
                                        Select Case iLength
                                            Case 3
                                                Symbol = "TaperedGodetLong"
                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                Symbol = "TaperedLongHem"
                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                            Case 2
                                                Symbol = "TaperedGodetKnee"
                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                Symbol = "TaperedKneeHem"
                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                            Case Else
                                                Symbol = "TaperedGodetShort"
                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                                Symbol = "TaperedShortHem"
                                                PlaceDrawingSymbolBP(Symbol, tpP0)
                                        End Select

                                        ' With princess darts, knee and long lengths also get the
                                        ' PrincessGodet symbol. Length 3 adds StraightLong as
                                        ' well.
                                        Select Case udtStyle.FDarts
                                            ' Example: FDarts 8 with iLength 3 places
                                            ' TaperedGodetLong, TaperedLongHem, PrincessGodetLong
                                            ' and StraightLong. A short length gets nothing from
                                            ' this dart Select.
                                            Case 8, 9
                                                Select Case iLength
                                                    Case 2
                                                        Symbol = "PrincessGodetKnee"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                    Case 3
                                                        Symbol = "PrincessGodetLong"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                                        Symbol = "StraightLong"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                End Select

                                            Case Else
                                                Select Case iLength
                                                    Case 3
                                                        Symbol = "TaperedLongHem"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                    Case 2
                                                        Symbol = "TaperedKneeHem"
                                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                                End Select

                                        End Select

                                End Select

                        End Select

                    ' Handkerchief hems place one symbol for the sweep and length, with no godet
                    ' or companion layers.
                    Case "Handkerchief"
                        ' This Case compares HemlineTreatment, not PeplumStyle, so a Handkerchief
                        ' peplum does not reach this Case on its own.
                        Select Case udtStyle.HemlineSweep
                            Case 1 'Straight 
                                ' Example: HemlineSweep 1 with iLength 2 places StraightHandKnee
                                ' only.
                                Select Case iLength
                                    Case 3
                                        Symbol = "StraightHandLong"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)

                                    Case 2
                                        Symbol = "StraightHandKnee"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                    Case Else
                                        Symbol = "StraightHandShort"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                End Select
                            Case 2 'Flared 
                                Select Case iLength
                                    Case 3
                                        Symbol = "FlaredHandLong"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                    Case 2
                                        Symbol = "FlaredHandKnee"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                    Case Else
                                        Symbol = "FlaredHandShort"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                End Select
                            Case 3 'Tapered 
                                Select Case iLength
                                    Case 3
                                        Symbol = "TaperedHandLong"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                    Case 2
                                        Symbol = "TaperedHandKnee"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                    Case Else
                                        Symbol = "TaperedHandShort"
                                        PlaceDrawingSymbolBP(Symbol, tpP0)
                                End Select

                        End Select
                    ' Ribbing and Pleats use If chains that behave exactly like the Selects above.
                    ' Length 3 gives Long, 2 gives Knee, and any other value gives Short.
                    Case "Ribbing"
                        ' Example: HemlineSweep 2 with iLength 5 places FlaredRibbingShort,
                        ' because 5 fails both the 3 and the 2 test.
                        Select Case udtStyle.HemlineSweep
                            Case 1 'Straight 
                                If iLength = 3 Then
                                    Symbol = "StraightRibbingLong"
                                    PlaceDrawingSymbolBP(Symbol, tpP0)
                                ElseIf iLength = 2 Then
                                    Symbol = "StraightRibbingKnee"
                                    PlaceDrawingSymbolBP(Symbol, tpP0)
                                Else
                                    Symbol = "StraightRibbingShort"
                                    PlaceDrawingSymbolBP(Symbol, tpP0)
                                End If

                            Case 2 'Flared 

                                If iLength = 3 Then
                                    Symbol = "FlaredRibbingLong"
                                    PlaceDrawingSymbolBP(Symbol, tpP0)
                                ElseIf iLength = 2 Then
                                    Symbol = "FlaredRibbingKnee"
                                    PlaceDrawingSymbolBP(Symbol, tpP0)
                                Else
                                    Symbol = "FlaredRibbingShort"
                                    PlaceDrawingSymbolBP(Symbol, tpP0)
                                End If


                            Case 3 'Tapered 

                                If iLength = 3 Then
                                    Symbol = "TaperedRibbingLong"
                                    PlaceDrawingSymbolBP(Symbol, tpP0)
                                ElseIf iLength = 2 Then
                                    Symbol = "TaperedRibbingKnee"
                                    PlaceDrawingSymbolBP(Symbol, tpP0)
                                Else
                                    Symbol = "TaperedRibbingShort"
                                    PlaceDrawingSymbolBP(Symbol, tpP0)
                                End If
                        End Select
                    ' As with ribbing, pleats place one symbol per sweep and length. A sweep code
                    ' outside 1 to 3 places nothing.
                    Case "Pleats"
                        ' Example: HemlineSweep 3 with iLength 3 places TaperedPleatsLong. A sweep
                        ' code of 0 places no pleats symbol at any length.
                        Select Case udtStyle.HemlineSweep
                            Case 1 'Straight 
                                If iLength = 3 Then
                                    Symbol = "StraightPleatsLong"
                                    PlaceDrawingSymbolBP(Symbol, tpP0)
                                ElseIf iLength = 2 Then
                                    Symbol = "StraightPleatsKnee"
                                    PlaceDrawingSymbolBP(Symbol, tpP0)
                                Else
                                    Symbol = "StraightPleatsShort"
                                    PlaceDrawingSymbolBP(Symbol, tpP0)
                                End If

                            Case 2 'Flared 
                                If iLength = 3 Then
                                    Symbol = "FlaredPleatsLong"
                                    PlaceDrawingSymbolBP(Symbol, tpP0)
                                ElseIf iLength = 2 Then
                                    Symbol = "FlaredPleatsKnee"
                                    PlaceDrawingSymbolBP(Symbol, tpP0)
                                Else
                                    Symbol = "FlaredPleatsShort"
                                    PlaceDrawingSymbolBP(Symbol, tpP0)
                                End If
                            Case 3 'Tapered 
                                If iLength = 3 Then
                                    Symbol = "TaperedPleatsLong"
                                    PlaceDrawingSymbolBP(Symbol, tpP0)
                                ElseIf iLength = 2 Then
                                    Symbol = "TaperedPleatsKnee"
                                    PlaceDrawingSymbolBP(Symbol, tpP0)
                                Else
                                    Symbol = "TaperedPleatsShort"
                                    PlaceDrawingSymbolBP(Symbol, tpP0)
                                End If
                        End Select
                End Select

        End Select
    End Sub


End Module

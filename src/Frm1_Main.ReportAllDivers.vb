' Lays out an all-divers report through a PdfWriter as fixed-position text and rules, in PDF
' points where y grows upward. BuildGraphAxis draws a table: a column of row labels at x 50, then
' one 80-point column per dive, five dives per block, with each later block 260 points lower. It
' stores the page it chose in Zaselez and passes it to every draw call. LoadDisclaimers writes a
' two-part signature footer on page 1, and LoadReportGraph registers a chart image and places it
' with a title on page pageNbr. Each method that draws dive data or images swallows exceptions, so
' one bad cell or image does not stop the rest of the report.
Partial Public Class Frm1_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Page number for every call in BuildGraphAxis, reset at the start of each call: 2 when there
    ''' are more than five dives, otherwise 1.
    ''' </summary>
    Private Zaselez As Integer
    Private ExtStr0 As String

    ''' <summary>
    ''' v is the top y of the table. With more than five dives, v is ignored and the table starts at
    ''' y 725 on page 2. Otherwise it starts at v on page 1 below a full-width rule. Each label row
    ''' and its dive cells share one y, from vBuf - 15 down to vBuf - 270 in steps of 15.
    ''' </summary>
    Private Sub BuildGraphAxis(ByVal p As PdfWriter, ByVal v As Integer)
        ' s holds up to four cells of the optional Nitrox and repetitive sections and is reused
        ' for every dive.
        Dim i, AddLinesY, Art, AST As Integer, s(3) As String
        ' i0 is the block index of the current dive and i1 that of the previous dive. i0 > i1
        ' marks the first dive of a new block.
        Dim i0, i1 As Integer


        Dim vBuf As Integer = v

        ' Example: seven dives means a Length of 7, so the table goes to page 2 at y 725 and gets
        ' no top rule. Five dives stay on page 1 at v.
        If UC_Dive.Length > 5 Then
            vBuf = 725
            Zaselez = 2
        Else
            Zaselez = 1
            ' LineHorizontal takes the right end and a width, so this rule runs from x 50 to x 550
            ' at the table's top y.
            p.LineHorizontal(Zaselez, 550, vBuf, 500, Color.Black, 2)
        End If

        ' The header label is 12-point bold Helvetica. The seventeen labels below it are 10-point
        ' Times, one per data row.
        p.ShowingText(Zaselez, 50, vBuf - 15, LDS9, PdfWriter.pdfStandardFonts.Helvetica_Bold, 12, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        p.ShowingText(Zaselez, 50, vBuf - 30, LDSA, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        p.ShowingText(Zaselez, 50, vBuf - 45, LDSB, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        p.ShowingText(Zaselez, 50, vBuf - 60, LDSC, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        p.ShowingText(Zaselez, 50, vBuf - 75, LDSD, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        p.ShowingText(Zaselez, 50, vBuf - 90, LDSE, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        p.ShowingText(Zaselez, 50, vBuf - 105, LDSF, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        p.ShowingText(Zaselez, 50, vBuf - 120, LDSG, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        p.ShowingText(Zaselez, 50, vBuf - 135, LDS0, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        p.ShowingText(Zaselez, 50, vBuf - 150, LDS1, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        p.ShowingText(Zaselez, 50, vBuf - 165, LDS2, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        p.ShowingText(Zaselez, 50, vBuf - 180, LDS3, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        p.ShowingText(Zaselez, 50, vBuf - 195, LDS4, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        p.ShowingText(Zaselez, 50, vBuf - 210, LDS5, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        p.ShowingText(Zaselez, 50, vBuf - 225, LDS6, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        p.ShowingText(Zaselez, 50, vBuf - 240, LDS7, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        p.ShowingText(Zaselez, 50, vBuf - 255, LDS8, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        p.ShowingText(Zaselez, 50, vBuf - 270, LDSH, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

        ' AddLinesY is the x of the current dive column, starting at 190 just right of the label
        ' column.
        AddLinesY = 190 : i0 = 0 : i1 = 0
        For i = 0 To UC_Dive.Length - 1
            Try
                ' i / 5 is floating division and Floor rounds it down: dives 0 to 4 give block 0
                ' and dive 5 gives block 1. At dive 5, x returns to 190 and vBuf drops 260, so a
                ' table starting at 725 continues at 465.
                i0 = Math.Floor(i / 5)
                If i0 > i1 Then
                    AddLinesY = 190
                    vBuf -= 260
                End If
                ' Clears all four optional cells so that nothing carries over from the previous
                ' dive.
                For AST = 0 To 3 : s(AST) = StrEmpty : Next

                'Specific
                p.ShowingText(Zaselez, AddLinesY, vBuf - 15, UC_Report0.CurrentTeam.Divers(i).Cb_Diver.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                ' Each cell's x comes from GetFontHCenter within the column span AddLinesY - 10 to
                ' AddLinesY + 50. Each field's y steps 15 lower, matching the label rows.
                Art = GetFontHCenter(UC_Dive(i).Ts_StrDiveStarted, AddLinesY - 10, AddLinesY + 50, 7, False)
                p.ShowingText(Zaselez, Art, vBuf - 30, UC_Dive(i).Ts_StrDiveStarted, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

                Art = GetFontHCenter(UC_Dive(i).Ts_StrArrivedBottom, AddLinesY - 10, AddLinesY + 50, 7, False)
                p.ShowingText(Zaselez, Art, vBuf - 45, UC_Dive(i).Ts_StrArrivedBottom, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

                ' The same depth text with units appended is both measured and drawn, so its
                ' centring matches what is printed.
                Art = GetFontHCenter(UC_Dive(i).DiveDepth.Text & StrUnitClim & StrUnitSpeed, AddLinesY - 10, AddLinesY + 50, 7, False)
                p.ShowingText(Zaselez, Art, vBuf - 60, UC_Dive(i).DiveDepth.Text & StrUnitClim & StrUnitSpeed, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

                Art = GetFontHCenter(UC_Dive(i).Ts_StrAscentStarted, AddLinesY - 10, AddLinesY + 50, 7, False)
                p.ShowingText(Zaselez, Art, vBuf - 75, UC_Dive(i).Ts_StrAscentStarted, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

                Art = GetFontHCenter(UC_Dive(i).Ts_StrArrivedSurface, AddLinesY - 10, AddLinesY + 50, 7, False)
                p.ShowingText(Zaselez, Art, vBuf - 90, UC_Dive(i).Ts_StrArrivedSurface, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

                Art = GetFontHCenter(UC_Dive(i).Lblviolation.Text, AddLinesY - 10, AddLinesY + 50, 7, False)
                p.ShowingText(Zaselez, Art, vBuf - 105, UC_Dive(i).Lblviolation.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

                Art = GetFontHCenter(UC_Dive(i).Data_DiveTime.ToString(DiveTimeFormat), AddLinesY - 10, AddLinesY + 50, 7, False)
                p.ShowingText(Zaselez, Art, vBuf - 120, UC_Dive(i).Data_DiveTime.ToString(DiveTimeFormat), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

                ' A Nitrox dive fills three rows: yes, oxygen percentage and Nitrox depth with
                ' units. Otherwise the rows show no and two blanks, so later rows keep their
                ' positions.
                If UC_Dive(i).DiveOptions.NitroxDive Then
                    s(0) = StrYes
                    s(1) = UC_Dive(i).DiveOptions.OxygenPercent.Text & StrUnitPct
                    s(2) = UC_Dive(i).NitroxDepth.Text & StrUnitClim & StrUnitSpeed
                Else
                    s(0) = StrNo
                    s(1) = StrEmpty
                    s(2) = StrEmpty
                End If
                Art = GetFontHCenter(s(0), AddLinesY - 10, AddLinesY + 50, 7, False)
                p.ShowingText(Zaselez, Art, vBuf - 135, s(0), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

                Art = GetFontHCenter(s(1), AddLinesY - 10, AddLinesY + 50, 7, False)
                p.ShowingText(Zaselez, Art, vBuf - 150, s(1), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

                Art = GetFontHCenter(s(2), AddLinesY - 10, AddLinesY + 50, 7, False)
                p.ShowingText(Zaselez, Art, vBuf - 165, s(2), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

                ' A repetitive dive fills four rows: yes, surface interval, the selected
                ' repetitive group and residual time. If no group is selected,
                ' SelectedItem.ToString throws, and the Catch skips the rest of this dive's
                ' column.
                If UC_Dive(i).DiveOptions.RepetitiveDive Then
                    s(0) = StrYes
                    s(1) = UC_Dive(i).DiveOptions.SurfaceInterval.Value.ToString
                    s(2) = UC_Dive(i).DiveOptions.RepetitiveGroup.SelectedItem.ToString
                    s(3) = UC_Dive(i).ResidualTime.Text
                Else
                    s(0) = StrNo
                    s(1) = StrEmpty
                    s(2) = StrEmpty
                    s(3) = StrEmpty
                End If
                Art = GetFontHCenter(s(0), AddLinesY - 10, AddLinesY + 50, 7, False)
                p.ShowingText(Zaselez, Art, vBuf - 180, s(0), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

                Art = GetFontHCenter(s(1), AddLinesY - 10, AddLinesY + 50, 7, False)
                p.ShowingText(Zaselez, Art, vBuf - 195, s(1), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

                Art = GetFontHCenter(s(2), AddLinesY - 10, AddLinesY + 50, 7, False)
                p.ShowingText(Zaselez, Art, vBuf - 210, s(2), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

                Art = GetFontHCenter(s(3), AddLinesY - 10, AddLinesY + 50, 7, False)
                p.ShowingText(Zaselez, Art, vBuf - 225, s(3), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

                Art = GetFontHCenter(UC_Dive(i).DecoTime.Text, AddLinesY - 10, AddLinesY + 50, 7, False)
                ' The deco time is drawn at size 8 while the other cells use 10, although all of
                ' them are centred with the same value of 7.
                p.ShowingText(Zaselez, Art, vBuf - 240, UC_Dive(i).DecoTime.Text, PdfWriter.pdfStandardFonts.Times_Roman, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

                Art = GetFontHCenter(UC_Dive(i).OxygenTime.Text, AddLinesY - 10, AddLinesY + 50, 7, False)
                p.ShowingText(Zaselez, Art, vBuf - 255, UC_Dive(i).OxygenTime.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

                Art = GetFontHCenter(UC_Dive(i).DeepestDepth.Text, AddLinesY - 10, AddLinesY + 50, 7, False)
                p.ShowingText(Zaselez, Art, vBuf - 270, UC_Dive(i).DeepestDepth.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)


                ' On the first dive of a new block, the label column is redrawn at the new vBuf.
                ' This set prints LDSI and LDSJ at rows 225 and 240, where the first block used
                ' LDS6 and LDS7.
                If i0 > i1 Then
                    p.ShowingText(Zaselez, 50, vBuf - 15, LDS9, PdfWriter.pdfStandardFonts.Helvetica_Bold, 12, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                    p.ShowingText(Zaselez, 50, vBuf - 30, LDSA, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                    p.ShowingText(Zaselez, 50, vBuf - 45, LDSB, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                    p.ShowingText(Zaselez, 50, vBuf - 60, LDSC, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                    p.ShowingText(Zaselez, 50, vBuf - 75, LDSD, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                    p.ShowingText(Zaselez, 50, vBuf - 90, LDSE, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                    p.ShowingText(Zaselez, 50, vBuf - 105, LDSF, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                    p.ShowingText(Zaselez, 50, vBuf - 120, LDSG, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                    p.ShowingText(Zaselez, 50, vBuf - 135, LDS0, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                    p.ShowingText(Zaselez, 50, vBuf - 150, LDS1, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                    p.ShowingText(Zaselez, 50, vBuf - 165, LDS2, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                    p.ShowingText(Zaselez, 50, vBuf - 180, LDS3, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                    p.ShowingText(Zaselez, 50, vBuf - 195, LDS4, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                    p.ShowingText(Zaselez, 50, vBuf - 210, LDS5, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                    p.ShowingText(Zaselez, 50, vBuf - 225, LDSI, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                    p.ShowingText(Zaselez, 50, vBuf - 240, LDSJ, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                    p.ShowingText(Zaselez, 50, vBuf - 255, LDS8, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                    p.ShowingText(Zaselez, 50, vBuf - 270, LDSH, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                End If


                ' There are seventeen underlines, one per data row, each 3 points below its text,
                ' from vBuf - 33 down to vBuf - 273. Each uses AddLinesY + 50 and width 60, the
                ' same right edge and span given to GetFontHCenter.
                For AST = 0 To 16
                    ' For AST 0 the line is at vBuf - 33, under the row at vBuf - 30. For AST 16
                    ' it is at vBuf - 273, and each line spans x AddLinesY - 10 to AddLinesY + 50.
                    p.LineHorizontal(Zaselez, AddLinesY + 50, vBuf - (33 + AST * 15), 60, Color.Black, 1)
                Next

                ' Columns step 80 points, so a block's five dives sit at x 190, 270, 350, 430 and
                ' 510.
                AddLinesY += 80
                ' Runs only after the whole column is drawn and makes the block change fire once
                ' per block.
                i1 = i0

            Catch ex As Exception
            End Try

        Next

        'Specific End

        p = Nothing
    End Sub

    ''' <summary>
    ''' Writes the footer at y 35 on page 1, whatever page the table used: the supervisor text at x
    ''' 50 and TheFirstStr0 at x 400.
    ''' </summary>
    Private Sub LoadDisclaimers(ByVal p As PdfWriter, ByVal v As Byte)
        With p
            'Specific
            .ShowingText(1, 50, 35, UC_Report0.StrSupervisor, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            .ShowingText(1, 400, 35, TheFirstStr0, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            ' Right end 200 and width 150 put this rule from x 50 to x 200 at y 45, above the
            ' supervisor text. The next rule spans x 400 to 550 above the second text.
            .LineHorizontal(1, 200, 45, 150, Color.Black, 1)
            .LineHorizontal(1, 550, 45, 150, Color.Black, 1)
            'Specific End
        End With
    End Sub

    ''' <summary>
    ''' v picks the image key: LDSHc plus v * 2 + 2, so v 0 gives suffix 2 and v 1 gives suffix 4.
    ''' The key is registered in colImages and then drawn by that key. All three calls share one
    ''' Try, so a failure in Add or DrawImg also skips the title.
    ''' </summary>
    Private Sub LoadReportGraph(ByVal p As PdfWriter, ByVal v As Byte, ByVal ImageURI As String)
        Try
            With p
                p.colImages.Add(LDSHc & (v * 2 + 2).ToString, ImageURI)
                ' The page is pageNbr, set by GenericReport before each call. The image starts at
                ' y 525 with height 200, and 525 + 200 = 725 is the y of the title.
                .DrawImg(pageNbr, LDSHc & (v * 2 + 2).ToString, 50, 525, 500, 200, False)
                ' The title is 12-point bold Helvetica at x 50, level with the image's top edge.
                .ShowingText(pageNbr, 50, 725, StrTitle1, PdfWriter.pdfStandardFonts.Helvetica_Bold, 12, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            End With
        Catch ex As Exception

        End Try
    End Sub
End Class

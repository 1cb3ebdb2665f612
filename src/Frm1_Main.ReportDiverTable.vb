' Draws a dive report onto a PdfWriter in two stages that must run in order. SetupReportGraph
' writes the header block (company, supervisor, assistant and one row pair per diver with tender
' and pressure readings) and returns a y coordinate just below the last diver block it drew. That
' value goes to BuildGraphAxis, which starts at that y and draws a full-width rule and a labelled
' table of dive details for a single diver, chosen by index ii. Both methods read their values
' directly from the UC_Report0 and UC_Dive controls. BuildGraphAxis sets the shared field jul to 1
' before drawing.
Partial Public Class Frm1_Main
    Inherits System.Windows.Forms.Form

#Region "Print Report-1 PDF version"
    ''' <summary>
    ''' Returns the y where the next section should start: 425 when no diver block is drawn,
    ''' otherwise 430 - jj*30 for the last jj that finished without an exception, so two divers give
    ''' 400. The ii argument is not read here.
    ''' </summary>
    Private Function SetupReportGraph(ByVal PB As PdfWriter, ByVal ii As Byte) As Integer

        ' Starting value kept only when the loop body never completes, for example when UC_Dive is
        ' empty.
        Dim yy As Integer = 425
        With PB
            .ShowingText(1, 50, 500, UC_Report1.TextBoxCompany.Text, PdfWriter.pdfStandardFonts.Helvetica_Bold, 12, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            ' Labels sit at x 50 and the matching names at x 110 on the same baselines, 485 and
            ' 470.
            .ShowingText(1, 50, 485, UC_Report0.StrSupervisor, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 470, UC_Report0.StrAssistant, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 110, 485, UC_Report0.CurrentTeam.Supervisor, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 110, 470, UC_Report0.CurrentTeam.Assistant, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            ' Rules sit 3 below the name baselines, at 482 under 485 and 467 under 470.
            .LineHorizontal(1, 235, 482, 135, Color.Black, 1)
            .LineHorizontal(1, 235, 467, 135, Color.Black, 1)

            ' The loop count comes from UC_Dive, but the text comes from CurrentTeam.Divers(jj).
            ' An index that Divers lacks, or any other failure inside the body, is caught and that
            ' diver is skipped. Text already drawn for that diver stays on the page, and yy keeps
            ' its earlier value.
            For jj As Integer = 0 To UC_Dive.Length - 1
                Try
                    .ShowingText(1, 110, 440 - jj * 30, UC_Report0.CurrentTeam.Divers(jj).Cb_Tender.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
                    .ShowingText(1, 110, 455 - jj * 30, UC_Report0.CurrentTeam.Divers(jj).Cb_Diver.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

                    ' Each pressure value is the reading followed by LngMsg.PressureSeparator and
                    ' the team's PressureUnit, so every cell carries its unit.
                    Dim txt As String = UC_Report0.CurrentTeam.Divers(jj).TB_Bank1.Text & LngMsg.PressureSeparator & UC_Report0.CurrentTeam.PressureUnit
                    ' The three pressure columns are centred between 285..340, 385..440 and
                    ' 490..550. The short rules drawn below use right ends 340, 440 and 550 with
                    ' lengths 55, 55 and 60, which give the same left edges.
                    Dim x As Integer = GetFontHCenter(txt, 285, 340, 7, False)
                    .ShowingText(1, x, 455 - jj * 30, txt, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

                    txt = UC_Report0.CurrentTeam.Divers(jj).TB_Bank2.Text & LngMsg.PressureSeparator & UC_Report0.CurrentTeam.PressureUnit
                    x = GetFontHCenter(txt, 385, 440, 7, False)
                    .ShowingText(1, x, 455 - jj * 30, txt, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

                    txt = UC_Report0.CurrentTeam.Divers(jj).TB_Bailout.Text & LngMsg.PressureSeparator & UC_Report0.CurrentTeam.PressureUnit
                    x = GetFontHCenter(txt, 490, 550, 7, False)
                    .ShowingText(1, x, 455 - jj * 30, txt, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

                    .ShowingText(1, 50, 455 - jj * 30, UC_Report0.StrDiver & (jj + 1).ToString, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
                    .ShowingText(1, 50, 440 - jj * 30, UC_Report0.StrTender, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

                    ' Column captions sit to the left of each centred value, at 245, 345 and 450,
                    ' on the diver line.
                    .ShowingText(1, 245, 455 - jj * 30, UC_Report0.StrBank1, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
                    .ShowingText(1, 345, 455 - jj * 30, UC_Report0.StrBank2, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
                    .ShowingText(1, 450, 455 - jj * 30, UC_Report0.StrBailout, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

                    ' Like the header rules, these sit 3 units below the diver and tender
                    ' baselines of this band.
                    .LineHorizontal(1, 235, 452 - jj * 30, 135, Color.Black, 1)
                    .LineHorizontal(1, 235, 437 - jj * 30, 135, Color.Black, 1)

                    .LineHorizontal(1, 340, 452 - jj * 30, 55, Color.Black, 1)

                    .LineHorizontal(1, 440, 452 - jj * 30, 55, Color.Black, 1)

                    .LineHorizontal(1, 550, 452 - jj * 30, 60, Color.Black, 1)

                    ' Set 10 below this diver's tender baseline (440 - jj*30), so the next section
                    ' clears the last band. It is assigned only after all drawing calls for the
                    ' diver succeed.
                    yy = 430 - jj * 30
                Catch ex As Exception
                End Try
            Next

        End With

        Return yy
    End Function
    ''' <summary>
    ''' Draws the detail table for diver index ii, starting at yy from SetupReportGraph. Unlike
    ''' SetupReportGraph there is no exception handler, so any failing control read stops the rest
    ''' of the table.
    ''' </summary>
    Private Sub BuildGraphAxis(ByVal PB As PdfWriter, ByVal ii As Byte, ByVal yy As Integer)
        Dim jy As Integer = yy

        With PB
            ' The shared field jul is set here and passed as the first argument to every call
            ' below, in the place where SetupReportGraph passes a literal 1.
            jul = 1
            ' Width-2 rule at the top of the section, ending at x 550 with length 500, so it
            ' starts at x 50.
            .LineHorizontal(jul, 550, jy, 500, Color.Black, 2)

            ' Labels run in steps of 15, from jy - 15 (the section title) down to jy - 270, which
            ' makes 18 lines. Each value below uses the same offset as its label.
            .ShowingText(jul, 50, jy - 15, StrDiveInfo, PdfWriter.pdfStandardFonts.Helvetica_Bold, 12, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(jul, 50, jy - 30, StrDiveStartTime, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(jul, 50, jy - 45, StrArrivedBottom, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(jul, 50, jy - 60, StrDiveDepth, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(jul, 50, jy - 75, StrAscentStartTime, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(jul, 50, jy - 90, StrArriveSurface, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(jul, 50, jy - 105, StrViolation, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(jul, 50, jy - 120, StrDiveTime, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(jul, 50, jy - 135, LngMsg.NitroxDiveLabel, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(jul, 50, jy - 150, LngMsg.OxygenLabel, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(jul, 50, jy - 165, LngMsg.NitroxDepthLabel, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(jul, 50, jy - 180, LngMsg.RepetitiveDiveLabel, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(jul, 50, jy - 195, LngMsg.SurfaceIntervalLabel, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(jul, 50, jy - 210, LngMsg.RepetitiveGroupLabel, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(jul, 50, jy - 225, StrResidualTime, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(jul, 50, jy - 240, StrDecoTime, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(jul, 50, jy - 255, StrOxygenTime, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(jul, 50, jy - 270, StrDeepestDepth, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            ' Scratch cells reused by the two Yes/No groups. Only the repetitive group uses
            ' str(3), and both of its branches set it.
            Dim str() As String = {LngMsg.Blank, LngMsg.Blank, LngMsg.Blank, LngMsg.Blank}
            ' The diver name shares the title baseline and uses a fixed x instead of a centred
            ' one.
            .ShowingText(jul, 190, jy - 15, UC_Report0.CurrentTeam.Divers(ii).Lb_Diver.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            ' Every value in this table is positioned by GetFontHCenter within the 180..240
            ' column. The header uses its own column bounds instead.
            Dim x As Integer = GetFontHCenter(UC_Dive(ii).Ts_StrDiveStarted, 190 - 10, 190 + 50, 7, False)
            .ShowingText(jul, x, jy - 30, UC_Dive(ii).Ts_StrDiveStarted, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            x = GetFontHCenter(UC_Dive(ii).Ts_StrArrivedBottom, 190 - 10, 190 + 50, 7, False)
            .ShowingText(jul, x, jy - 45, UC_Dive(ii).Ts_StrArrivedBottom, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            ' The depth text is built twice, once for centring and once for drawing. Both must
            ' stay identical, or the centring is computed for different text.
            x = GetFontHCenter(UC_Dive(ii).DiveDepth.Text & LngMsg.UnitSeparator & StrZSL, 190 - 10, 190 + 50, 7, False)
            .ShowingText(jul, x, jy - 60, UC_Dive(ii).DiveDepth.Text & LngMsg.UnitSeparator & StrZSL, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            x = GetFontHCenter(UC_Dive(ii).Ts_StrAscentStarted, 190 - 10, 190 + 50, 7, False)
            .ShowingText(jul, x, jy - 75, UC_Dive(ii).Ts_StrAscentStarted, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            x = GetFontHCenter(UC_Dive(ii).Ts_StrArrivedSurface, 190 - 10, 190 + 50, 7, False)
            .ShowingText(jul, x, jy - 90, UC_Dive(ii).Ts_StrArrivedSurface, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            ' Lblviolation.Text
            x = GetFontHCenter(UC_Dive(ii).Lblviolation.Text, 190 - 10, 190 + 50, 7, False)
            .ShowingText(jul, x, jy - 105, UC_Dive(ii).Lblviolation.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            ' Dive time is formatted with LngMsg.TimeFormat, so its shape follows the language
            ' resource.
            x = GetFontHCenter(UC_Dive(ii).Data_DiveTime.ToString(LngMsg.TimeFormat), 190 - 10, 190 + 50, 7, False)
            .ShowingText(jul, x, jy - 120, UC_Dive(ii).Data_DiveTime.ToString(LngMsg.TimeFormat), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            ' A non-nitrox dive still fills all three rows, with NoText and two EmptyValue cells,
            ' so the grid has no gaps.
            If UC_Dive(ii).DiveOptions.NitroxDive Then
                str(0) = LngMsg.YesText
                str(1) = UC_Dive(ii).DiveOptions.OxygenPercent.Text & LngMsg.PercentText
                str(2) = UC_Dive(ii).NitroxDepth.Text & LngMsg.UnitSeparator & StrZSL
            Else
                str(0) = LngMsg.NoText
                str(1) = LngMsg.EmptyValue
                str(2) = LngMsg.EmptyValue
            End If
            x = GetFontHCenter(str(0), 190 - 10, 190 + 50, 7, False)
            .ShowingText(jul, x, jy - 135, str(0), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            x = GetFontHCenter(str(1), 190 - 10, 190 + 50, 7, False)
            .ShowingText(jul, x, jy - 150, str(1), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            x = GetFontHCenter(str(2), 190 - 10, 190 + 50, 7, False)
            .ShowingText(jul, x, jy - 165, str(2), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            If UC_Dive(ii).DiveOptions.RepetitiveDive Then
                str(0) = LngMsg.YesText
                str(1) = UC_Dive(ii).DiveOptions.SurfaceInterval.Value.ToString()
                ' If no repetitive group is selected, SelectedItem is Nothing and ToString throws.
                ' Nothing in this method catches it.
                str(2) = UC_Dive(ii).DiveOptions.RepetitiveGroup.SelectedItem.ToString()
                str(3) = UC_Dive(ii).ResidualTime.Text
            Else
                str(0) = LngMsg.NoText
                str(1) = LngMsg.EmptyValue
                str(2) = LngMsg.EmptyValue
                str(3) = LngMsg.EmptyValue
            End If

            x = GetFontHCenter(str(0), 190 - 10, 190 + 50, 7, False)
            .ShowingText(jul, x, jy - 180, str(0), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            x = GetFontHCenter(str(1), 190 - 10, 190 + 50, 7, False)
            .ShowingText(jul, x, jy - 195, str(1), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            x = GetFontHCenter(str(2), 190 - 10, 190 + 50, 7, False)
            .ShowingText(jul, x, jy - 210, str(2), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            x = GetFontHCenter(str(3), 190 - 10, 190 + 50, 7, False)
            .ShowingText(jul, x, jy - 225, str(3), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            x = GetFontHCenter(UC_Dive(ii).DecoTime.Text, 190 - 10, 190 + 50, 7, False)
            ' The deco time prints at size 8 while the other values print at size 10. It is still
            ' centred with the same parameters as the rest.
            .ShowingText(jul, x, jy - 240, UC_Dive(ii).DecoTime.Text, PdfWriter.pdfStandardFonts.Times_Roman, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            x = GetFontHCenter(UC_Dive(ii).OxygenTime.Text, 190 - 10, 190 + 50, 7, False)
            .ShowingText(jul, x, jy - 255, UC_Dive(ii).OxygenTime.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            x = GetFontHCenter(UC_Dive(ii).DeepestDepth.Text, 190 - 10, 190 + 50, 7, False)
            .ShowingText(jul, x, jy - 270, UC_Dive(ii).DeepestDepth.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            ' Seventeen rules, for k = 0..16, sit at jy - 33 - 15k. Each one lies 3 below a value
            ' baseline, from jy - 30 to jy - 270. The right end 240 with length 60 matches the
            ' 180..240 value column.
            For k As Integer = 0 To 16
                .LineHorizontal(jul, 190 + 50, jy - (33 + (k) * 15), 60, Color.Black, 1)
            Next
        End With
    End Sub

    ' strings
    Dim jul As Integer
    Dim StrSpace As String
#End Region
End Class

' Lays out one dive's report on page 1 of a PdfWriter, and re-applies the selected UI language
' across the form's controls. PrintDiveReport reads the dive control chosen by NumDv and writes
' its summary fields and gas mix into a fixed coordinate grid. It then saves three panel bitmaps
' from ReportGraphics into folderimage and registers each one by key so DrawImg can place it, adds
' the chart image from the caller's path, and fills the stops table and the comments block.
' Language reads the language combo's text once and passes it to each listed control after the
' form's own language routines run.
Partial Public Class Frm1_Main
    Inherits Form

    ''' <summary>
    ''' Every coordinate is absolute on page 1, so fields, rules and images only line up while their
    ''' x and y values are changed together; NumDv indexes UC_Dive, and strfilepath must name an
    ''' existing chart image file.
    ''' </summary>
    Private Sub PrintDiveReport(Pgin As PdfWriter, NumDv As Byte, strfilepath As String)
        Dim i As Integer, rowY As Integer, TmpStrDv As String
        Dim TmpColonDv() As String

        With Pgin
            ' The five summary values sit in one column at x 120, stepping down 15 points from 400
            ' to 340, which are the same rows the gas mix checkmarks below use.
            .ShowingText(1, 120, 400, UC_Dive(NumDv).Ts_StrDiveStarted, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            .ShowingText(1, 120, 385, UC_Dive(NumDv).Ts_StrArrivedBottom, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            .ShowingText(1, 120, 370, UC_Dive(NumDv).MaxDepthBox.Text + AppText.SepDepthUnit() + DepthUnits.UnitText(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            .ShowingText(1, 120, 355, UC_Dive(NumDv).Ts_StrAscentStarted, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            .ShowingText(1, 120, 340, UC_Dive(NumDv).BottomTimeBox.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            ''''''''''''''''''''''
            If UC_Dive(NumDv).TypeOfGasMix.Text = AppText.GasMix1() Then
                .ShowingText(1, 273, 398, AppText.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            End If
            If UC_Dive(NumDv).TypeOfGasMix.Text = AppText.GasMix4a() Or UC_Dive(NumDv).TypeOfGasMix.Text = AppText.GasMix4b() Then
                .ShowingText(1, 380, 355, UC_Dive(NumDv).TypeOfO2MixPercent.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                .ShowingText(1, 520, 355, UC_Dive(NumDv).TypeOfHeMixPercent.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                .ShowingText(1, 273, 353, AppText.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            End If
            If UC_Dive(NumDv).TypeOfGasMix.Text = AppText.GasMix5a() Or UC_Dive(NumDv).TypeOfGasMix.Text = AppText.GasMix5b() Then
                .ShowingText(1, 380, 340, UC_Dive(NumDv).TypeOfO2MixPercent.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                .ShowingText(1, 273, 338, AppText.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            End If
            If UC_Dive(NumDv).TypeOfGasMix.Text = AppText.GasMix2() Then
                .ShowingText(1, 380, 385, UC_Dive(NumDv).TypeOfO2MixPercent.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                .ShowingText(1, 520, 385, UC_Dive(NumDv).TypeOfHeMixPercent.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                .ShowingText(1, 273, 383, AppText.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            End If
            If UC_Dive(NumDv).TypeOfGasMix.Text = AppText.GasMix3() Then
                .ShowingText(1, 380, 370, UC_Dive(NumDv).TypeOfO2MixPercent.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                .ShowingText(1, 273, 368, AppText.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            End If
            '''''''''''''''''''''''''''
            ReportGraphics.LeftPanel().Save(folderimage & AppText.ImgFileLeft())
            .colImages.Add(AppText.ImgKeyLeft(), folderimage & AppText.ImgFileLeft())
            ReportGraphics.TopRightPanel().Save(folderimage & AppText.ImgFileTopRight())
            .colImages.Add(AppText.ImgKeyTopRight(), folderimage & AppText.ImgFileTopRight())
            ReportGraphics.BottomRightPanel().Save(folderimage & AppText.ImgFileBottomRight())
            .colImages.Add(AppText.ImgKeyBottomRight(), folderimage & AppText.ImgFileBottomRight())
            .DrawImg(1, AppText.ImgKeyLeft(), 50, 100, 190, 205, False)
            .DrawImg(1, AppText.ImgKeyTopRight(), 250, 255, 300, 50, False)
            .DrawImg(1, AppText.ImgKeyBottomRight(), 250, 100, 300, 150, False)
            .ShowingText(1, 65, 295, AppText.HeadingStops(), PdfWriter.pdfStandardFonts.Helvetica_Bold, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            .ShowingText(1, 65, 285, AppText.ColHeader1(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            .ShowingText(1, 120, 285, AppText.ColHeader2(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            .ShowingText(1, 185, 285, AppText.ColHeader3(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            .ShowingText(1, 115, 140, AppText.LabelArrivedSurface(), PdfWriter.pdfStandardFonts.Helvetica_Bold, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            .ShowingText(1, 73, 125, AppText.LabelDiveTime(), PdfWriter.pdfStandardFonts.Helvetica_Bold, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            .ShowingText(1, 55, 115, AppText.Note1(), PdfWriter.pdfStandardFonts.Helvetica, 6, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            .ShowingText(1, 75, 115, AppText.Note2(), PdfWriter.pdfStandardFonts.Helvetica, 6, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            .ShowingText(1, 75, 105, AppText.Note3(), PdfWriter.pdfStandardFonts.Helvetica, 6, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            rowY = 270
            ' Draws nine rules for each of three columns at x 112, 172 and 232, each 50 wide; rows
            ' start at 270 and drop 15 per rule to 150, then rowY resets for the next column.
            For Linea = 0 To 2
                For i = 0 To 8
                    .LineHorizontal(1, 112 + (60 * Linea), rowY, 50, Color.Black, 1)
                    rowY = rowY - (15)
                Next
                rowY = 270
            Next
            ' These two rules at x 232 sit just under the arrived-surface and dive time values
            ' written at y 140 and 125.
            .LineHorizontal(1, 232, 137, 50, Color.Black, 1)
            .LineHorizontal(1, 232, 122, 50, Color.Black, 1)
            .ShowingText(1, 255, 295, AppText.HeadingTopRight(), PdfWriter.pdfStandardFonts.Helvetica_Bold, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            .ShowingText(1, 255, 240, AppText.HeadingChart(), PdfWriter.pdfStandardFonts.Helvetica_Bold, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            .colImages.Add(AppText.ImgKeyChart(), strfilepath)
            .DrawImg(1, AppText.ImgKeyChart(), 260, 102, 280, 140, False)
            ' Stop text starts at 272, so each entry sits two points above the rule drawn at 270,
            ' then 255, and so on.
            rowY = 272
            Try
                ' The loop stops at RowCount - 3, which leaves out the last two rows of the grid;
                ' with fewer than three rows CByte throws, the catch swallows it, and no stops are
                ' printed. Any other exception, such as a first cell shorter than four characters,
                ' ends the table at that row, while rows already drawn stay on the page.
                For i = 0 To CByte(UC_Dive(NumDv).dataholder.RowCount - 3)
                    TmpStrDv = UC_Dive(NumDv).dataholder.Rows.Item(i).Cells.Item(0).Value.ToString
                    ' Only rows whose first cell starts with StopPrefix are stops, and the three
                    ' characters from index 6 give the depth. A depth equal to SkipStopValue is
                    ' left out without moving rowY down, so the printed stops stay packed onto
                    ' consecutive rules.
                    If TmpStrDv.Substring(0, 4) = AppText.StopPrefix() Then
                        TmpStrDv = TmpStrDv.Substring(6, 3)
                        If TmpStrDv <> AppText.SkipStopValue() Then
                            .ShowingText(1, 70, rowY, TmpStrDv + AppText.SepStopUnit() + DepthUnits.UnitText(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                            ' Columns 3 and 4 are printed under the second and third headers only
                            ' when they differ from EmptyValue, but the row still takes its slot.
                            If UC_Dive(NumDv).dataholder.Rows.Item(i).Cells.Item(3).Value <> AppText.EmptyValue() Then
                                .ShowingText(1, 130, rowY, UC_Dive(NumDv).dataholder.Rows.Item(i).Cells.Item(3).Value.ToString, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                            End If
                            If UC_Dive(NumDv).dataholder.Rows.Item(i).Cells.Item(4).Value <> AppText.EmptyValue() Then
                                .ShowingText(1, 190, rowY, UC_Dive(NumDv).dataholder.Rows.Item(i).Cells.Item(4).Value.ToString, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                            End If
                            rowY = rowY - (15)
                        End If
                    End If
                Next
            Catch ex As Exception
            End Try
            TmpStrDv = UC_Dive(NumDv).Ts_StrArrivedSurface
            .ShowingText(1, 190, 140, TmpStrDv, PdfWriter.pdfStandardFonts.Helvetica_Bold, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            .ShowingText(1, 190, 125, UC_Dive(NumDv).Data_DiveTime.ToString(AppText.DiveTimeFormat()), PdfWriter.pdfStandardFonts.Helvetica_Bold, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            ' If reading the stored comments throws, the box is cleared to EmptyValue so the loop
            ' below still has text to work from.
            Try
                AppForms.CommentsForm().CommentsBox.Text = AppForms.CommentsForm().comments
            Catch ex As Exception
                AppForms.CommentsForm().CommentsBox.Text = AppText.EmptyValue()
            End Try
            rowY = 280
            ' The loop count comes from the box's Lines while the text is split on LineSeparator,
            ' so index i needs the split to give at least as many pieces as Lines; each line is
            ' drawn 10 points lower than the last, starting at 280.
            For i = 0 To AppForms.CommentsForm().CommentsBox.Lines.Count - 1
                TmpColonDv = Split(AppForms.CommentsForm().CommentsBox.Text, AppText.LineSeparator())
                .ShowingText(1, 255, rowY, TmpColonDv(i), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                rowY -= 10
            Next

        End With

    End Sub
    ''' <summary>
    ''' The language name is read once from the combo and passed unchanged to every control, so all
    ''' of them switch to the same language in one call.
    ''' </summary>
    Public Sub Language()
        Dim TmpStrLn As String
        TmpStrLn = UC_OptionsLicense.LanguageCombo.Text

        LanguagePageNames()
        LanguageUC() 'LanguageFormMain
        LanguageMessages() 'LanguageMenustrip
        LanguageDevice() 'LanguageStatusStrip
        UC_Report0.Language(TmpStrLn)
        UC_Report1.Language(TmpStrLn)
        UC_Report2.Language(TmpStrLn)
        UC_VideoMulti.Language(TmpStrLn)
        UC_OptionsLicense.Language(TmpStrLn)
        UC_OptionsVideo.Language(TmpStrLn)
        UC_OptionsDepth.Language(TmpStrLn)
        UC_SecPl.Language(TmpStrLn)
        UC_Data.Language(TmpStrLn)

        ' Only the first deviceqty video controls are updated, whereas every element of UC_Dive
        ' is, whatever its length.
        For i = 0 To deviceqty - 1
            UC_Video(i).Language(TmpStrLn)
        Next
        For i = 0 To UC_Dive.Length - 1
            UC_Dive(i).Language(TmpStrLn)
        Next
    End Sub

End Class

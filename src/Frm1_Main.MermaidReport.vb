' Builds a letter-size PDF dive report for one diver on page 1, writes it to the reports folder
' and then opens it. The one method fills a single PdfWriter in layout order. It registers images
' by key, places AppText.Str labels beside values read from the UC_Report0 controls, and overlays
' check marks where form check boxes are ticked. It then hands the writer and a saved chart image
' to PrintDiveReport and adds the footer last. The temporary image files in folderimage are
' deleted only after WritePDF succeeds, and only then is the number held in UC_Report0.TextBox180
' advanced and project and user info saved.
Partial Public Class Frm1_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' divernbr selects which UC_Dive chart is saved and is passed on to PrintDiveReport; nothing
    ''' else here uses it. Every other printed value is read straight from the UC_Report0 and
    ''' UC_Report1 controls, so the report shows whatever those controls hold at the moment of the
    ''' call.
    ''' </summary>
    Public Sub ReportSeascapeMermaidPart1(divernbr As Byte)
        ' Computed once so that the path given to WritePDF and the path opened afterwards are the
        ' same string. It already ends with the report file extension, so only the folder, the
        ' separator and the prefix are put in front of it.
        Dim ReportDate As String = FormatDate(Date.Now) & AppText.Str.DateTimeSeparator() & FormatTime(Date.Now, True) & AppText.Str.ReportFileExtension()
        ' Receives the file path returned by SaveChartImage; that same file is deleted after the
        ' PDF has been written.
        Dim txtg As String
        ' REP is passed to PrintDiveReport, which adds the profile before the
        ' footer is drawn.
        Dim REP As New PdfWriter
        With REP
            .CommentFile = True
            .pdfCreator = AppText.Str.PdfCreator()
            .pdfAuthor = My.Computer.Name
            .pdfProducer = AppText.Str.PdfProducer()
            ' Every drawing call below targets page 1, matching PageCount. The y values fall from
            ' 700 for the logos near the top to 30 for the disclaimer at the bottom of the letter
            ' page.
            .PageCount = 1
            .PaperSize = PdfWriter.pdfPaperSize.pdfLetter
            ' When flag 0 is False, the built-in logo resource is written to folderimage and that
            ' file is registered. When it is True, the path typed in TextBox2 is registered as is.
            ' Cleanup deletes only the built-in copy, so a custom logo file on disk is left alone.
            If UC_Report1.seascapecustomlogo(0) = False Then
                My.Resources.UserLogo.Save(folderimage & AppText.Str.UserLogoFile())
                .colImages.Add(AppText.Str.UserLogoKey(), folderimage & AppText.Str.UserLogoFile()) ' user logo
            Else
                .colImages.Add(AppText.Str.UserLogoKey(), UC_Report1.TextBox2.Text) ' user logo
            End If
            ' Same choice for the second logo, driven by flag 1 and TextBox1; the delete at the
            ' end mirrors this branch.
            If UC_Report1.seascapecustomlogo(1) = False Then
                My.Resources.MermaidLogo.Save(folderimage & AppText.Str.MermaidLogoFile())
                .colImages.Add(AppText.Str.MermaidLogoKey(), folderimage & AppText.Str.MermaidLogoFile())  ' mermaid logo
            Else
                .colImages.Add(AppText.Str.MermaidLogoKey(), UC_Report1.TextBox1.Text)  ' mermaid logo
            End If
            ' The banner has no custom option. It is always written from resources and always
            ' deleted after a successful write.
            My.Resources.SeascapeMermaidBanner.Save(folderimage & AppText.Str.BannerFile())
            .colImages.Add(AppText.Str.BannerKey(), folderimage & AppText.Str.BannerFile()) ' mermaid and seascape logo
            ' Each key drawn here was added to colImages just above. The user logo spans x 50–194
            ' at y 700, and the second logo starts at 200, so the two sit side by side without
            ' overlapping.
            .DrawImg(1, AppText.Str.UserLogoKey(), 50, 700, 144, 54, False) ' add user logo  144x54
            .DrawImg(1, AppText.Str.MermaidLogoKey(), 200, 700, 131, 63, False)  ' add MERMAID logo
            .DrawImg(1, AppText.Str.BannerKey(), 50, 680, 500, 15, False) ' add Seascape/mermaid logo
            ' White text at y 685 falls inside the 15-point-high banner strip drawn at y 680, so
            ' it reads as lettering on the banner image. Moving the text or the banner alone
            ' breaks that overlap and leaves white text on a white page.
            .ShowingText(1, 230, 685, AppText.Str.BannerTitle(), PdfWriter.pdfStandardFonts.Helvetica_Bold, 8, Color.White, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 665, AppText.Str.HeaderLeft(), PdfWriter.pdfStandardFonts.Helvetica_Bold, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 375, 665, AppText.Str.HeaderRight(), PdfWriter.pdfStandardFonts.Helvetica_Bold, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            ' DIVE PROFILE
            .ShowingText(1, 50, 650, AppText.Str.LblInfoA1(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            ' Labels sit in three columns at x 50, 210 and 390, with rows 15 points apart from 650
            ' down to 605. The values for them are drawn further down, from the UC_Report0 text
            ' boxes.
            .ShowingText(1, 50, 635, AppText.Str.LblInfoA2(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 620, AppText.Str.LblInfoA3(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 605, AppText.Str.LblInfoA4(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 210, 650, AppText.Str.LblInfoB1(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 210, 635, AppText.Str.LblInfoB2(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 210, 620, AppText.Str.LblInfoB3(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 210, 605, AppText.Str.LblInfoB4(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 390, 650, AppText.Str.LblInfoC1(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 390, 635, AppText.Str.LblInfoC2(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 390, 620, AppText.Str.LblInfoC3(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            ' The fourth row of the third column breaks the pattern. Its label starts at 375, its
            ' value at 510, and its rule has length 55.
            .ShowingText(1, 375, 605, AppText.Str.LblInfoC4(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            ' Each rule sits 3 points below its text row (650 → 647). The layout lines up only if
            ' x is the right end of the rule and the length runs left. So (200, 110) covers 90–200
            ' under values at x 100, (365, 110) covers 255–365 under values at 265, and (550, 110)
            ' covers 440–550 under values at 450.
            .LineHorizontal(1, 200, 647, 110, Color.Black, 1)
            .LineHorizontal(1, 200, 632, 110, Color.Black, 1)
            .LineHorizontal(1, 200, 617, 110, Color.Black, 1)
            .LineHorizontal(1, 200, 602, 110, Color.Black, 1)
            .LineHorizontal(1, 365, 647, 110, Color.Black, 1)
            .LineHorizontal(1, 365, 632, 110, Color.Black, 1)
            .LineHorizontal(1, 365, 617, 110, Color.Black, 1)
            .LineHorizontal(1, 365, 602, 110, Color.Black, 1)
            .LineHorizontal(1, 550, 647, 110, Color.Black, 1)
            .LineHorizontal(1, 550, 632, 110, Color.Black, 1)
            .LineHorizontal(1, 550, 617, 110, Color.Black, 1)
            ' The shorter length 55 gives 495–550, under the value drawn at 510.
            .LineHorizontal(1, 550, 602, 55, Color.Black, 1)
            ' This width-2 rule of length 500 ending at x 550 spans 50–550, the same left margin
            ' as the labels. The same divider repeats at y 432 and 332 between sections.
            .LineHorizontal(1, 550, 597, 500, Color.Black, 2)
            ' TextBox180 is printed here before the increment that follows WritePDF. This report
            ' shows the current number, and the next report shows it plus one.
            .ShowingText(1, 100, 650, UC_Report0.TextBox179.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 100, 635, UC_Report0.TextBox180.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 100, 620, UC_Report0.TextBox181.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 100, 605, UC_Report0.TextBox182.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 265, 650, UC_Report0.TextBox183.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 265, 635, UC_Report0.TextBox184.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            ' The third value of the middle column comes from a Label rather than a TextBox.
            .ShowingText(1, 265, 620, UC_Report0.Label179.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 265, 605, UC_Report0.TextBox185.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 450, 650, UC_Report0.TextBox205.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 450, 635, UC_Report0.TextBox206.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 450, 620, UC_Report0.TextBox207.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 510, 605, UC_Report0.TextBox208.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            ' The check box image is saved and registered once, then drawn by the same key for
            ' every box on the page, including the deco and mode sections below.
            My.Resources.CheckBoxImage.Save(folderimage & AppText.Str.CheckBoxFile())
            .colImages.Add(AppText.Str.CheckBoxKey(), folderimage & AppText.Str.CheckBoxFile()) ' checkbox
            .ShowingText(1, 50, 580, AppText.Str.LblAlarms(), PdfWriter.pdfStandardFonts.Helvetica_Bold, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)  ' ALARMS
            ' The alarm table has three rows at y 565, 550 and 535. The same enabled, high, low
            ' and trigger labels repeat on each row, and the values come from the block drawn
            ' further down.
            .ShowingText(1, 50, 565, AppText.Str.LblAlarm1(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 550, AppText.Str.LblAlarm2(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 535, AppText.Str.LblAlarm3(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 200, 565, AppText.Str.LblEnabled(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)    ' enable/disable
            .ShowingText(1, 200, 550, AppText.Str.LblEnabled(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)    ' enable/disable
            .ShowingText(1, 200, 535, AppText.Str.LblEnabled(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)    ' enable/disable
            .ShowingText(1, 285, 565, AppText.Str.LblHigh(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 285, 550, AppText.Str.LblHigh(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 285, 535, AppText.Str.LblHigh(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 370, 565, AppText.Str.LblLow(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 370, 550, AppText.Str.LblLow(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 370, 535, AppText.Str.LblLow(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 455, 565, AppText.Str.LblTrigger(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)     ' TRIGGER VALUES
            .ShowingText(1, 455, 550, AppText.Str.LblTrigger(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)    ' TRIGGER VALUES
            .ShowingText(1, 455, 535, AppText.Str.LblTrigger(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)    ' TRIGGER VALUES
            ' Under the alarm values: (190, 100) covers 90–190 under x 100, (275, 45) covers
            ' 230–275 under x 230, (360, 45) covers 315–360 under x 320, (442, 45) covers 397–442
            ' under x 402, and (550, 50) covers 500–550 under x 510.
            .LineHorizontal(1, 190, 562, 100, Color.Black, 1)
            .LineHorizontal(1, 190, 547, 100, Color.Black, 1)
            .LineHorizontal(1, 190, 532, 100, Color.Black, 1)
            .LineHorizontal(1, 275, 562, 45, Color.Black, 1)
            .LineHorizontal(1, 275, 547, 45, Color.Black, 1)
            .LineHorizontal(1, 275, 532, 45, Color.Black, 1)
            .LineHorizontal(1, 360, 562, 45, Color.Black, 1)
            .LineHorizontal(1, 360, 547, 45, Color.Black, 1)
            .LineHorizontal(1, 360, 532, 45, Color.Black, 1)
            .LineHorizontal(1, 442, 562, 45, Color.Black, 1)
            .LineHorizontal(1, 442, 547, 45, Color.Black, 1)
            .LineHorizontal(1, 442, 532, 45, Color.Black, 1)
            .LineHorizontal(1, 550, 562, 50, Color.Black, 1)
            .LineHorizontal(1, 550, 547, 50, Color.Black, 1)
            .LineHorizontal(1, 550, 532, 50, Color.Black, 1)
            ' The options grid has four label columns at x 50, 185, 320 and 445 and four rows from
            ' 510 down to 465. Each label gets a box image to its right at x 145, 280, 405 or 540.
            .ShowingText(1, 50, 510, AppText.Str.LblOptionA1(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 495, AppText.Str.LblOptionA2(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 480, AppText.Str.LblOptionA3(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 465, AppText.Str.LblOptionA4(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 185, 510, AppText.Str.LblOptionB1(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 185, 495, AppText.Str.LblOptionB2(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 185, 480, AppText.Str.LblOptionB3(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 185, 465, AppText.Str.LblOptionB4(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 320, 510, AppText.Str.LblOptionC1(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 320, 495, AppText.Str.LblOptionC2(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 320, 480, AppText.Str.LblOptionC3(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 320, 465, AppText.Str.LblOptionC4(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 445, 510, AppText.Str.LblOptionD1(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 445, 495, AppText.Str.LblOptionD2(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 445, 480, AppText.Str.LblOptionD3(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 445, 465, AppText.Str.LblOptionD4(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            ' Each box is 10×10 with its lower corner 3 points below the text row (507 for row
            ' 510). The check marks drawn later at box x + 3 and box y + 3 land inside it.
            .DrawImg(1, AppText.Str.CheckBoxKey(), 145, 507, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 145, 492, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 145, 477, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 145, 462, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 280, 507, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 280, 492, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 280, 477, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 280, 462, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 405, 507, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 405, 492, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 405, 477, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 405, 462, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 540, 507, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 540, 492, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 540, 477, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 540, 462, 10, 10, False) ' CHECK BOX
            ' The settings row uses size-6 text, smaller than the 8 used for the rest of the body.
            .ShowingText(1, 50, 440, AppText.Str.LblSetting1(), PdfWriter.pdfStandardFonts.Helvetica, 6, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 175, 440, AppText.Str.LblSetting2(), PdfWriter.pdfStandardFonts.Helvetica, 6, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 320, 440, AppText.Str.LblSetting3(), PdfWriter.pdfStandardFonts.Helvetica, 6, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 445, 440, AppText.Str.LblSetting4(), PdfWriter.pdfStandardFonts.Helvetica, 6, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            ' The rules run 105–155, 230–280, 375–425 and 500–550, under the setting values at x
            ' 110, 235, 380 and 505.
            .LineHorizontal(1, 155, 437, 50, Color.Black, 1)
            .LineHorizontal(1, 280, 437, 50, Color.Black, 1)
            .LineHorizontal(1, 425, 437, 50, Color.Black, 1)
            .LineHorizontal(1, 550, 437, 50, Color.Black, 1)
            .LineHorizontal(1, 550, 432, 500, Color.Black, 2)
            ' The alarm values are listed by column, not by row. Row 565 uses TextBox186, 187,
            ' 192, 193 and 194, row 550 uses 195–199, and row 535 uses 200–204. Reordering a row
            ' means changing entries in all five groups.
            .ShowingText(1, 100, 565, UC_Report0.TextBox186.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 100, 550, UC_Report0.TextBox195.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 100, 535, UC_Report0.TextBox200.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 230, 565, UC_Report0.TextBox187.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 230, 550, UC_Report0.TextBox196.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 230, 535, UC_Report0.TextBox201.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 320, 565, UC_Report0.TextBox192.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 320, 550, UC_Report0.TextBox197.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 320, 535, UC_Report0.TextBox202.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 402, 565, UC_Report0.TextBox193.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 402, 550, UC_Report0.TextBox198.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 402, 535, UC_Report0.TextBox203.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 510, 565, UC_Report0.TextBox194.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 510, 550, UC_Report0.TextBox199.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 510, 535, UC_Report0.TextBox204.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            ' CheckBox285–300 fill the grid column by column. 285–288 go top to bottom in the x
            ' 145 column, 289–292 in x 280, 293–296 in x 405 and 297–300 in x 540. A box image
            ' prints either way; the mark is drawn only when the box is ticked.
            If UC_Report0.CheckBox285.Checked Then .ShowingText(1, 148, 510, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            If UC_Report0.CheckBox286.Checked Then .ShowingText(1, 148, 495, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            If UC_Report0.CheckBox287.Checked Then .ShowingText(1, 148, 480, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            If UC_Report0.CheckBox288.Checked Then .ShowingText(1, 148, 465, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            If UC_Report0.CheckBox289.Checked Then .ShowingText(1, 283, 510, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            If UC_Report0.CheckBox290.Checked Then .ShowingText(1, 283, 495, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            If UC_Report0.CheckBox291.Checked Then .ShowingText(1, 283, 480, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            If UC_Report0.CheckBox292.Checked Then .ShowingText(1, 283, 465, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            If UC_Report0.CheckBox293.Checked Then .ShowingText(1, 408, 510, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            If UC_Report0.CheckBox294.Checked Then .ShowingText(1, 408, 495, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            If UC_Report0.CheckBox295.Checked Then .ShowingText(1, 408, 480, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            If UC_Report0.CheckBox296.Checked Then .ShowingText(1, 408, 465, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            If UC_Report0.CheckBox297.Checked Then .ShowingText(1, 543, 510, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            If UC_Report0.CheckBox298.Checked Then .ShowingText(1, 543, 495, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            If UC_Report0.CheckBox299.Checked Then .ShowingText(1, 543, 480, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            If UC_Report0.CheckBox300.Checked Then .ShowingText(1, 543, 465, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            ' Each setting value is drawn 60 points right of its label (50→110, 175→235, 320→380,
            ' 445→505), in the same size-6 font.
            .ShowingText(1, 110, 440, UC_Report0.TextBox188.Text, PdfWriter.pdfStandardFonts.Helvetica, 6, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 235, 440, UC_Report0.TextBox189.Text, PdfWriter.pdfStandardFonts.Helvetica, 6, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 380, 440, UC_Report0.TextBox190.Text, PdfWriter.pdfStandardFonts.Helvetica, 6, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 505, 440, UC_Report0.TextBox191.Text, PdfWriter.pdfStandardFonts.Helvetica, 6, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            '---
            .ShowingText(1, 50, 415, AppText.Str.LblDecoParameters(), PdfWriter.pdfStandardFonts.Helvetica_Bold, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0) ' DECO PARAMETERS
            ' The deco section has labels at x 50 and a middle column at x 192, in five rows from
            ' 400 down to 340.
            .ShowingText(1, 50, 400, AppText.Str.LblDeco1(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 385, AppText.Str.LblDeco2(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 370, AppText.Str.LblDeco3(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 355, AppText.Str.LblDeco4(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 340, AppText.Str.LblDeco5(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            '----- MID COLUMN -'
            .ShowingText(1, 192, 415, AppText.Str.LblMidHeader(), PdfWriter.pdfStandardFonts.Helvetica_Bold, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 192, 400, AppText.Str.LblMid1(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 192, 385, AppText.Str.LblMid2(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 192, 370, AppText.Str.LblMid3(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 192, 355, AppText.Str.LblMid4(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 192, 340, AppText.Str.LblMid5(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            '-- SAMPLE RATE-'
            .ShowingText(1, 300, 385, AppText.Str.LblSampleRate(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 300, 370, AppText.Str.LblSampleRate(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 300, 355, AppText.Str.LblSampleRate(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 300, 340, AppText.Str.LblSampleRate(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 445, 385, AppText.Str.LblSampleRight(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 445, 355, AppText.Str.LblSampleRight(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            ' The rules cover 110–180 here, 360–430 and 495–550 further on. No value or check mark
            ' is drawn anywhere in this section, so these rules and the five boxes at x 270 always
            ' print empty.
            .LineHorizontal(1, 180, 397, 70, Color.Black, 1)
            .LineHorizontal(1, 180, 382, 70, Color.Black, 1)
            .LineHorizontal(1, 180, 367, 70, Color.Black, 1)
            .LineHorizontal(1, 180, 352, 70, Color.Black, 1)
            .LineHorizontal(1, 180, 337, 70, Color.Black, 1)


            .DrawImg(1, AppText.Str.CheckBoxKey(), 270, 395, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 270, 380, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 270, 365, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 270, 350, 10, 10, False) ' CHECK BOX
            .DrawImg(1, AppText.Str.CheckBoxKey(), 270, 335, 10, 10, False) ' CHECK BOX

            .LineHorizontal(1, 430, 382, 70, Color.Black, 1)
            .LineHorizontal(1, 430, 367, 70, Color.Black, 1)
            .LineHorizontal(1, 430, 352, 70, Color.Black, 1)
            .LineHorizontal(1, 430, 337, 70, Color.Black, 1)

            .LineHorizontal(1, 550, 382, 55, Color.Black, 1)
            .LineHorizontal(1, 550, 352, 55, Color.Black, 1)

            .LineHorizontal(1, 550, 332, 500, Color.Black, 2)

            ' The mode section is a single row at y 315, with a header and three options, each
            ' followed by a box.
            .ShowingText(1, 50, 315, AppText.Str.LblModeHeader(), PdfWriter.pdfStandardFonts.Helvetica_Bold, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)


            .ShowingText(1, 192, 315, AppText.Str.LblMode1(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            .ShowingText(1, 320, 315, AppText.Str.LblMode2(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            .ShowingText(1, 445, 315, AppText.Str.LblMode3(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            ' The boxes sit at x 240, 380 and 505 with y 313. Their marks are drawn at 243, 383
            ' and 508 with y 316, the same 3-point offset used in the options grid.
            .DrawImg(1, AppText.Str.CheckBoxKey(), 240, 313, 10, 10, False) ' CHECK BOX

            .DrawImg(1, AppText.Str.CheckBoxKey(), 380, 313, 10, 10, False) ' CHECK BOX

            .DrawImg(1, AppText.Str.CheckBoxKey(), 505, 313, 10, 10, False) ' CHECK BOX

            ' CheckBox282–284 map left to right onto the three mode boxes.
            If UC_Report0.CheckBox282.Checked Then .ShowingText(1, 243, 316, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)  ' check

            If UC_Report0.CheckBox283.Checked Then .ShowingText(1, 383, 316, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)  ' check
            If UC_Report0.CheckBox284.Checked Then .ShowingText(1, 508, 316, AppText.Str.CheckMark(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)  ' check
            ' The chart image has to exist before PrintDiveReport is called, because its path is
            ' passed in along with the writer.
            txtg = UC_Dive(divernbr).SaveChartImage()
            PrintDiveReport(REP, divernbr, txtg)
            ' Footer rows are at y 80 and 65. They are drawn after PrintDiveReport so that nothing
            ' it adds comes after them.
            .ShowingText(1, 50, 80, AppText.Str.LblFooter1(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 65, AppText.Str.LblFooter2(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            .ShowingText(1, 300, 80, AppText.Str.LblFooter3(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 300, 65, AppText.Str.LblFooter4(), PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            ' TextBox185 is printed again here, at x 130 on the footer row; it already appears in
            ' the header block at (265, 605).
            .ShowingText(1, 130, 80, UC_Report0.TextBox185.Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            ' Each side has two stacked rules, 27 points apart. (290, 170) covers 120–290, under
            ' the value at 130, and (550, 195) covers 355–550.
            .LineHorizontal(1, 290, 77, 170, Color.Black, 1)
            .LineHorizontal(1, 290, 50, 170, Color.Black, 1)

            .LineHorizontal(1, 550, 77, 195, Color.Black, 1)
            .LineHorizontal(1, 550, 50, 195, Color.Black, 1)
            ' A size-6 disclaimer at y 30 is the lowest item on the page.
            .ShowingText(1, 50, 30, AppText.Str.LblDisclaimer(), PdfWriter.pdfStandardFonts.Helvetica, 6, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            ' Everything after WritePDF is inside this Try. If writing fails, the counter is not
            ' advanced, nothing is saved, no temporary file is deleted, and only the error message
            ' appears. A later failure, such as a missing file in DeleteFile, also jumps to that
            ' message. It skips the remaining deletes and the opening of a PDF that was already
            ' written.
            Try
                .WritePDF(ReportsFolder & ProgramData.cFilePathSeparator & AppText.Str.ReportFilePrefix() & ReportDate)
                ' A blank box is first set to 1, which is then parsed and incremented, giving 2.
                ' For "12", TextBox180 and ReportDiveNbr both become 13. For non-numeric text,
                ' Parse throws, the box is reset to 1 and ReportDiveNbr keeps its old value.
                If UC_Report0.TextBox180.Text = AppText.Str.BlankValue() Then UC_Report0.TextBox180.Text = 1
                Try
                    Dim tmp As Integer = Integer.Parse(UC_Report0.TextBox180.Text)
                    tmp += 1
                    UC_Report0.TextBox180.Text = tmp
                    ReportDiveNbr = tmp
                Catch ex As Exception
                    UC_Report0.TextBox180.Text = 1
                End Try
                ' These run only after a successful write and after TextBox180 has been updated.
                SaveProjectInfo()
                SaveUserInfo()

                ' My.Computer.FileSystem.DeleteFile throws when the file is missing, so every file
                ' deleted here must exist by this point. The chart image from SaveChartImage is
                ' removed first.
                My.Computer.FileSystem.DeleteFile(txtg)
                ' Mirrors the save branches: only the built-in copies are deleted, so logo files
                ' chosen through UC_Report1 stay on disk.
                If UC_Report1.seascapecustomlogo(0) = False Then
                    My.Computer.FileSystem.DeleteFile(folderimage & AppText.Str.UserLogoFile())
                End If
                If UC_Report1.seascapecustomlogo(1) = False Then
                    My.Computer.FileSystem.DeleteFile(folderimage & AppText.Str.MermaidLogoFile())
                End If
                My.Computer.FileSystem.DeleteFile(folderimage & AppText.Str.BannerFile())
                My.Computer.FileSystem.DeleteFile(folderimage & AppText.Str.CheckBoxFile())
                ' None of the three profile image files is written in this method, yet all three
                ' are deleted unconditionally. Each must already be in folderimage, or the delete
                ' throws into the outer catch.
                My.Computer.FileSystem.DeleteFile(folderimage & AppText.Str.ProfileImageFile1())
                My.Computer.FileSystem.DeleteFile(folderimage & AppText.Str.ProfileImageFile2())
                My.Computer.FileSystem.DeleteFile(folderimage & AppText.Str.ProfileImageFile3())
                ' Opens the PDF using the same path passed to WritePDF. A failure here is
                ' swallowed, so the counter update and the deletes still stand.
                Try
                    Dim oProcess As New Process()
                    Dim oStartInfo As New ProcessStartInfo(ReportsFolder & ProgramData.cFilePathSeparator & AppText.Str.ReportFilePrefix() & ReportDate)
                    oProcess.StartInfo = oStartInfo
                    oProcess.Start()
                Catch ex As Exception

                End Try
            Catch ex As Exception
                ' Covers any failure from WritePDF through the last delete. Because the counter
                ' update and the saves come after WritePDF, a failed write leaves them undone.
                MessageBox.Show(AppText.Str.MsgReportError())
            End Try
        End With
    End Sub

End Class

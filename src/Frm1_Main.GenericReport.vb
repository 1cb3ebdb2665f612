' Builds a PDF report for one diver or for all divers, saves it in the project's PDF folder and
' opens it. GenericReport creates a PdfWriter, sets its metadata, and has LoadUserReport,
' LoadDiverReport, LoadEventReport and LoadLocationReport draw the page 1 header at fixed
' coordinates from form controls. It then adds graph pages, tables, disclaimers and footers,
' moving the shared counters bsk and pageNbr forward one graph page at a time. After the file is
' written it increments the report number in UC_Report0.TextBox3, saves project and user info,
' deletes the chart images it used, and launches the file.
Imports System.IO

Partial Public Class Frm1_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A field initializer, so the folder is fixed from FrmStartingConfig when the form instance is
    ''' created; a later change to the project name does not move it.
    ''' </summary>
    Private ReportsFolder As String = FrmStartingConfig.FolderAllProjects & PathBackslash & FrmStartingConfig.strProjectName & SubFolderPDF
    ''' <summary>
    ''' Holds the page number of the last graph page assigned, which GenericReport passes on as
    ''' PageCount.
    ''' </summary>
    Private pageNbr As Integer

    Private ReportDepth As String
    Private ReportRepGrp As String
    Private ReportNote1 As String
    Private ReportNote2 As String
    Private ReportNote3 As String
    Private ReportNote4 As String
    Private ReportNote5 As String
    Private ReportNote6 As String


    '*******************************************************************************************
    '* procedure "GenericReport"
    '*******************************************************************************************
    Public Sub GenericReport(ByVal divernbr As Byte, ByVal alldivers As Boolean)
        ' A fresh writer on every call, so nothing drawn for an earlier report carries into this
        ' one.
        Dim MyReport As PdfWriter = New PdfWriter
        ' Restarts the shared page counter at 1, the header page that the Load*Report calls draw
        ' on.
        bsk = 1

        ' The upper bound is UC_Dive.Length, so there is one slot per diver plus one; the
        ' single-diver path only uses slot 0.
        Dim ImageFP(UC_Dive.Length) As String
        ' The diver number is one-based in the name, so divernbr 0 gives "1"; the date and time
        ' keep successive reports apart.
        Dim fname As String = FormatDate(Date.Now) + ProgramData.cFileUnderscore + FormatTime(Date.Now, True) +
                        ProgramData.cFilePdfReport + CStr(divernbr + 1) + ProgramData.cFilePdf
        ' divernbr equal to UC_Dive.Length selects the end-report name; the image cleanup below
        ' tests the same condition, so a caller asking for all divers must pass this value along
        ' with alldivers True.
        If divernbr = UC_Dive.Length Then
            fname = FormatDate(Date.Now) + ProgramData.cFileUnderscore + FormatTime(Date.Now, True) +
                    ProgramData.cFilePdfEnd + ProgramData.cFilePdf
        End If

        With MyReport
            .CommentFile = True
            .pdfCreator = ProgramData.cPdfCreator
            .pdfAuthor = My.Computer.Name
            .pdfTitle = ProgramData.cReportTitle
            .pdfSubject = ProgramData.cReportTitle
            .pdfProducer = ProgramData.cPdfProducer
            ' Letter paper; every fixed x/y position in the Load*Report methods is laid out for
            ' this size.
            .PaperSize = PdfWriter.pdfPaperSize.pdfLetter
        End With

        ' These four calls all draw on page 1, each block lower than the last: logo at 730,
        ' company rows from 715, event rows from 630, client rows from 565.
        LoadUserReport(MyReport, divernbr)
        LoadDiverReport(MyReport, divernbr)
        LoadEventReport(MyReport, divernbr)
        LoadLocationReport(MyReport, divernbr)

        ' The page number returned here is where the graph axes are drawn in either branch.
        Dim graphPageNbr As Integer = SetupReportGraph(MyReport, divernbr)
        If alldivers = True Then
            BuildGraphAxis(MyReport, graphPageNbr)
            ' The counter is reset from Zaselez before the loop, so diver graph pages are numbered
            ' on from that value.
            bsk = Zaselez

            For whichdiver As Integer = 0 To UC_Dive.Length - 1
                ' Each diver takes the next page: if bsk is 2 on entry, three divers get pages 3,
                ' 4 and 5 and pageNbr ends at 5.
                pageNbr = bsk + 1 : bsk = pageNbr
                ' The returned image path is kept so the file can be deleted once the PDF has been
                ' written.
                ImageFP(whichdiver) = UC_Dive(whichdiver).SaveChartImage
                LoadReportGraph(MyReport, CByte(whichdiver), ImageFP(whichdiver))

                LoadReportTable(MyReport, CByte(whichdiver))
            Next whichdiver
            ' The summary is drawn once, after every diver's graph and table.
            LoadReportSummary(MyReport)
        Else
            'the pdf object reads the current graph back from a saved image file
            BuildGraphAxis(MyReport, divernbr, graphPageNbr)
            ' One graph page for the selected diver, numbered one past the counter.
            pageNbr = bsk + 1 : bsk = pageNbr
            ImageFP(0) = UC_Dive(divernbr).SaveChartImage
            LoadReportGraph(MyReport, divernbr, ImageFP(0))

            LoadReportTable(MyReport, divernbr)
            ' Only the single-diver path calls LogReport.
            LogReport(divernbr)
        End If

        ' Disclaimers and footers come after all content pages have been laid out.
        LoadDisclaimers(MyReport, divernbr)

        DrawFooters(MyReport)

        With MyReport
            Try
                ' pageNbr is the last graph page, set from bsk above; WritePDF still writes every
                ' page drawn on, including the later table, comment and chart pages.
                .PageCount = pageNbr
                ' Any exception from here to the end of the Try, including the counter update, the
                ' saves and the image deletes, lands in the outer catch and shows the
                ' write-failure message.
                .WritePDF(ReportsFolder + ProgramData.cFilePathSeparator + fname)
                ' An empty report number is treated as 1, so it becomes 2 below; the number
                ' already printed on page 1 by LoadEventReport is the value before this increment.
                If UC_Report0.TextBox3.Text = "" Then
                    UC_Report0.TextBox3.Text = 1
                End If
                Try
                    ' "7" becomes 8; text that does not parse resets the box to 1 without updating
                    ' ReportDiveNbr.
                    Dim TempNb As Integer = Integer.Parse(UC_Report0.TextBox3.Text)
                    TempNb = TempNb + 1
                    UC_Report0.TextBox3.Text = TempNb
                    ReportDiveNbr = TempNb
                Catch ex As Exception
                    UC_Report0.TextBox3.Text = 1
                End Try

                ' Saving after the increment keeps the next report number for the next session.
                SaveProjectInfo()
                SaveUserInfo()

                'the chart images were only needed to build the pdf
                If divernbr = UC_Dive.Length Then
                    ' One image per diver was saved in the loop above; if a delete throws, the
                    ' outer catch reports a write failure even though the PDF already exists, and
                    ' the viewer is not launched.
                    For whichdiver As Integer = 0 To UC_Dive.Length - 1
                        My.Computer.FileSystem.DeleteFile(ImageFP(whichdiver))
                    Next whichdiver
                Else
                    My.Computer.FileSystem.DeleteFile(ImageFP(0))
                End If

                Try
                    ' The written file's path is given as the process file name; a failure to
                    ' start it only leaves the report unopened.
                    Dim ReportViewerProcess As New Process
                    ReportViewerProcess.StartInfo.FileName = ReportsFolder + ProgramData.cFilePathSeparator + fname
                    ReportViewerProcess.Start()
                Catch ex As Exception
                    'the report will simply not be displayed
                End Try

            Catch ex As Exception
                ' One message covers every failure from writing through cleanup.
                MessageBox.Show(ProgramData.cCatchWriteFailure)
            End Try
        End With
    End Sub

    '*******************************************************************************************
    '* procedure "LoadUserReport"
    '*******************************************************************************************
    Private Sub LoadUserReport(ByVal MyReport As PdfWriter, ByVal divernbr As Byte)

        With MyReport
            ' Target height, in pixels, of the logo preview on the form; it is also the height
            ' behind the width ratio drawn in the PDF.
            Dim Des As Integer = 50

            ' The logo is drawn only when a logo path has been set.
            If UC_Report1.CompanyLogo.Text <> ProgramData.cBlank Then
                ' Width keeps the current preview's aspect ratio at height 50: a 200x100 image
                ' gives 50*200/100 = 100.
                Dim fwidth As Integer = CInt(CDbl(Des * UC_Report1.PictureBoxCompany.Image.Width) / CDbl(UC_Report1.PictureBoxCompany.Image.Height))

                ' The image is registered under a key and drawn on page 1 at 50,730, fwidth wide
                ' and 30 high.
                .colImages.Add(ProgramData.cFileCoBrand, UC_Report1.CompanyLogo.Text)
                .DrawImg(1, ProgramData.cFileCoBrand, 50, 730, fwidth, 30, False)

                Try
                    ' The preview is reloaded from the file; any failure here is swallowed, and
                    ' the PDF image has already been queued above.
                    Dim fs As New FileStream(UC_Report1.CompanyLogo.Text, FileMode.Open, FileAccess.Read)

                    UC_Report1.PictureBoxCompany.Image = System.Drawing.Image.FromStream(fs)
                    fwidth = CInt(CDbl(Des * UC_Report1.PictureBoxCompany.Image.Width) / CDbl(UC_Report1.PictureBoxCompany.Image.Height))
                    ' Caps the preview width: a 400x100 image gives 200, cut to 150.
                    If fwidth > 150 Then
                        fwidth = 150                  'maximum report logo width
                    End If

                    Dim resized As System.Drawing.Size = New System.Drawing.Size(fwidth, Des)
                    ' Scales the loaded image into a new bitmap of fwidth by 50.
                    Dim cropped As Image = New Bitmap(UC_Report1.PictureBoxCompany.Image, resized)

                    UC_Report1.PictureBoxCompany.Image = cropped
                    ' Image.FromStream needs its stream open while that image is in use, so the
                    ' picture box is switched to the independent bitmap before the stream is
                    ' closed.
                    fs.Close()
                    ' The delete button appears only after a logo has been loaded.
                    If UC_Report1.CompanyLogo.Text <> ProgramData.cBlank Then
                        UC_Report1.ButtonDeleteLogo.Visible = True
                    End If
                Catch ex As Exception
                    'if you can't get a logo, print report without it
                End Try
            End If
        End With
    End Sub

    '*******************************************************************************************
    '* procedure "LoadDiverReport"
    '*******************************************************************************************
    Private Sub LoadDiverReport(ByVal MyReport As PdfWriter, ByVal divernbr As Byte)
        ' Two rules of weight 2 at y 727 and 660 bracket the four company rows at 715, 700, 685
        ' and 670, 15 apart.
        MyReport.LineHorizontal(1, 550, 727, 500, Color.Black, 2)
        MyReport.LineHorizontal(1, 550, 660, 500, Color.Black, 2)
        With MyReport
            'labels
            .ShowingText(1, 50, 715, UC_Report1.LabelCompany.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 700, UC_Report1.LabelContact.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 685, UC_Report1.LabelPhone.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 670, UC_Report1.LabelEmail.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 290, 715, UC_Report1.LabelAddress.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 290, 700, UC_Report1.LabelCity.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 290, 685, UC_Report1.LabelCountry.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 290, 670, UC_Report1.LabelZipCode.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            'diving company
            .ShowingText(1, 135, 715, UC_Report1.TextBoxCompany.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 135, 700, UC_Report1.TextBoxContact.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 135, 685, UC_Report1.TextBoxPhone.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 95, 670, UC_Report1.TextBoxEmail.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 360, 715, UC_Report1.TextBoxAddress.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 360, 700, UC_Report1.TextBoxCity.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 360, 685, UC_Report1.TextBoxCountry.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 360, 670, UC_Report1.TextBoxZipCode.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            'box it all up
            .LineHorizontal(1, 275, 712, 150, Color.Black, 1)
            .LineHorizontal(1, 275, 697, 150, Color.Black, 1)
            .LineHorizontal(1, 275, 682, 150, Color.Black, 1)
            .LineHorizontal(1, 275, 667, 190, Color.Black, 1)
            .LineHorizontal(1, 550, 712, 200, Color.Black, 1)
            .LineHorizontal(1, 550, 697, 200, Color.Black, 1)
            .LineHorizontal(1, 550, 682, 200, Color.Black, 1)
            .LineHorizontal(1, 550, 667, 200, Color.Black, 1)
        End With
    End Sub

    '*******************************************************************************************
    '* procedure "LoadEventReport"
    '*******************************************************************************************
    Private Sub LoadEventReport(ByVal MyReport As PdfWriter, ByVal divernbr As Byte)
        With MyReport
            ' Bold 12-point heading at 645, then three rows on the left and two on the right at
            ' 630, 615 and 600.
            .ShowingText(1, 50, 645, UC_Report0.GroupBox7.Text, PdfWriter.pdfStandardFonts.Helvetica_Bold, 12, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            'labels
            .ShowingText(1, 50, 630, UC_Report0.Label1.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 615, UC_Report0.Label8.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 600, UC_Report0.Label54.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 290, 630, UC_Report0.Label55.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 290, 615, UC_Report0.Label65.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            'values
            .ShowingText(1, 135, 630, UC_Report0.Label82.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 135, 615, UC_Report0.TextBox2.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            ' TextBox3 holds the report number, which GenericReport increments only after writing
            ' the PDF.
            .ShowingText(1, 135, 600, UC_Report0.TextBox3.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 360, 630, UC_Report0.TextBox1.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 360, 615, UC_Report0.Label66.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            'box it all up
            .LineHorizontal(1, 275, 627, 150, Color.Black, 1)
            .LineHorizontal(1, 275, 612, 150, Color.Black, 1)
            .LineHorizontal(1, 275, 597, 150, Color.Black, 1)
            .LineHorizontal(1, 550, 627, 200, Color.Black, 1)
            .LineHorizontal(1, 550, 612, 200, Color.Black, 1)
        End With
    End Sub

    '*******************************************************************************************
    '* procedure "LoadLocationReport"
    '*******************************************************************************************
    Private Sub LoadLocationReport(ByVal MyReport As PdfWriter, ByVal divernbr As Byte)
        With MyReport
            ' The same layout as the company block moved down 150 (715 to 565): it reuses
            ' UC_Report1's labels and fills the values from UC_Report0.CurrentClient.
            .ShowingText(1, 50, 580, UC_Report0.GroupBox6.Text, PdfWriter.pdfStandardFonts.Helvetica_Bold, 12, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            'labels
            .ShowingText(1, 50, 565, UC_Report1.LabelCompany.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 550, UC_Report1.LabelContact.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 535, UC_Report1.LabelPhone.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 50, 520, UC_Report1.LabelEmail.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 290, 565, UC_Report1.LabelAddress.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 290, 550, UC_Report1.LabelCity.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 290, 535, UC_Report1.LabelCountry.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 290, 520, UC_Report1.LabelZipCode.Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            'client
            .ShowingText(1, 135, 565, UC_Report0.CurrentClient.companyname, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 135, 550, UC_Report0.CurrentClient.contactname, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 135, 535, UC_Report0.CurrentClient.phonenumber, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 95, 520, UC_Report0.CurrentClient.email, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 360, 565, UC_Report0.CurrentClient.address, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 360, 550, UC_Report0.CurrentClient.city, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 360, 535, UC_Report0.CurrentClient.country, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            .ShowingText(1, 360, 520, UC_Report0.CurrentClient.zipcode, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)

            'box it all up
            .LineHorizontal(1, 275, 562, 150, Color.Black, 1)
            .LineHorizontal(1, 275, 547, 150, Color.Black, 1)
            .LineHorizontal(1, 275, 532, 150, Color.Black, 1)
            .LineHorizontal(1, 275, 517, 190, Color.Black, 1)
            .LineHorizontal(1, 550, 562, 200, Color.Black, 1)
            .LineHorizontal(1, 550, 547, 200, Color.Black, 1)
            .LineHorizontal(1, 550, 532, 200, Color.Black, 1)
            .LineHorizontal(1, 550, 517, 200, Color.Black, 1)
        End With
    End Sub

End Class

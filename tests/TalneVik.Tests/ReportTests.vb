Imports System.Drawing
Imports System.Reflection

''' <summary>
''' The reports area: the pre-dive sheet (UC_ReportPage0 with its diver rows), the team and member
''' dialogs (Frm2_Team, Frm2_TeamMember), the records the sheet writes to the project and user
''' files, and PdfWriter, which writes the reports. Under Mono a method that names Frm1_Main cannot
''' be compiled (its WPF fields do not load), so these parts of the jobs are followed through the
''' code and not run here: the sheet's Save and Cancel (SaveProjectInfo/SaveUserInfo/LoadProject0),
''' the choice of standard or custom sheet (ShowMermaidPage/UPageReport, licence-gated), the lock
''' and unlock of the dive number and previous dive number (they publish ReportDiveNbr), the client
''' profile dialog (its constructor and Save reach the main form's sheet), the team dialog's Save,
''' the file reading and writing of LoadProject0/1 and InitUserInfo, and GenericReport /
''' ReportSeascapeMermaidPart1 with the report log line and the dive number they advance. The tests
''' run what those paths hand on to: the sheet's own records, its edit and reset buttons, the
''' dialogs' lists, and PdfWriter drawing what the report loaders draw, read back with poppler.
''' MessageBox paths (duplicate member or profile, empty profile name) are not taken.
''' </summary>
Public Class ReportTests

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Private Shared Function Run(tool As String, args As String) As String
        Dim psi As New ProcessStartInfo(tool, args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(psi)
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function

    Private Shared Sub SelectName(combo As ComboBox, name As String)
        combo.Items.Add(name)
        combo.SelectedItem = name
    End Sub

    <Fact>
    Public Sub PreDiveSheetFilledResetAndItsProjectRecordsReadBack()
        Dim devices As Integer = Module_Video.deviceqty
        Module_Video.deviceqty = 2
        Dim lines() As String
        Using host As New Form, page As New UC_ReportPage0()
            host.Controls.Add(page)
            host.Show()
            page.Language("")                                   ' sets the captions the edit button compares
            page.Init()
            Click(page, "btnClear")
            Assert.True(Ctl(Of TableLayoutPanel)(page, "TableLayoutPanel3").Enabled)
            Assert.False(Ctl(Of ComboBox)(page, "ComboBox5").Enabled)

            Ctl(Of TextBox)(page, "TextBox1").Text = "Pier 4"
            Ctl(Of TextBox)(page, "TextBox2").Text = "Nordkyn"
            Dim client As New DiveClient With {.clientprofile = "Harbour", .companyname = "Harbour Ltd", .city = "Tromso"}
            page.DiveClients.Add(client)
            SelectName(Ctl(Of ComboBox)(page, "cmbAnalyerList"), client.clientprofile)
            Assert.Same(client, page.CurrentClient)
            page.CurrentTeam.Supervisor = "Ola"
            SelectName(Ctl(Of ComboBox)(page.CurrentTeam.Divers(0), "Cb_Diver"), "Per")
            Ctl(Of TextBox)(page.CurrentTeam.Divers(0), "TB_Bank1").Text = "200"
            Ctl(Of TextBox)(page, "TextBox185").Text = "Hansen"
            Ctl(Of CheckBox)(page, "CheckBox290").Checked = True
            lines = {page.SaveProjectPage1(), page.SaveProjectClient(), page.SaveProjectDiver(0), page.SaveProjectDiver(1)}

            Click(page, "btnDisconnectAll")
            Assert.Equal("", Ctl(Of TextBox)(page, "TextBox1").Text)
            Assert.Equal(-1, Ctl(Of ComboBox)(page, "cmbAnalyerList").SelectedIndex)
            Assert.NotEqual("Ola", page.CurrentTeam.Supervisor)
            Assert.Equal(2, page.CurrentTeam.Divers.Count)
            Assert.Equal("Hansen", Ctl(Of TextBox)(page, "TextBox185").Text)   ' the hidden custom sheet keeps its values
        End Using
        Module_Video.deviceqty = devices

        ' Read again into a sheet that does not know the client, as LoadProject0/1 hand the lines on.
        Using page As New UC_ReportPage0()
            page.InitProjectPage1(lines(0))
            page.InitProjectClient(lines(1))
            page.InitProjectDiver(lines(2), 0)
            page.InitProjectDiver(lines(3), 1)
            Assert.Equal("Pier 4", Ctl(Of TextBox)(page, "TextBox1").Text)
            Assert.Equal("Nordkyn", Ctl(Of TextBox)(page, "TextBox2").Text)
            Assert.Equal("Harbour Ltd", page.CurrentClient.companyname)
            Assert.Equal("Tromso", page.CurrentClient.city)
            Assert.Equal("Ola", page.CurrentTeam.Supervisor)
            Assert.Equal(2, page.CurrentTeam.Divers.Count)
            Assert.Equal("Per", Ctl(Of ComboBox)(page.CurrentTeam.Divers(0), "Cb_Diver").SelectedItem)
            Assert.Equal("200", Ctl(Of TextBox)(page.CurrentTeam.Divers(0), "TB_Bank1").Text)
            Assert.Equal("Hansen", Ctl(Of TextBox)(page, "TextBox185").Text)
            Assert.True(Ctl(Of CheckBox)(page, "CheckBox290").Checked)
            Assert.False(Ctl(Of CheckBox)(page, "CheckBox291").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub DiveNumberAndPreviousDiveNumberTakeOnlyDigits()
        Dim onKeyPress As MethodInfo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
        Using page As New UC_ReportPage0()
            For Each box In {"TextBox3", "TextBox180"}
                For Each key In {"7"c, "0"c, ChrW(8), "a"c, "-"c, " "c}
                    Dim e As New KeyPressEventArgs(key)
                    onKeyPress.Invoke(Ctl(Of TextBox)(page, box), {e})
                    Assert.Equal(Not (Char.IsDigit(key) OrElse key = ChrW(8)), e.Handled)
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TeamMembersAddedAndDeletedEmptyNameRefusedSavedAndReadBack()
        Dim members As New List(Of String) From {"Ola"}
        Using dlg As New Frm2_TeamMember(members, "")
            Dim name As TextBox = Ctl(Of TextBox)(dlg, "TextBoxMemberAdd")
            name.Text = "Kari" : Click(dlg, "ButtonAddMember")
            Click(dlg, "ButtonAddMember")                      ' empty name
            name.Text = "Per" : Click(dlg, "ButtonAddMember")
            Ctl(Of ListBox)(dlg, "ListBoxMembers").SelectedItem = "Ola"
            Click(dlg, "ButtonDeleteMember")
            Click(dlg, "ButtonSaveMembers")
            Assert.True(dlg.Save)
        End Using
        Assert.Equal({"Kari", "Per"}, members)

        Using page As New UC_ReportPage0(), again As New UC_ReportPage0()
            page.Members = members
            again.InitMemberInfo(page.SaveMemberInfo())
            Assert.Equal(members, again.Members)
        End Using
    End Sub

    <Fact>
    Public Sub TeamDialogAddsAndRemovesDiverRowsFromTheMemberList()
        Dim team As New DiveTeam With {.Supervisor = "Ola"}
        team.Divers.Add(New UC_ReportPage0_Diver(0))
        Using dlg As New Frm2_Team(New List(Of String) From {"Ola", "Kari"}, team, "")
            Assert.Equal("Ola", Ctl(Of ComboBox)(dlg, "CB_Supervisor").SelectedItem)
            Click(dlg, "B_Add")
            Click(dlg, "B_Add")
            Assert.Equal(3, dlg.Divers.Count)
            Assert.Equal(2, Ctl(Of ComboBox)(dlg.Divers(2), "Cb_Diver").Items.Count)
            Click(dlg, "B_Remove")
            Assert.Equal(2, dlg.Divers.Count)
            Assert.Equal(2, Ctl(Of Panel)(dlg, "Pl_Team").Controls.OfType(Of UC_ReportPage0_Diver)().Count())
            Assert.Same(team.Divers(0), dlg.Divers(0))
        End Using
    End Sub

    <Fact>
    Public Sub ClientProfilesSavedToTheUserRecordsAndReadBack()
        Using page As New UC_ReportPage0(), again As New UC_ReportPage0()
            page.DiveClients.Add(New DiveClient With {.clientprofile = "Harbour", .email = "ops@harbour.no"})
            page.DiveClients.Add(New DiveClient With {.clientprofile = "Oil rig", .phonenumber = "+47 555"})
            For Each line In Split(page.SaveClientInfo(), Environment.NewLine)
                again.InitClientInfo(line)
            Next
            Assert.Equal(2, again.DiveClients.Count)
            Dim combo As ComboBox = Ctl(Of ComboBox)(again, "cmbAnalyerList")
            Assert.Equal(2, combo.Items.Count)
            combo.SelectedItem = "Oil rig"
            Assert.Equal("+47 555", again.CurrentClient.phonenumber)
        End Using
    End Sub

    <Fact>
    Public Sub DiverReportPdfShowsDiverDepthsAndTimes()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "rpt" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim chart As String = Path.Combine(dir, "chart.jpg")
        Using bmp As New Bitmap(500, 200)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.LightBlue)
            End Using
            bmp.Save(chart, Imaging.ImageFormat.Jpeg)
        End Using
        Using diver As New UC_ReportPage0_Diver(0)
            SelectName(Ctl(Of ComboBox)(diver, "Cb_Diver"), "Per Olsen")
            ' What GenericReport's loaders draw: team row, table values, the chart on the next page.
            Dim w As New PdfWriter With {.CommentFile = True, .pdfTitle = "Dive report", .PaperSize = PdfWriter.pdfPaperSize.pdfLetter}
            w.ShowingText(1, 110, 455, Ctl(Of ComboBox)(diver, "Cb_Diver").Text, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            w.ShowingText(1, 50, 400, "Max depth", PdfWriter.pdfStandardFonts.Helvetica_Bold, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            w.ShowingText(1, 135, 400, "27.4 m", PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            w.ShowingText(1, 135, 385, "09:12:05 (left surface)", PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            w.LineHorizontal(1, 275, 382, 150, Color.Black, 1)
            w.colImages.Add("chart0", chart)
            w.DrawImg(2, "chart0", 50, 525, 500, 200, False)
            w.ShowingText(2, 50, 735, "10:41:30", PdfWriter.pdfStandardFonts.Times_Bold, 12, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            w.PageCount = 2
            w.WritePDF(Path.Combine(dir, "report.pdf"))
        End Using

        Dim pdf As String = Path.Combine(dir, "report.pdf")
        Assert.Matches("Pages:\s+2\n", Run("pdfinfo", pdf))
        Dim text As String = Run("pdftotext", pdf & " -")
        For Each shown In {"Per Olsen", "27.4 m", "09:12:05 (left surface)", "10:41:30"}
            Assert.Contains(shown, text)
        Next
        Assert.Contains("jpeg", Run("pdfimages", "-list " & pdf))
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub OnePageCustomReportPlacesTheLogosAndTheSheetValues()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "rpt" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim res As Type = GetType(UC_ReportPage0).Assembly.GetType("TalneVik.My.Resources.Resources")
        Using page As New UC_ReportPage0()
            Ctl(Of TextBox)(page, "TextBox185").Text = "Hansen"
            ' As ReportSeascapeMermaidPart1: the built-in logos are saved to files, then placed.
            Dim w As New PdfWriter With {.CommentFile = True, .PageCount = 1, .PaperSize = PdfWriter.pdfPaperSize.pdfLetter}
            For Each logo In {"UserLogo", "MermaidLogo", "SeascapeMermaidBanner"}
                CType(res.GetProperty(logo, BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Nothing), Bitmap).Save(Path.Combine(dir, logo & ".png"))
                w.colImages.Add(logo, Path.Combine(dir, logo & ".png"))
            Next
            w.DrawImg(1, "UserLogo", 50, 700, 144, 54, False)
            w.DrawImg(1, "MermaidLogo", 200, 700, 131, 63, False)
            w.DrawImg(1, "SeascapeMermaidBanner", 50, 680, 500, 15, False)
            w.ShowingText(1, 130, 80, Ctl(Of TextBox)(page, "TextBox185").Text, PdfWriter.pdfStandardFonts.Helvetica, 8, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft, 0)
            w.WritePDF(Path.Combine(dir, "custom.pdf"))
        End Using

        Dim pdf As String = Path.Combine(dir, "custom.pdf")
        Assert.Matches("Pages:\s+1\n", Run("pdfinfo", pdf))
        Assert.Contains("Hansen", Run("pdftotext", pdf & " -"))
        Assert.Equal(3, Run("pdfimages", "-list " & pdf).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length - 2)
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub ReportIsWrittenIntoTheProjectsPdfFolderAndItsChartImagesAreGone()
        Dim root As String = Path.Combine(Path.GetTempPath(), "rpt" & Guid.NewGuid().ToString("N"))
        Dim images As String = Path.Combine(root, "img") & Path.DirectorySeparatorChar
        Directory.CreateDirectory(images)
        Using start As New Frm0_ProjectSelection With {.FolderSystemData = root & Path.DirectorySeparatorChar, .FolderAllProjects = root}
            start.Show()
            start.TextBoxProjectName.Text = "Harbour"
            Click(start.ButtonCreateNewProject)                 ' makes the project's folders, then asks for the main window
            ' As PrintDiveReport saves and places the chart images, and ReportSeascapeMermaidPart1
            ' writes the PDF into ReportsFolder (built as Frm1_Main.GenericReport builds it) and
            ' deletes them.
            Dim w As New PdfWriter With {.PageCount = 1}
            ReportGraphics.LeftPanel().Save(images & AppText.ImgFileLeft)
            w.colImages.Add(AppText.ImgKeyLeft, images & AppText.ImgFileLeft)
            ReportGraphics.TopRightPanel().Save(images & AppText.ImgFileTopRight)
            w.colImages.Add(AppText.ImgKeyTopRight, images & AppText.ImgFileTopRight)
            ReportGraphics.BottomRightPanel().Save(images & AppText.ImgFileBottomRight)
            w.colImages.Add(AppText.ImgKeyBottomRight, images & AppText.ImgFileBottomRight)
            w.DrawImg(1, AppText.ImgKeyLeft, 50, 100, 190, 205, False)
            w.DrawImg(1, AppText.ImgKeyTopRight, 250, 255, 300, 50, False)
            w.DrawImg(1, AppText.ImgKeyBottomRight, 250, 100, 300, 150, False)
            Dim reportsFolder As String = start.FolderAllProjects & PathBackslash & start.strProjectName & SubFolderPDF
            w.WritePDF(reportsFolder & ProgramData.cFilePathSeparator & AppText.Str.ReportFilePrefix & AppText.Str.ReportFileExtension)
            For Each image In {AppText.Str.ProfileImageFile1, AppText.Str.ProfileImageFile2, AppText.Str.ProfileImageFile3}
                FileIO.FileSystem.DeleteFile(images & image)      ' throws on a missing file, as the report's delete does
            Next
            Assert.Equal(1, Directory.GetFiles(reportsFolder, "*.pdf").Length)
            Assert.Empty(Directory.GetFiles(images))
        End Using
        Directory.Delete(root, True)
    End Sub

    ''' <summary>LogReport and LogReportHeader are Frm1_Main's, so this runs only where the main window loads.</summary>
    <WindowsFact>
    Public Sub ReportLogHeaderAndLineHaveTheSameColumns()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "rpt" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(dir)
        FileManagement.ReadFiles()
        MainForm.folderdata = dir
        MainForm.UC_Report0 = New UC_ReportPage0()
        MainForm.UC_Report0.CurrentTeam.Divers.Add(New UC_ReportPage0_Diver(0))
        MainForm.UC_Report1 = New UC_ReportPage1()
        MainForm.UC_Dive = {New UC_DivePage(0)}
        MainForm.LogReport(0)                                   ' a new log: the header, then the line
        Dim lines() As String = File.ReadAllLines(dir & AppText.ReportLogFile)
        Assert.Equal(2, lines.Length)
        Assert.Equal(Split(lines(0), DataSeparater).Length, Split(lines(1), DataSeparater).Length)
        Directory.Delete(dir, True)
    End Sub

End Class

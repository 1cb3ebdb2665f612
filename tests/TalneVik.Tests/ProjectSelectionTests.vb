''' <summary>
''' The start: the project-selection window (Frm0_ProjectSelection) driven through its own buttons,
''' on a projects folder and a system-data folder of its own. Asking for the main window (Load,
''' Create) ends in a TypeLoadException under Mono, whose WinForms has no WPF for the main window's
''' tab host: what comes before it (folders, parm file) is what these tests see.
''' </summary>
Public Class ProjectSelectionTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own folder under the temp path, named with a fresh GUID, so
    ''' tests never share projects, parm files or export targets. Dispose deletes the whole tree.
    ''' </summary>
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "tv-start-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' The trailing separator lets the tests build paths by plain concatenation, for example
    ''' Projects &amp; "Pier".
    ''' </summary>
    Private ReadOnly SystemData As String = Path.Combine(Root, "system") & Path.DirectorySeparatorChar
    Private ReadOnly Projects As String = Path.Combine(Root, "projects") & Path.DirectorySeparatorChar
    ''' <summary>
    ''' Every window opened by Start is kept here so that Dispose can release it before the folders
    ''' are removed.
    ''' </summary>
    Private ReadOnly Windows As New List(Of Frm0_ProjectSelection)

    Public Sub New()
        Directory.CreateDirectory(SystemData)
        Directory.CreateDirectory(Projects)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each w In Windows
            w.Dispose()
        Next
        ' Windows are disposed first. Then the root is deleted recursively, which takes the system
        ' folder with its parm file and any export target with it.
        Directory.Delete(Root, True)
    End Sub

    ''' <summary>Starts the window as the program does, on this test's folders.</summary>
    Private Function Start() As Frm0_ProjectSelection
        Dim w As New Frm0_ProjectSelection()
        ' The folders are set before Show, so whatever the window reads when it is shown comes
        ' from this test's folders.
        w.FolderSystemData = SystemData
        w.FolderAllProjects = Projects
        w.Show()
        ' DoEvents lets the work queued by showing the window run before the test inspects the
        ' controls.
        Application.DoEvents()
        Windows.Add(w)
        Return w
    End Function

    Private Function ParmLines() As String()
        ' Reads the parm file that the window writes into the system-data folder. The asserts read
        ' its lines as key;value pairs.
        Return File.ReadAllLines(SystemData & Path.DirectorySeparatorChar & FileProjectParm)
    End Function

    <Fact>
    Public Sub ListsProjectsWithDateAndSize_ChangesSetsAndReturnsToTheDefaultFolder()
        Directory.CreateDirectory(Projects & "Harbour")
        ' New Byte(1535) holds 1536 bytes, which is 1.5 KB. The size column shows this as "2 KB",
        ' and the empty Pier folder as "0 B".
        File.WriteAllBytes(Projects & "Harbour" & Path.DirectorySeparatorChar & "log.txt", New Byte(1535) {})
        Directory.CreateDirectory(Projects & "Pier")
        Dim other As String = Path.Combine(Root, "other")
        Directory.CreateDirectory(Path.Combine(other, "Dam"))
        Dim w = Start()

        ' The list view's order is not relied on: rows are sorted by name before they are
        ' compared.
        Dim rows = w.ListViewProjects.Items.Cast(Of ListViewItem).OrderBy(Function(i) i.Text).ToList()
        Assert.Equal({"Harbour", "Pier"}, rows.Select(Function(i) i.Text))
        Assert.Equal(Directory.GetCreationTime(Projects & "Harbour").ToShortDateString, rows(0).SubItems(1).Text)
        Assert.Equal("2 KB", rows(0).SubItems(2).Text)
        Assert.Equal("0 B", rows(1).SubItems(2).Text)

        ' Another folder shown and set as default; the default is written to the parm file.
        Ctl(Of TextBox)(w, "TextBoxProjectFolder").Text = other
        Click(Ctl(Of Button)(w, "B_SetAsDefault"))
        Assert.Contains(txtFolderProjects & ";" & other, ParmLines())
        ' The text box is pointed back at Projects, yet the next click lists only Dam.
        ' Move-to-default therefore goes to the stored default, not to the text box contents.
        Ctl(Of TextBox)(w, "TextBoxProjectFolder").Text = Projects
        Click(Ctl(Of Button)(w, "B_MoveToDefault"))
        Assert.Equal({"Dam"}, w.ListViewProjects.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        ' The next start shows the default folder.
        Assert.Equal(other, Ctl(Of TextBox)(Start(), "TextBoxProjectFolder").Text)
    End Sub

    <Fact>
    Public Sub CreateMakesTheFoldersAndParmFile_RefusesAnEmptyBlankOrExistingName()
        Directory.CreateDirectory(Projects & "Pier")
        Dim w = Start()
        w.TextBoxProjectName.Text = "x"
        ' The name is typed and then cleared, so the empty name is reached through a text change
        ' rather than left at its start value.
        w.TextBoxProjectName.Text = ""
        Click(w.ButtonCreateNewProject)
        ' A refused name writes no parm file. This is checked for both the empty and the blank
        ' name.
        Assert.False(File.Exists(SystemData & Path.DirectorySeparatorChar & FileProjectParm))
        w.TextBoxProjectName.Text = "  "
        Click(w.ButtonCreateNewProject)
        Assert.False(File.Exists(SystemData & Path.DirectorySeparatorChar & FileProjectParm))

        ' "pier" differs from the existing Pier only in case and is still refused: no second
        ' folder appears.
        w.TextBoxProjectName.Text = "pier"
        Assert.Equal(1, Click(w.ButtonCreateNewProject))
        Assert.Equal({"Pier"}, Directory.GetDirectories(Projects).Select(Function(d) Path.GetFileName(d)))

        w.TextBoxProjectName.Text = "Harbour"
        Assert.Equal(0, Click(w.ButtonCreateNewProject))
        For Each folder In {SubFolderPhotos, SubFolderScans, SubFolderDigitalDocument, SubFolderPDF}
            Assert.True(Directory.Exists(Projects & Path.DirectorySeparatorChar & "Harbour" & folder), folder)
        Next
        ' After creation the window keeps the name and hides itself. With no system-type button
        ' clicked, the parm file records type 0.
        Assert.Equal("Harbour", w.strProjectName)
        Assert.False(w.Visible)
        Assert.Contains(txtSystemType & ";0", ParmLines())
    End Sub

    <Fact>
    Public Sub CreateClosesTheLoadingWindowOnARefusedName_KeepsAccentedLetters()
        Directory.CreateDirectory(Projects & "Pier")
        Dim w = Start()
        w.TextBoxProjectName.Text = "pier"
        Assert.Equal(1, Click(w.ButtonCreateNewProject))
        ' The refused name leaves no progress window among the application's open forms.
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is Frm0_ProgressBar)

        ' A name with an accented letter is kept as typed in the created folder's path.
        w.TextBoxProjectName.Text = "Tauchgang Müller"
        Click(w.ButtonCreateNewProject)
        Assert.True(Directory.Exists(Projects & Path.DirectorySeparatorChar & "Tauchgang Müller" & SubFolderPDF))
    End Sub

    <Fact>
    Public Sub DeleteAsksFirst_LoadWritesFoldersAndParmThenAsksForTheMainWindow()
        Directory.CreateDirectory(Projects & "Pier")
        Dim w = Start()
        w.ListViewProjects.Items(0).Selected = True
        ' With the confirmation answered No the folder stays. Answered Yes, it is removed and the
        ' list empties.
        Click(w.ButtonDeleteProject, DialogResult.No)
        Assert.True(Directory.Exists(Projects & "Pier"))
        w.ListViewProjects.Items(0).Selected = True
        Assert.Equal(1, Click(w.ButtonDeleteProject, DialogResult.Yes))
        Assert.False(Directory.Exists(Projects & "Pier"))
        Assert.Equal(0, w.ListViewProjects.Items.Count)

        Directory.CreateDirectory(Projects & "Dam")
        ' Dam was created after the window started, so the list is reread before Dam can be
        ' selected.
        Click(Ctl(Of Button)(w, "B_MoveToDefault"))
        w.ListViewProjects.Items(0).Selected = True
        Click(w.ButtonLoadProject)
        Assert.True(Directory.Exists(Projects & Path.DirectorySeparatorChar & "Dam" & SubFolderPDF))
        ' Loading writes the project name on the third line of the parm file.
        Assert.Equal(txtProjectName & ";Dam", ParmLines()(2))
        Assert.False(w.Visible)
    End Sub

    <Fact>
    Public Sub ExportCopiesTheProjectIntoTheChosenFolderWithTheProgressWindow()
        Directory.CreateDirectory(Projects & "Pier" & SubFolderPhotos)
        File.WriteAllText(Projects & "Pier" & SubFolderPhotos & Path.DirectorySeparatorChar & "a.jpg", "photo")
        Dim target As String = Path.Combine(Root, "usb")
        Directory.CreateDirectory(target)
        Dim w = Start()
        w.ListViewProjects.Items(0).Selected = True
        ' The folder dialog is answered as a user would: the target folder chosen, then OK.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   Dim tree = f.Controls.Cast(Of Control).FirstOrDefault(Function(c) c.GetType().Name = "FolderBrowserTreeView")
                                   If tree Is Nothing Then Continue For
                                   Dim dialog = tree.GetType().GetField("parentDialog", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(tree)
                                   GetType(FolderBrowserDialog).GetField("selectedPath", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(dialog, target)
                                   f.DialogResult = DialogResult.OK
                               Next
                           End Sub
        t.Start()
        w.ButtonExportProject.PerformClick()
        t.Dispose()
        ' The export copies the project into a folder of its own name inside the target, keeping
        ' its subfolders and file contents.
        Assert.Equal("photo", File.ReadAllText(Path.Combine(target, "Pier") & SubFolderPhotos & Path.DirectorySeparatorChar & "a.jpg"))
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is Frm0_ProgressBar)
    End Sub

    <Fact>
    Public Sub SystemTypeCamerasAndKeyboardAreSavedAndComeBackAtTheNextStart()
        Dim w = Start()
        Click(w.B_DataOnly)
        Click(w.B_CamPlus)
        Click(w.B_CamPlus)
        Click(w.B_Touch)
        Assert.True(w.ShowVirtualKeyboard)
        ' Data-only, two camera increments and the keyboard choice are stored only when
        ' Set-as-default is clicked.
        Click(Ctl(Of Button)(w, "B_SetAsDefault"))

        Dim again = Start()
        Assert.Equal(CByte(2), again.SystemType)
        ' Two increments give three cameras, so the count started at one.
        Assert.Equal(3D, again.NUD_Cams.Value)
        Assert.Equal(txtKeyboardOff, again.B_Touch.Text)
        ' HD selects system type 1, minus lowers 3 to 2, and Touch turns the keyboard back off, as
        ' the third start shows.
        Click(again.ButtonHD)
        Click(again.B_CamMinus)
        Click(again.B_Touch)
        Click(Ctl(Of Button)(again, "B_SetAsDefault"))
        Dim third = Start()
        Assert.Equal(CByte(1), third.SystemType)
        Assert.Equal(2D, third.NUD_Cams.Value)
        Assert.False(third.ShowVirtualKeyboard)
    End Sub

    <Fact>
    Public Sub TextSetComesFromTheTextSettingsFile()
        ' With no text settings file the German set is shown.
        Assert.Equal(txtProjectSelectionTitleDEU, Start().Text)
        ' The settings file is written with two language lines, 3 and then 1. The window then
        ' shows the English title and button texts.
        File.WriteAllText(SystemData & SysTextParm, txtSelectedLanguage & ";3" & Environment.NewLine & txtSelectedLanguage & ";1")
        Dim w = Start()
        Assert.Equal(txtProjectSelectionTitleENG, w.Text)
        Assert.Equal(txtLoadProjectENG, w.ButtonLoadProject.Text)
    End Sub
End Class

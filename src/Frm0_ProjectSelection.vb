''' <summary>
''' Lets the user pick, create, delete or export project folders inside a chosen parent folder, and
''' set a system type, a camera count and a touch-keyboard mode before the main form opens. On Load,
''' InitConfigurationParameters reads a key;value parameter file from the application-data folder,
''' or built-in defaults, then applies a text set through InitDialogTextProjectSelection and fills
''' the list through ShowProjects. The selection, focus and text handlers share one rule: either a
''' listed project is selected and Load, Delete and Export are enabled, or a new name is being typed
''' and only Create is enabled. SaveProjectsParm writes the same keys back, so settings made here
''' return on the next load. Creating or loading a project builds its folder and four subfolders,
''' hides this form and shows frmFrontOffice.
''' </summary>
Public Class Frm0_ProjectSelection
    ''' <summary>
    ''' Set to txtCreateProject or txtLoadProject just before the settings are saved and the main
    ''' form is shown; it stays Nothing until one of those actions runs.
    ''' </summary>
    Public ProjectAction As String = Nothing
    ''' <summary>
    ''' Holds the name of the project last selected, deleted, exported, created or loaded. It is
    ''' also written to the parameter file under txtProjectName and read back from it.
    ''' </summary>
    Public strProjectName As String
    ''' <summary>
    ''' Parameter files are read from and written to this folder; the value already ends with
    ''' PathBackslash.
    ''' </summary>
    Public FolderSystemData As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & PathBackslash
    ''' <summary>
    ''' Default parent folder for projects; starts as the Documents folder and is replaced by the
    ''' txtFolderProjects entry of the parameter file, by B_SetAsDefault, or when a project is
    ''' created or loaded.
    ''' </summary>
    Public FolderAllProjects As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & PathBackslash
    Public FileProjectsParm As String = FileProjectParm
    ''' <summary>
    ''' The value 2 is also used, for B_DataOnly; InitForm treats any value other than 1 or 2 like
    ''' 0.
    ''' </summary>
    Public SystemType As Byte = 0 '0 = SD 1 = HD
    ''' <summary>
    ''' Kept between 1 and 4: InitForm clamps loaded values, and the plus and minus buttons stop at
    ''' those bounds.
    ''' </summary>
    Public CamQty As Byte = 1
    Public ShowVirtualKeyboard As Boolean = True

    Sub New()

        ' Cette méthode est requise par le concepteur.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Sizes the three columns to a half and two quarters of the list width, so a width of 800
    ''' pixels gives 400, 200 and 200, then loads the settings. CamQty is clamped after loading
    ''' because the file may hold any byte. Assigning NUD_Cams raises NUD_Cams_ValueChanged, which
    ''' copies the value back into CamQty. Exceptions here are swallowed, so a failure leaves the
    ''' designer layout in place.
    ''' </summary>
    Private Sub InitForm(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.DoubleBuffered = True
        ListViewProjects.Columns(0).Width = Math.Floor(ListViewProjects.Width * 1 / 2)
        ListViewProjects.Columns(1).Width = Math.Floor(ListViewProjects.Width * 1 / 4)
        ListViewProjects.Columns(2).Width = Math.Floor(ListViewProjects.Width * 1 / 4)

        Try
            InitConfigurationParameters()
            If CamQty < 1 Or CamQty > 4 Then CamQty = 1
            NUD_Cams.Value = CamQty


            ' Only the button matching the saved type is restyled as selected; the other two keep
            ' their designer style until a type button is clicked.
            Select Case SystemType
                Case 1
                    ButtonDesign(ButtonHD, System.Drawing.Color.Black, System.Drawing.Color.Maroon, System.Windows.Forms.FlatStyle.Flat)
                Case 2
                    ButtonDesign(B_DataOnly, System.Drawing.Color.Black, System.Drawing.Color.Maroon, System.Windows.Forms.FlatStyle.Flat)
                Case Else
                    ButtonDesign(ButtonSD, System.Drawing.Color.Black, System.Drawing.Color.Maroon, System.Windows.Forms.FlatStyle.Flat)
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Splits the parameter text into lines of key;value pairs in the system default encoding and
    ''' applies each known key; unknown keys are ignored, and a repeated key overrides the earlier
    ''' one. Any exception jumps to the Catch. That includes a line with a known key but no ';', or
    ''' a value that Byte.Parse or Boolean.Parse rejects. In that case the fallback values are set
    ''' and the text set and project list are not loaded.
    ''' </summary>
    Private Sub InitConfigurationParameters()
        Try
            Dim FileConfig As String = FolderSystemData & PathBackslash & FileProjectsParm
            ' Uses the same key;value layout that SaveProjectsParm writes, built from the fields'
            ' initial values, so a first start shows the default folder.
            Dim InitialConfig As String = txtGetTextFromProjectDB & ";" & FolderAllProjects & Environment.NewLine & txtSystemType & ";" & SystemType & Environment.NewLine & txtCamQty & ";" & CamQty & Environment.NewLine
            Dim ConfigToProjects As String

            If System.IO.File.Exists(FileConfig) = True Then
                ConfigToProjects = My.Computer.FileSystem.ReadAllText(FileConfig, System.Text.Encoding.Default)
            Else
                ConfigToProjects = InitialConfig
            End If

            Dim Lines() As String = Split(ConfigToProjects, Environment.NewLine)
            For i As Integer = 0 To Lines.GetUpperBound(0)
                Dim Singleline() As String = Split(Lines(i), ";")
                Select Case Singleline(0)
                    Case txtFolderProjects
                        FolderAllProjects = Singleline(1)
                    Case txtGetTextFromProjectDB
                        TextBoxProjectFolder.Text = Singleline(1)
                    Case txtProjectName
                        strProjectName = Singleline(1)
                    Case txtSystemType
                        SystemType = Byte.Parse(Singleline(1))
                    Case txtCamQty
                        CamQty = Byte.Parse(Singleline(1))
                    Case txtVirtualKeyboard
                        ShowVirtualKeyboard = Boolean.Parse(Singleline(1))
                        ' The button shows the action that would switch the keyboard the other
                        ' way, so a shown keyboard gives txtKeyboardOff.
                        If ShowVirtualKeyboard = True Then
                            B_Touch.Text = txtKeyboardOff
                        Else
                            B_Touch.Text = txtKeyboardOn
                        End If
                End Select
            Next

            ' The default folder is created only when it is the one being shown. Any other saved
            ' folder is listed as it is; if it is missing, ShowProjects ends in its Catch with an
            ' empty list.
            If TextBoxProjectFolder.Text = FolderAllProjects Then
                My.Computer.FileSystem.CreateDirectory(FolderAllProjects)
            End If
            InitDialogTextProjectSelection()
            ShowProjects()
        Catch ex As Exception
            ' These are fallback values only. The language text and the project list stay as they
            ' were, because the two calls above are skipped.
            TextBoxProjectFolder.Text = FolderAllProjects
            SystemType = 0
            CamQty = 1
            ShowVirtualKeyboard = False
            B_Touch.Text = txtKeyboardOn
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the list from the direct subfolders of the folder in TextBoxProjectFolder; each row
    ''' holds the name, creation date and total size from DirSize and ConvertSize. The progress bar
    ''' grows by floor(100 / count) per folder, so the sum stays within 100. For example, 3 folders
    ''' step 33, 66 and 99, while more than 100 folders give a step of 0 and the bar stays at 0. A
    ''' missing or unreadable folder leaves an empty list.
    ''' </summary>
    Private Sub ShowProjects()
        Try
            ListViewProjects.Items.Clear()
            Dim theDir As New System.IO.DirectoryInfo(TextBoxProjectFolder.Text)
            Dim dia() As System.IO.DirectoryInfo
            dia = theDir.GetDirectories

            Dim ProgBarCounter As Integer = 0
            Dim ProgBarMultiplier As Integer = 0
            Try
                If dia.Length > 0 Then ProgBarMultiplier = Math.Floor(100 / dia.Length)
            Catch ex As Exception
            End Try

            For Each dip As System.IO.DirectoryInfo In dia

                Dim name As String = dip.Name
                Dim FolderCreationTime As String = dip.CreationTime.ToShortDateString
                Dim DirectorySize As Long = DirSize(dip)
                Dim sizeReadable As String = ConvertSize(DirectorySize)
                ' Every project row uses image index 2 of the list's image list.
                Dim lvi As New ListViewItem(name, 2)
                lvi.SubItems.Add(FolderCreationTime)
                lvi.SubItems.Add(sizeReadable)
                ListViewProjects.Items.Add(lvi)

                ProgBarCounter = ProgBarCounter + ProgBarMultiplier
                ProgressBar1.Visible = True
                ProgressBar1.Value = ProgBarCounter
                ProgressBar1.Refresh()
            Next
            ProgressBar1.Visible = False
            ProgressBar1.Value = 100

            ' Clearing the name raises TextChanged when it held text, and that handler enables
            ' Create. The lines below run afterwards and disable all four buttons, so none is
            ' enabled until the user selects a project or types.
            ListViewProjects.SelectedItems.Clear()
            TextBoxProjectName.Clear()

            ButtonCreateNewProject.FlatStyle = Windows.Forms.FlatStyle.Flat
            ButtonLoadProject.FlatStyle = Windows.Forms.FlatStyle.Flat
            ButtonDeleteProject.FlatStyle = Windows.Forms.FlatStyle.Flat
            ButtonExportProject.FlatStyle = Windows.Forms.FlatStyle.Flat

            ButtonCreateNewProject.Enabled = False
            ButtonLoadProject.Enabled = False
            ButtonDeleteProject.Enabled = False
            ButtonExportProject.Enabled = False
        Catch ex As Exception
            ListViewProjects.Items.Clear()
            ProgressBar1.Visible = False
        End Try
    End Sub


    ''' <summary>
    ''' Does nothing unless the trimmed name is non-empty and differs from txtKeyboardOn. The name
    ''' is compared against every listed project without regard to case, so "Alpha" and "ALPHA"
    ''' clash; a clash shows a message, closes the loading form and skips creation. Otherwise it
    ''' creates the project folder and its four subfolders under the current parent folder and saves
    ''' the settings. Control then passes to frmFrontOffice.
    ''' </summary>
    Private Sub ButtonCreateNewProject_Click(sender As Object, e As EventArgs) Handles ButtonCreateNewProject.Click
        If Trim(TextBoxProjectName.Text) <> "" And TextBoxProjectName.Text <> txtKeyboardOn Then
            frmLoading.Text = txtCreateProject
            frmLoading.Status.Text = txtloading
            frmLoading.ProgressBar1.Value = 10
            frmLoading.Show()
            frmLoading.Refresh()
            ProjectAction = txtCreateProject
            ' Runs before the name is normalised and checked, so the current settings reach the
            ' file even when creation is then refused.
            SaveProjectsParm()
            ' Encodes the name with txtFPEncoding, decodes the bytes as UTF-8 and drops trailing
            ' spaces; the folder is created from this result. Assigning Text raises TextChanged,
            ' which clears the list selection.
            TextBoxProjectName.Text = RTrim(System.Text.Encoding.UTF8.GetString(System.Text.Encoding.GetEncoding(txtFPEncoding).GetBytes(TextBoxProjectName.Text)))
            Dim AllItems = ListViewProjects.Items
            Dim ProjectFileExist As Boolean = False
            For Each ExistingProject As ListViewItem In AllItems
                If StrComp(TextBoxProjectName.Text, ExistingProject.SubItems(0).Text, CompareMethod.Text) = 0 Then
                    MessageBox.Show(txtProject & TextBoxProjectName.Text & txtAlreadyExcist)
                    frmLoading.Close()
                    ProjectFileExist = True
                    TextBoxProjectName.Focus()
                End If
            Next
            If ProjectFileExist = False Then
                Dim TargetsubFolderSfx As String = TextBoxProjectFolder.Text & PathBackslash & TextBoxProjectName.Text
                My.Computer.FileSystem.CreateDirectory(TargetsubFolderSfx)
                My.Computer.FileSystem.CreateDirectory(TargetsubFolderSfx & SubFolderPhotos)
                My.Computer.FileSystem.CreateDirectory(TargetsubFolderSfx & SubFolderScans)
                My.Computer.FileSystem.CreateDirectory(TargetsubFolderSfx & SubFolderDigitalDocument)
                My.Computer.FileSystem.CreateDirectory(TargetsubFolderSfx & SubFolderPDF)
                SaveProjectsParm()
                strProjectName = TextBoxProjectName.Text
                FolderAllProjects = TextBoxProjectFolder.Text
                ' Hiding, not closing, keeps this form and its public fields in memory.
                Me.Hide()
                ShowInTaskbar = False
                frmFrontOffice.Text = txtProject & " " & strProjectName & " " & txtProjectIsRunning
                ' The main form is shown minimized while InitMainForm runs and only then set to
                ' Normal.
                frmFrontOffice.WindowState = System.Windows.Forms.FormWindowState.Minimized
                frmFrontOffice.Show()
                frmFrontOffice.InitMainForm()
                frmFrontOffice.WindowState = System.Windows.Forms.FormWindowState.Normal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the selected project; the loading form is shown and the settings saved before the
    ''' selection is checked. CreateDirectory leaves existing folders untouched, so these calls only
    ''' add whichever of the project folder and its four subfolders are missing. The hand-over to
    ''' frmFrontOffice matches ButtonCreateNewProject_Click.
    ''' </summary>
    Private Sub ButtonLoadProject_Click(sender As Object, e As EventArgs) Handles ButtonLoadProject.Click
        frmLoading.Text = txtCreateProject
        frmLoading.Status.Text = txtloading
        frmLoading.ProgressBar1.Value = 10
        frmLoading.Show()
        frmLoading.Refresh()
        ProjectAction = txtLoadProject
        SaveProjectsParm()
        Dim SubFolder As String
        Dim ProjectSelection = ListViewProjects.SelectedItems
        If ProjectSelection.Count > 0 Then
            Dim SelectedProject As ListViewItem = ProjectSelection(0)
            strProjectName = SelectedProject.SubItems(0).Text
            SubFolder = TextBoxProjectFolder.Text & PathBackslash & strProjectName
            My.Computer.FileSystem.CreateDirectory(SubFolder)
            My.Computer.FileSystem.CreateDirectory(SubFolder & SubFolderPhotos)
            My.Computer.FileSystem.CreateDirectory(SubFolder & SubFolderScans)
            My.Computer.FileSystem.CreateDirectory(SubFolder & SubFolderDigitalDocument)
            My.Computer.FileSystem.CreateDirectory(SubFolder & SubFolderPDF)
            ' Only the in-memory default changes here; SaveProjectsParm already ran above.
            FolderAllProjects = TextBoxProjectFolder.Text
            Me.Hide()
            ShowInTaskbar = False
            frmFrontOffice.Text = txtProject & " " & strProjectName & " " & txtProjectIsRunning
            frmFrontOffice.WindowState = System.Windows.Forms.FormWindowState.Minimized
            frmFrontOffice.Show()
            frmFrontOffice.InitMainForm()
            frmFrontOffice.WindowState = System.Windows.Forms.FormWindowState.Normal
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the selected project folder with all its contents; a
    ''' failed delete is ignored. The list is rebuilt after either answer, which also clears the
    ''' selection and disables the buttons.
    ''' </summary>
    Private Sub ButtonDeleteProject_Click(sender As Object, e As EventArgs) Handles ButtonDeleteProject.Click
        Dim SelectedProject As ListViewItem = ListViewProjects.SelectedItems(0)
        strProjectName = SelectedProject.SubItems(0).Text
        Dim MsgBoxResponse As MsgBoxResult = MessageBox.Show(txtAskDeleteProjectA & strProjectName & txtAskDeleteProjectB, txtSure, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If MsgBoxResponse = MsgBoxResult.Yes Then
            Try
                System.IO.Directory.Delete(TextBoxProjectFolder.Text & PathBackslash & strProjectName, True)
            Catch
            End Try
        End If
        ShowProjects()
    End Sub

    ''' <summary>
    ''' Lets the user pick a target folder, starting at the Desktop. It then copies the whole
    ''' project folder into a new folder of the same name there through DirectoryCopy, with
    ''' DisplayProgressChanged updating the loading form. Any exception from the copy is shown in a
    ''' message box, and cancelling the dialog copies nothing.
    ''' </summary>
    Private Sub ButtonExportProject_Click(sender As Object, e As EventArgs) Handles ButtonExportProject.Click
        Dim fsd As New System.Windows.Forms.FolderBrowserDialog
        Dim SelectedProject As ListViewItem = ListViewProjects.SelectedItems(0)
        strProjectName = SelectedProject.SubItems(0).Text
        fsd.ShowNewFolderButton = True
        fsd.RootFolder = System.Environment.SpecialFolder.Desktop
        fsd.SelectedPath = Nothing
        strProjectName = SelectedProject.SubItems(0).Text
        fsd.Description = txtExportProjectA & " " & strProjectName & txtExportProjectB
        If fsd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim diSource As New IO.DirectoryInfo(TextBoxProjectFolder.Text & PathBackslash & strProjectName)
                frmLoading.Text = txtExportProject
                frmLoading.Status.Text = txtExportload
                frmLoading.Show()
                DirectoryCopy.DirectoryCopy(diSource, fsd.SelectedPath & PathBackslash & strProjectName, New TalneVik.DirectoryCopy.ProgressEventHandler(AddressOf DisplayProgressChanged))
                frmLoading.Close()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Uses the same logic as ListViewProjects_ItemSelectionChanged, so focusing the list with an
    ''' item already selected restores the Load, Delete and Export state. With a selection, those
    ''' three buttons are enabled and Create is disabled; without one, all four are disabled. In
    ''' both cases the name box is cleared.
    ''' </summary>
    Private Sub ListViewProjects_GotFocus(sender As Object, e As EventArgs) Handles ListViewProjects.GotFocus
        Dim curItems As ListView.SelectedListViewItemCollection = ListViewProjects.SelectedItems
        If curItems.Count > 0 Then
            Dim SelectedProject As ListViewItem = curItems.Item(0)
            strProjectName = SelectedProject.SubItems(0).Text
            ButtonLoadProject.FlatStyle = Windows.Forms.FlatStyle.Standard
            ButtonDeleteProject.FlatStyle = Windows.Forms.FlatStyle.Standard
            ButtonExportProject.FlatStyle = Windows.Forms.FlatStyle.Standard
            ButtonCreateNewProject.FlatStyle = Windows.Forms.FlatStyle.Flat
            ButtonLoadProject.Enabled = True
            ButtonDeleteProject.Enabled = True
            ButtonExportProject.Enabled = True
            ButtonCreateNewProject.Enabled = False
            TextBoxProjectName.Clear()
        Else
            ButtonLoadProject.FlatStyle = Windows.Forms.FlatStyle.Flat
            ButtonDeleteProject.FlatStyle = Windows.Forms.FlatStyle.Flat
            ButtonExportProject.FlatStyle = Windows.Forms.FlatStyle.Flat
            ButtonCreateNewProject.FlatStyle = Windows.Forms.FlatStyle.Flat
            ButtonLoadProject.Enabled = False
            ButtonDeleteProject.Enabled = False
            ButtonExportProject.Enabled = False
            ButtonCreateNewProject.Enabled = False
            TextBoxProjectName.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Runs on both selecting and deselecting. It reads SelectedItems rather than e, so the buttons
    ''' follow whatever is selected once the change is done. Clearing the name box raises
    ''' TextChanged when it held text, and that handler clears the selection again.
    ''' </summary>
    Private Sub ListViewProjects_ItemSelectionChanged(sender As Object, e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewProjects.ItemSelectionChanged
        Dim curItems As ListView.SelectedListViewItemCollection = ListViewProjects.SelectedItems
        If curItems.Count > 0 Then
            Dim SelectedProject As ListViewItem = curItems.Item(0)
            strProjectName = SelectedProject.SubItems(0).Text
            ButtonLoadProject.FlatStyle = Windows.Forms.FlatStyle.Standard
            ButtonDeleteProject.FlatStyle = Windows.Forms.FlatStyle.Standard
            ButtonExportProject.FlatStyle = Windows.Forms.FlatStyle.Standard
            ButtonCreateNewProject.FlatStyle = Windows.Forms.FlatStyle.Flat
            ButtonLoadProject.Enabled = True
            ButtonDeleteProject.Enabled = True
            ButtonExportProject.Enabled = True
            ButtonCreateNewProject.Enabled = False
            TextBoxProjectName.Clear()
        Else
            ButtonLoadProject.FlatStyle = Windows.Forms.FlatStyle.Flat
            ButtonDeleteProject.FlatStyle = Windows.Forms.FlatStyle.Flat
            ButtonExportProject.FlatStyle = Windows.Forms.FlatStyle.Flat
            ButtonCreateNewProject.FlatStyle = Windows.Forms.FlatStyle.Flat
            ButtonLoadProject.Enabled = False
            ButtonDeleteProject.Enabled = False
            ButtonExportProject.Enabled = False
            ButtonCreateNewProject.Enabled = False
            TextBoxProjectName.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Writes six key;value lines in the system default encoding, in the format
    ''' InitConfigurationParameters reads back, and creates the application-data folder if it is
    ''' missing. Both the default folder (txtFolderProjects) and the folder now shown
    ''' (txtGetTextFromProjectDB) are stored. The next start therefore lists the folder last shown,
    ''' while B_MoveToDefault goes back to the saved default. Any error is swallowed.
    ''' </summary>
    Public Sub SaveProjectsParm()
        Try
            Dim ParmToFile = Nothing
            ParmToFile = txtFolderProjects & ";" & FolderAllProjects
            ParmToFile += Environment.NewLine & txtGetTextFromProjectDB & ";" & TextBoxProjectFolder.Text
            ParmToFile += Environment.NewLine & txtProjectName & ";" & strProjectName
            ParmToFile += Environment.NewLine & txtSystemType & ";" & SystemType.ToString
            ParmToFile += Environment.NewLine & txtCamQty & ";" & CamQty.ToString
            ParmToFile += Environment.NewLine & txtVirtualKeyboard & ";" & ShowVirtualKeyboard.ToString
            If System.IO.Directory.Exists(FolderSystemData) = False Then
                My.Computer.FileSystem.CreateDirectory(FolderSystemData)
            End If
            System.IO.File.WriteAllText(FolderSystemData & PathBackslash & FileProjectsParm, ParmToFile, System.Text.Encoding.Default)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After Cancel, SelectedPath still holds the folder set above, so the reload shows the same
    ''' folder again.
    ''' </summary>
    Private Sub ButtonProjectFolder_Click(sender As Object, e As EventArgs) Handles ButtonProjectFolder.Click
        Dim fsd As New System.Windows.Forms.FolderBrowserDialog
        fsd.ShowNewFolderButton = True
        fsd.RootFolder = System.Environment.SpecialFolder.MyComputer
        fsd.SelectedPath = TextBoxProjectFolder.Text
        fsd.Description = txtGetProjectDB
        fsd.ShowDialog()
        TextBoxProjectFolder.Text = fsd.SelectedPath
        ShowProjects()
    End Sub

    ''' <summary>
    ''' Switches the view back to the default folder, creating it first so ShowProjects finds it
    ''' even on first use.
    ''' </summary>
    Private Sub B_MoveToDefault_Click(sender As Object, e As EventArgs) Handles B_MoveToDefault.Click
        TextBoxProjectFolder.Text = FolderAllProjects
        My.Computer.FileSystem.CreateDirectory(FolderAllProjects)
        ShowProjects()
    End Sub

    ''' <summary>
    ''' Makes the folder now shown the default and saves it at once, together with every other
    ''' current setting.
    ''' </summary>
    Private Sub B_SetAsDefault_Click(sender As Object, e As EventArgs) Handles B_SetAsDefault.Click
        FolderAllProjects = TextBoxProjectFolder.Text
        SaveProjectsParm()
    End Sub

    ''' <summary>
    ''' Any edit of the name switches the form to create mode: the list selection is dropped and
    ''' only Create is enabled. When the text equals txtKeyboardOn, the value
    ''' ButtonCreateNewProject_Click also refuses, Create is disabled again.
    ''' </summary>
    Private Sub TextBoxProjectName_TextChanged(sender As Object, e As EventArgs) Handles TextBoxProjectName.TextChanged
        ListViewProjects.SelectedItems.Clear()
        ButtonCreateNewProject.FlatStyle = Windows.Forms.FlatStyle.Standard
        ButtonLoadProject.FlatStyle = Windows.Forms.FlatStyle.Flat
        ButtonDeleteProject.FlatStyle = Windows.Forms.FlatStyle.Flat
        ButtonExportProject.FlatStyle = Windows.Forms.FlatStyle.Flat
        ButtonCreateNewProject.Enabled = True
        ButtonLoadProject.Enabled = False
        ButtonDeleteProject.Enabled = False
        ButtonExportProject.Enabled = False
        If TextBoxProjectName.Text = txtKeyboardOn Then
            ButtonCreateNewProject.FlatStyle = Windows.Forms.FlatStyle.Flat
            ButtonCreateNewProject.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Shows the virtual keyboard on each click while it is turned on; errors from VirtualKeyboard
    ''' are ignored.
    ''' </summary>
    Private Sub TextBoxProjectNameClick(sender As Object, e As EventArgs) Handles TextBoxProjectName.Click
        Try
            If ShowVirtualKeyboard = True Then
                VirtualKeyboard.ShowVirtualKeyboard()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Entering the name box enables Create even while the box is empty;
    ''' ButtonCreateNewProject_Click still ignores blank names.
    ''' </summary>
    Private Sub TextBoxProjectName_GotFocus(sender As Object, e As EventArgs) Handles TextBoxProjectName.GotFocus
        ButtonCreateNewProject.FlatStyle = Windows.Forms.FlatStyle.Standard
        ButtonLoadProject.FlatStyle = Windows.Forms.FlatStyle.Flat
        ButtonDeleteProject.FlatStyle = Windows.Forms.FlatStyle.Flat
        ButtonExportProject.FlatStyle = Windows.Forms.FlatStyle.Flat
        ButtonCreateNewProject.Enabled = True
        ButtonLoadProject.Enabled = False
        ButtonDeleteProject.Enabled = False
        ButtonExportProject.Enabled = False
    End Sub


    ''' <summary>
    ''' Adds up file lengths in the folder and, recursively, in every subfolder. Files and
    ''' subfolders are read in separate Try blocks, so a folder whose file list cannot be read still
    ''' counts its subfolders, and an unreadable branch adds 0. For example, two 100-byte files plus
    ''' a subfolder holding one 50-byte file give 250.
    ''' </summary>
    Public Shared Function DirSize(ByVal d As System.IO.DirectoryInfo) As Long
        Dim Size As Long = 0
        ' Add file sizes.
        Try
            Dim fis() As IO.FileInfo = d.GetFiles
            For Each fi As System.IO.FileInfo In fis
                Size += fi.Length
            Next fi
        Catch ex As Exception
        End Try
        ' Add subdirectory sizes.
        Try
            Dim dis() As IO.DirectoryInfo = d.GetDirectories
            For Each di As System.IO.DirectoryInfo In dis
                Size += DirSize(di)
            Next di
        Catch ex As Exception
        End Try
        Return (Size)
    End Function

    ''' <summary>
    ''' Picks the largest unit of 1024 that the size reaches and divides by it through ConvertBytes.
    ''' Bytes and kilobytes are rounded to whole numbers with Math.Round's half-to-even rule, so
    ''' 2,560 bytes (2.5 KB) shows as 2. Megabytes and larger keep one decimal, so 5,767,168 bytes
    ''' shows as 5.5. Sizes of a petabyte or more, and any exception, return Nothing.
    ''' </summary>
    Public Function ConvertSize(ByVal fileSize As Long) As String
        Try
            ' define descriptions for possible unit size
            Dim KB As Long = 1024
            Dim MB As Long = (1024 * KB)
            Dim GB As Long = (1024 * MB)
            Dim TB As Long = (1024 * GB)
            Dim PB As Long = (1024 * TB)

            Dim NewSize As Double
            Dim trimChars() As Char = {"0"c, "."c}

            If fileSize < KB Then
                NewSize = ConvertBytes(fileSize, convTo.B)
                ' conversion failed 
                If (NewSize = -1) Then Return Nothing
                Format(fileSize, "#,##0.00").TrimEnd(trimChars)
                Return Math.Round(NewSize) & txtBytes ' convert file size to bytes
            ElseIf (fileSize >= KB) And fileSize < MB Then
                NewSize = ConvertBytes(fileSize, convTo.KB)
                ' conversion failed  
                If (NewSize = -1) Then Return Nothing
                Format(fileSize, "#,##0.00").TrimEnd(trimChars)
                Return Math.Round(NewSize) & txtKiloBytes ' convert file size to kilobytes
            ElseIf (fileSize >= MB) And fileSize < GB Then
                NewSize = ConvertBytes(fileSize, convTo.MB)
                ' conversion failed  
                If (NewSize = -1) Then Return Nothing
                Format(fileSize, "#,##0.00").TrimEnd(trimChars)
                Return Math.Round(NewSize, 1) & txtMegabytes ' convert file size to megabytes
            ElseIf (fileSize >= GB) And fileSize < TB Then
                NewSize = ConvertBytes(fileSize, convTo.GB)
                ' conversion failed  
                If (NewSize = -1) Then Return Nothing
                Format(fileSize, "#,##0.00").TrimEnd(trimChars)
                Return Math.Round(NewSize, 1) & txtgigabytes ' convert file size to gigabytes
            ElseIf (fileSize >= TB) And fileSize < PB Then
                NewSize = ConvertBytes(fileSize, convTo.TB)
                ' conversion failed  
                If (NewSize = -1) Then Return Nothing
                Format(fileSize, "#,##0.00").TrimEnd(trimChars)
                Return Math.Round(NewSize, 1) & txtTerraBytes ' convert file size to Terra Bytes
            Else
                ' larger than the largest accounted for file size
                Return Nothing
            End If
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Divides by 1024 raised to the enum member's position: KB (1) divides by 1,024 and MB (2) by
    ''' 1,048,576, so 3,145,728 bytes in MB gives 3. A value outside the declared members returns
    ''' -1, which ConvertSize treats as failure.
    ''' </summary>
    Public Function ConvertBytes(ByVal bytes As Long, ByVal convertTo As convTo) As Double
        If [Enum].IsDefined(GetType(convTo), convertTo) Then
            ' Convert the bytes to the requested size.
            Return bytes / (Math.Pow(1024, CInt(convertTo)))
        Else
            ' failed  
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Sets the loading form's bar to the percentage copied. CInt rounds half to even, so 1,500 of
    ''' 4,000 bytes (37.5) gives 38.
    ''' </summary>
    Private Sub DisplayProgressChanged(ByVal sender As Object, ByVal e As DirectoryCopy.ProgressEventArgs)
        frmLoading.ProgressBar1.Value = CInt(CDbl(e.BytesCopied) / CDbl(e.TotalBytes) * 100)
        frmLoading.Refresh()
    End Sub

    ''' <summary>
    ''' Each of the three type buttons sets SystemType, styles itself as selected and the other two
    ''' as plain. The new value reaches the file only at the next SaveProjectsParm.
    ''' </summary>
    Private Sub B_SD_Click(sender As Object, e As EventArgs) Handles ButtonSD.Click
        ButtonDesign(ButtonSD, System.Drawing.Color.Black, System.Drawing.Color.Maroon, System.Windows.Forms.FlatStyle.Flat)
        SystemType = 0
        ButtonDesign(ButtonHD, System.Drawing.Color.Black, System.Drawing.Color.Transparent, System.Windows.Forms.FlatStyle.Standard)
        ButtonDesign(B_DataOnly, System.Drawing.Color.Black, System.Drawing.Color.Transparent, System.Windows.Forms.FlatStyle.Standard)
    End Sub

    Private Sub B_HD_Click(sender As Object, e As EventArgs) Handles ButtonHD.Click
        ButtonDesign(ButtonHD, System.Drawing.Color.Black, System.Drawing.Color.Maroon, System.Windows.Forms.FlatStyle.Flat)
        SystemType = 1
        ButtonDesign(ButtonSD, System.Drawing.Color.Black, System.Drawing.Color.Transparent, System.Windows.Forms.FlatStyle.Standard)
        ButtonDesign(B_DataOnly, System.Drawing.Color.Black, System.Drawing.Color.Transparent, System.Windows.Forms.FlatStyle.Standard)
    End Sub

    Private Sub B_DataOnly_Click(sender As Object, e As EventArgs) Handles B_DataOnly.Click
        ButtonDesign(B_DataOnly, System.Drawing.Color.Black, System.Drawing.Color.Maroon, System.Windows.Forms.FlatStyle.Flat)
        SystemType = 2
        ButtonDesign(ButtonSD, System.Drawing.Color.Black, System.Drawing.Color.Transparent, System.Windows.Forms.FlatStyle.Standard)
        ButtonDesign(ButtonHD, System.Drawing.Color.Black, System.Drawing.Color.Transparent, System.Windows.Forms.FlatStyle.Standard)
    End Sub

    ''' <summary>
    ''' Both buttons stop at 1 and 4, the same range InitForm enforces; NUD_Cams_ValueChanged then
    ''' copies the value into CamQty.
    ''' </summary>
    Private Sub B_CamPlus_Click(sender As Object, e As EventArgs) Handles B_CamPlus.Click
        If NUD_Cams.Value < 4 Then
            NUD_Cams.Value += 1
        End If
    End Sub

    Private Sub B_CamMinus_Click(sender As Object, e As EventArgs) Handles B_CamMinus.Click
        If NUD_Cams.Value > 1 Then
            NUD_Cams.Value -= 1
        End If
    End Sub

    ''' <summary>
    ''' Keeps CamQty in step with the control, whether the change comes from the buttons, from
    ''' typing or from InitForm.
    ''' </summary>
    Private Sub NUD_Cams_ValueChanged(sender As Object, e As EventArgs) Handles NUD_Cams.ValueChanged
        CamQty = CByte(NUD_Cams.Value)
    End Sub

    ''' <summary>
    ''' Toggles by comparing the button text, so the text doubles as the state: txtKeyboardOn means
    ''' the keyboard is currently off.
    ''' </summary>
    Private Sub B_Touch_Click(sender As Object, e As EventArgs) Handles B_Touch.Click
        If B_Touch.Text = txtKeyboardOn Then
            B_Touch.Text = txtKeyboardOff
            ShowVirtualKeyboard = True
        Else
            B_Touch.Text = txtKeyboardOn
            ShowVirtualKeyboard = False
        End If
    End Sub


    ''' <summary>
    ''' Reads the text-parameter file and passes each line whose first field equals
    ''' txtSelectedLanguage to ChangeSysTextParameters. With several matches the last one wins; with
    ''' none, the designer texts stay. A missing file or any read error applies txtParmDeutsch
    ''' instead.
    ''' </summary>
    Private Sub InitDialogTextProjectSelection()
        Dim FileSysTextParm As String = FolderSystemData & SysTextParm
        Try
            If System.IO.File.Exists(FileSysTextParm) = True Then
                Dim TxtContent As String = My.Computer.FileSystem.ReadAllText(FileSysTextParm, System.Text.Encoding.Default)
                Dim Lines() As String = Split(TxtContent, Environment.NewLine)
                For i As Integer = 0 To Lines.GetUpperBound(0)
                    Dim Singleline() As String = Split(Lines(i), ";")
                    Dim Selectedlanguage As String = Singleline(0)
                    If Selectedlanguage = txtSelectedLanguage Then
                        ChangeSysTextParameters(Lines(i))
                    End If
                Next
            Else
                ChangeSysTextParameters(txtParmDeutsch)
            End If
        Catch ex As Exception
            ChangeSysTextParameters(txtParmDeutsch)
        End Try
    End Sub

    ''' <summary>
    ''' Uses only the second ';' field: 1, 2 and 3 choose the ENG, ITA and FRA text sets. Anything
    ''' else, including a missing or non-numeric field, falls to the Case Else set. Every case
    ''' assigns the same 21 properties, so switching sets leaves no text from an earlier one.
    ''' </summary>
    Private Sub ChangeSysTextParameters(ByVal ParmString As String)
        Dim Params() As String = Split(ParmString, ";")
        Dim Param1 As Integer
        Try
            Param1 = Integer.Parse(Params(1))
        Catch ex As Exception
            Param1 = 0
        End Try
        Select Case Param1
            Case 1
                Me.Text = txtProjectSelectionTitleENG
                GroupBox1.Text = txtProjectSelectionGroupENG
                GroupBox2.Text = txtsystemtypeselectionENG
                GroupBox3.Text = GroupTouchpadENG
                ButtonProjectFolder.Text = txtProjectDBChangeENG
                ButtonLoadProject.Text = txtLoadProjectENG
                ButtonCreateNewProject.Text = txtCreateProjectENG
                ButtonExportProject.Text = txtButtonExportProjectENG
                ButtonDeleteProject.Text = txtDeleteProjectENG
                B_MoveToDefault.Text = txtButtonMoveDefaultENG
                B_SetAsDefault.Text = txtButtonMoveDefault2ENG
                ButtonHD.Text = txtButtonHDENG
                ButtonSD.Text = txtButtonSDENG
                B_DataOnly.Text = txtButtonTouchENG
                LabelSelect.Text = txtSelectProjectENG
                LabelFolder.Text = txtSupProjDBParentENG
                LabelCreate.Text = txtlabelcreateprojectENG
                LabelAmount.Text = txtlabelcamerasENG
                ListViewProjects.Columns(0).Text = txtsubcoltitle1ENG
                ListViewProjects.Columns(1).Text = txtsubcoltitle2Deu
                ListViewProjects.Columns(2).Text = txtsubcolTitle3ENG
            Case 2
                Me.Text = txtProjectSelectionTitleITA
                GroupBox1.Text = txtProjectSelectionGroupITA
                GroupBox2.Text = txtsystemtypeselectionITA
                GroupBox3.Text = GroupTouchpadITA
                ButtonProjectFolder.Text = txtProjectDBChangeENG
                ButtonLoadProject.Text = txtLoadProjectITA
                ButtonCreateNewProject.Text = txtCreateProjectITA
                ButtonExportProject.Text = txtButtonExportProjectITA
                ButtonDeleteProject.Text = txtDeleteProjectITA
                B_MoveToDefault.Text = txtButtonMoveDefaultITA
                B_SetAsDefault.Text = txtButtonMoveDefault2ITA
                ButtonHD.Text = txtButtonHDENG
                ButtonSD.Text = txtButtonSDENG
                B_DataOnly.Text = txtButtonTouchITA
                LabelSelect.Text = txtSelectProjectITA
                LabelFolder.Text = txtSupProjDBParentITA
                LabelCreate.Text = txtlabelcreateprojectITA
                LabelAmount.Text = txtlabelcamerasITA
                ListViewProjects.Columns(0).Text = txtsubcoltitle1ITA
                ListViewProjects.Columns(1).Text = txtsubcoltitle2ITA
                ListViewProjects.Columns(2).Text = txtsubcolTitle3ITA
            Case 3
                Me.Text = txtProjectSelectionTitleFRA
                GroupBox1.Text = txtProjectSelectionGroupFRA
                GroupBox2.Text = txtsystemtypeselectionFRA
                GroupBox3.Text = txtGroupBoxTouchpad
                ButtonProjectFolder.Text = txtProjectDBChangeFRA
                ButtonLoadProject.Text = txtLoadProjectFRA
                ButtonCreateNewProject.Text = txtCreateProjectFRA
                ButtonExportProject.Text = txtButtonExportProjectFRA
                ButtonDeleteProject.Text = txtDeleteProjectFRA
                B_MoveToDefault.Text = txtButtonMoveDefaultFRA
                B_SetAsDefault.Text = txtButtonMoveDefault2FRA
                ButtonHD.Text = txtButtonHDENG
                ButtonSD.Text = txtButtonSDENG
                B_DataOnly.Text = txtButtonTouchFRA
                LabelSelect.Text = txtSelectProjectFRA
                LabelFolder.Text = txtSupProjDBParentFRA
                LabelCreate.Text = txtlabelcreateprojectFRA
                LabelAmount.Text = txtlabelcamerasFRA
                ListViewProjects.Columns(0).Text = txtsubcoltitle1FRA
                ListViewProjects.Columns(1).Text = txtsubcoltitle2FRA
                ListViewProjects.Columns(2).Text = txtsubcolTitle3FRA
            Case Else
                Me.Text = txtProjectSelectionTitleDEU
                GroupBox1.Text = txtProjectSelectionGroup
                GroupBox2.Text = txtsystemtypeselection
                GroupBox3.Text = txtGroupBoxTouchpad
                ButtonProjectFolder.Text = txtProjectDBChange
                ButtonLoadProject.Text = txtLoadProject
                ButtonCreateNewProject.Text = txtCreateProject
                ButtonExportProject.Text = txtButtonExportProject
                ButtonDeleteProject.Text = txtDeleteProject
                B_MoveToDefault.Text = txtButtonMoveDefault
                B_SetAsDefault.Text = txtButtonMoveDefault2
                ButtonHD.Text = txtButtonHDENG
                ButtonSD.Text = txtButtonSDENG
                B_DataOnly.Text = txtButtonTouch
                LabelSelect.Text = txtSelectProject
                LabelFolder.Text = txtSupProjDBParent
                LabelCreate.Text = txtlabelcreateproject
                LabelAmount.Text = txtlabelcameras
                ListViewProjects.Columns(0).Text = txtsubcoltitle1Deu
                ListViewProjects.Columns(1).Text = txtsubcoltitle2Deu
                ListViewProjects.Columns(2).Text = txtsubcolTitle3Deu
        End Select


    End Sub

    ''' <summary>
    ''' Member order is the exponent ConvertBytes uses, from B = 0 to YI = 8; ConvertSize uses only
    ''' B to TB.
    ''' </summary>
    Enum convTo
        B
        KB
        MB
        GB
        TB
        PB
        EB
        ZI
        YI
    End Enum
End Class

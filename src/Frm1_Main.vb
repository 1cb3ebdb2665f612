' Main window of the program: InitMainForm runs the whole start-up in a fixed order while a
' loading form shows progress, and the Save methods write back the files that start-up reads.
' Three text files share one layout: one record per line, fields split by the same separator, and
' the first field acting as a tag. The system-config file feeds the license, language, video,
' depth, dive, gas and data pages; the system-data file feeds client, member and company info; the
' project file feeds the report page. Each reader loops over the lines and hands the whole line to
' the page that owns its tag, ignoring tags it doesn't know. The file paths are fields built when
' the form is constructed, so FrmStartingConfig's project name and folders must already be set by
' then.
Imports System.Windows.Forms.VisualStyleElement
Imports System.Windows.Threading
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading
Imports System.Net


<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm1_Main
    Inherits System.Windows.Forms.Form

#Region "Multiple Instances Variables"

    Public UC_Video() As UC_VideoPage

    Public UC_VideoMulti As UC_VideoMultiPage
    Public UC_SecPl As UC_SecondaryPanel

    ''' <summary>
    ''' InitSystemConfig indexes this array by the number in a dive line's second field.
    ''' SaveSystemInfo writes one line per element, so an index must stay below UC_Dive.Length.
    ''' </summary>
    Public UC_Dive() As UC_DivePage

    Public UC_Gas As UC_GasPage
    Public UC_GPS As UC_GPSpage

    Public UC_Report0 As UC_ReportPage0
    Public UC_Report1 As UC_ReportPage1
    Public UC_Report2 As UC_ReportPage2

    Public UC_OptionsLicense As UC_OptionsLicensePage

    Public UC_OptionsDepth As UC_OptionsDepthPage
    Public UC_OptionsVideo As UC_OptionsVideoPage

    Public UC_Data As UC_DataPage

    Public wpf_tc_main As TC_TabControl_Main
    Public wpf_tc_submenu() As TC_TabControl_SubMenu

#End Region

#Region "POPUP WINDOW VARIABLES"

    Dim popupTabForm As New Frm3_PopupTab(True)
    Public popupVideoPoped As Boolean = False

#End Region

#Region "Global Parameters"

    Dim WindowsLastState As FormWindowState = FormWindowState.Normal

    ''' <summary>
    ''' These paths are computed once, when the form is constructed, from FrmStartingConfig's values
    ''' at that moment. Changing the project name or folders afterwards doesn't update them.
    ''' </summary>
    Public filesystemconfig As String = ajd.alo.lV()
    Public filesystemdata As String = LCase(ajd.alo.lv())
    Public fileproject As String = FrmStartingConfig.strProjectName & ajd.alo.lW()

    Public folderimage As String = FrmStartingConfig.FolderAllProjects & ajd.alo.kV() & FrmStartingConfig.strProjectName & ajd.alo.Ld()
    Public folderdata As String = FrmStartingConfig.FolderAllProjects & ajd.alo.kV() & FrmStartingConfig.strProjectName & ajd.alo.lw()

    Dim folderreports As String = FrmStartingConfig.FolderAllProjects & ajd.alo.kV() & FrmStartingConfig.strProjectName & ajd.alo.lX()

    Dim mainFormFlag As Boolean

    Public Const LICENSEWARNINGOSD As String = "JALVITRA Inc. - TalneVik Software^nPlease Enter Software Key to Remove this Message^nOr Please Contact JALVITRA at +1.555.010.0199 or support@jalvitra.example"

    Public ChangingSensorName As Boolean
    Public licenseindex As Integer = 0

    Public LK As New LK_Main()

    Dim SoftwareValidationDateVersion2 As Boolean

    Public predivelastpage As String

    Dim testLicenseDateValue As New DateTime(2020, 12, 30)

    Public ReadOnly Property TestLicenseDate() As DateTime
        Get
            Return testLicenseDateValue
        End Get
    End Property
    Public ReadOnly Property TestLicense() As Boolean
        Get
            Return False


        End Get

    End Property

    ''' <summary>
    ''' LoadProject0 and LoadProject1 copy this into the dive-number text boxes before reading the
    ''' project file, so it must be set before InitProject runs.
    ''' </summary>
    Public ReportDiveNbr As String
    Dim divenbr As Integer

    Public seascapgeselected As Boolean = False
    Dim _seascapecontactortriggered() As Boolean
    Dim _seascapecontrtransit() As Boolean
    Dim _depthalarm1() As Boolean

    ''' <summary>
    ''' InitMainForm sends this message to the form's own window once for every device whose isHD is
    ''' False. SendMessage is synchronous, so the form's handling of it finishes before the start-up
    ''' loop moves to the next device.
    ''' </summary>
    Private Const DEVICE_MESSAGE As Integer = &H8002
    Private attensionlength As Byte

    ''' <summary>
    ''' The dive pages write their line of the system-config file with these: the line's tag and
    ''' the field separator that InitSystemConfig reads it back by.
    ''' </summary>
    Public ReadOnly CharSepar As String = ajd.alo.g()
    Public ReadOnly ChrSepar As String = ajd.alo.Eu()

    Dim splitformat As String = ajd.alo.lx()
    Dim separatorLine As String = ajd.alo.ec()
#End Region

#Region "Public String Params"

    ''' <summary>
    ''' Holds the five general tab names. pagesnametcvideo and pagesnametcdive below have no
    ''' initializer and stay Nothing until something assigns them.
    ''' </summary>
    Public pagesnametcgeneral() As String = {ajd.alo.lY(), ajd.alo.ly(),
                                            ajd.alo.lZ(), ajd.alo.lz(), ajd.alo.MA()}

    Public pagesnametcreport() As String = {ajd.alo.Ma(), ajd.alo.MB(), ajd.alo.Mb()}
    Public pagesnametcvideo() As String
    Public pagesnametcdive() As String
    Public pagesnametcoptions() As String = {ajd.alo.MC(), ajd.alo.Mc(), ajd.alo.MD(), ajd.alo.Md()}

    Dim strapp As String = ajd.alo.ME() 'system application
    Dim strsys As String = ajd.alo.CX() 'system application

    Dim challengerefresh As String = ajd.alo.[Me]()
    Dim strerrstartrecording As String = ajd.alo.MF()
    Dim strfailure0 As String = ajd.alo.Mf()
    Dim strfailure2 As String = ajd.alo.MG()
    Dim strfailure3 As String = ajd.alo.Mg()

    Dim strfailure4 As String = ajd.alo.MH()
    Dim strfailure5 As String = ajd.alo.Mh()
    Dim strfailure6 As String = ajd.alo.MI()
    Dim strfailure7 As String = ajd.alo.Mi()
    Dim strfailure8 As String = ajd.alo.MJ()
    Dim strrecordingleft As String = ajd.alo.fj()
    Dim strmbleft As String = ajd.alo.Mj()
    Dim strhourleft As String = ajd.alo.MK()
    Dim strfailure9 As String = ajd.alo.Mk()
    Dim strminleft As String = ajd.alo.fp()
    Dim strfailure10 As String = ajd.alo.ML()
    Dim strselcteddecodingcontroller As String = ajd.alo.Ml() 'used to found no analyser selected in multi option when start dive
    Dim strgassensorinprogress As String = ajd.alo.MM()
    Public strfailure1 As String = ajd.alo.Mm()
    Dim strdivemanualnew As String = ajd.alo.MN()
    Dim strdiveautonew As String = ajd.alo.Mn()
    Dim strdivemanualend As String = ajd.alo.MO()

    Dim strfailure12 As String = ajd.alo.Mo()
    Dim strfailure13 As String = ajd.alo.MP()
    Dim strfailure15 As String = ajd.alo.Mp()
    Dim strfailure22 As String = ajd.alo.MQ()
    Dim strfailure23 As String = ajd.alo.Mq()
    Dim strfailure16 As String = ajd.alo.MR()
    Public strfailure11 As String = ajd.alo.Mr()
    Dim strfailure18 As String = ajd.alo.MS()
    Dim strfailure19 As String = ajd.alo.Ms()
    Public strfailure14 As String = ajd.alo.MT()
    Dim strfailure21 As String = ajd.alo.Mt()

#End Region

#Region "Components"

    Private dispatcherTimerMain As DispatcherTimer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OpenFileDialogLogoFile As System.Windows.Forms.OpenFileDialog

    ''' <summary>
    ''' Unlike the other WithEvents controls, this box is created by its own field initializer, so
    ''' it exists before InitializeComponent runs.
    ''' </summary>
    Friend WithEvents GroupBoxHardware As New System.Windows.Forms.GroupBox
    ' The options page shows this box where the secondary panel is hidden.
    Friend ReadOnly Property GroupBoxVideoConfig As System.Windows.Forms.GroupBox
        Get
            Return GroupBoxHardware
        End Get
    End Property

    Friend WithEvents ButtonHideShowOption1 As System.Windows.Forms.Button

    Friend WithEvents NumericUpDownDiverNbr As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonMinusDivers As System.Windows.Forms.Button
    Friend WithEvents ButtonPlusDivers As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TimerRefresh As System.Windows.Forms.Timer

    Friend WithEvents TimerSecond As System.Windows.Forms.Timer
    Friend WithEvents TimerMinute As System.Windows.Forms.Timer
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents ButtonHideShow As System.Windows.Forms.Button

    ' The other names the code uses for the panel that holds the tabs, the quarter-second timer and
    ' the button that shows the secondary panel again.
    Friend ReadOnly Property MainPanel As System.Windows.Forms.Panel
        Get
            Return PanelMain
        End Get
    End Property
    Friend ReadOnly Property Panel1 As System.Windows.Forms.Panel
        Get
            Return PanelMain
        End Get
    End Property
    Friend ReadOnly Property TabController As System.Windows.Forms.Panel
        Get
            Return PanelMain
        End Get
    End Property
    Friend ReadOnly Property TimerQuarterSecond As System.Windows.Forms.Timer
        Get
            Return TimerRefresh
        End Get
    End Property
    Friend ReadOnly Property Button1 As System.Windows.Forms.Button
        Get
            Return ButtonHideShow
        End Get
    End Property
    ''' <summary>
    ''' Like pa_PlayerControlDive below, this returns the hide/show button, not a preview panel.
    ''' Anything done through either name acts on the same button as Button1.
    ''' </summary>
    Friend ReadOnly Property pnl_VideoPreview As System.Windows.Forms.Button
        Get
            Return ButtonHideShow
        End Get
    End Property
    Friend ReadOnly Property pa_PlayerControlDive As System.Windows.Forms.Button
        Get
            Return ButtonHideShow
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Only builds the controls. The field initializers, including the file paths and popupTabForm,
    ''' have already run by now. Nothing is loaded until InitMainForm is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Initializations"

    ''' <summary>
    ''' The order matters: license lines are read before the devices are opened; the system config
    ''' is read after the devices are opened, because its per-device defaults loop over deviceqty;
    ''' and the project is loaded before the diver count is applied. Any exception stops the rest of
    ''' start-up, shows the full exception text, and closes the loading, information and
    ''' starting-config forms, but leaves this form open.
    ''' </summary>
    Public Sub InitMainForm()

        Try
            ' Raises ServicePointManager's limit on simultaneous HTTP connections to one host for
            ' the whole process. It affects every later web request the program makes.
            System.Net.ServicePointManager.DefaultConnectionLimit = 10
            FrmLoading.Show()
            FrmLoading.ProgressBarLoading.Value = 5
            FrmLoading.LabelStatusRight.Text = ajd.alo.MU()
            InitLicensePage()

            FrmLoading.ProgressBarLoading.Value = 10
            FrmLoading.LabelStatusRight.Text = ajd.alo.Mu()
            ' The UI thread is busy with the synchronous start-up work, so the loading form is
            ' repainted explicitly here to show the new status.
            FrmLoading.Refresh()
            Module_Video.OpenDevices(MainPanel)
            GetDevices()
            FileManagement.ReadFiles()
            INIT() 'InitGlobalParams

            'initializing language at this point
            InitSystemConfig()
            InitDevices() 'This sub will initialize the video device before starting preview
            ReorderDevices()
            StartPreview()
            ' Copies each device's serial number into the license page. This assumes
            ' UC_OptionsLicense.Serial has at least deviceqty entries.
            For i = 0 To deviceqty - 1
                UC_OptionsLicense.Serial(i).TextBoxSerial.Text = Module_Video.videodevice(i).SerialNumber
                If videodevice(i).isHD = False Then
                    SendMessage(Me.Handle, DEVICE_MESSAGE, i)
                End If
            Next

            'retrieve data 
            InitUserInfo()
            InitProject()
            ' Runs after InitProject, so it uses the diver count that is in place once the project
            ' lines have been applied.
            ChangeNbrOfDivers(UC_Report0.CurrentTeam.Divers.Count)

            License()
            '
            ' ==== --Timer QuarterSecond-- ====
            ' 
            TimerQuarterSecond.Start()
            TimerSecond.Start()
            TimerMinute.Start()
            ' Button1 is ButtonHideShow. BringToFront puts it on top of the z-order among its
            ' siblings, so the pages added during start-up don't cover it.
            Button1.BringToFront()


            FrmLoading.Close()
            FrmStartingConfig.Hide()
            UpdateRecordingLeft()
            Language() 'setLocalization
            FM_Log.AddLog(ajd.alo.MV())
            ' The same message string goes to both logs. FinalizeClosing does the same with its
            ' closing message.
            LogStringComment(ajd.alo.Mv(), ajd.alo.MV())

            ' Reads videodevice(0). If there is no entry 0, the exception is handled by the Catch
            ' below.
            If Module_Video.videodevice(0).isHD Then
                Me.Text = ajd.alo.MW()
            End If

            ' And binds tighter than Or, so "RadioButtonVideo.Checked And isHD" is evaluated as
            ' one term. Or doesn't short-circuit, so all three SelectedItem.ToString calls run,
            ' and a Nothing selection throws into the Catch. Example: with only the video radio
            ' checked and device 0 not HD, the second group is False, so the dialog is skipped
            ' whatever license is selected.
            If (TestLicense Or SoftwareValidationDateVersion2 Or
                UC_OptionsLicense.ComboBoxLicense.SelectedItem.ToString = ajd.alo.gF() Or
                    UC_OptionsLicense.ComboBoxLicense.SelectedItem.ToString = ajd.alo.gf() Or
                    UC_OptionsLicense.ComboBoxLicense.SelectedItem.ToString = ajd.alo.gG()) AndAlso
                        (UC_OptionsLicense.RadioButtonNoLicense.Checked Or
                             UC_OptionsLicense.RadioButtonVideo.Checked And Module_Video.videodevice(0).isHD Or
                                                  UC_OptionsLicense.RadioButtonDepth.Checked) Then

                'AfterLicenseCheck
                FrmValidation.ApplyLanguage(UC_OptionsLicense.ComboBoxLanguage.Text)

                ' The dialog is modal, so InitMainForm doesn't return until it is dismissed.
                FrmValidation.ShowDialog()
            End If


        Catch ex As Exception
            MessageBox.Show(ex.ToString())
            FrmLoading.Close()
            FormInformation.Close()
            FrmStartingConfig.Close()
        End Try

    End Sub

#End Region

#Region "AT LAUNCH FIRST FUNCTION CALLED TO BE USED BY DEVICEPROPERTIES"
    ''' <summary>
    ''' Uses only the license-parameters line and the expire line; InitSystemConfig later reads the
    ''' same file for everything else. A missing file applies nothing here. Any exception, including
    ''' one from a line handler, calls both default methods, even if some lines were already
    ''' applied.
    ''' </summary>
    Private Sub InitLicensePage()
        Dim strfile As String = FrmStartingConfig.FolderSystemData & ajd.alo.kV() & filesystemconfig
        Try
            If File.Exists(strfile) Then
                Dim filecontent As String = My.Computer.FileSystem.ReadAllText(strfile, System.Text.Encoding.Default)
                ' Split uses Environment.NewLine, so a file with bare line-feed endings is read as
                ' one line. A trailing newline leaves an empty last element, whose first field is
                ' an empty string and matches no tag.
                Dim filecontentsplit() As String = Split(filecontent, Environment.NewLine) 'split line


                For i As Integer = 0 To filecontentsplit.GetUpperBound(0)
                    ' license params
                    Dim filecontentsplitresult() As String = Split(filecontentsplit(i), ajd.alo.Eu()) 'split param
                    ' The whole line, not the split fields, is passed on, so each handler parses
                    ' its own fields. The two checks are independent Ifs.
                    If filecontentsplitresult(0) = ajd.alo.Mw() Then
                        UC_OptionsLicense.InitLicenseParameters(filecontentsplit(i))
                    End If
                    If filecontentsplitresult(0) = ajd.alo.MX() Then
                        ' expire date
                        UC_OptionsLicense.InitExpire(filecontentsplit(i))
                    End If
                Next
            End If
        Catch ex As Exception
            UC_OptionsLicense.DefaultLicenseParams()
            UC_OptionsLicense.InitExpire(ajd.alo.ap())
        End Try
    End Sub

    ''' <summary>
    ''' Each Case has its own Try, so a malformed line is skipped without stopping the other lines.
    ''' A failure to read the file is swallowed by the outer Try. The default block sits outside
    ''' both, so it runs even when the file is missing or unreadable.
    ''' </summary>
    Private Sub InitSystemConfig()
        Dim strfile As String = FrmStartingConfig.FolderSystemData & ajd.alo.kV() & filesystemconfig
        Try
            If File.Exists(strfile) Then
                Dim filecontent As String = My.Computer.FileSystem.ReadAllText(strfile, System.Text.Encoding.Default)
                Dim filecontentsplit() As String = Split(filecontent, Environment.NewLine) 'split line

                For i As Integer = 0 To filecontentsplit.GetUpperBound(0)
                    Dim filecontentsplitresult() As String = Split(filecontentsplit(i), ajd.alo.Eu()) 'split param
                    Select Case filecontentsplitresult(0)
                        Case ajd.alo.Lp()
                            Try
                                UC_OptionsLicense.InitLanguage(filecontentsplit(i))
                            Catch ex As Exception
                            End Try
                        ' For video and depth lines, a second field equal to ajd.alo.My() marks
                        ' the global record. Any other value is parsed as an integer index, and a
                        ' non-numeric value makes Integer.Parse throw, so that line is skipped.
                        Case ajd.alo.aB()
                            Try
                                If filecontentsplitresult(1) = ajd.alo.My() Then
                                    UC_OptionsVideo.InitGlobalVideoParameters(filecontentsplit(i))
                                Else
                                    UC_OptionsVideo.InitIndividualVideoParameters(filecontentsplit(i), Integer.Parse(filecontentsplitresult(1)))
                                End If
                            Catch ex As Exception
                            End Try
                        Case ajd.alo.[Do]()
                            Try
                                If filecontentsplitresult(1) = ajd.alo.My() Then
                                    UC_OptionsDepth.InitGlobalDepthParameters(filecontentsplit(i))
                                Else
                                    UC_OptionsDepth.InitIndividualDepthParameters(filecontentsplit(i), Integer.Parse(filecontentsplitresult(1)))
                                End If
                            Catch ex As Exception
                            End Try
                        ' This tag is the same value as CharSepar, which the dive pages write. An
                        ' index outside UC_Dive, or one that isn't a number, throws and the line
                        ' is ignored.
                        Case ajd.alo.g()
                            Try
                                UC_Dive(Integer.Parse(filecontentsplitresult(1))).InitParameters(filecontentsplit(i))
                            Catch ex As Exception
                            End Try
                        ' Both this tag and the next one are handed to the same gas-analyser
                        ' handler.
                        Case ajd.alo.Mx()
                            Try
                                UC_Gas.InitGasAnalyserParameters(filecontentsplit(i))
                            Catch ex As Exception
                            End Try
                        Case ajd.alo.MY()
                            Try
                                UC_Gas.InitGasAnalyserParameters(filecontentsplit(i))
                            Catch ex As Exception
                            End Try
                        Case ajd.alo.dL()
                            Try
                                UC_Data.InitDataParameters(filecontentsplit(i))
                            Catch ex As Exception
                            End Try
                    End Select
                Next
            End If
        Catch ex As Exception
        End Try

        ' ParamsRecoveredFromSave slot 0 is the global record, and slot i+1 belongs to device i.
        ' With deviceqty 2, DefaultIndividualParams(0) runs if slot 1 is unset, and
        ' DefaultIndividualParams(1) runs if slot 2 is unset.
        If Not UC_OptionsVideo.ParamsRecoveredFromSave(0) Then
            UC_OptionsVideo.DefaultGlobalParams()
        End If
        If Not UC_OptionsDepth.ParamsRecoveredFromSave(0) Then
            UC_OptionsDepth.DefaultGlobalParams()
        End If
        For i As Integer = 0 To Module_Video.deviceqty - 1
            If Not UC_OptionsVideo.ParamsRecoveredFromSave(i + 1) Then
                UC_OptionsVideo.DefaultIndividualParams(i)
            End If
        Next
        ' Video defaults loop over Module_Video.deviceqty, but depth defaults loop over
        ' UC_OptionsDepth.Devices.Length, so the two counts can differ.
        For i As Integer = 0 To UC_OptionsDepth.Devices.Length - 1
            If Not UC_OptionsDepth.ParamsRecoveredFromSave(i + 1) Then
                UC_OptionsDepth.DefaultIndividualParams(i)
            End If
        Next
    End Sub
#End Region

#Region "User and Project Info"

    ''' <summary>
    ''' The project name is set before the file is read, so it appears even when the file is
    ''' missing. Read errors leave whatever client, member and company info the lines before them
    ''' applied.
    ''' </summary>
    Public Sub InitUserInfo()
        Dim strfile As String = FrmStartingConfig.FolderSystemData & ajd.alo.kV() & filesystemdata
        UC_Report0.TextBoxProjectName.Text = FrmStartingConfig.strProjectName
        Try
            If File.Exists(strfile) Then
                Dim filecontent As String = My.Computer.FileSystem.ReadAllText(strfile, System.Text.Encoding.Default)
                Dim filecontentsplit() As String = Split(filecontent, Environment.NewLine) 'split line

                For i As Integer = 0 To filecontentsplit.GetUpperBound(0)
                    Select Case Split(filecontentsplit(i), ajd.alo.Eu())(0)
                        Case ajd.alo.MZ()
                            UC_Report0.InitClientInfo(filecontentsplit(i))
                        Case LCase(ajd.alo.Mz())
                            UC_Report0.InitMemberInfo(filecontentsplit(i))
                        Case ajd.alo.mA()
                            UC_Report0.InitCompanyInfo(filecontentsplit(i))
                    End Select
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both loaders read the same project file independently: LoadProject0 takes the client and
    ''' diver lines, and LoadProject1 takes the page-1 line.
    ''' </summary>
    Public Sub InitProject()
        LoadProject0()
        LoadProject1()
    End Sub

    Public Sub LoadProject0()
        ' fileproject already begins with the project name, so the path is the projects folder,
        ' then the project name, then a file name that repeats the project name plus a suffix.
        Dim strfile As String = FrmStartingConfig.FolderAllProjects & ajd.alo.kV() & FrmStartingConfig.strProjectName & ajd.alo.kV() & fileproject
        Try
            UC_Report0.TextBoxDiveNumber.Text = ReportDiveNbr
            If File.Exists(strfile) Then
                Dim filecontent As String = My.Computer.FileSystem.ReadAllText(strfile, System.Text.Encoding.Default)
                Dim filecontentsplit() As String = Split(filecontent, Environment.NewLine) 'split line

                For i As Integer = 0 To filecontentsplit.GetUpperBound(0)
                    Dim filecontentsplitresult() As String = Split(filecontentsplit(i), ajd.alo.Eu()) 'split param
                    Select Case filecontentsplitresult(0)
                        Case ajd.alo.ma()
                            UC_Report0.InitProjectClient(filecontentsplit(i))
                        Case ajd.alo.mB()
                            ' The diver index comes from the second field. Here one Try covers the
                            ' whole loop, so a non-numeric index stops reading the rest of the
                            ' file, unlike the per-line Trys in InitSystemConfig.
                            UC_Report0.InitProjectDiver(filecontentsplit(i), Integer.Parse(filecontentsplitresult(1)))
                    End Select
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub LoadProject1()
        Dim strfile As String = FrmStartingConfig.FolderAllProjects & ajd.alo.kV() & FrmStartingConfig.strProjectName & ajd.alo.kV() & fileproject
        Try
            UC_Report0.TextBoxDiveNumber.Text = ReportDiveNbr
            UC_Report0.TextBoxDiveNumberPage1.Text = ReportDiveNbr
            If File.Exists(strfile) Then
                Dim filecontent As String = My.Computer.FileSystem.ReadAllText(strfile, System.Text.Encoding.Default)
                Dim filecontentsplit() As String = Split(filecontent, Environment.NewLine) 'split line

                For i As Integer = 0 To filecontentsplit.GetUpperBound(0)
                    If Split(filecontentsplit(i), ajd.alo.Eu())(0) = LCase(ajd.alo.mb()) Then
                        UC_Report0.InitProjectPage1(filecontentsplit(i))
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Save"

    ''' <summary>
    ''' Rewrites the whole file with Encoding.Default, the same encoding the readers use. Gas and
    ''' data lines are wrapped in Try, so a failing page leaves an empty line, which reads back as
    ''' no tag. A failure in WriteAllText itself goes to the caller.
    ''' </summary>
    Public Sub SaveSystemInfo()
        Dim strfile As String = FrmStartingConfig.FolderSystemData & ajd.alo.kV() & filesystemconfig
        Dim sb As New StringBuilder()
        sb.Append(UC_OptionsLicense.SaveLicenseParameters())
        sb.Append(Environment.NewLine)
        sb.Append(UC_OptionsLicense.SaveLanguage())
        sb.Append(Environment.NewLine)
        sb.Append(UC_OptionsLicense.SaveExpireDate())
        sb.Append(Environment.NewLine)
        ' The secondary panel's display value is saved as part of the global video line.
        sb.Append(UC_OptionsVideo.SaveGlobalVideoParameters(UC_SecPl.display))
        sb.Append(Environment.NewLine)
        sb.Append(UC_OptionsDepth.SaveGlobalDepthParameters())
        For i As Integer = 0 To Module_Video.deviceqty - 1
            sb.Append(Environment.NewLine)
            sb.Append(UC_OptionsVideo.SaveIndividualVideoParameters(i))
        Next
        For i As Integer = 0 To UC_OptionsDepth.Devices.Length - 1
            sb.Append(Environment.NewLine)
            sb.Append(UC_OptionsDepth.SaveIndividualDepthParameters(i))
        Next
        Try
            sb.Append(Environment.NewLine)
            sb.Append(UC_Gas.SaveGasAnalyserParameters())
        Catch ex As Exception
        End Try
        Try
            sb.Append(Environment.NewLine)
            sb.Append(UC_Data.SaveDataParameters())
        Catch ex As Exception
        End Try
        ' Writes one line per dive page, in index order. These are the lines InitSystemConfig
        ' sends back to UC_Dive by their index field.
        For i As Integer = 0 To UC_Dive.Length - 1
            sb.Append(Environment.NewLine)
            sb.Append(UC_Dive(i).SaveParameters())
        Next
        File.WriteAllText(strfile, sb.ToString(), Encoding.Default)
    End Sub

    ''' <summary>
    ''' Client and member text are joined with no newline between them. InitUserInfo reads them as
    ''' separate lines only when the client text itself ends in Environment.NewLine.
    ''' </summary>
    Public Sub SaveUserInfo()
        Dim strfile As String = FrmStartingConfig.FolderSystemData & ajd.alo.kV() & filesystemdata
        Dim sb As New StringBuilder()
        sb.Append(UC_Report0.SaveClientInfo())
        sb.Append(UC_Report0.SaveMemberInfo())
        sb.Append(Environment.NewLine)
        sb.Append(UC_Report0.SaveCompanyInfo())
        File.WriteAllText(strfile, sb.ToString(), Encoding.Default)
    End Sub

    ''' <summary>
    ''' Writes the page-1 line, then the client line, then one line per diver in CurrentTeam.Divers.
    ''' These are the tags that LoadProject1 and LoadProject0 look for.
    ''' </summary>
    Public Sub SaveProjectInfo()
        Dim strfile As String = FrmStartingConfig.FolderAllProjects & ajd.alo.kV() & FrmStartingConfig.strProjectName & ajd.alo.kV() & fileproject
        Dim sb As New StringBuilder()
        sb.Append(UC_Report0.SaveProjectPage1())
        sb.Append(Environment.NewLine)
        sb.Append(UC_Report0.SaveProjectClient())
        For i As Integer = 0 To UC_Report0.CurrentTeam.Divers.Count - 1
            sb.Append(Environment.NewLine)
            sb.Append(UC_Report0.SaveProjectDiver(i))
        Next
        ' File.WriteAllText throws UnauthorizedAccessException on an existing hidden file. So the
        ' attribute is cleared first and set back to Hidden after writing.
        If File.Exists(strfile) Then
            File.SetAttributes(strfile, FileAttributes.Normal)
        End If
        File.WriteAllText(strfile, sb.ToString(), Encoding.Default)
        File.SetAttributes(strfile, FileAttributes.Hidden)
    End Sub

#End Region

#Region "Closing"

    ''' <summary>
    ''' The closing message is logged only while Module_Global.closingLogged is False. Nothing here
    ''' sets that flag. FrmStartingConfig is disposed either way.
    ''' </summary>
    Private Sub FinalizeClosing()
        If Not Module_Global.closingLogged Then
            FM_Log.AddLog(ajd.alo.mC())
            LogStringComment(ajd.alo.Mv(), ajd.alo.mC())
        End If
        FrmStartingConfig.Dispose()
    End Sub

#End Region

End Class

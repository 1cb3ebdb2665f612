''' <summary>
''' Texts, file names, separators and ffmpeg argument pieces of the video module (Module_Video,
''' V_zFFMPEGserialiser) and of the PDF reports (Frm1_Main.MermaidReport, Frm1_Main.DiveReport).
''' </summary>
Public Class AppText
    Public Shared ReadOnly Property EmptyText As String = ""
    ' Path separator of the platform, so files land in the folders meant.
    Public Shared ReadOnly Property PathSeparator As String = IO.Path.DirectorySeparatorChar
    Public Shared ReadOnly Property PathQuote As String = """"

    ' Folders and files of the video module. The folder names follow the project name directly.
    Public Shared ReadOnly Property VideoFolderName As String = PathSeparator & "Video"
    Public Shared ReadOnly Property ImageFolderName As String = PathSeparator & "Images"
    Public Shared ReadOnly Property TitleDateTimeSeparator As String = "_"
    Public Shared ReadOnly Property TitleCameraSeparator As String = "_Cam"
    ' ffmpeg cuts the recording into numbered slices, so the name carries the slice number.
    Public Shared ReadOnly Property VideoFileExtension As String = "_%03d.mp4"
    ' The SD camera snapshot is written as a bitmap.
    Public Shared ReadOnly Property ImageFileExtension As String = ".bmp"

    ' Files in the project's data folder (FileManagement.ReadFiles): the report log and the licence
    ' feature list. The data folder path ends with its separator.
    Public Shared ReadOnly Property ReportLogFile As String = "ReportLog.txt"
    Public Shared ReadOnly Property LicenseFeaturesFile As String = "LicenseFeatures.txt"

    ' HD cameras are at this prefix followed by the last address number: a setting, so that a run
    ' can point it at this machine.
    Public Shared ReadOnly Property HDAddressPrefix As String
        Get
            Return My.Settings.HDAddressPrefix
        End Get
    End Property
    ' Serial numbers of encoders reported stolen: the video of such an encoder is not shown.
    Public Shared ReadOnly Property StolenEncoder1 As String = "99999901"
    Public Shared ReadOnly Property StolenEncoder2 As String = "99999902"
    Public Shared ReadOnly Property StolenEncoder3 As String = "99999903"
    Public Shared ReadOnly Property NoAudioDeviceMessage As String = "No audio output device was found: the camera sound cannot be played."

    ' Snapshot window: title by language (items of the language box), and the countdown label.
    Public Shared ReadOnly Property Language1 As String = ajd.alo.bE
    Public Shared ReadOnly Property Language2 As String = ajd.alo.bF
    Public Shared ReadOnly Property SnapshotCaption1 As String = "Instantané"
    Public Shared ReadOnly Property SnapshotCaption2 As String = "Instantánea"
    Public Shared ReadOnly Property SnapshotCaptionDefault As String = "Snapshot"
    Public Shared ReadOnly Property DefaultSnapshotLabel As String = "This window closes in (s):"

    ' On-screen text: the SD text is one block whose parts go on separate lines, the HD name text
    ' is one line. A user types the line-break token in the free text.
    Public Shared ReadOnly Property OSDSeparator As String = vbLf
    Public Shared ReadOnly Property OSDSeparatorHD As String = " - "
    Public Shared ReadOnly Property OSDDiveSeparator As String = " / "
    Public Shared ReadOnly Property OSDLineBreakToken As String = "^n"

    ' ffmpeg arguments: H.264 video and 48 kHz 16-bit stereo audio from UDP (1.5 s timeout), both
    ' timed by the clock as they arrive (the raw streams carry no time stamps), video copied, audio
    ' to AAC, then a segmented MP4 file and/or an FLV stream (tee when both).
    Public Shared ReadOnly Property FfmpegInputStart As String = "-y -use_wallclock_as_timestamps 1 -f h264 -i """
    Public Shared ReadOnly Property FfmpegPathEnd As String = "?timeout=1500000"" "
    Public Shared ReadOnly Property FfmpegAudioInputStart As String = "-use_wallclock_as_timestamps 1 -f s16le -ar 48000 -ac 2 -i """
    Public Shared ReadOnly Property FfmpegInputsEnd As String = "-map 0:v -c:v copy "
    Public Shared ReadOnly Property FfmpegAudioOption1 As String = "-map 1:a "
    Public Shared ReadOnly Property FfmpegAudioOption2 As String = "-c:a aac "
    Public Shared ReadOnly Property FfmpegAudioOption3 As String = "-b:a 128k "
    Public Shared ReadOnly Property FfmpegStreamStart As String = ""
    Public Shared ReadOnly Property FfmpegStreamVideoMap As String = "-f flv "
    Public Shared ReadOnly Property FfmpegTeeVideoMap As String = "-f tee "
    Public Shared ReadOnly Property FfmpegTeeTargetStart As String = """[f=flv]"
    Public Shared ReadOnly Property FfmpegTeeTargetEnd As String = "|"
    Public Shared ReadOnly Property FfmpegTeeSliceStart As String = "[f=segment:segment_time="
    Public Shared ReadOnly Property FfmpegTeeSliceEnd As String = ":reset_timestamps=1]"
    Public Shared ReadOnly Property FfmpegFileSliceStart As String = "-f segment -segment_time "
    Public Shared ReadOnly Property FfmpegFileSliceEnd As String = " -reset_timestamps 1 """
    Public Shared ReadOnly Property FfmpegPathSeparator As String = "/"
    Public Shared ReadOnly Property FfmpegHDInputStart As String = "-y -i "
    Public Shared ReadOnly Property FfmpegHDOutputOptions As String = " -c copy "

    ' Dive report page (Frm1_Main.DiveReport).
    Public Shared ReadOnly Property CheckMark As String = "X"
    Public Shared ReadOnly Property GasMix1 As String = "Air"
    Public Shared ReadOnly Property GasMix2 As String = "Heliox"
    Public Shared ReadOnly Property GasMix3 As String = "Nitrox"
    Public Shared ReadOnly Property GasMix4a As String = "Trimix"
    Public Shared ReadOnly Property GasMix4b As String = "Hydreliox"
    Public Shared ReadOnly Property GasMix5a As String = "Oxygen"
    Public Shared ReadOnly Property GasMix5b As String = "50/50"
    Public Shared ReadOnly Property SepDepthUnit As String = " "
    Public Shared ReadOnly Property SepStopUnit As String = " "
    ' Image files and their keys; the image folder path ends with its separator.
    Public Shared ReadOnly Property ImgFileLeft As String = "ReportLeft.png"
    Public Shared ReadOnly Property ImgFileTopRight As String = "ReportTopRight.png"
    Public Shared ReadOnly Property ImgFileBottomRight As String = "ReportBottomRight.png"
    Public Shared ReadOnly Property ImgKeyLeft As String = "ReportLeft"
    Public Shared ReadOnly Property ImgKeyTopRight As String = "ReportTopRight"
    Public Shared ReadOnly Property ImgKeyBottomRight As String = "ReportBottomRight"
    Public Shared ReadOnly Property ImgKeyChart As String = "ReportChart"
    Public Shared ReadOnly Property HeadingStops As String = "Decompression stops"
    Public Shared ReadOnly Property ColHeader1 As String = "Depth"
    Public Shared ReadOnly Property ColHeader2 As String = "Stop time"
    Public Shared ReadOnly Property ColHeader3 As String = "Run time"
    Public Shared ReadOnly Property LabelArrivedSurface As String = "Arrived at surface"
    Public Shared ReadOnly Property LabelDiveTime As String = "Total dive time"
    Public Shared ReadOnly Property Note1 As String = "Note:"
    Public Shared ReadOnly Property Note2 As String = "stop times in minutes,"
    Public Shared ReadOnly Property Note3 As String = "depths in the dive's depth unit."
    Public Shared ReadOnly Property HeadingTopRight As String = "Comments"
    Public Shared ReadOnly Property HeadingChart As String = "Dive profile"
    ' A stop row of the deco grid starts with this prefix; its depth is characters 6 to 8.
    Public Shared ReadOnly Property StopPrefix As String = "Stop"
    Public Shared ReadOnly Property SkipStopValue As String = "000"
    ' The dive page's placeholder of an empty grid cell.
    Public Shared ReadOnly Property EmptyValue As String = Config.NotFilled
    Public Shared ReadOnly Property DiveTimeFormat As String = Config.C2G
    ' Splits the comments into lines (a text box line ends with vbLf, with or without vbCr).
    Public Shared ReadOnly Property LineSeparator As String = vbLf

    ''' <summary>
    ''' Texts, image files and keys of the one-page report of the custom pre-dive sheet
    ''' (Frm1_Main.MermaidReport). Image files are joined to the image folder path directly.
    ''' </summary>
    Public Class Str
        Public Shared ReadOnly Property DateTimeSeparator As String = "_"
        Public Shared ReadOnly Property ReportFilePrefix As String = "PreDiveReport_"
        Public Shared ReadOnly Property ReportFileExtension As String = ".pdf"
        Public Shared ReadOnly Property PdfCreator As String = ProgramData.cPdfCreator
        Public Shared ReadOnly Property PdfProducer As String = ProgramData.cPdfProducer
        Public Shared ReadOnly Property MsgReportError As String = "The report could not be created."
        Public Shared ReadOnly Property BlankValue As String = ""
        Public Shared ReadOnly Property CheckMark As String = AppText.CheckMark

        Public Shared ReadOnly Property UserLogoFile As String = "UserLogo.png"
        Public Shared ReadOnly Property UserLogoKey As String = "UserLogo"
        Public Shared ReadOnly Property MermaidLogoFile As String = "MermaidLogo.png"
        Public Shared ReadOnly Property MermaidLogoKey As String = "MermaidLogo"
        Public Shared ReadOnly Property BannerFile As String = "Banner.png"
        Public Shared ReadOnly Property BannerKey As String = "Banner"
        Public Shared ReadOnly Property CheckBoxFile As String = "CheckBox.png"
        Public Shared ReadOnly Property CheckBoxKey As String = "CheckBox"
        Public Shared ReadOnly Property ProfileImageFile1 As String = AppText.ImgFileLeft
        Public Shared ReadOnly Property ProfileImageFile2 As String = AppText.ImgFileTopRight
        Public Shared ReadOnly Property ProfileImageFile3 As String = AppText.ImgFileBottomRight

        Public Shared ReadOnly Property BannerTitle As String = "PRE-DIVE REPORT"
        Public Shared ReadOnly Property HeaderLeft As String = "PROJECT"
        Public Shared ReadOnly Property HeaderRight As String = "DIVE SITE"
        ' Project block, in the order of the custom sheet's project and clearance fields.
        Public Shared ReadOnly Property LblInfoA1 As String = "Client"
        Public Shared ReadOnly Property LblInfoA2 As String = "Dive No."
        Public Shared ReadOnly Property LblInfoA3 As String = "Job No."
        Public Shared ReadOnly Property LblInfoA4 As String = "Vessel"
        Public Shared ReadOnly Property LblInfoB1 As String = "OCM"
        Public Shared ReadOnly Property LblInfoB2 As String = "Location"
        Public Shared ReadOnly Property LblInfoB3 As String = "Date"
        ' Also the first footer field.
        Public Shared ReadOnly Property LblInfoB4 As String = "Supervisor"
        Public Shared ReadOnly Property LblInfoC1 As String = "Clearance"
        Public Shared ReadOnly Property LblInfoC2 As String = "DP checks"
        Public Shared ReadOnly Property LblInfoC3 As String = "DDM"
        Public Shared ReadOnly Property LblInfoC4 As String = "Allowance DP"
        ' Alarm block: three rows, each with enabled, high, low and trigger values.
        Public Shared ReadOnly Property LblAlarms As String = "ALARMS"
        Public Shared ReadOnly Property LblAlarm1 As String = "Alarm 1"
        Public Shared ReadOnly Property LblAlarm2 As String = "Alarm 2"
        Public Shared ReadOnly Property LblAlarm3 As String = "Alarm 3"
        Public Shared ReadOnly Property LblEnabled As String = "Enabled"
        Public Shared ReadOnly Property LblHigh As String = "High"
        Public Shared ReadOnly Property LblLow As String = "Low"
        Public Shared ReadOnly Property LblTrigger As String = "Trigger"
        ' Option boxes, in the order of the custom sheet's diver-detail check boxes.
        Public Shared ReadOnly Property LblOptionA1 As String = "Mixed"
        Public Shared ReadOnly Property LblOptionA2 As String = "Coveralls"
        Public Shared ReadOnly Property LblOptionA3 As String = "Ladder"
        Public Shared ReadOnly Property LblOptionA4 As String = "SRP"
        Public Shared ReadOnly Property LblOptionB1 As String = "Survey"
        Public Shared ReadOnly Property LblOptionB2 As String = "Wet suit"
        Public Shared ReadOnly Property LblOptionB3 As String = "Wet bell"
        Public Shared ReadOnly Property LblOptionB4 As String = "Mixed gas"
        Public Shared ReadOnly Property LblOptionC1 As String = "Construction"
        Public Shared ReadOnly Property LblOptionC2 As String = "Superlite"
        Public Shared ReadOnly Property LblOptionC3 As String = "Twin LARS"
        Public Shared ReadOnly Property LblOptionC4 As String = "Nitrox"
        Public Shared ReadOnly Property LblOptionD1 As String = "Inspection"
        Public Shared ReadOnly Property LblOptionD2 As String = "KMB"
        Public Shared ReadOnly Property LblOptionD3 As String = "Single LARS"
        Public Shared ReadOnly Property LblOptionD4 As String = "Air dive"
        ' Settings row: the custom sheet's cylinder fields.
        Public Shared ReadOnly Property LblSetting1 As String = "Set 1 cyl. 1"
        Public Shared ReadOnly Property LblSetting2 As String = "Set 2 cyl. 1"
        Public Shared ReadOnly Property LblSetting3 As String = "Set 1 cyl. 2"
        Public Shared ReadOnly Property LblSetting4 As String = "Set 2 cyl. 2"
        ' Decompression block, filled in by hand.
        Public Shared ReadOnly Property LblDecoParameters As String = "DECO PARAMETERS"
        Public Shared ReadOnly Property LblDeco1 As String = "Table"
        Public Shared ReadOnly Property LblDeco2 As String = "Max. depth"
        Public Shared ReadOnly Property LblDeco3 As String = "Bottom time"
        Public Shared ReadOnly Property LblDeco4 As String = "Schedule"
        Public Shared ReadOnly Property LblDeco5 As String = "Repetitive group"
        Public Shared ReadOnly Property LblMidHeader As String = "RECORDING"
        Public Shared ReadOnly Property LblMid1 As String = "Depth"
        Public Shared ReadOnly Property LblMid2 As String = "Video"
        Public Shared ReadOnly Property LblMid3 As String = "Gas"
        Public Shared ReadOnly Property LblMid4 As String = "Comms"
        Public Shared ReadOnly Property LblMid5 As String = "GPS"
        Public Shared ReadOnly Property LblSampleRate As String = "Sample rate"
        Public Shared ReadOnly Property LblSampleRight As String = "Unit"
        ' Work block.
        Public Shared ReadOnly Property LblModeHeader As String = "WORK"
        Public Shared ReadOnly Property LblMode1 As String = "Light work"
        Public Shared ReadOnly Property LblMode2 As String = "Medium work"
        Public Shared ReadOnly Property LblMode3 As String = "Heavy work"
        ' Signature block.
        Public Shared ReadOnly Property LblFooter1 As String = "Supervisor:"
        Public Shared ReadOnly Property LblFooter2 As String = "Signature:"
        Public Shared ReadOnly Property LblFooter3 As String = "Client representative:"
        Public Shared ReadOnly Property LblFooter4 As String = "Signature:"
        Public Shared ReadOnly Property LblDisclaimer As String = "This report is made from the data entered and recorded during the dive. Check it before use."
    End Class
End Class

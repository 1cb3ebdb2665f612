''' <summary>
''' Column titles of the dive report log (Frm1_Main.DevicesAndLogs: LogReportHeader, LogReport) and
''' texts of the dive table of the PDF report (Frm1_Main.ReportDiverTable, .ReportAllDivers). A log
''' value holding the field separator (DataSeparater) is put between two ReportTXTQuote.
''' ReportDiverNumber stands without a separator after the time: in a line before the diver's
''' number, in the header after the time's title.
''' </summary>
Public Module ReportText
    Public Const ReportTXTQuote As String = """"
    ' Dive time (TimeSpan).
    Public Const ReportTimeFormatFull As String = "hh\:mm\:ss"
    Public Const ReportDiverNumber As String = " Diver "

    Public Const ReportDateTile As String = "Date"
    Public Const ReportTimeTitle As String = "Time"
    Public Const ReportSiteValues As String = "Site conditions"
    Public Const ReportVisibilityTitle As String = "Visibility"
    Public Const ReportCurrentTitle As String = "Current"
    Public Const ReportVerticalVisTitle As String = "Vertical visibility"
    Public Const ReportSurveyPreDiveTitle As String = "Pre-dive checks"
    Public Const ReportSurveyDiveTitle As String = "Dives"
    Public Const ReportSurveyPostDiveTitle As String = "Post-dive checks"
    Public Const ReportSurveyAllTitle As String = "All dives"
    Public Const ReportAbortTitle As String = "Aborted dives"
    Public Const ReportCancelTitle As String = "Cancelled dives"
    Public Const ReportIncidentTitle As String = "Incidents"
    Public Const ReportSurveyOtherTitle As String = "Other dives"
    Public Const ReportClientCompanyNameTitle As String = "Client company"
    Public Const ReportClientContactNameTitle As String = "Client contact"
    Public Const ReportClientPhoneTitle As String = "Client phone"
    Public Const ReportClientEmailTitle As String = "Client e-mail"
    Public Const ReportClientStreetTitle As String = "Client address"
    Public Const ReportClientCityTitle As String = "Client city"
    Public Const ReportClientCountryTitle As String = "Client country"
    Public Const ReportClientZipTitle As String = "Client zip code"
    Public Const ReportSuperVisorTitle As String = "Supervisor"
    Public Const ReportSuperVisorPhoneTitle As String = "Supervisor phone"
    Public Const ReportSuperVisorEmailTitle As String = "Supervisor e-mail"
    Public Const ReportAssistantTitle As String = "Assistant"
    Public Const ReportAssistantPhoneTitle As String = "Assistant phone"
    Public Const ReportAssistantEmailTitle As String = "Assistant e-mail"
    Public Const ReportDiverFullname As String = "Diver name"
    Public Const ReportDiverGSM As String = "Diver mobile"
    Public Const ReportDiverEmail As String = "Diver e-mail"
    Public Const ReportDiverLife As String = "Life support"
    Public Const ReportDiverDeath As String = "Fatality"
    Public Const ReportDiverIncident As String = "Diver incident"
    Public Const ReportDiveStarted As String = "Dive started"
    Public Const ReportArriveBottom As String = "Arrived at bottom"
    Public Const ReportStartAscent As String = "Ascent started"
    Public Const ReportArriveSurface As String = "Arrived at surface"
    Public Const ReportDiveTime As String = "Dive time"
    Public Const ReportAirTemp As String = "Air temperature"
    Public Const ReportWaterTemp As String = "Water temperature"
    Public Const ReportO2 As String = "O2"
    Public Const ReportCO As String = "CO"
    Public Const ReportLEL As String = "LEL"

    ' PDF dive table.
    Public Const StrEmpty As String = ""
    Public Const StrYes As String = "Yes"
    Public Const StrNo As String = "No"
    Public Const StrUnitPct As String = " %"
    Public Const StrUnitClim As String = " "
    Public Const StrUnitSpeed As String = "m/min"
    ' Depth unit.
    Public Const StrZSL As String = "m"
    Public ReadOnly DiveTimeFormat As String = Config.C2G
    ' Row titles of the nitrox and repetitive rows.
    Public Const LDS0 As String = "Nitrox dive"
    Public Const LDS1 As String = "Oxygen"
    Public Const LDS2 As String = "Nitrox PO2"
    Public Const LDS3 As String = "Repetitive dive"
    Public Const LDS4 As String = "Repetitive number"
    Public Const LDS5 As String = "Repetitive group"
    ' Row titles of the one-diver table (Frm1_Main.ReportDiverTable) and of the all-divers table
    ' (Frm1_Main.ReportAllDivers, whose second block of divers has LDSI and LDSJ in the rows of LDS6
    ' and LDS7).
    Public Const StrDiveInfo As String = "Dive information"
    Public Const StrDiveStartTime As String = "Dive started"
    Public Const StrArrivedBottom As String = "Arrived at bottom"
    Public Const StrDiveDepth As String = "Dive depth"
    Public Const StrAscentStartTime As String = "Ascent started"
    Public Const StrArriveSurface As String = "Arrived at surface"
    Public Const StrViolation As String = "Violation"
    Public Const StrDiveTime As String = "Dive time"
    Public Const StrResidualTime As String = "Residual time"
    Public Const StrDecoTime As String = "Deco time"
    Public Const StrOxygenTime As String = "Oxygen time"
    Public Const StrDeepestDepth As String = "Deepest depth"
    Public Const LDS9 As String = StrDiveInfo, LDSA As String = StrDiveStartTime, LDSB As String = StrArrivedBottom
    Public Const LDSC As String = StrDiveDepth, LDSD As String = StrAscentStartTime, LDSE As String = StrArriveSurface
    Public Const LDSF As String = StrViolation, LDSG As String = StrDiveTime, LDSH As String = StrDeepestDepth
    Public Const LDS6 As String = StrResidualTime, LDS7 As String = StrDecoTime, LDS8 As String = StrOxygenTime
    Public Const LDSI As String = StrResidualTime, LDSJ As String = StrDecoTime
    ' Page title of every page, headings of the dive table, the comments and the dive chart, and
    ' the title of the second signature line.
    Public Const bss As String = "Dive report"
    Public Const bsv As String = "Dive table"
    Public Const bsw As String = "Comments"
    Public Const StrTitle1 As String = "Dive profile"
    Public Const TheFirstStr0 As String = "Client representative"
    ' Image key prefix of the dive-profile pictures.
    Public Const LDSHc As String = "DiveProfile"
End Module

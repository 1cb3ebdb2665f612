''' <summary>
''' Texts, formats and table lookups of the dive page (UC_DivePage.Init, .Monitor and .Phases). The
''' decompression tables are read from XML resources whose start table has the columns Depth,
''' BottomTime, the recommendation and the total decompression time, then one column per phase; a
''' lookup selects the row by depth and bottom time as texts. A bottom time with no decompression is
''' s_NDL in the tables and s_NDLKey as chosen in Frm3_StartDeco. A field with no value shows the
''' page's "not filled" text, the same one the bailout prompt returns when cancelled
''' (Config.NotFilled).
''' </summary>
Public Module DiveText
    ' Separators of the time and table texts.
    Public Const HourMinSeparSTRING As String = ":"
    Public Const DepthBTSeparSTRING As String = "/"
    ' Default name of a depth sensor, followed by its number.
    Public Const EnglishOrFrenchSTRING_mp2 As String = "Sensor "

    ' Deco table columns and lookups.
    Public Const s_DRDepth As String = "Depth"
    Public Const s_DRBT As String = "BottomTime"
    Public Const s_RecColumn As String = "Recommendation"
    Public Const DataColumnTD As String = "0_RT_Air"
    ' Marker of the repetitive (run time) columns.
    Public Const s_RT As String = "RT"
    Public Const s_SelDepth As String = s_DRDepth & " = '"
    Public Const s_SelBT As String = "' AND " & s_DRBT & " = '"
    Public Const s_SelEnd As String = "'"
    Public Const DataColumnDepthN As String = s_SelDepth
    Public Const DataColumnBT As String = s_SelBT
    Public Const DataColumnRowComplet As String = s_SelEnd
    ' An empty phase cell.
    Public Const s_EmptyCell As String = ""
    Public Const s_NDL As String = "No Deco"
    Public Const s_NDLKey As String = "-1"
    ' Marker of the open-circuit tables.
    Public Const s_Open As String = "Open"

    ' Phase grid.
    Public ReadOnly s_NoEntry As String = Config.NotFilled
    Public Const s_NoO2 As String = "No O2"
    Public Const s_NoDiluent As String = "No diluent"
    Public Const s_underscore As String = "_"
    Public Const s_PhaseSep As String = " / "
    Public Const s_F1 As String = "F1"
    Public Const s_HMS As String = "hh\:mm\:ss"
    ' Around the maximum oxygen percentage of a nitrox dive: EAN32.
    Public Const s_FN As String = "EAN"
    Public Const s_dcp As String = ""
    ' The oxygen phase added to open-circuit nitrox dives: depth, gas and stop time.
    Public Const s_O2Depth As String = "6"
    Public Const s_O2Gas As String = "O2"
    Public Const s_O2Time As String = "5"

    ' The report chosen for automatic generation: the standard sheet and the summary sheet, items
    ' of the report page's sheet box.
    Public ReadOnly Property s_ReportGeneric As String
        Get
            Return mdl_Language.lan.HG
        End Get
    End Property
    Public ReadOnly Property s_ReportSeascape As String
        Get
            Return My.Resources.SummaryReport_Str
        End Get
    End Property

    ' Messages and captions (UC_DivePage.SetTranslation).
    Public Const ActionResumed As String = "Dive resumed"
    Public Const ActionArrivedBottom As String = "On the bottom"
    Public Const ActionDecoAscent As String = "Decompression ascent"
    Public Const ActionStartAscent As String = "Ascent"
    Public Const StatusBottom As String = "Bottom time"
    Public Const StatusAscent As String = "Ascent time"
    ' The table-limits warning: its first line ends with the diver number.
    Public Const MsgExceededCaption As String = "Decompression warning"
    Public Const MsgExceeded As String = "The decompression table limits are exceeded for diver "
    Public Const MsgNitroxDive As String = vbCrLf & "Nitrox dive"
    Public Const MsgAirDive As String = vbCrLf & "Air dive"
    Public Const MsgRepetitiveDive As String = ", repetitive"
    Public Const MsgSingleDive As String = ", single"
    Public Const MsgDecoTable As String = vbCrLf & "Table"
    Public Const MsgCurrentDepth As String = "Current depth"
    Public Const MsgPlannedDepth As String = "Planned depth"
    Public Const MsgCurrentEAD As String = "Current EAD"
    Public Const MsgPlannedEAD As String = "Planned EAD"
    Public Const MsgCurrentBT As String = "Current bottom time"
    Public Const MsgPlannedBT As String = "Planned bottom time"
    Public Const MsgCurrentEBT As String = "Current EBT"
    Public Const MsgPlannedEBT As String = "Planned EBT"
    Public Const MsgCurrentSchedule As String = "Current schedule"
    Public Const MsgPlannedSchedule As String = "Planned schedule"
    Public Const MsgCheckDecoTable As String = vbCrLf & "Check the decompression table."
    ' After a number of minutes.
    Public Const MsgNoDecoOffset As String = " minutes left before the no-decompression limit."
    Public Const MsgMaxBTOffset As String = " minutes left before the planned bottom time."
    Public Const BailoutCaption As String = "Bailout"
    Public Const CancelAscent_Msg As String = "Cancel the ascent and go back to the bottom phase?"
    Public Const CancelAscent_Caption As String = "Cancel ascent"
    ' Button texts.
    Public Const areyousurequit As String = "End dive"
    Public Const areyousurestart As String = "Start dive"
    Public Const newdive As String = "New dive"
    ' Yes/No questions and their caption.
    Public Const errorId As String = "Dive"
    Public Const newphase As String = "Start a new phase?"
    Public Const Row_O2_Error As String = "Clear this dive and prepare a new one?"
    Public Const BOTEmerged As String = "Has the diver reached the surface?"
    Public Const errorDepth As String = "This depth is not in the decompression table."
    Public Const errorBT As String = "This bottom time is not in the decompression table."
End Module

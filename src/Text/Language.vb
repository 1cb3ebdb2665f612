''' <summary>
''' Texts of the dive-planning page (UC_DivePlanning) and the third report page (UC_ReportPage2).
''' The decompression tables are combo-box items named by their texts; the page tells them apart by
''' the markers the names hold (the German and NOAA tables, meter, Diamar and custom tables) and by
''' the last character of a German table's name (FPM). Decompression, nitrox and repetitive state
''' live in the button texts Yes/None. The licence names are compared with the selected licence key
''' and hold a character no key can hold, so no entered key matches them. The language codes are
''' compared with the options page's language-box text: French is its item the first commit names so
''' (Frm1_Main.Language); Arabic and German are no items of it.
''' </summary>
Public Class Language
    ' Decompression tables: mixed gases, nitrox, oxygen, air and circuit groups.
    Public Shared ReadOnly Property Entry_LB_Unit_Air As String = "Air (Meter)"
    Public Shared ReadOnly Property Entry_LB_Unit_Nitrox As String = "Nitrox (Meter)"
    Public Shared ReadOnly Property Entry_LB_Unit_50_50 As String = "50/50 (Meter)"
    Public Shared ReadOnly Property Entry_LB_Unit_Trimix As String = "Trimix (Meter)"
    Public Shared ReadOnly Property Entry_LB_Unit_Helium As String = "Heliox (Meter)"
    Public Shared ReadOnly Property Entry_LB_Unit_Hydrogen As String = "Hydreliox (Meter)"
    Public Shared ReadOnly Property Entry_LB_Unit_NitroxTable As String = "Nitrox table (NOAA)"
    Public Shared ReadOnly Property Entry_LB_Unit_NitroxTable50_50 As String = "Nitrox table 50/50 (NOAA)"
    Public Shared ReadOnly Property Entry_LB_Unit_Oxygene As String = "Oxygen (Diamar)"
    Public Shared ReadOnly Property Entry_LB_Unit_Oxy02 As String = "Air/O2 (Diamar)"
    Public Shared ReadOnly Property Entry_LB_Unit_CaissonDive As String = "Caisson (German)"
    Public Shared ReadOnly Property Entry_LB_Unit_Decompression As String = "Decompression (German)"
    Public Shared ReadOnly Property Entry_LB_Unit_Tunnel As String = "Tunnel (German)"
    Public Shared ReadOnly Property Entry_LB_Unit_Open As String = "Open circuit (Custom)"
    Public Shared ReadOnly Property Entry_LB_Unit_Semi As String = "Semi-closed circuit (Custom)"
    Public Shared ReadOnly Property Entry_LB_Unit_Rebreather As String = "Rebreather (Custom)"
    Public Shared ReadOnly Property Entry_LB_Unit_CO2 As String = "CO2 (Custom)"
    Public Shared ReadOnly Property Entry_LB_Unit_N2NitroxLU As String = "N2 nitrox LU (Custom)"
    Public Shared ReadOnly Property Entry_LB_Unit_N2ReverseLU As String = "N2 reverse LU (Custom)"
    Public Shared ReadOnly Property Entry_LB_Unit_N2LU As String = "N2 LU (Custom)"
    Public Shared ReadOnly Property Entry_LB_Unit_NitroxO2LU As String = "Nitrox O2 LU (Custom)"
    Public Shared ReadOnly Property Entry_LB_Unit_NitroxO2Accel As String = "Nitrox O2 accelerated (Custom)"
    Public Shared ReadOnly Property Entry_LB_Unit_NitroxO2Decel As String = "Nitrox O2 decelerated (Custom)"
    Public Shared ReadOnly Property Entry_LB_Unit_O2LU As String = "O2 LU (Custom)"
    Public Shared ReadOnly Property Entry_LB_Unit_He02LU As String = "HeO2 LU (Custom)"
    Public Shared ReadOnly Property Entry_LB_Unit_He02PC As String = "HeO2 PC (Custom)"
    Public Shared ReadOnly Property Entry_LB_Unit_H202LU As String = "H2O2 LU (Custom)"
    Public Shared ReadOnly Property Entry_LB_Unit_H202PC As String = "H2O2 PC (Custom)"
    Public Shared ReadOnly Property Entry_LB_Unit_TestGH As String = "Test GH (Custom)"

    ' Markers in the table names.
    Public Shared ReadOnly Property Entry_LB_Unit_DECOMPRESSION_GERMANY As String = "German"
    Public Shared ReadOnly Property Entry_LB_Unit_DECOMPRESSION_NOAA As String = "NOAA"
    Public Shared ReadOnly Property Entry_LB_Unit_Meter As String = "Meter"
    Public Shared ReadOnly Property Entry_LB_Unit_Diamar As String = "Diamar"
    Public Shared ReadOnly Property Entry_LB_Unit_Custom As String = "Custom"
    ' One character: the last one of a German table name given in feet.
    Public Shared ReadOnly Property Entry_LB_Unit_FPM As String = "F"

    ' Button states.
    Public Shared ReadOnly Property Entry_LB_Unit_Yes As String = "Yes"
    Public Shared ReadOnly Property Entry_LB_Unit_None As String = "None"
    ' Oxygen percentage of a nitrox mix.
    Public Shared ReadOnly Property Entry_LB_Unit_DefaultOxygen As String = "32"
    Public Shared ReadOnly Property numberformat1 As String = "0.0"
    Public Shared ReadOnly Property numberformat3 As String = "0.000"

    ' Licence names.
    Public Shared ReadOnly Property Warning_LB_Unit_LicenseA As String = "Licence A" & ChrW(0)
    Public Shared ReadOnly Property Warning_LB_Unit_LicenseB As String = "Licence B" & ChrW(0)
    Public Shared ReadOnly Property Warning_LB_Unit_LicenseC As String = "Licence C" & ChrW(0)

    ' Labels of any language the page has no texts for.
    Public Shared ReadOnly Property Entry_LB_StrPlanning As String = "Dive planning"
    Public Shared ReadOnly Property Entry_LB_StrDepth0 As String = "Planned Depth"
    Public Shared ReadOnly Property Entry_LB_StrPBT0 As String = "Surface Interval"

    ' Report page 2: language codes, panel titles (a diver's is followed by its number).
    Public Shared ReadOnly Property Arab As String = "Arabic"
    Public Shared ReadOnly Property French As String = ajd.alo.bE
    Public Shared ReadOnly Property German As String = "German"
    Public Shared ReadOnly Property General_FR As String = French
    Public Shared ReadOnly Property Report_Txt3 As String = "All divers"
    Public Shared ReadOnly Property Report_Txt4 As String = "Diver "
    Public Shared ReadOnly Property Datasheet_Txt1 As String = "Data sheet"
End Class

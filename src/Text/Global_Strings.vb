''' <summary>
''' Texts of the depth options page (UC_OptionsDepthPage): captions in English (no suffix and
''' _Multi_Lang), Russian (the RUS branch) and German (the GER branch), the lines it saves to the
''' system file, and formats. The depth lines are read back by Frm1_Main.InitSystemConfig, which
''' matches their tag and global marker against ajd.alo.Do and ajd.alo.My: BoxHeader and ChildPage
''' are those members.
''' </summary>
Public Class Global_Strings
    ' Saved depth lines.
    Public Shared ReadOnly Property BoxHeader As String = ajd.alo.Do
    ''' <summary>
    ''' Both depth-line members are read-only auto-properties, so each stores its ajd.alo value
    ''' once, when Global_Strings first initializes, and keeps that text for later writes.
    ''' </summary>
    Public Shared ReadOnly Property ChildPage As String = ajd.alo.My
    ' Read back with Boolean.Parse.
    Public Shared ReadOnly Property [True] As String = "True"
    ''' <summary>
    ''' These match Boolean.ToString output, and Boolean.Parse accepts them back ignoring case, so a
    ''' saved flag round-trips.
    ''' </summary>
    Public Shared ReadOnly Property [False] As String = "False"
    ' Depth units, saved and compared by text.
    Public Shared ReadOnly Property FeetSeaWater As String = "fsw"
    ''' <summary>
    ''' The first letter is the length unit (feet or meter) and the second the water (sea or fresh).
    ''' Changing a text stops earlier saved files from matching.
    ''' </summary>
    Public Shared ReadOnly Property FeetFreshWater As String = "ffw"
    Public Shared ReadOnly Property MeterSeaWater As String = "msw"
    Public Shared ReadOnly Property MeterFreshWater As String = "mfw"
    ' Written in place of the chart limits when they cannot be read.
    Public Shared ReadOnly Property Error_ As String = "Error"
    Public Shared ReadOnly Property Chart As String = "Chart"
    Public Shared ReadOnly Property Error_SavingParam As String = "Error saving parameters"
    ' Standard sensor names: a saved name equal to one of them is not a custom label.
    Public Shared ReadOnly Property MS5837_30BA As String = "MS5837-30BA"
    ''' <summary>
    ''' Each model has a base name and the same name plus " (old)". Both count as standard, so
    ''' "MS5837-30BA (old)" is not a custom label but "Tank sensor" is.
    ''' </summary>
    Public Shared ReadOnly Property MS5837_30BA_Old As String = "MS5837-30BA (old)"
    Public Shared ReadOnly Property MS5837_02BA As String = "MS5837-02BA"
    Public Shared ReadOnly Property MS5837_02BA_Old As String = "MS5837-02BA (old)"
    Public Shared ReadOnly Property MS5803_30BA As String = "MS5803-30BA"
    Public Shared ReadOnly Property MS5803_30BA_Old As String = "MS5803-30BA (old)"
    Public Shared ReadOnly Property MS5803_14BA As String = "MS5803-14BA"
    Public Shared ReadOnly Property MS5803_14BA_Old As String = "MS5803-14BA (old)"
    ' Device addresses.
    Public Shared ReadOnly Property Blank As String = ""
    ''' <summary>
    ''' This text names the range 1 to 99, and it must be kept in step with the range the address
    ''' check accepts.
    ''' </summary>
    Public Shared ReadOnly Property Error_WrongDeviceAddress As String = "Each device address must be a number from 1 to 99."
    ''' <summary>
    ''' This is a separate message from the range error, so a missing address and an out-of-range
    ''' one are reported differently.
    ''' </summary>
    Public Shared ReadOnly Property CheckAllDeviceAddress As String = "Please enter an address for every device."
    ''' <summary>
    ''' It covers duplicates among active devices only, as the text says.
    ''' </summary>
    Public Shared ReadOnly Property Error_SameDeviceAddress As String = "Two active devices have the same address."
    ' Live readings: temperature and pressure with one more decimal than elsewhere.
    Public Shared ReadOnly Property TExtraDecimal As String = "0.00"
    ''' <summary>
    ''' These custom numeric formats round and pad: 21.457 with TExtraDecimal gives "21.46", 21
    ''' gives "21.00", and 1.01327 with PExtraDecimal gives "1.0133".
    ''' </summary>
    Public Shared ReadOnly Property PExtraDecimal As String = "0.0000"
    ''' <summary>
    ''' This has the same text as Error_ but is a separate member, so the two can be changed
    ''' independently.
    ''' </summary>
    Public Shared ReadOnly Property CommunicationError As String = "Error"

    ' English. Log lines are <Sensor or SensorCommunicationError><number><KellerConnectedMessage>.
    Public Shared ReadOnly Property AvailableDevices As String = "Available devices"
    Public Shared ReadOnly Property DivingDevices As String = "Diving devices"
    Public Shared ReadOnly Property SuppDevices As String = "Supplementary devices"
    Public Shared ReadOnly Property InitialPressure As String = "Initial pressure"
    ''' <summary>
    ''' Adress is spelled as it stands. The German counterpart is Adress1, and the Russian block has
    ''' Brand0 in this place, a member with no English counterpart in this class.
    ''' </summary>
    Public Shared ReadOnly Property Adress0 As String = "Address"
    Public Shared ReadOnly Property Units As String = "Units"
    Public Shared ReadOnly Property Particule_Depth As String = "Depth units"
    Public Shared ReadOnly Property TemperatureUnits As String = "Temperature units"
    Public Shared ReadOnly Property TemperatureTitle As String = "Temperature"
    Public Shared ReadOnly Property Pressure As String = "Pressure"
    Public Shared ReadOnly Property DefaultPressure As String = "Default pressure"
    Public Shared ReadOnly Property CustomizedAtmosphericPressureTitle As String = "Custom atmospheric pressure"
    ''' <summary>
    ''' This is a separate member with the same text as InitialPressure.
    ''' </summary>
    Public Shared ReadOnly Property SuppInitialPressure As String = "Initial pressure"
    Public Shared ReadOnly Property Report As String = "Automatic report"
    Public Shared ReadOnly Property AutoConfigure As String = "Auto configure"
    ''' <summary>
    ''' The trailing space lets the number follow directly: Sensor &amp; 3 &amp;
    ''' KellerConnectedMessage gives "Connected sensor 3 (Keller)", and SensorCommunicationError
    ''' gives "Lost sensor 3 (Keller)".
    ''' </summary>
    Public Shared ReadOnly Property SensorCommunicationError As String = "Lost sensor "
    Public Shared ReadOnly Property Sensor As String = "Connected sensor "
    Public Shared ReadOnly Property KellerConnectedMessage As String = " (Keller)"

    ' Russian.
    Public Shared ReadOnly Property AvailableDevices0 As String = "Доступные устройства"
    ''' <summary>
    ''' Russian members mostly take suffix 0, but the names do not all mirror English: Part0 is the
    ''' depth-units caption and Units1 the temperature-units caption.
    ''' </summary>
    Public Shared ReadOnly Property DivingDevices0 As String = "Водолазные устройства"
    Public Shared ReadOnly Property SuppDevices0 As String = "Дополнительные устройства"
    Public Shared ReadOnly Property InitialPressure0 As String = "Начальное давление"
    Public Shared ReadOnly Property Brand0 As String = "Марка"
    Public Shared ReadOnly Property Units0 As String = "Единицы"
    Public Shared ReadOnly Property Part0 As String = "Единицы глубины"
    ''' <summary>
    ''' Suffix numbers do not mark one language: Units1 is Russian here, while Units2, Adress1 and
    ''' the other 1-suffixed members are German.
    ''' </summary>
    Public Shared ReadOnly Property Units1 As String = "Единицы температуры"
    Public Shared ReadOnly Property TemperatureTitle0 As String = "Температура"
    Public Shared ReadOnly Property Pressure0 As String = "Давление"
    Public Shared ReadOnly Property DefaultPressure0 As String = "Давление по умолчанию"
    Public Shared ReadOnly Property Report0 As String = "Автоматический отчёт"
    Public Shared ReadOnly Property AutoConfigure0 As String = "Автонастройка"
    ''' <summary>
    ''' For example, SensorCommunicationError0 &amp; 2 &amp; KellerConnectedMessage0 gives the
    ''' Russian lost-sensor line for sensor 2.
    ''' </summary>
    Public Shared ReadOnly Property SensorCommunicationError0 As String = "Потеряна связь с датчиком "
    Public Shared ReadOnly Property Sensor0 As String = "Подключён датчик "
    Public Shared ReadOnly Property KellerConnectedMessage0 As String = " (Keller)"

    ' German.
    Public Shared ReadOnly Property AvailableDevices1 As String = "Verfügbare Geräte"
    ''' <summary>
    ''' German members mostly take suffix 1. Pressure_Title and Pressure_Title1 are a pair holding
    ''' the same text, and so are DefaultPressure1 and DefaultPressure2.
    ''' </summary>
    Public Shared ReadOnly Property DivingDevices1 As String = "Tauchgeräte"
    Public Shared ReadOnly Property SuppDevices1 As String = "Zusätzliche Geräte"
    Public Shared ReadOnly Property Adress1 As String = "Adresse"
    Public Shared ReadOnly Property Units2 As String = "Einheiten"
    Public Shared ReadOnly Property Particule_Depth1 As String = "Tiefeneinheit"
    Public Shared ReadOnly Property TemperatureUnits1 As String = "Temperatureinheit"
    Public Shared ReadOnly Property TemperatureTitle1 As String = "Temperatur"
    ''' <summary>
    ''' Pressure_Title has no suffix yet holds the German text, the same as Pressure_Title1.
    ''' </summary>
    Public Shared ReadOnly Property Pressure_Title As String = "Druck"
    Public Shared ReadOnly Property Pressure_Title1 As String = "Druck"
    Public Shared ReadOnly Property DefaultPressure1 As String = "Standarddruck"
    Public Shared ReadOnly Property DefaultPressure2 As String = "Standarddruck"
    Public Shared ReadOnly Property CustomizedAtmosphericPressureTitle1 As String = "Benutzerdefinierter Luftdruck"
    Public Shared ReadOnly Property Report1 As String = "Automatischer Bericht"
    Public Shared ReadOnly Property AutoConfigure1 As String = "Automatisch konfigurieren"
    ''' <summary>
    ''' This ends with a space like the English one: for sensor 2 with KellerConnectedMessage1 it
    ''' gives "Verbindung verloren: Sensor 2 (Keller)".
    ''' </summary>
    Public Shared ReadOnly Property SensorCommunicationError1 As String = "Verbindung verloren: Sensor "
    Public Shared ReadOnly Property Sensor1 As String = "Verbunden: Sensor "
    Public Shared ReadOnly Property KellerConnectedMessage1 As String = " (Keller)"

    ' Any other language (English).
    Public Shared ReadOnly Property AvailableDevices_Multi_Lang As String = "Available devices"
    ''' <summary>
    ''' These repeat English texts under other names: Boxheader31 matches DivingDevices, BoxHeader3
    ''' SuppDevices, Box3 InitialPressure, BoxHeader5 TemperatureTitle and Global_Strings1
    ''' DefaultPressure. Changing an English caption means changing both members.
    ''' </summary>
    Public Shared ReadOnly Property Boxheader31 As String = "Diving devices"
    Public Shared ReadOnly Property BoxHeader3 As String = "Supplementary devices"
    Public Shared ReadOnly Property Box3 As String = "Initial pressure"
    Public Shared ReadOnly Property Units_Multi_Lang As String = "Units"
    Public Shared ReadOnly Property TemperatureUnits_Multi_Lang As String = "Temperature units"
    Public Shared ReadOnly Property BoxHeader5 As String = "Temperature"
    Public Shared ReadOnly Property Pressure_Multi_Lang As String = "Pressure"
    Public Shared ReadOnly Property Global_Strings1 As String = "Default pressure"
    Public Shared ReadOnly Property InitialPressure_Multi_Lang As String = "Initial pressure"
    Public Shared ReadOnly Property Report_Multi_Lang As String = "Automatic report"
    Public Shared ReadOnly Property AutoConfigure_Multi_Lang As String = "Auto configure"
    Public Shared ReadOnly Property SensorCommunicationError_Multi_Lang As String = "Lost sensor "
    Public Shared ReadOnly Property Sensor_Multi_Lang As String = "Connected sensor "
    ''' <summary>
    ''' Sensors holds the suffix " (Keller)" of this block's log lines, not a list:
    ''' Sensor_Multi_Lang &amp; 1 &amp; Sensors gives "Connected sensor 1 (Keller)".
    ''' </summary>
    Public Shared ReadOnly Property Sensors As String = " (Keller)"
End Class

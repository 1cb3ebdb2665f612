''' <summary>
''' Formats and characters of SharedSub. FormatDate matches the date-format setting against the
''' eight date formats and writes the date with the one that matches (the first one when none
''' does); the dates also name folders and files, so no format holds a path separator or a colon.
''' FormatTime writes a time for a file name as hours, minutes and seconds with letters between
''' them, and a time for display with colons. ConvertTextToDouble swaps the two decimal separators.
''' VB binds sF and sf to one member, so the eighth date format is also FormatTime's hour format.
''' </summary>
Public Class XText
    ' Date formats.
    Public ReadOnly Property sJWT As String = "yyyy-MM-dd"
    Public ReadOnly Property sWA As String = "dd-MM-yyyy"
    Public ReadOnly Property kvyTQ As String = "MM-dd-yyyy"
    Public ReadOnly Property xUsms As String = "yyyy.MM.dd"
    Public ReadOnly Property wcWKX As String = "dd.MM.yyyy"
    Public ReadOnly Property KAbnv As String = "MM.dd.yyyy"
    Public ReadOnly Property se As String = "yyyyMMdd"
    Public ReadOnly Property sF As String = "HH"

    ' Time for a file name: HH, sG, mm, gB, ss, sh.
    Public ReadOnly Property sG As String = "h"
    Public ReadOnly Property VKms As String = "mm"
    Public ReadOnly Property gB As String = "m"
    Public ReadOnly Property eZiT8 As String = "ss"
    Public ReadOnly Property sh As String = "s"
    ' Time for display.
    Public ReadOnly Property uylOI As String = "HH:mm:ss"

    ' Decimal separators.
    Public ReadOnly Property GKwLG As String = ","
    Public ReadOnly Property pkt As String = "."

    ' The non-public property DoubleBuffered sets by reflection.
    Public ReadOnly Property sI As String = "DoubleBuffered"
End Class

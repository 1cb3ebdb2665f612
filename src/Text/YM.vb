Namespace Global.A
    ''' <summary>
    ''' Module D's string table: the hidden texts return their own names; the pressure format and the
    ''' zeroing log texts are plain.
    ''' </summary>
    Public Module YM
        Public ReadOnly Property Md As String = "Md"
        Public ReadOnly Property [Me] As String = "Me"
        Public ReadOnly Property Mf As String = "Mf"
        Public ReadOnly Property Mh As String = "Mh"
        Public ReadOnly Property Mk As String = "Mk"
        Public ReadOnly Property Ml As String = "Ml"
        Public ReadOnly Property Mn As String = "Mn"
        Public ReadOnly Property Mo As String = "Mo"
        Public ReadOnly Property Mp As String = "Mp"
        Public ReadOnly Property Mq As String = "Mq"
        Public ReadOnly Property Mv As String = "Mv"
        Public ReadOnly Property PressureFormat As String = "0.000"
        Public ReadOnly Property ZeroLogDevice As String = "Surface pressure set, depth gauge "
        Public ReadOnly Property ZeroLogPressure As String = ": "
    End Module
End Namespace

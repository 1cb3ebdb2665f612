''' <summary>
''' Depth unit values of the depth meters (module A.D) under the names the dive page, the
''' planning control and the reports use.
''' </summary>
Public Module DepthUnits

    ''' <summary>
    ''' Depth units per bar of the selected unit (one atmosphere of water).
    ''' </summary>
    Public Function DepthPerAtm() As Double
        Return Global.A.D.DepthFactor
    End Function

    Public ReadOnly Property DepthHeadChest As Double
        Get
            Return Global.A.D.DepthFactor
        End Get
    End Property

    Public ReadOnly Property CurrentDepthUnit As DepthUnit
        Get
            Return Global.A.D.DepthMeterUnits
        End Get
    End Property

    Public Function UnitText() As String
        Return Global.A.D.DepthUnitsText
    End Function

End Module

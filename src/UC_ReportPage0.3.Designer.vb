Partial Class UC_ReportPage0
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents TextBoxPDP1Bank32 As TextBox
    Friend WithEvents TextBoxPDP1Bank22 As TextBox
    Friend WithEvents TextBoxPDP1Bank12 As TextBox
    Friend WithEvents TextBoxPDP1Diver2 As TextBox
    Friend WithEvents TextBoxPDP1BOPress1 As TextBox
    Friend WithEvents TextBoxPDP1Bank31 As TextBox
    Friend WithEvents TextBoxPDP1Bank21 As TextBox
    Friend WithEvents TextBoxPDP1Bank11 As TextBox
    Friend WithEvents TextBoxPDP1Standby As TextBox
    Friend WithEvents TextBoxPDP1BOPress0 As TextBox
    Friend WithEvents TextBoxPDP1Bank30 As TextBox
    Friend WithEvents TextBoxPDP1Bank20 As TextBox
    Friend WithEvents TextBoxPDP1s2cyl2 As TextBox
    Friend WithEvents TextBoxPDP1s1cyl2 As TextBox
    Friend WithEvents TextBoxPDP1s2cyl1 As TextBox
    Friend WithEvents TextBoxPDP1s1cyl1 As TextBox
    Friend WithEvents TextBoxPDP1Bank10 As TextBox
    Friend WithEvents TextBoxPDP1Diver1 As TextBox
    Friend WithEvents LabelPDP1BOPress2 As Label
    Friend WithEvents LabelPDP1Bank32 As Label
    Friend WithEvents LabelPDP1Bank22 As Label
    Friend WithEvents LabelPDP1BOPress1 As Label
    Friend WithEvents LabelPDP1Bank12 As Label
    Friend WithEvents LabelPDP1Bank31 As Label
    Friend WithEvents LabelPDP1Bank21 As Label
    Friend WithEvents LabelPDP1Bank11 As Label
    Friend WithEvents LabelPDP1BOPress0 As Label
    Friend WithEvents LabelPDP1Mixed As Label
    Friend WithEvents LabelPDP1Survey As Label
    Friend WithEvents LabelPDP1Coveralls As Label
    Friend WithEvents LabelPDP1WetSuit As Label
    Friend WithEvents LabelPDP1Ladder As Label
    Friend WithEvents LabelPDP1Construction As Label
    Friend WithEvents LabelPDP1WetBell As Label
    Friend WithEvents LabelPDP1Superlite As Label
    Friend WithEvents LabelPDP1SRP As Label
    Friend WithEvents LabelPDP1Inspection As Label
    Friend WithEvents LabelPDP1TwinLARS As Label
    Friend WithEvents LabelPDP1KMB As Label
    Friend WithEvents LabelPDP1MixedGas As Label
    Friend WithEvents LabelPDP1SingleLARS As Label
    Friend WithEvents LabelPDP1Nitrox As Label
    Friend WithEvents LabelPDP1AirDive As Label
    Friend WithEvents LabelPDP1Diver21 As Label
    Friend WithEvents LabelPDP1Diver20 As Label
    Friend WithEvents LabelPDP1Bank30 As Label
    Friend WithEvents LabelPDP1Bank20 As Label
    Friend WithEvents LabelPDP1Standby1 As Label
    Friend WithEvents LabelPDP1s2cyl2 As Label
    Friend WithEvents LabelPDP1s1cyl2 As Label

End Class

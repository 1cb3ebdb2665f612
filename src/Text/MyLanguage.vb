Namespace My
    ''' <summary>
    ''' Texts of the chart-scaling dialog (Frm4_ChartScaling). The language codes are compared
    ''' with the options page's language-box text: English is its item the first commit names so
    ''' (Frm1_Main.Language); Dutch and Swedish are no items of it. The "plus" buttons show Min and the
    ''' "minus" buttons Pls, so Min is the plus sign and Pls the minus sign.
    ''' </summary>
    Public Class MyLanguage
        Public Shared ReadOnly Property English As String = LCase(ajd.alo.be())
        Public Shared ReadOnly Property Dutch As String = "Dutch"
        Public Shared ReadOnly Property Swedisch As String = "Swedish"

        Public Shared ReadOnly Property Aptos3 As String = "Aptos"
        Public Shared ReadOnly Property Cmm15 As String = "Microsoft Sans Serif"

        ' Designer texts (also the texts of any language not listed).
        Public Shared ReadOnly Property ChartScaling As String = "Depth scale"
        Public Shared ReadOnly Property Time As String = "Time scale"
        Public Shared ReadOnly Property Close As String = "Close"
        Public Shared ReadOnly Property WbCmdText_Depth As String = "Min. depth"
        Public Shared ReadOnly Property WbCmdText_DepthMax As String = "Max. depth"
        Public Shared ReadOnly Property WbCmdText_Minutes As String = "Min. minutes"
        Public Shared ReadOnly Property WbCmdText_MinutesMax As String = "Max. minutes"
        Public Shared ReadOnly Property Min As String = "+"
        Public Shared ReadOnly Property Pls As String = "-"
        ' English and Dutch.
        Public Shared ReadOnly Property ChartScaling_Text As String = "Depth"
        Public Shared ReadOnly Property LabelMin_Text As String = "Min"
        Public Shared ReadOnly Property LabelMax_Text As String = "Max"
        Public Shared ReadOnly Property Close_En As String = "Close"
        Public Shared ReadOnly Property Time_En As String = "Time"
        Public Shared ReadOnly Property Close_Nl As String = "Sluiten"
        Public Shared ReadOnly Property Time_Nl As String = "Tijd"
        ' Swedish.
        Public Shared ReadOnly Property Aja As String = "Stäng"
        Public Shared ReadOnly Property ask_Peil As String = "Djup"
        Public Shared ReadOnly Property ask_Tijd As String = "Tid"
        Public Shared ReadOnly Property ask_LabelMin As String = "Min"
        Public Shared ReadOnly Property ask_LabelMax As String = "Max"

        ' Control and form names.
        Public Shared ReadOnly Property Cmm23 As String = "LabelMinX"
        Public Shared ReadOnly Property Cmm24 As String = "LabelMaxX"
        Public Shared ReadOnly Property Cmm25 As String = "LabelMinY"
        Public Shared ReadOnly Property Cmm26 As String = "LabelMaxY"
        Public Shared ReadOnly Property Cmm27 As String = "NumericUpDownMinTime"
        Public Shared ReadOnly Property Cmm28 As String = "NumericUpDownMinDepth"
        Public Shared ReadOnly Property Cmm29 As String = "NumericUpDownMaxTime"
        Public Shared ReadOnly Property Cmm30 As String = "NumericUpDownMaxDepth"
        Public Shared ReadOnly Property Cmm31 As String = "GroupBox1"
        Public Shared ReadOnly Property Cmm32 As String = "ButtonMaxDepthMinus"
        Public Shared ReadOnly Property Cmm33 As String = "ButtonMaxDepthPlus"
        Public Shared ReadOnly Property Cmm34 As String = "ButtonMinDepthPlus"
        Public Shared ReadOnly Property Cmm35 As String = "ButtonMinDepthMinus"
        Public Shared ReadOnly Property Cmm36 As String = "GroupBox2"
        Public Shared ReadOnly Property Cmm37 As String = "ButtonMinTimeMinus"
        Public Shared ReadOnly Property Cmm38 As String = "ButtonMaxTimePlus"
        Public Shared ReadOnly Property Cmm39 As String = "ButtonMinTimePlus"
        Public Shared ReadOnly Property Cmm40 As String = "ButtonMaxTimeMinus"
        Public Shared ReadOnly Property Cmm41 As String = "ButtonClose"
        Public Shared ReadOnly Property WbCmdText_ChartScaling As String = "Frm4_ChartScaling"
    End Class
End Namespace

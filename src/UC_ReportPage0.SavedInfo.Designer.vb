Partial Class UC_ReportPage0
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents TextBox203 As TextBox
    Friend WithEvents TextBox202 As TextBox
    Friend WithEvents TextBox201 As TextBox
    Friend WithEvents TextBox200 As TextBox
    Friend WithEvents TextBox199 As TextBox
    Friend WithEvents TextBox198 As TextBox
    Friend WithEvents TextBox197 As TextBox
    Friend WithEvents TextBox196 As TextBox
    Friend WithEvents TextBox195 As TextBox
    Friend WithEvents TextBox194 As TextBox
    Friend WithEvents TextBox193 As TextBox
    Friend WithEvents TextBox192 As TextBox
    Friend WithEvents TextBox191 As TextBox
    Friend WithEvents TextBox190 As TextBox
    Friend WithEvents TextBox189 As TextBox
    Friend WithEvents TextBox188 As TextBox
    Friend WithEvents TextBox187 As TextBox
    Friend WithEvents TextBox186 As TextBox
    Friend WithEvents Label132 As Label
    Friend WithEvents Label133 As Label
    Friend WithEvents Label134 As Label
    Friend WithEvents Label135 As Label
    Friend WithEvents Label136 As Label
    Friend WithEvents Label138 As Label
    Friend WithEvents Label139 As Label
    Friend WithEvents Label140 As Label
    Friend WithEvents Label141 As Label
    Friend WithEvents Label142 As Label
    Friend WithEvents Label143 As Label
    Friend WithEvents Label144 As Label
    Friend WithEvents Label145 As Label
    Friend WithEvents Label146 As Label
    Friend WithEvents Label147 As Label
    Friend WithEvents Label148 As Label
    Friend WithEvents Label149 As Label
    Friend WithEvents Label150 As Label
    Friend WithEvents Label151 As Label
    Friend WithEvents Label152 As Label
    Friend WithEvents Label153 As Label
    Friend WithEvents Label154 As Label
    Friend WithEvents Label155 As Label
    Friend WithEvents Label156 As Label
    Friend WithEvents Label157 As Label
    Friend WithEvents Label158 As Label
    Friend WithEvents Label159 As Label
    Friend WithEvents Label160 As Label
    Friend WithEvents Label161 As Label
    Friend WithEvents Label162 As Label
    Friend WithEvents Label163 As Label
    Friend WithEvents Label164 As Label

End Class

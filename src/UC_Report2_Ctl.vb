''' <summary>
''' One panel of the Reports page (UC_ReportPage2): a diver's report, or with combined = True the
''' report of all divers. Its button writes the PDF through the main form's GenericReport, whose
''' convention is that diverNbr = UC_Dive.Length means the whole job.
''' </summary>
Public Class UC_Report2_Ctl
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents GP As New GroupBox
    Friend WithEvents LBL1 As New Label
    Friend WithEvents BGenerate As New Button

    Public diverNbr As Integer
    Private combined As Boolean

    Public Sub New(ByVal idx As Integer, ByVal combined As Boolean)
        diverNbr = idx
        Me.combined = combined
        Me.Size = New Size(300, 110)
        GP.Dock = DockStyle.Fill
        LBL1.AutoSize = True
        LBL1.Location = New Point(10, 25)
        BGenerate.Size = New Size(120, 40)
        BGenerate.Location = New Point(10, 55)
        BGenerate.Text = My.Resources.Report_Str
        GP.Controls.Add(LBL1)
        GP.Controls.Add(BGenerate)
        Me.Controls.Add(GP)
    End Sub

    Private Sub BGenerate_Click(sender As Object, e As EventArgs) Handles BGenerate.Click
        Global.A.B.b.C.GenericReport(CByte(diverNbr), combined)
    End Sub

End Class

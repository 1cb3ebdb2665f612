''' <summary>
''' Report settings page: the diving company block printed at the top of every report (the same
''' fields as Frm2_Report's company layout), the three report logos, the report filters and the
''' survey quantities written to the report log.
''' </summary>
Public Class UC_ReportPage1
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents TableLayoutPanelCompany As New TableLayoutPanel
    Friend WithEvents LabelCompany As New Label
    Friend WithEvents LabelContact As New Label
    Friend WithEvents LabelPhone As New Label
    Friend WithEvents LabelEmail As New Label
    Friend WithEvents LabelAddress As New Label
    Friend WithEvents LabelCity As New Label
    Friend WithEvents LabelCountry As New Label
    Friend WithEvents LabelZipCode As New Label
    Friend WithEvents TextBoxCompany As New TextBox
    Friend WithEvents TextBoxContact As New TextBox
    Friend WithEvents TextBoxPhone As New TextBox
    Friend WithEvents TextBoxEmail As New TextBox
    Friend WithEvents TextBoxAddress As New TextBox
    Friend WithEvents TextBoxCity As New TextBox
    Friend WithEvents TextBoxCountry As New TextBox
    Friend WithEvents TextBoxZipCode As New TextBox
    Friend WithEvents CompanyFax As New TextBox
    Friend WithEvents CompanyWeb As New TextBox

    ' Logo 1 is the company logo of the generic report; logos 2 and 3 are the user and customer
    ' logos of the one-page report. Each TextBox holds the image path; Label15 and Label20 hold the
    ' default images for logos 2 and 3.
    Friend WithEvents CompanyLogo As New TextBox
    Friend WithEvents TextBox2 As New TextBox
    Friend WithEvents TextBox1 As New TextBox
    Friend WithEvents PictureBoxCompany As New PictureBox
    Friend WithEvents PictureBox2 As New PictureBox
    Friend WithEvents PictureBox1 As New PictureBox
    Friend WithEvents Label15 As New Label
    Friend WithEvents Label20 As New Label
    Friend WithEvents ButtonDeleteLogo As New Button

    ''' <summary>
    ''' True when logo 2 (index 0) or logo 3 (index 1) is a file the user chose.
    ''' </summary>
    Public seascapecustomlogo(1) As Boolean

    Friend WithEvents PanelFilters As New Panel
    Friend WithEvents TableLayoutPanelFilters As New TableLayoutPanel
    Friend WithEvents GroupBoxFilterByView As New GroupBox
    Friend WithEvents GroupBoxFilterByTeam As New GroupBox

    Friend WithEvents B_QtyPreDive As New NumericUpDown
    Friend WithEvents B_QtyDive As New NumericUpDown
    Friend WithEvents B_QtyPostDive As New NumericUpDown
    Friend WithEvents B_QtyAllDives As New NumericUpDown
    Friend WithEvents B_QtyAbortedDive As New NumericUpDown
    Friend WithEvents B_QtyCancelledDive As New NumericUpDown
    Friend WithEvents B_QtyIncidentDive As New NumericUpDown
    Friend WithEvents B_QtyOtherDive As New NumericUpDown

    Public Sub New()
        Me.BackColor = Color.Silver
        Me.AutoScroll = True
        Me.Font = New Font(FontFamily.GenericSansSerif, 10, FontStyle.Bold)

        TableLayoutPanelCompany.ColumnCount = 4
        TableLayoutPanelCompany.AutoSize = True
        TableLayoutPanelCompany.Location = New Point(5, 5)
        Dim rows()() As Control = {New Control() {LabelCompany, TextBoxCompany, LabelAddress, TextBoxAddress},
                                   New Control() {LabelContact, TextBoxContact, LabelCity, TextBoxCity},
                                   New Control() {LabelPhone, TextBoxPhone, LabelCountry, TextBoxCountry},
                                   New Control() {LabelEmail, TextBoxEmail, LabelZipCode, TextBoxZipCode},
                                   New Control() {New Label, CompanyFax, New Label, CompanyWeb},
                                   New Control() {PictureBoxCompany, CompanyLogo, ButtonDeleteLogo, New Label},
                                   New Control() {PictureBox2, TextBox2, Label15, New Label},
                                   New Control() {PictureBox1, TextBox1, Label20, New Label}}
        For r As Integer = 0 To rows.Length - 1
            For c As Integer = 0 To 3
                rows(r)(c).AutoSize = Not TypeOf rows(r)(c) Is TextBox
                If TypeOf rows(r)(c) Is TextBox Then rows(r)(c).Width = 250
                TableLayoutPanelCompany.Controls.Add(rows(r)(c), c, r)
            Next
        Next
        For Each p As PictureBox In {PictureBoxCompany, PictureBox2, PictureBox1}
            p.Size = New Size(150, 50)
            p.SizeMode = PictureBoxSizeMode.Zoom
        Next
        ButtonDeleteLogo.Visible = False
        Label15.Visible = False
        Label20.Visible = False

        Dim quantities As New FlowLayoutPanel With {.AutoSize = True, .Location = New Point(5, 330)}
        For Each q As NumericUpDown In {B_QtyPreDive, B_QtyDive, B_QtyPostDive, B_QtyAllDives, B_QtyAbortedDive, B_QtyCancelledDive, B_QtyIncidentDive, B_QtyOtherDive}
            q.Maximum = 9999
            q.Width = 70
            quantities.Controls.Add(q)
        Next

        PanelFilters.Size = New Size(600, 40)
        PanelFilters.Visible = False
        TableLayoutPanelFilters.AutoSize = True
        TableLayoutPanelFilters.Visible = False
        GroupBoxFilterByView.Size = New Size(290, 60)
        GroupBoxFilterByView.Location = New Point(5, 380)
        GroupBoxFilterByTeam.Size = New Size(290, 60)
        GroupBoxFilterByTeam.Location = New Point(305, 380)

        Me.Controls.AddRange(New Control() {TableLayoutPanelCompany, quantities, PanelFilters, TableLayoutPanelFilters, GroupBoxFilterByView, GroupBoxFilterByTeam})
        Language(Nothing)
    End Sub

    ''' <summary>
    ''' The company captions are the same texts Frm2_Report shows for its company block.
    ''' </summary>
    Public Sub Language(ByVal _language As String)
        LabelCompany.Text = My.Resources.Report.Text_Company
        LabelContact.Text = My.Resources.Report.Text_Contact
        LabelPhone.Text = My.Resources.Report.Text_Phone
        LabelEmail.Text = My.Resources.Report.Text_Email
        LabelAddress.Text = My.Resources.Report.Text_Address
        LabelCity.Text = My.Resources.Report.Text_City
        LabelCountry.Text = My.Resources.Report.Text_Country
        LabelZipCode.Text = My.Resources.Report.Text_Zip2
    End Sub

    ''' <summary>
    ''' A logo path that names an existing file replaces the built-in logo 2 or 3.
    ''' </summary>
    Private Sub LogoPath_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged, TextBox1.TextChanged
        seascapecustomlogo(0) = IO.File.Exists(TextBox2.Text)
        seascapecustomlogo(1) = IO.File.Exists(TextBox1.Text)
    End Sub

    ''' <summary>
    ''' Removes the company logo from the report.
    ''' </summary>
    Private Sub ButtonDeleteLogo_Click(sender As Object, e As EventArgs) Handles ButtonDeleteLogo.Click
        CompanyLogo.Text = ProgramData.cBlank
        PictureBoxCompany.Image = Nothing
        ButtonDeleteLogo.Visible = False
    End Sub

End Class

' Turns the report page's team, diver, client, company and first project-page fields into
' delimited text records, and rebuilds the controls and shared lists from such records. Each Save
' function writes a tag from dip and then values joined by dip.ps, replacing any dip.ps inside a
' value with dip.ext so that splitting yields the same positions. Each Init routine that takes
' Params splits on dip.ps, treats index 0 as the tag, checks a minimum piece count and reads fixed
' indexes inside a Try with an empty Catch. Members, DiveClients, CurrentTeam and CurrentClient
' are shared state: Init routines add names and clients to them without duplicates, and the client
' combo's selection handler keeps CurrentClient on the selected profile. The field order in each
' Save must match the indexes in its Init counterpart.
Imports System.Data.OleDb
Imports System.Text

Partial Public Class UC_ReportPage0
    Inherits UserControl

    ''' <summary>
    ''' Holds the team dialog last opened by the btn_SetHomPos handler; each click replaces it with
    ''' a new instance.
    ''' </summary>
    Private cxs As Frm2_Team
    ''' <summary>
    ''' Holds the client-profile dialog last opened by the btnGetInfo handler; each click replaces
    ''' it.
    ''' </summary>
    Private cxt As Frm2_ClientProfile
    ''' <summary>
    ''' String passed to the constructors of both dialogs.
    ''' </summary>
    Private cxu As String

    ''' <summary>
    ''' Builds the member record: tag, count, then each name. For members A and B the split pieces
    ''' are tag, 2, A, B, so InitMemberInfo finds the count at index 1 and the names from index 2.
    ''' </summary>
    Function SaveMemberInfo() As String
        Dim s As String
        Dim str As New StringBuilder
        str.Append(dip.Members)
        str.Append(dip.ps)
        str.Append(Members.Count)
        For i = 0 To Members.Count - 1
            str.Append(dip.ps)
            ' A name containing dip.ps would otherwise split into extra pieces and shift every
            ' later position.
            s = Members(i).Replace(dip.ps, dip.ext)
            str.Append(s)
        Next
        Return str.ToString
    End Function

    ''' <summary>
    ''' Replaces Members with the names from a SaveMemberInfo record. Three pieces are required, so
    ''' a record for an empty list (tag and 0 only, two pieces) leaves Members untouched.
    ''' </summary>
    Sub InitMemberInfo(Params As String)
        Dim s() As String = Split(Params, dip.ps)
        If s.Count >= 3 Then
            Try
                ' A non-numeric count throws here, before Members.Clear, so the list is kept. The
                ' stored count bounds the loop: count 2 reads indexes 2 and 3. A count larger than
                ' the names present raises an index error after the clear, leaving only the names
                ' added before it.
                Dim Number As Integer = Integer.Parse(s(1))
                Members.Clear()
                For i = 2 To Number + 1
                    ' Duplicate names are skipped, so each name is held once.
                    If Not Members.Contains(s(i)) Then
                        Members.Add(s(i))
                    End If
                Next
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns supervisor and assistant joined by dip.ps, then the pressure unit with dip.did
    ''' appended directly after it. SaveProjectClient puts this text last, where InitProjectClient
    ''' reads indexes 12 to 14.
    ''' </summary>
    Private Function GetProjectSupervisor() As String
        Dim s As String
        Dim str As New StringBuilder
        s = CurrentTeam.Supervisor.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = CurrentTeam.Assistant.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        ' Unlike the two names, the pressure unit is appended without the dip.ps replacement.
        s = CurrentTeam.PressureUnit
        str.Append(s)
        str.Append(dip.did)
        Return str.ToString
    End Function

    ''' <summary>
    ''' Builds one diver record for CurrentTeam.Divers(devID): tag, devID, diver, tender, bank 1,
    ''' bank 2 and bailout, the seven pieces InitProjectDiver requires. devID must be a valid index
    ''' into Divers.
    ''' </summary>
    Function SaveProjectDiver(devID As Integer) As String
        Dim s As String
        Dim str As New StringBuilder
        str.Append(dip.MemberInfo)
        str.Append(dip.ps)
        str.Append(devID.ToString)
        str.Append(dip.ps)
        ' With nothing selected, dip.ext is written so the field still holds its position.
        If CurrentTeam.Divers(devID).Cb_Diver.SelectedItem IsNot Nothing Then
            s = CurrentTeam.Divers(devID).Cb_Diver.SelectedItem.ToString.Replace(dip.ps, dip.ext)
        Else
            s = dip.ext
        End If
        str.Append(s)
        str.Append(dip.ps)
        If CurrentTeam.Divers(devID).Cb_Tender.SelectedItem IsNot Nothing Then
            s = CurrentTeam.Divers(devID).Cb_Tender.SelectedItem.ToString.Replace(dip.ps, dip.ext)
        Else
            s = dip.ext
        End If
        str.Append(s)
        str.Append(dip.ps)
        s = CurrentTeam.Divers(devID).TB_Bank1.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = CurrentTeam.Divers(devID).TB_Bank2.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = CurrentTeam.Divers(devID).TB_Bailout.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        Return str.ToString
    End Function

    ''' <summary>
    ''' Adds supervisor and assistant to Members when absent, then stores all three values on
    ''' CurrentTeam. Any exception is swallowed.
    ''' </summary>
    Sub InitProjectSupervisor(Supervisor As String, Assistant As String, PressureUnit As String)
        Try
            If Not Members.Contains(Supervisor) Then
                Members.Add(Supervisor)
            End If
            If Not Members.Contains(Assistant) Then
                Members.Add(Assistant)
            End If
            CurrentTeam.Supervisor = Supervisor
            CurrentTeam.Assistant = Assistant
            CurrentTeam.PressureUnit = PressureUnit
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Restores one diver from a SaveProjectDiver record. The devID stored at index 1 is not read;
    ''' the parameter decides the slot. The diver and tender names at indexes 2 and 3 also join
    ''' Members when new.
    ''' </summary>
    Sub InitProjectDiver(Params As String, devID As Integer)
        Dim s() As String = Split(Params, dip.ps)
        If s.Count >= 7 Then
            Try
                If Not Members.Contains(s(2)) Then
                    Members.Add(s(2))
                End If
                If Not Members.Contains(s(3)) Then
                    Members.Add(s(3))
                End If
                ' Only one diver is appended, numbered Divers.Count, so devID may exceed the last
                ' index by at most one. With two divers, devID 2 adds a third; devID 3 adds a
                ' third and then fails at Divers(3), and the empty Catch hides it.
                If devID > CurrentTeam.Divers.Count - 1 Then
                    CurrentTeam.Divers.Add(New UC_ReportPage0_Diver(CurrentTeam.Divers.Count))
                End If
                ' Each name is added to its combo's items before being selected, so the
                ' SelectedItem assignment below finds a matching entry.
                If Not CurrentTeam.Divers(devID).Cb_Diver.Items.Contains(s(2)) Then
                    CurrentTeam.Divers(devID).Cb_Diver.Items.Add(s(2))
                End If
                If Not CurrentTeam.Divers(devID).Cb_Tender.Items.Contains(s(3)) Then
                    CurrentTeam.Divers(devID).Cb_Tender.Items.Add(s(3))
                End If
                CurrentTeam.Divers(devID).Cb_Diver.SelectedItem = s(2)
                CurrentTeam.Divers(devID).Cb_Tender.SelectedItem = s(3)
                CurrentTeam.Divers(devID).TB_Bank1.Text = s(4)
                CurrentTeam.Divers(devID).TB_Bank2.Text = s(5)
                CurrentTeam.Divers(devID).TB_Bailout.Text = s(6)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the team dialog modally with the shared Members list and CurrentTeam; the handler
    ''' returns only when the dialog closes.
    ''' </summary>
    Private Sub S2PButton1_Click(sender As Object, e As EventArgs) Handles btn_SetHomPos.Click
        cxs = New Frm2_Team(Members, CurrentTeam, cxu)
        cxs.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes one line per client, each holding the tag and nine fields joined by dip.ps and ending
    ''' with a newline. Returns an empty string when DiveClients is Nothing or empty. One such line
    ''' split on dip.ps gives the ten pieces InitClientInfo needs.
    ''' </summary>
    Function SaveClientInfo() As String
        Dim s As String
        Dim str As New StringBuilder
        If DiveClients IsNot Nothing Then
            If DiveClients.Count > 0 Then
                For i = 0 To DiveClients.Count - 1
                    str.Append(dip.ClientInfo)
                    str.Append(dip.ps)
                    s = DiveClients(i).clientprofile.Replace(dip.ps, dip.ext)
                    str.Append(s)
                    str.Append(dip.ps)
                    s = DiveClients(i).companyname.Replace(dip.ps, dip.ext)
                    str.Append(s)
                    str.Append(dip.ps)
                    s = DiveClients(i).contactname.Replace(dip.ps, dip.ext)
                    str.Append(s)
                    str.Append(dip.ps)
                    s = DiveClients(i).phonenumber.Replace(dip.ps, dip.ext)
                    str.Append(s)
                    str.Append(dip.ps)
                    s = DiveClients(i).email.Replace(dip.ps, dip.ext)
                    str.Append(s)
                    str.Append(dip.ps)
                    s = DiveClients(i).address.Replace(dip.ps, dip.ext)
                    str.Append(s)
                    str.Append(dip.ps)
                    s = DiveClients(i).city.Replace(dip.ps, dip.ext)
                    str.Append(s)
                    str.Append(dip.ps)
                    s = DiveClients(i).zipcode.Replace(dip.ps, dip.ext)
                    str.Append(s)
                    str.Append(dip.ps)
                    s = DiveClients(i).country.Replace(dip.ps, dip.ext)
                    str.Append(s)
                    str.Append(Environment.NewLine)
                Next
            End If
        End If
        Return str.ToString
    End Function

    ''' <summary>
    ''' Adds a client from one SaveClientInfo line unless its profile name at index 1 matches an
    ''' existing entry, in which case the stored details are kept. If DiveClients is Nothing, the
    ''' loop throws and nothing changes.
    ''' </summary>
    Sub InitClientInfo(Params As String)
        Dim existedClient As Boolean
        Dim s() As String = Split(Params, dip.ps)
        If s.Count >= 10 Then
            Try
                For i = 0 To DiveClients.Count - 1
                    If s(1) = DiveClients(i).clientprofile Then
                        existedClient = True
                        Exit For
                    End If
                Next
                If Not existedClient Then
                    Dim c As New DiveClient
                    c.clientprofile = s(1)
                    c.companyname = s(2)
                    c.contactname = s(3)
                    c.phonenumber = s(4)
                    c.email = s(5)
                    c.address = s(6)
                    c.city = s(7)
                    c.zipcode = s(8)
                    c.country = s(9)
                    ' DiveClients and the cmbAnalyerList items are added together so a selection
                    ' can be looked up by profile name.
                    DiveClients.Add(c)
                    cmbAnalyerList.Items.Add(c.clientprofile)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds the project-client record: tag, TextBox1, TextBox2, the selected profile, eight
    ''' CurrentClient fields from company name to country, then the supervisor text. Once split,
    ''' these sit at indexes 1 to 3, 4 to 11 and 12 onward, the positions InitProjectClient reads.
    ''' </summary>
    Function SaveProjectClient() As String
        Dim s As String
        Dim str As New StringBuilder
        str.Append(dip.city1)
        str.Append(dip.ps)
        s = TextBox1.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox2.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        ' With no selection, dip.ext takes the profile's place so later fields keep their indexes.
        If cmbAnalyerList.SelectedItem IsNot Nothing Then
            s = cmbAnalyerList.SelectedItem.ToString.Replace(dip.ps, dip.ext)
        Else
            s = dip.ext
        End If
        str.Append(s)
        str.Append(dip.ps)
        ' CurrentClient is read without a Nothing check; the combo's selection handler assigns a
        ' DiveClient on every path.
        s = CurrentClient.companyname.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = CurrentClient.contactname.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = CurrentClient.phonenumber.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = CurrentClient.email.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = CurrentClient.address.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = CurrentClient.city.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = CurrentClient.zipcode.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = CurrentClient.country.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = GetProjectSupervisor()
        str.Append(s)
        Return str.ToString
    End Function

    ''' <summary>
    ''' Restores the two text boxes, selects or creates the client named at index 3, then restores
    ''' the supervisor fields. The check demands 17 pieces, though the highest index read is 14.
    ''' </summary>
    Sub InitProjectClient(Params As String)
        Dim existedClient As Boolean
        Dim s() As String = Split(Params, dip.ps)
        If s.Count >= 17 Then
            Try
                TextBox1.Text = s(1)
                TextBox2.Text = s(2)
                ' The loop does not stop at a match, so a profile listed twice ends with the last
                ' one selected. A changed SelectedIndex raises SelectedValueChanged, which sets
                ' CurrentClient to the stored client, so for a known profile the saved client
                ' fields are ignored.
                For i = 0 To cmbAnalyerList.Items.Count - 1
                    If cmbAnalyerList.Items(i) = s(3) Then
                        cmbAnalyerList.SelectedIndex = i
                        existedClient = True
                    End If
                Next
                ' In Visual Basic an empty string compares equal to Nothing, so an empty profile
                ' name creates no client. A new profile is added to both lists before it is
                ' selected, so the handler can find it in DiveClients.
                If Not existedClient And Not s(3) = Nothing Then
                    Dim c As New DiveClient
                    c.clientprofile = s(3)
                    c.companyname = s(4)
                    c.contactname = s(5)
                    c.phonenumber = s(6)
                    c.email = s(7)
                    c.address = s(8)
                    c.city = s(9)
                    c.zipcode = s(10)
                    c.country = s(11)
                    DiveClients.Add(c)
                    cmbAnalyerList.Items.Add(c.clientprofile)
                    cmbAnalyerList.SelectedItem = c.clientprofile
                End If
                ' Indexes 12 to 14 carry the supervisor, assistant and pressure unit written by
                ' GetProjectSupervisor.
                InitProjectSupervisor(s(12), s(13), s(14))
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Keeps CurrentClient in step with the combo. It becomes the DiveClients entry whose profile
    ''' equals the selection, or a new empty DiveClient when nothing is selected, no entry matches
    ''' or the lookup throws. Every path assigns a value that is not Nothing.
    ''' </summary>
    Private Sub ComboBoxClient3_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbAnalyerList.SelectedValueChanged
        Try
            If cmbAnalyerList.SelectedIndex <> -1 Then
                CurrentClient = DiveClients.Find(Function(q) q.clientprofile = cmbAnalyerList.SelectedItem)
                If CurrentClient Is Nothing Then
                    CurrentClient = New DiveClient
                End If
            Else
                CurrentClient = New DiveClient
            End If
        Catch ex As Exception
            CurrentClient = New DiveClient
        End Try
    End Sub

    ''' <summary>
    ''' Opens the client-profile dialog modally, passing cxu.
    ''' </summary>
    Private Sub C3PButton1_Click(sender As Object, e As EventArgs) Handles btnGetInfo.Click
        cxt = New Frm2_ClientProfile(cxu)
        cxt.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds the company record from the report control on FrmMain: the tag and thirteen text
    ''' fields, fourteen pieces in all, in the order InitCompanyInfo reads them. CompanyLogo,
    ''' TextBox2 and TextBox1 hold the image file paths that InitCompanyInfo loads.
    ''' </summary>
    Function SaveCompanyInfo() As String
        Dim s As String
        Dim str As New StringBuilder
        str.Append(dip.SWCFN)
        str.Append(dip.ps)
        s = FrmMain.UC_Report1.TextBoxContact.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = FrmMain.UC_Report1.TextBoxCity.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = FrmMain.UC_Report1.TextBoxCompany.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = FrmMain.UC_Report1.TextBoxAddress.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = FrmMain.UC_Report1.TextBoxPhone.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = FrmMain.UC_Report1.CompanyFax.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = FrmMain.UC_Report1.TextBoxEmail.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = FrmMain.UC_Report1.CompanyWeb.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = FrmMain.UC_Report1.TextBoxCountry.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = FrmMain.UC_Report1.TextBoxZipCode.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = FrmMain.UC_Report1.CompanyLogo.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = FrmMain.UC_Report1.TextBox2.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = FrmMain.UC_Report1.TextBox1.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        Return str.ToString
    End Function

    ''' <summary>
    ''' Restores the thirteen company fields, then loads each of the three image paths into its
    ''' picture box. Each image has its own Try, so a missing or unreadable file affects only that
    ''' image.
    ''' </summary>
    Sub InitCompanyInfo(Params As String)
        Dim s() As String = Split(Params, dip.ps)
        If s.Count >= 14 Then
            Try
                FrmMain.UC_Report1.TextBoxContact.Text = s(1)
                FrmMain.UC_Report1.TextBoxCity.Text = s(2)
                FrmMain.UC_Report1.TextBoxCompany.Text = s(3)
                FrmMain.UC_Report1.TextBoxAddress.Text = s(4)
                FrmMain.UC_Report1.TextBoxPhone.Text = s(5)
                FrmMain.UC_Report1.CompanyFax.Text = s(6)
                FrmMain.UC_Report1.TextBoxEmail.Text = s(7)
                FrmMain.UC_Report1.CompanyWeb.Text = s(8)
                FrmMain.UC_Report1.TextBoxCountry.Text = s(9)
                FrmMain.UC_Report1.TextBoxZipCode.Text = s(10)
                FrmMain.UC_Report1.CompanyLogo.Text = s(11)
                FrmMain.UC_Report1.TextBox2.Text = s(12)
                FrmMain.UC_Report1.TextBox1.Text = s(13)
                Try
                    Dim fs As New IO.FileStream(FrmMain.UC_Report1.CompanyLogo.Text, IO.FileMode.Open, IO.FileAccess.Read)
                    FrmMain.UC_Report1.PictureBoxCompany.Image = Image.FromStream(fs)
                    Dim nImage As Image
                    Dim Width As Integer
                    ' Scales to 50 pixels high, with width in proportion but capped at 150. A 400
                    ' x 200 image gives 50 * 400 / 200 = 100, so 100 x 50. A 1000 x 100 image
                    ' gives 500, capped to 150, so it is drawn at 150 x 50 and loses its
                    ' proportions. The Double result is rounded when stored in the Integer.
                    Width = (50 * FrmMain.UC_Report1.PictureBoxCompany.Image.Width) / FrmMain.UC_Report1.PictureBoxCompany.Image.Height
                    If Width > 150 Then
                        Width = 150
                    End If
                    Dim siz As New Drawing.Size(Width, 50)
                    ' The new Bitmap is a separate copy drawn at the new size, so the displayed
                    ' image does not depend on fs, which is closed after it.
                    nImage = New Bitmap(FrmMain.UC_Report1.PictureBoxCompany.Image, siz)
                    FrmMain.UC_Report1.PictureBoxCompany.Image = nImage
                    fs.Close()
                Catch ex As Exception
                    ' On failure the path becomes dip.ext and the picture is cleared, so a later
                    ' SaveCompanyInfo writes the placeholder instead of the bad path.
                    FrmMain.UC_Report1.CompanyLogo.Text = dip.ext
                    FrmMain.UC_Report1.PictureBoxCompany.Image = Nothing
                End Try
                Try
                    ' Same sizing steps as the logo, applied to the path in TextBox2.
                    Dim fs As New IO.FileStream(FrmMain.UC_Report1.TextBox2.Text, IO.FileMode.Open, IO.FileAccess.Read)
                    FrmMain.UC_Report1.PictureBox2.Image = Image.FromStream(fs)
                    Dim nImage As Image
                    Dim Width As Integer
                    Width = (50 * FrmMain.UC_Report1.PictureBox2.Image.Width) / FrmMain.UC_Report1.PictureBox2.Image.Height
                    If Width > 150 Then
                        Width = 150
                    End If
                    Dim siz As New Drawing.Size(Width, 50)
                    nImage = New Bitmap(FrmMain.UC_Report1.PictureBox2.Image, siz)
                    FrmMain.UC_Report1.PictureBox2.Image = nImage
                    fs.Close()
                Catch ex As Exception
                    ' Unlike the logo, this picture falls back to Label15's image rather than
                    ' being cleared.
                    FrmMain.UC_Report1.TextBox2.Text = dip.ext
                    FrmMain.UC_Report1.PictureBox2.Image = FrmMain.UC_Report1.Label15.Image
                End Try
                Try
                    ' Same sizing steps again, for the path in TextBox1.
                    Dim fs As New IO.FileStream(FrmMain.UC_Report1.TextBox1.Text, IO.FileMode.Open, IO.FileAccess.Read)
                    FrmMain.UC_Report1.PictureBox1.Image = Image.FromStream(fs)
                    Dim nImage As Image
                    Dim Width As Integer
                    Width = (50 * FrmMain.UC_Report1.PictureBox1.Image.Width) / FrmMain.UC_Report1.PictureBox1.Image.Height
                    If Width > 150 Then
                        Width = 150
                    End If
                    Dim siz As New Drawing.Size(Width, 50)
                    nImage = New Bitmap(FrmMain.UC_Report1.PictureBox1.Image, siz)
                    FrmMain.UC_Report1.PictureBox1.Image = nImage
                    fs.Close()
                Catch ex As Exception
                    FrmMain.UC_Report1.TextBox1.Text = dip.ext
                    ' Falls back to Label20's image, as the previous block does with Label15.
                    FrmMain.UC_Report1.PictureBox1.Image = FrmMain.UC_Report1.Label20.Image
                End Try
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds the first project-page record: tag, 25 text boxes, 19 check boxes and four more text
    ''' boxes, 49 pieces in all. The text boxes are taken in the order listed, not by the numbers in
    ''' their names, and a reader must use these same positions.
    ''' </summary>
    Function SaveProjectPage1() As String
        Dim s As String
        Dim str As New StringBuilder
        str.Append(dip.ximmer)
        str.Append(dip.ps)
        s = TextBox179.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox181.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox182.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox183.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox184.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox185.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox186.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox195.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox200.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox187.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox192.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox193.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox194.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox196.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox197.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox198.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox199.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox201.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox202.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox203.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox204.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox188.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox189.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox190.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox191.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        ' Checkboxes are written 31 down to 24, then 32 to 39, then 44 to 46, not in numeric
        ' order. Checked.ToString writes True or False, which InitProjectPage1 reads back.
        str.Append(CheckBox300.Checked.ToString)
        str.Append(dip.ps)
        str.Append(CheckBox299.Checked.ToString)
        str.Append(dip.ps)
        str.Append(CheckBox298.Checked.ToString)
        str.Append(dip.ps)
        str.Append(CheckBox297.Checked.ToString)
        str.Append(dip.ps)
        str.Append(CheckBox296.Checked.ToString)
        str.Append(dip.ps)
        str.Append(CheckBox295.Checked.ToString)
        str.Append(dip.ps)
        str.Append(CheckBox294.Checked.ToString)
        str.Append(dip.ps)
        str.Append(CheckBox293.Checked.ToString)
        str.Append(dip.ps)
        str.Append(CheckBox292.Checked.ToString)
        str.Append(dip.ps)
        str.Append(CheckBox291.Checked.ToString)
        str.Append(dip.ps)
        str.Append(CheckBox290.Checked.ToString)
        str.Append(dip.ps)
        str.Append(CheckBox289.Checked.ToString)
        str.Append(dip.ps)
        str.Append(CheckBox288.Checked.ToString)
        str.Append(dip.ps)
        str.Append(CheckBox287.Checked.ToString)
        str.Append(dip.ps)
        str.Append(CheckBox286.Checked.ToString)
        str.Append(dip.ps)
        str.Append(CheckBox285.Checked.ToString)
        str.Append(dip.ps)
        str.Append(CheckBox282.Checked.ToString)
        str.Append(dip.ps)
        str.Append(CheckBox283.Checked.ToString)
        str.Append(dip.ps)
        str.Append(CheckBox284.Checked.ToString)
        str.Append(dip.ps)
        ' The last four pieces, TextBox205 to TextBox208, follow the check boxes at positions 45
        ' to 48.
        s = TextBox205.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox206.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox207.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        str.Append(dip.ps)
        s = TextBox208.Text.Replace(dip.ps, dip.ext)
        str.Append(s)
        Return str.ToString
    End Function
End Class

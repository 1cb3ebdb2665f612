Partial Public Class UC_ReportPage0
    Inherits System.Windows.Forms.UserControl

    Public Members As New List(Of String)

    Public CurrentTeam As New DiveTeam

    Public DiveClients As New List(Of DiveClient)
    Public CurrentClient As New DiveClient

    Private StrPreDive As String = My.Resources.Str2_Predive

    Public StrDiveNbr0 As String = My.Resources.Str0_No
    Public StrDiveNbr1 As String = My.Resources.Str1_Yes
    Public StrChangePreDive0 As String = My.Resources.Str3_Change_Predive
    Public StrChangePreDive1 As String = My.Resources.Str4_Cancel_Change
    Public StrSupervisor As String = My.Resources.Str5_Supervisor
    Public StrAssistant As String = My.Resources.Str6_Assistant
    Public StrDiver As String = My.Resources.Str7_Diver
    Public StrTender As String = My.Resources.Str8_Tender
    Public StrBank1 As String = My.Resources.Str9_Bank_1
    Public StrBank2 As String = My.Resources.Str10_Bank_2
    Public StrBailout As String = My.Resources.Str21_Bail_out


    Public Sub New()
        InitializeComponent()

        SharedSub.DoubleBuffered(FlowLayoutPanel1)


    End Sub

    ''' <summary>
    ''' Each call appends deviceqty divers to the current team without clearing it first.
    ''' </summary>
    Public Sub Init()
        For i = 0 To deviceqty - 1
            CurrentTeam.Divers.Add(New UC_ReportPage0_Diver(i))
        Next
    End Sub


    Private Sub ButtonChangePreDive_Click(sender As Object, e As EventArgs) Handles ButtonChangePreDive.Click
        ' The button caption is the edit-mode flag. Editing starts only when it equals
        ' StrChangePreDive0, so both captions must stay distinct resource strings.
        If ButtonChangePreDive.Text = StrChangePreDive0 Then
            ButtonChangePreDive.Text = StrChangePreDive1
            TLP_Predive0.Enabled = True
            TLP_Predive1.Enabled = True
            FlowLayoutPanel1.BackColor = Color.Sienna
            ButtonSavePreDive.Visible = True
            ButtonResetPreDive.Visible = True
            ' Switching layouts while editing is blocked. Cancel and save re-enable the combo box.
            ComboBoxPreDivePage.Enabled = False
        Else
            CancelPreDiveChange()
        End If
    End Sub


    ''' <summary>
    ''' Returns the page to read-only and undoes any pending dive-number edits. It is public, so
    ''' callers outside this control can end editing without saving.
    ''' </summary>
    Public Sub CancelPreDiveChange()
        ButtonChangePreDive.Text = StrChangePreDive0
        TLP_Predive0.Enabled = False
        TLP_Predive1.Enabled = False
        FlowLayoutPanel1.BackColor = Color.Silver
        ButtonSavePreDive.Visible = False
        ButtonResetPreDive.Visible = False

        ' With this layout selected, the site, client and team are discarded before the project is
        ' reloaded. This team is left without divers, unlike the one built by Reset.
        If ComboBoxPreDivePage.SelectedIndex = ComboBoxPreDivePage.Items.IndexOf(Strings.Str20_Mermaid) Then

            ComboBoxSite.SelectedIndex = -1
            CurrentClient = New DiveClient

            CurrentTeam = New DiveTeam


            Access1.LoadProject0()

        End If


        ' Puts the dive-number toggle back to its default. The guard skips the reset when the
        ' toggle is already there.
        If TextBoxDiveNo.Text <> StrDiveNbr0 Then
            TextBoxDiveNo.Text = StrDiveNbr0
            LabelPDP1DiveNumberIncrement.Visible = False
            ComboBoxPDP1DiveNo.Enabled = False
        End If


        If ButtonPDP1DiveNo.Text <> StrDiveNbr0 Then
            ButtonPDP1DiveNo.Text = StrDiveNbr0
            ButtonPDP1DiveNoCancel.Visible = False
            TextBoxPDP1DiveNo.Enabled = False
        End If

        ' IndexOf returns -1 for a missing item, and -1 is also SelectedIndex when nothing is
        ' selected. The Contains check stops that pair from counting as a match.
        If ComboBoxPreDivePage.Items.Contains(Strings.Str22_Custom) Then
            If ComboBoxPreDivePage.SelectedIndex = ComboBoxPreDivePage.Items.IndexOf(Strings.Str22_Custom) Then
                Access1.LoadProject1()
            End If
        End If
        ComboBoxPreDivePage.Enabled = True
    End Sub


    Private Sub ButtonSavePreDive_Click(sender As Object, e As EventArgs) Handles ButtonSavePreDive.Click

        Access1.SaveProjectInfo()
        Access1.SaveUserInfo()
        ' The saved diver count is the size of the in-memory team list, whatever layout is shown.
        Access1.ChangeNbrOfDivers(CurrentTeam.Divers.Count)
        TLP_Predive0.Enabled = False
        TLP_Predive1.Enabled = False
        FlowLayoutPanel1.BackColor = Color.Silver
        ButtonSavePreDive.Visible = False
        ButtonResetPreDive.Visible = False
        ' Saving also ends edit mode. The caption must be reset, or the next click would act as a
        ' cancel.
        If ButtonChangePreDive.Text <> StrChangePreDive0 Then
            ButtonChangePreDive.Text = StrChangePreDive0
        End If
        ComboBoxPreDivePage.Enabled = True
    End Sub


    Private Sub ComboBoxPreDivePage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPreDivePage.SelectedIndexChanged

        ' With no selection, SelectedItem is Nothing and ToString throws. The empty Catch then
        ' skips both the layout change and LoadProject0.
        Try
            ' Choosing the custom item shows the customer layout. Any other item shows the
            ' standard one. Both then reload project 0.
            If ComboBoxPreDivePage.SelectedItem.ToString = Strings.Str22_Custom Then
                ShowMermaidPage()

            Else
                ShowDefaultPage()
            End If
            Access1.LoadProject0()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Only the layout that is currently visible is cleared. Fields on the hidden layout keep their
    ''' values.
    ''' </summary>
    Private Sub ButtonResetPreDive_Click(sender As Object, e As EventArgs) Handles ButtonResetPreDive.Click
        If TLP_Predive0.Visible Then
            TextBoxClient.Text = Nothing
            TextBoxVessel.Text = Nothing
            ComboBoxSite.SelectedIndex = -1
            CurrentClient = New DiveClient()
            ' The team is rebuilt with one diver per device, as Init does, so the diver count
            ' stays at deviceqty.
            CurrentTeam = New DiveTeam()
            For i = 0 To deviceqty - 1
                CurrentTeam.Divers.Add(New UC_ReportPage0_Diver(i))
            Next

        End If

        If TLP_Predive1.Visible Then

            TextBoxPDP1Vessel.Text = Nothing
            TextBoxPDP1Location.Text = Nothing
            TextBoxPDP1Client.Text = Nothing
            TextBoxPDP1JobNo.Text = Nothing
            TextBoxPDP1OCM.Text = Nothing
            TextBoxPDP1Supervisor.Text = Nothing
            TextBoxPDP1Assistant.Text = Nothing
            TextBoxPDP1Depth.Text = Nothing
            TextBoxPDP1Contact1.Text = Nothing
            TextBoxPDP1Contact2.Text = Nothing
            TextBoxPDP1Contact3.Text = Nothing
            TextBoxPDP1Diver10.Text = Nothing
            TextBoxPDP1Diver11.Text = Nothing
            TextBoxPDP1Standby0.Text = Nothing
            TextBoxPDP1Tender10.Text = Nothing
            TextBoxPDP1Tender11.Text = Nothing
            TextBoxPDP1Bank10.Text = Nothing
            TextBoxPDP1Bank11.Text = Nothing
            TextBoxPDP1s1cyl1.Text = Nothing
            TextBoxPDP1s1cyl2.Text = Nothing
            TextBoxPDP1s2cyl1.Text = Nothing
            TextBoxPDP1s2cyl2.Text = Nothing
            TextBoxPDP1Bailout0.Text = Nothing
            TextBoxPDP1Bailout1.Text = Nothing
            TextBoxPDP1Notes.Text = Nothing

            CheckBoxPDP1FFP.Checked = False
            CheckBoxPDP1DMSV.Checked = False
            CheckBoxPDP1Hose.Checked = False
            CheckBoxPDP1Scuba.Checked = False
            CheckBoxPDP1Fins.Checked = False
            CheckBoxPDP1Vampr.Checked = False
            CheckBoxPDP1Light.Checked = False
            CheckBoxPDP1Mask.Checked = False
            CheckBoxPDP1BootHarn.Checked = False
            CheckBoxPDP1Belt.Checked = False
            CheckBoxPDP1Comms.Checked = False
            CheckBoxPDP1Strobe.Checked = False
            CheckBoxPDP1Boots.Checked = False
            CheckBoxPDP1Hood.Checked = False
            CheckBoxPDP1Glove.Checked = False
            CheckBoxPDP1Suit.Checked = False

            ButtonPDP1DOB.Text = Nothing
            ButtonPDP1Phone.Text = Nothing
            ButtonPDP1Email.Text = Nothing
            ButtonPDP1Address.Text = Nothing

            ButtonPDP1WeBSO.Checked = False
            ButtonPDP1DOBR.Checked = False
            ButtonPDPEmailresultsCancel.Checked = False

        End If


    End Sub
    Public Sub ShowDefaultPage()

        Access1.UC_Report1.PanelFilters.Visible = False
        Access1.UC_Report1.TableLayoutPanelFilters.Visible = False

        Access1.UC_Report1.GroupBoxFilterByView.Visible = True
        Access1.UC_Report1.GroupBoxFilterByTeam.Visible = True


        TLP_Predive0.Visible = True
        TLP_Predive1.Visible = False
        Try
            ' This raises SelectedIndexChanged only when the index actually changes, so the
            ' re-entrant call stops. The Catch covers an empty list, where index 0 is out of
            ' range.
            ComboBoxPreDivePage.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
    Public Sub ShowMermaidPage()
        ' The filter table is stacked 5 px below the filter panel. For example, a panel at y = 5
        ' with height 40 puts the table at y = 50.
        Access1.UC_Report1.PanelFilters.Location = New Point(5, 5)
        Dim y As Integer = Access1.UC_Report1.PanelFilters.Location.Y + Access1.UC_Report1.PanelFilters.Height
        Access1.UC_Report1.TableLayoutPanelFilters.Location = New Point(5, y + 5)

        Access1.UC_Report1.PanelFilters.Visible = True
        Access1.UC_Report1.TableLayoutPanelFilters.Visible = True

        Access1.UC_Report1.GroupBoxFilterByView.Visible = False
        Access1.UC_Report1.GroupBoxFilterByTeam.Visible = False

        TLP_Predive0.Visible = False
        TLP_Predive1.Visible = True
    End Sub

End Class

''' <summary>
''' Edits a dive team in a dialog: supervisor, assistant, pressure unit and up to four diver rows,
''' each row a UC_ReportPage0_Diver with diver and tender combos. The constructor shows the passed
''' team, then ReloadCombos fills every combo from the shared Members name list and keeps any
''' selection that is still a member. AddMember opens Frm2_TeamMember, and when that dialog closes
''' with Save set, its list replaces Members and the combos are rebuilt. SaveTeam copies the choices
''' and the Divers list into FrmMain.UC_Report0 and saves, while strLanguage, set by Language,
''' labels every row added later.
''' </summary>
Public Class Frm2_Team

    ''' <summary>
    ''' Held in a field so TeamMembersChanged, which runs from its FormClosing event, can read its
    ''' Save flag and Members before AddMember disposes it.
    ''' </summary>
    Dim FrmTeamMember As Frm2_TeamMember

    Public Members As New List(Of String)
    ''' <summary>
    ''' Diver rows in display order; a row's index here is also its slot in ReloadCombos, and the
    ''' count stays at four or fewer because only the constructor and AddDiver add rows, both
    ''' checking the limit.
    ''' </summary>
    Public Divers As New List(Of UC_ReportPage0_Diver)

    Dim strLanguage As String

    Public Sub New(_Members As List(Of String), _DiveTeam As DiveTeam, _language As String)


        InitializeComponent()

        CB_Supervisor.Items.Clear()
        Cb_SupAssist.Items.Clear()

        If _DiveTeam.Supervisor IsNot Nothing Then
            ' The placeholder text is never added as an item. A name added here survives
            ' ReloadCombos below only if _Members also contains it, since that call clears and
            ' refills the list.
            If _DiveTeam.Supervisor <> My.Resources.WCF.strChoose Then
                CB_Supervisor.Items.Add(_DiveTeam.Supervisor)
                CB_Supervisor.SelectedItem = _DiveTeam.Supervisor
            End If
        End If

        If _DiveTeam.Assistant IsNot Nothing Then
            If _DiveTeam.Assistant <> My.Resources.WCF.strChoose Then
                Cb_SupAssist.Items.Add(_DiveTeam.Assistant)
                Cb_SupAssist.SelectedItem = _DiveTeam.Assistant
            End If
        End If

        If _DiveTeam.PressureUnit IsNot Nothing Then
            ' An unknown or missing unit falls back to the first entry of the designer-filled
            ' list.
            If Cb_PressureUnits.Items.Contains(_DiveTeam.PressureUnit) Then
                Cb_PressureUnits.SelectedItem = _DiveTeam.PressureUnit
            Else
                Cb_PressureUnits.SelectedIndex = 0
            End If
        Else
            Cb_PressureUnits.SelectedIndex = 0
        End If

        Divers.Clear()
        For i = 0 To _DiveTeam.Divers.Count - 1
            ' Divers past the fourth are skipped, e.g. a team of six shows rows 0 to 3 only.
            If Divers.Count < 4 Then
                FillFromDiver(_DiveTeam.Divers(i))
            End If
        Next

        Try
            Me.Members = _Members
        Catch ex As Exception
            Me.Members.Clear()
        End Try

        ReloadCombos()

        ' Run last so the rows added above also get their texts.
        Me.Language(_language)
    End Sub

    Private Sub AddMember(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_team.Click

        FrmTeamMember = New Frm2_TeamMember(Me.Members, strLanguage)

        AddHandler FrmTeamMember.FormClosing, AddressOf TeamMembersChanged

        FrmTeamMember.ShowDialog()
        FrmTeamMember.Dispose()

    End Sub

    Private Sub TeamMembersChanged(sender As Object, e As EventArgs)

        Try
            ' Closing without Save leaves Members and every selection as they were.
            If FrmTeamMember.Save = True Then

                Me.Members = FrmTeamMember.Members

                ReloadCombos()

            End If
        Catch ex As Exception
            ' Any failure reading the dialog leaves an empty list, so every combo is emptied too.
            Me.Members.Clear()
            ReloadCombos()
        End Try

    End Sub

    Private Sub ReloadCombos()

        Dim SavedSelected() As Object

        'Save selections before reloading combos
        Try
            ' Two slots for supervisor and assistant plus two per row: row i uses 2i+2 for the
            ' diver and 2i+3 for the tender, so with three rows the array has indices 0 to 7 and
            ' row 2 uses 6 and 7.
            ReDim SavedSelected(0 To (2 * Divers.Count + 1))
            SavedSelected(0) = CB_Supervisor.SelectedItem
            SavedSelected(1) = Cb_SupAssist.SelectedItem

            For i = 0 To Divers.Count - 1
                SavedSelected(((2 * i) + 2)) = Divers.Item(i).CB_Diver.SelectedItem
                SavedSelected(((2 * i) + 3)) = Divers.Item(i).Cb_Tender.SelectedItem
            Next

        Catch ex As Exception

        End Try

        CB_Supervisor.Items.Clear()
        Cb_SupAssist.Items.Clear()

        For i = 0 To Divers.Count - 1
            Divers.Item(i).CB_Diver.Items.Clear()
            Divers.Item(i).Cb_Tender.Items.Clear()
        Next

        ' Every combo receives the same names in Members order; a duplicate name appears twice.
        For i = 0 To Members.Count - 1
            CB_Supervisor.Items.Add(Members.Item(i))
            Cb_SupAssist.Items.Add(Members.Item(i))
            For j = 0 To Divers.Count - 1
                Divers.Item(j).CB_Diver.Items.Add(Members.Item(i))
                Divers.Item(j).Cb_Tender.Items.Add(Members.Item(i))
            Next
        Next

        'Attempt to reselect saved selections after reloading combos
        Try
            ' A saved choice is restored only if the name is still in the list; otherwise the
            ' combo is left without a selection. An exception here is swallowed and leaves the
            ' remaining combos unselected.
            If SavedSelected(0) IsNot Nothing Then
                If CB_Supervisor.Items.Contains(SavedSelected(0)) Then
                    CB_Supervisor.SelectedItem = SavedSelected(0)
                End If
            End If
            If SavedSelected(1) IsNot Nothing Then
                If Cb_SupAssist.Items.Contains(SavedSelected(1)) Then
                    Cb_SupAssist.SelectedItem = SavedSelected(1)
                End If
            End If

            For i = 0 To Divers.Count - 1
                If SavedSelected(((2 * i) + 2)) IsNot Nothing Then
                    If Divers.Item(i).CB_Diver.Items.Contains(SavedSelected(((2 * i) + 2))) Then
                        Divers.Item(i).CB_Diver.SelectedItem = SavedSelected(((2 * i) + 2))
                    End If
                End If
                If SavedSelected(((2 * i) + 3)) IsNot Nothing Then
                    If Divers.Item(i).Cb_Tender.Items.Contains(SavedSelected(((2 * i) + 3))) Then
                        Divers.Item(i).Cb_Tender.SelectedItem = SavedSelected(((2 * i) + 3))
                    End If
                End If
            Next

        Catch ex As Exception

        End Try

    End Sub

    Private Sub SaveTeam(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Save.Click
        Try
            ' Writes straight into the main form's current team; a null or placeholder selection
            ' leaves the stored value unchanged rather than clearing it.
            FrmMain.UC_Report0.Members = Me.Members
            If CB_Supervisor.SelectedItem IsNot Nothing Then
                If CB_Supervisor.SelectedItem <> My.Resources.WCF.strChoose Then
                    FrmMain.UC_Report0.CurrentTeam.Supervisor = CB_Supervisor.SelectedItem
                End If
            End If
            If Cb_SupAssist.SelectedItem IsNot Nothing Then
                If Cb_SupAssist.SelectedItem <> My.Resources.WCF.strChoose Then
                    FrmMain.UC_Report0.CurrentTeam.Assistant = Cb_SupAssist.SelectedItem
                End If
            End If

            If Cb_PressureUnits.SelectedItem IsNot Nothing Then
                If Cb_PressureUnits.SelectedItem <> My.Resources.WCF.strChoose Then
                    FrmMain.UC_Report0.CurrentTeam.PressureUnit = Cb_PressureUnits.SelectedItem
                End If
            End If

            ' Hands over this form's list itself, so the team's divers become these row controls.
            FrmMain.UC_Report0.CurrentTeam.Divers = Me.Divers

            FrmMain.SaveUserInfo()

        Catch ex As Exception
            ' A failed save is shown and the dialog stays open.
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        Me.Close()

    End Sub

    Private Sub CancelEdit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Cancel.Click
        Me.Close()
    End Sub

    Private Sub AddDiver(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Add.Click
        If Divers.Count < 4 Then
            FillEmpty()
            ReloadCombos()
        End If
    End Sub

    Private Sub FillEmpty()

        ' The new row is numbered with the next free index, e.g. 2 when rows 0 and 1 exist.
        Dim i As Integer = Divers.Count 'Next Index
        Dim strTextProgrammatically As New UC_ReportPage0_Diver(i)
        strTextProgrammatically.Dock = DockStyle.Top
        ' Uses the language stored by Language, so a row added later matches the rest of the form.
        strTextProgrammatically.Language(strLanguage)

        Divers.Add(strTextProgrammatically)

        Me.Pl_Team.Controls.Add(strTextProgrammatically) 'add controls dynamically
        Me.Pl_Supervisor.BringToFront() 'set panel display order high to low
        ' The z-order pass is repeated for every row, not just the new one, so the supervisor
        ' panel, the rows in list order and the buttons panel always end in the same stacking.
        For i = 0 To Divers.Count - 1
            Divers.Item(i).BringToFront() 'set user control display order
        Next
        Me.Pl_Buttons.BringToFront()

    End Sub

    Private Sub FillFromDiver(ByVal _Diver As UC_ReportPage0_Diver)

        ' Same layout steps as FillEmpty, but for an existing row taken from the team, whose texts
        ' the constructor's final Language call sets.
        Divers.Add(_Diver)
        _Diver.Dock = DockStyle.Top
        Me.Pl_Team.Controls.Add(_Diver) 'add controls dynamically
        Me.Pl_Supervisor.BringToFront() 'set panel display order high to low
        For i = 0 To Divers.Count - 1
            Divers.Item(i).BringToFront() 'set user control display order
        Next
        Me.Pl_Buttons.BringToFront()

    End Sub

    Private Sub RemoveDiver(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Remove.Click
        ' Takes off the last diver row, the one AddDiver placed last.
        If Divers.Count > 0 Then
            Dim i As Integer = Divers.Count - 1 'Last Index
            ' No combo reload is needed, since the remaining rows keep their items and selections.
            Me.Pl_Team.Controls.Remove(Divers.Item(i))
            Divers.RemoveAt(i)
        End If
    End Sub

    Public Sub Language(_language As Object)

        Try
            ' Stored before the switch so later rows and the member dialog use it even if setting
            ' a text throws.
            strLanguage = _language
            ' Compares against the language codes in the resources; any other value gets the
            ' default texts from Case Else.
            Select Case _language
                Case My.Resources.WCF.FCE
                    Me.GB_Team.Text = My.Resources.WF.GB_TeamFCEText
                    Me.Lb_Supervisor.Text = My.Resources.WF.Lb_SupervisorFCEText
                    Me.Lb_SupAssist.Text = My.Resources.WD.Lb_SupAssistText
                    Me.B_team.Text = My.Resources.WF.B_TeamFCEText
                    Me.B_Save.Text = My.Resources.WF.B_SaveFCEText
                    Me.B_Cancel.Text = My.Resources.WF.B_CancelFCEText
                Case My.Resources.WCF.EN
                    Me.GB_Team.Text = My.Resources.WF.GB_TeamENText
                    Me.Lb_Supervisor.Text = My.Resources.WD.Lb_SupervisorText
                    Me.Lb_SupAssist.Text = My.Resources.WF.Lb_SupAssistENText
                    Me.B_team.Text = My.Resources.WF.B_TeamENText
                    Me.B_Save.Text = My.Resources.WF.B_SaveENText
                    Me.B_Cancel.Text = My.Resources.WF.B_CancelENText
                Case My.Resources.WCF.DE
                    Me.GB_Team.Text = My.Resources.WCF.strTeam
                    Me.Lb_Supervisor.Text = My.Resources.WF.Lb_SupervisorText
                    Me.Lb_SupAssist.Text = My.Resources.WF.Lb_SupAssistText
                    Me.B_team.Text = My.Resources.WF.B_TeamText
                    Me.B_Save.Text = My.Resources.WF.B_SaveText
                    Me.B_Cancel.Text = My.Resources.WF.B_CancelText
                Case Else
                    Me.GB_Team.Text = My.Resources.WCF.strTeam
                    Me.Lb_Supervisor.Text = My.Resources.WD.Lb_SupervisorText
                    Me.Lb_SupAssist.Text = My.Resources.WD.Lb_SupAssistText
                    Me.B_team.Text = My.Resources.WD.B_teamText
                    Me.B_Save.Text = My.Resources.WCF.strSave
                    Me.B_Cancel.Text = My.Resources.WCF.strCancel
            End Select

            ' Existing rows are switched as well; an exception anywhere in this method is ignored
            ' and leaves the texts partly updated.
            For i = 0 To Divers.Count - 1
                Divers.Item(i).Language(_language)
            Next

        Catch ex As Exception

        End Try

    End Sub

    Private Sub B_Cancel_Click(sender As Object, e As EventArgs)

        Try
            ' Opens the on-screen keyboard only when the user setting asks for it; failures are
            ' ignored.
            If My.Settings.ShowVirtualKeyboard Then
                VirtualKeyboard.ShowVirtualKeyboard()
            End If
        Catch ex As Exception

        End Try

    End Sub

End Class

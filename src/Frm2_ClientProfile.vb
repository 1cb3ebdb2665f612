''' <summary>
''' Lets the user edit a working list of dive client profiles, shown in a list box by profile name,
''' and writes that list back to FrmMain.UC_Report0 when the main Save button is pressed. Selecting
''' a name finds the matching DiveClient, and the detail text boxes are copied to and from that
''' client. Three SetFormFor... methods switch the form between entering a profile, viewing a
''' selected profile, and viewing the list with nothing selected. _UpdateClientProfile, set by the
''' New or Update buttons, decides whether ButtonSaveProfile adds a client or changes
''' _currentclient. _ClientComparator keeps the name the edited client had before the change.
''' </summary>
Public Class Frm2_ClientProfile


    ''' <summary>
    ''' True after ButtonUpdateClient and False after ButtonNewProfile; it starts False, so a save
    ''' with neither button pressed takes the add branch.
    ''' </summary>
    Private _UpdateClientProfile As Boolean
    ''' <summary>
    ''' Profile name of the client being updated, captured before the boxes are edited. It lets an
    ''' unchanged name pass the duplicate check, and it is the list box entry that is replaced on a
    ''' rename.
    ''' </summary>
    Private _ClientComparator As String
    ''' <summary>
    ''' Working list that every add, update and delete changes; it is assigned back to
    ''' FrmMain.UC_Report0.DiveClients only in ButtonSave_Click.
    ''' </summary>
    Private _ClientList As List(Of DiveClient)
    ''' <summary>
    ''' Client matching the list box selection, or Nothing after a delete; ButtonUpdateClient and
    ''' ButtonDeleteClientProfile act on it.
    ''' </summary>
    Private _currentclient As DiveClient

    ''' <summary>
    ''' Fills the list box with one profile name per client. A non-empty list selects its first
    ''' entry, while an empty list opens in list mode with nothing selected. Any exception while
    ''' loading closes the dialog, and the language is applied after that in either case.
    ''' </summary>
    Public Sub New(_language As String)

        _ClientComparator = COMPARATOR_STRING
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        Try
            _ClientList = FrmMain.UC_Report0.DiveClients
            ListBoxProfilClient.Items.Clear()
            If (_ClientList.Count > 0) Then
                For c = 0 To _ClientList.Count - 1
                    ListBoxProfilClient.Items.Add(_ClientList(c).clientprofile)
                Next
                ' Setting SelectedIndex raises SelectedIndexChanged, which loads the first client
                ' into the text boxes and enables Delete and Update.
                ListBoxProfilClient.SelectedIndex = 0
            Else
                SetFormForAddingListProfile()
            End If
        Catch ex As Exception
            Me.Close()
        End Try
        SetLanguage(_language)

    End Sub

    ''' <summary>
    ''' Writes the working list back, rebuilds cmbAnalyerList from its profile names and reselects
    ''' the current client there. When the list is empty, the combo box items are not cleared.
    ''' </summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        Try
            FrmMain.UC_Report0.DiveClients = _ClientList
            If FrmMain.UC_Report0.DiveClients.Count > 0 Then
                FrmMain.UC_Report0.cmbAnalyerList.Items.Clear()
                For l = 0 To FrmMain.UC_Report0.DiveClients.Count - 1
                    FrmMain.UC_Report0.cmbAnalyerList.Items.Add(FrmMain.UC_Report0.DiveClients(l).clientprofile)
                Next
            End If
            If Not _currentclient Is Nothing Then
                FrmMain.UC_Report0.CurrentClient = _currentclient
                Try
                    ' A failure while selecting the combo item is ignored, so the save continues.
                    FrmMain.UC_Report0.cmbAnalyerList.SelectedItem = FrmMain.UC_Report0.CurrentClient.clientprofile
                Catch ex As Exception
                End Try
            End If
            ' User settings are saved only if nothing above threw. A failure is shown and the
            ' dialog stays open.
            FrmMain.SaveUserInfo()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        'No New Profile
        Me.Close()
    End Sub

    ''' <summary>
    ''' Maps the selected name back to a client with Find, which returns the first client with that
    ''' profile. Index -1 is ignored. SetFormForAddingListProfile sets that index itself, which
    ''' raises this event again.
    ''' </summary>
    Private Sub ListBoxProfilClient_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxProfilClient.SelectedIndexChanged
        Try
            If Not ListBoxProfilClient.SelectedIndex = -1 Then
                _currentclient = _ClientList.Find(Function(c) c.clientprofile = ListBoxProfilClient.SelectedItem)
                If Not _currentclient Is Nothing Then
                    SetClientDataInBoxes(_currentclient)
                    SetFormForEditingProfile()
                Else
                    SetFormForAddingListProfile()
                End If
            End If
        Catch ex As Exception
            ' Any failure falls back to list mode with nothing selected.
            SetFormForAddingListProfile()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the text boxes either into _currentclient (update) or into a new client (add). In both
    ''' cases, a name already held by another client is refused. For example, renaming client "A" to
    ''' "B" when no "B" exists changes the client and replaces "A" with "B" in the list box. Saving
    ''' "A" unchanged skips the duplicate check and updates only its details.
    ''' </summary>
    Private Sub ButtonSaveProfile_Click(sender As Object, e As EventArgs) Handles ButtonSaveProfile.Click
        Try

            ' Text equal to COMPARATOR_STRING is treated as no profile name entered, and the form
            ' stays in entry mode.
            If (TextBoxClientProfile.Text = COMPARATOR_STRING) Then
                MessageBox.Show(profilenotentered)
            Else

                If _UpdateClientProfile Then 'updating a client profile
                    ' A new name that another client already has is refused, as for a new client.
                    If TextBoxClientProfile.Text <> _ClientComparator AndAlso _ClientList.Exists(Function(c) c.clientprofile = TextBoxClientProfile.Text) Then
                        MessageBox.Show(client_Profile + TextBoxClientProfile.Text + alreadyexisting)
                        Exit Sub
                    End If
                    ' The fields are copied only after the duplicate check, so a refused rename
                    ' leaves the client unchanged and the form in entry mode.
                    SetClientDatafromBoxes(_currentclient)
                    ' The list box is changed only on a rename: the old name is removed and the
                    ' new one is added once.
                    If _currentclient.clientprofile <> _ClientComparator Then
                        If (ListBoxProfilClient.Items.Contains(_ClientComparator)) Then
                            ListBoxProfilClient.Items.Remove(_ClientComparator)
                        End If
                        If Not ListBoxProfilClient.Items.Contains(_currentclient.clientprofile) Then
                            ListBoxProfilClient.Items.Add(_currentclient.clientprofile)
                        End If

                    End If

                Else
                    'add the new client
                    Dim client_exist As Boolean = False
                    ' Checks every client, so an exact match anywhere in the list blocks the add.
                    For i As Integer = 0 To _ClientList.Count - 1
                        If (TextBoxClientProfile.Text = _ClientList(i).clientprofile) Then
                            client_exist = True
                        End If
                    Next

                    If (client_exist) Then
                        MessageBox.Show(client_Profile + TextBoxClientProfile.Text + alreadyexisting)
                        Exit Sub
                    Else
                        Dim NewClient As New DiveClient
                        SetClientDatafromBoxes(NewClient)
                        _ClientList.Add(NewClient)
                        ListBoxProfilClient.Items.Add(NewClient.clientprofile)
                        ' Selecting the new entry raises SelectedIndexChanged, which makes the new
                        ' client _currentclient and reloads it into the boxes.
                        ListBoxProfilClient.SelectedItem = NewClient.clientprofile
                    End If

                End If
                ' Only reached after a successful save; the form returns to viewing the selected
                ' profile.
                SetFormForEditingProfile()
            End If
        Catch ex As Exception
            ' Any exception during a profile save closes the whole dialog without writing back to
            ' the main form.
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Drops whatever was typed; nothing is copied into a client, so an update in progress leaves
    ''' _currentclient as it was.
    ''' </summary>
    Private Sub ButtonCancelProfile_Click(sender As Object, e As EventArgs) Handles ButtonCancelProfile.Click
        Try
            SetFormForAddingListProfile()
        Catch ex As Exception
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Empties the boxes and marks the next profile save as an add.
    ''' </summary>
    Private Sub ButtonNewProfile_Click(sender As Object, e As EventArgs) Handles ButtonNewProfile.Click
        Try
            ClearClientBoxes()
            _UpdateClientProfile = False
            SetFormForAddingProfile()
        Catch ex As Exception
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Removes the selected client from the list box by name and from the working list. The removal
    ''' reaches the main form only if Save is pressed.
    ''' </summary>
    Private Sub ButtonDeleteClientProfile_Click(sender As Object, e As EventArgs) Handles ButtonDeleteClientProfile.Click
        Try
            If Not _currentclient Is Nothing Then
                ListBoxProfilClient.Items.Remove(_currentclient.clientprofile)
                _ClientList.Remove(_currentclient)
                _currentclient = Nothing
            End If
            SetFormForAddingListProfile()
        Catch ex As Exception
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing without a selection. Otherwise it records the client's current name before the
    ''' user can edit it, because the save compares against that name.
    ''' </summary>
    Private Sub ButtonUpdateClient_Click(sender As Object, e As EventArgs) Handles ButtonUpdateClient.Click
        Try
            If Not _currentclient Is Nothing Then
                _UpdateClientProfile = True
                _ClientComparator = _currentclient.clientprofile
                SetFormForAddingProfile()
            End If
        Catch ex As Exception
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Copies all nine text boxes into the given client. It is the reverse of SetClientDataInBoxes,
    ''' and both must list the same fields.
    ''' </summary>
    Private Sub SetClientDatafromBoxes(ByVal CurrClient As DiveClient)
        CurrClient.clientprofile = TextBoxClientProfile.Text
        CurrClient.companyname = TextBoxClientCompanyName.Text
        CurrClient.contactname = TextBoxClientContactName.Text
        CurrClient.phonenumber = TextBoxClientPhoneNumber.Text
        CurrClient.email = TextBoxClientEmail.Text
        CurrClient.address = TextBoxClientAddress.Text
        CurrClient.city = TextBoxclientCity.Text
        CurrClient.zipcode = TextBoxclientZipCode.Text
        CurrClient.country = TextBoxClientCountry.Text
    End Sub
    Private Sub SetClientDataInBoxes(ByVal CurrClient As DiveClient)
        TextBoxClientProfile.Text = CurrClient.clientprofile
        TextBoxClientCompanyName.Text = CurrClient.companyname
        TextBoxClientContactName.Text = CurrClient.contactname
        TextBoxClientPhoneNumber.Text = CurrClient.phonenumber
        TextBoxClientEmail.Text = CurrClient.email
        TextBoxClientAddress.Text = CurrClient.address
        TextBoxclientCity.Text = CurrClient.city
        TextBoxclientZipCode.Text = CurrClient.zipcode
        TextBoxClientCountry.Text = CurrClient.country
    End Sub
    ''' <summary>
    ''' Empties the same nine boxes that the two copy methods use.
    ''' </summary>
    Private Sub ClearClientBoxes()
        TextBoxClientProfile.Clear()
        TextBoxClientCompanyName.Clear()
        TextBoxClientContactName.Clear()
        TextBoxClientPhoneNumber.Clear()
        TextBoxClientEmail.Clear()
        TextBoxClientAddress.Clear()
        TextBoxclientCity.Clear()
        TextBoxclientZipCode.Clear()
        TextBoxClientCountry.Clear()
    End Sub

    ''' <summary>
    ''' Entry mode enables the detail group and disables the list group and the dialog's Save and
    ''' Cancel buttons. The user must finish with ButtonSaveProfile or ButtonCancelProfile. Flat
    ''' style marks the buttons that are not in use.
    ''' </summary>
    Private Sub SetFormForAddingProfile()
        GroupBoxClientProfile.Enabled = True
        ButtonSaveProfile.FlatStyle = FlatStyle.Standard
        ButtonCancelProfile.FlatStyle = FlatStyle.Standard
        GroupBoxProfileList.Enabled = False
        ButtonNewProfile.FlatStyle = FlatStyle.Flat
        ButtonDeleteClientProfile.FlatStyle = FlatStyle.Flat
        ButtonUpdateClient.FlatStyle = FlatStyle.Flat
        ButtonSave.Enabled = False
        ButtonSave.FlatStyle = FlatStyle.Flat
        ButtonCancel.Enabled = False
        ButtonCancel.FlatStyle = FlatStyle.Flat

    End Sub
    ''' <summary>
    ''' Viewing mode for a selected profile: the details are read-only, and Delete, Update, Save and
    ''' Cancel are all enabled.
    ''' </summary>
    Private Sub SetFormForEditingProfile()
        GroupBoxClientProfile.Enabled = False
        ButtonSaveProfile.FlatStyle = FlatStyle.Flat
        ButtonCancelProfile.FlatStyle = FlatStyle.Flat
        GroupBoxProfileList.Enabled = True
        ButtonNewProfile.FlatStyle = FlatStyle.Standard
        ButtonDeleteClientProfile.FlatStyle = FlatStyle.Standard
        ButtonDeleteClientProfile.Enabled = True
        ButtonUpdateClient.FlatStyle = FlatStyle.Standard
        ButtonUpdateClient.Enabled = True
        ButtonSave.Enabled = True
        ButtonSave.FlatStyle = FlatStyle.Standard
        ButtonCancel.Enabled = True
        ButtonCancel.FlatStyle = FlatStyle.Standard
    End Sub
    ''' <summary>
    ''' List mode with nothing selected disables Delete and Update. It then clears the selection and
    ''' the boxes. Clearing the selection raises SelectedIndexChanged with index -1, which that
    ''' handler ignores.
    ''' </summary>
    Private Sub SetFormForAddingListProfile()
        GroupBoxClientProfile.Enabled = False
        ButtonSaveProfile.FlatStyle = FlatStyle.Flat
        ButtonCancelProfile.FlatStyle = FlatStyle.Flat
        GroupBoxProfileList.Enabled = True
        ButtonNewProfile.FlatStyle = FlatStyle.Standard
        ButtonDeleteClientProfile.FlatStyle = FlatStyle.Flat
        ' Delete and Update stay off here because there is no selected profile for them to act on.
        ButtonDeleteClientProfile.Enabled = False
        ButtonUpdateClient.FlatStyle = FlatStyle.Flat
        ButtonUpdateClient.Enabled = False
        ButtonSave.Enabled = True
        ButtonSave.FlatStyle = FlatStyle.Standard
        ButtonCancel.Enabled = True
        ButtonCancel.FlatStyle = FlatStyle.Standard
        ListBoxProfilClient.SelectedIndex = -1
        ClearClientBoxes()
    End Sub

    ''' <summary>
    ''' A click in any client text box shows the on-screen keyboard when the ShowVirtualKeyboard
    ''' setting is on. Errors from the keyboard are ignored.
    ''' </summary>
    Private Sub ShowTextKeyboard(sender As Object, e As EventArgs) Handles TextBoxclientZipCode.Click, TextBoxClientEmail.Click, _
        TextBoxClientPhoneNumber.Click, TextBoxClientCountry.Click, TextBoxclientCity.Click, TextBoxClientAddress.Click, _
        TextBoxClientContactName.Click, TextBoxClientCompanyName.Click, TextBoxClientProfile.Click
        Try
            If My.Settings.ShowVirtualKeyboard Then
                VirtualKeyboard.ShowVirtualKeyboard()
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Sets the caption of every group, label and button from constants for the given language. Any
    ''' exception is swallowed, so the captions set up to that point stay in place.
    ''' </summary>
    Private Sub SetLanguage(_language As String)
        Try
            'Get the language from the parameter
            Select Case _language
                'Set the language depending on the taken parameters
                Case LANGUAGE_ENGLISH
                    Me.GroupBoxProfileList.Text = GroupBoxProfileList_Text_ENG
                    Me.GroupBoxClientProfile.Text = GroupBoxClientProfile_Text_ENG
                    Me.LabelProfilName.Text = LabelProfilName_Text_ENG
                    Me.ButtonNewProfile.Text = ButtonNewProfile_Text_ENG
                    Me.ButtonDeleteClientProfile.Text = ButtonDeleteClientProfile_Text_ENG
                    Me.ButtonSaveProfile.Text = ButtonSaveProfile_Text_ENG
                    Me.ButtonCancelProfile.Text = ButtonCancelProfile_Text_ENG
                    Me.ButtonSave.Text = ButtonSave_Text_ENG
                    Me.ButtonCancel.Text = ButtonCancelProfile_Text_ENG
                    Me.LabelCompany.Text = LabelCompany_Text_ENG
                    Me.LabelContact.Text = LabelContact_Text_ENG
                    Me.LabelPhone.Text = LabelPhone_Text_ENG
                    Me.LabelEmail.Text = LabelEmail_Text_ENG
                    Me.LabelAddress.Text = LabelAddress_Text_ENG
                    Me.LabelCity.Text = LabelCity_Text_ENG
                    Me.LabelCountry.Text = LabelCountry_Text_ENG
                    Me.LabelZip.Text = LabelZip_Text_ENG
                Case LANGUAGE_JAPANESE
                    Me.GroupBoxProfileList.Text = GroupBoxProfileList_Text_JAP
                    Me.GroupBoxClientProfile.Text = GroupBoxClientProfile_Text_JAP
                    Me.LabelProfilName.Text = LabelProfilName_Text_JAP
                    Me.ButtonNewProfile.Text = ButtonNewProfile_Text_JAP
                    Me.ButtonDeleteClientProfile.Text = ButtonDeleteClientProfile_Text_JAP
                    Me.ButtonSaveProfile.Text = ButtonSaveProfile_Text_JAP
                    Me.ButtonCancelProfile.Text = ButtonCancelProfile_Text_JAP
                    Me.ButtonSave.Text = ButtonSave_Text_JAP
                    Me.ButtonCancel.Text = ButtonCancelProfile_Text_JAP
                    Me.LabelCompany.Text = LabelCompany_Text_JAP
                    Me.LabelContact.Text = LabelContact_Text_JAP
                    Me.LabelPhone.Text = LabelPhone_Text_JAP
                    Me.LabelEmail.Text = LabelEmail_Text_JAP
                    Me.LabelAddress.Text = LabelAddress_Text_JAP
                    Me.LabelCity.Text = LabelCity_Text_JAP
                    Me.LabelCountry.Text = LabelCountry_Text_JAP
                    Me.LabelZip.Text = LabelZip_Text_JAP
                Case LANGUAGE_KYRILLIC
                    Me.GroupBoxProfileList.Text = GroupBoxProfileList_Text_RUS
                    Me.GroupBoxClientProfile.Text = GroupBoxClientProfile_Text_RUS
                    Me.LabelProfilName.Text = LabelProfilName_Text_RUS
                    Me.ButtonNewProfile.Text = ButtonNewProfile_Text_RUS
                    Me.ButtonDeleteClientProfile.Text = ButtonDeleteClientProfile_Text_RUS
                    Me.ButtonSaveProfile.Text = ButtonSaveProfile_Text_RUS
                    Me.ButtonCancelProfile.Text = ButtonCancelProfile_Text_RUS
                    Me.ButtonSave.Text = ButtonSave_Text_RUS
                    Me.ButtonCancel.Text = ButtonCancelProfile_Text_RUS
                    Me.LabelCompany.Text = LabelCompany_Text_RUS
                    Me.LabelContact.Text = LabelContact_Text_RUS
                    Me.LabelPhone.Text = LabelPhone_Text_RUS
                    Me.LabelEmail.Text = LabelEmail_Text_RUS
                    Me.LabelAddress.Text = LabelAddress_Text_ENG
                    Me.LabelCity.Text = LabelCity_Text_RUS
                    Me.LabelCountry.Text = LabelCountry_Text_RUS
                    Me.LabelZip.Text = LabelZip_Text_RUS
                Case Else
                    ' Any language value other than the three constants gets fixed strings built
                    ' from character codes.
                    Me.GroupBoxProfileList.Text = ChrW(1035) & ChrW(1039) & ChrW(1025) & ChrW(1031) & ChrW(1004) & ChrW(4110) & ChrW(23) & ChrW(1014) & ChrW(4114)
                    Me.GroupBoxClientProfile.Text = ChrW(1035) & ChrW(1039) & ChrW(1033) & ChrW(9) & ChrW(1011) & ChrW(1054) & ChrW(1002) & ChrW(53)
                    Me.LabelProfilName.Text = ChrW(1011) & ChrW(1054) & ChrW(1002) & ChrW(53)
                    Me.ButtonNewProfile.Text = ChrW(1004) & ChrW(1040) & ChrW(1004) & ChrW(39) & ChrW(1039) & ChrW(9) & ChrW(1004) & ChrW(1033) & ChrW(1021) & ChrW(1038) & ChrW(1042) & ChrW(1039) & ChrW(1000) & ChrW(1004) & ChrW(1039)
                    Me.ButtonDeleteClientProfile.Text = ChrW(1028) & ChrW(1039) & ChrW(1004) & ChrW(26) & ChrW(1000) & ChrW(1004) & ChrW(35) & ChrW(1037) & ChrW(1004) & ChrW(1039) & ChrW(1004) & ChrW(9) & ChrW(1004) & ChrW(1054) & ChrW(1016) & ChrW(32) & ChrW(1029) & ChrW(1039) & ChrW(20) & ChrW(1016) & ChrW(1033) & ChrW(1025) & ChrW(9) & ChrW(1042) & ChrW(1032) & ChrW(0)
                    Me.ButtonSaveProfile.Text = ChrW(4107) & ChrW(4119) & ChrW(4105) & ChrW(9) & ChrW(4107) & ChrW(4123) & ChrW(4131) & ChrW(4154) & ChrW(4120) & ChrW(4154) & ChrW(0)
                    Me.ButtonCancelProfile.Text = ChrW(1018) & ChrW(1005) & ChrW(39)
                    Me.ButtonSave.Text = ChrW(4107) & ChrW(4119) & ChrW(4105) & ChrW(0)
                    Me.ButtonCancel.Text = ChrW(1018) & ChrW(1005) & ChrW(39)
                    Me.LabelCompany.Text = LabelCompany_Text_ENG
                    Me.LabelContact.Text = ChrW(1004) & ChrW(1010) & ChrW(43) & ChrW(1021) & ChrW(1004) & ChrW(43) & ChrW(1040) & ChrW(1010) & ChrW(0)
                    Me.LabelPhone.Text = ChrW(1011) & ChrW(1031) & ChrW(1014) & ChrW(1004) & ChrW(1018) & ChrW(1015) & ChrW(1033) & ChrW(1042) & ChrW(1019) & ChrW(1038) & ChrW(1000) & ChrW(1033) & ChrW(0)
                    Me.LabelEmail.Text = ChrW(1018) & ChrW(1024) & ChrW(1042) & ChrW(1038) & ChrW(0)
                    Me.LabelAddress.Text = ChrW(1014) & ChrW(1029) & ChrW(23) & ChrW(1043) & ChrW(1042) & ChrW(1055) & ChrW(0)
                    Me.LabelCity.Text = ChrW(1039) & ChrW(1030) & ChrW(0)
                    Me.LabelCountry.Text = ChrW(1020) & ChrW(1032) & ChrW(1049) & ChrW(1000) & ChrW(0)
                    Me.LabelZip.Text = ChrW(1012) & ChrW(1037) & ChrW(1024) & ChrW(20) & ChrW(1014) & ChrW(1029) & ChrW(23) & ChrW(1043) & ChrW(1042) & ChrW(1055) & ChrW(0)

            End Select
        Catch ex As Exception
        End Try
    End Sub
End Class

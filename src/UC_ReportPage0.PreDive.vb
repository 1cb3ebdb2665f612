' A user control that holds the pre-dive section of a report: the current dive team, the client,
' and localized resource labels. Its behavior is driven by a view/edit toggle on btnClear.
' Entering edit mode enables the input panels and locks ComboBox5. Save (btnConnectionAll) or
' cancel then restore view mode; cancel also reloads project data through FrmMain. ComboBox5
' switches between two layouts, TableLayoutPanel3 or Panel1, and also toggles filter controls on
' FrmMain.UC_Report1. Reset (btnDisconnectAll) clears only the panel currently visible.
Partial Public Class UC_ReportPage0
    Inherits System.Windows.Forms.UserControl

    Public Members As New List(Of String)

    ''' <summary>
    ''' Cancel and reset replace this object rather than clearing it, and the save handler sends its
    ''' diver count to FrmMain.
    ''' </summary>
    Public CurrentTeam As New DiveTeam

    Public DiveClients As New List(Of DiveClient)
    Public CurrentClient As New DiveClient

    Private StrPreDive As String = My.Resources.Str2_Predive

    Public StrDiveNbr0 As String = My.Resources.Str0_No
    Public StrDiveNbr1 As String = My.Resources.Str1_Yes
    ''' <summary>
    ''' btnClear's text doubles as the mode flag: StrChangePreDive0 means view mode,
    ''' StrChangePreDive1 means edit mode.
    ''' </summary>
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
    ''' Each call appends deviceqty entries with indices 0 to deviceqty - 1 without clearing the
    ''' list first, so calling it twice doubles the slots.
    ''' </summary>
    Public Sub Init()
        For i = 0 To deviceqty - 1
            CurrentTeam.Divers.Add(New UC_ReportPage0_Diver(i))
        Next
    End Sub


    ''' <summary>
    ''' Toggles the mode by comparing the button text. In view mode it switches to edit mode;
    ''' otherwise it behaves exactly like a cancel.
    ''' </summary>
    Private Sub ButtonChangePreDive_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        If btnClear.Text = StrChangePreDive0 Then
            btnClear.Text = StrChangePreDive1
            TableLayoutPanel3.Enabled = True
            Panel1.Enabled = True
            FlowLayoutPanel1.BackColor = Color.Sienna
            btnConnectionAll.Visible = True
            btnDisconnectAll.Visible = True
            ' The selector stays disabled until CancelPreDiveChange or the save handler re-enables
            ' it.
            ComboBox5.Enabled = False
        Else
            CancelPreDiveChange()
        End If
    End Sub


    ''' <summary>
    ''' Restores view mode and discards edits. It is public, so it can be called from outside as
    ''' well as from the toggle.
    ''' </summary>
    Public Sub CancelPreDiveChange()
        btnClear.Text = StrChangePreDive0
        TableLayoutPanel3.Enabled = False
        Panel1.Enabled = False
        FlowLayoutPanel1.BackColor = Color.Silver
        btnConnectionAll.Visible = False
        btnDisconnectAll.Visible = False

        ' When the Str20_Mermaid entry is selected, the client and team are replaced before
        ' FrmMain.LoadProject0 runs. This team is created without the deviceqty diver entries that
        ' Init adds.
        If ComboBox5.SelectedIndex = ComboBox5.Items.IndexOf(Strings.Str20_Mermaid) Then

            cmbAnalyerList.SelectedIndex = -1
            CurrentClient = New DiveClient

            CurrentTeam = New DiveTeam


            FrmMain.LoadProject0()

        End If


        ' Returns both btnFull toggles to StrDiveNbr0 and hides their companion controls.
        If btnFull.Text <> StrDiveNbr0 Then
            btnFull.Text = StrDiveNbr0
            btnNormal.Visible = False
            TextBox3.Enabled = False
        End If


        If btnFull2.Text <> StrDiveNbr0 Then
            btnFull2.Text = StrDiveNbr0
            btnNormal2.Visible = False
            TextBox180.Enabled = False
        End If

        ' The Contains guard is needed because IndexOf returns -1 for a missing item, which would
        ' otherwise match an empty selection (SelectedIndex -1).
        If ComboBox5.Items.Contains(Strings.Str22_Custom) Then
            If ComboBox5.SelectedIndex = ComboBox5.Items.IndexOf(Strings.Str22_Custom) Then
                FrmMain.LoadProject1()
            End If
        End If
        ComboBox5.Enabled = True
    End Sub


    ''' <summary>
    ''' Persists through FrmMain first, then leaves edit mode with the same UI reset as cancel, but
    ''' without reloading project data.
    ''' </summary>
    Private Sub ButtonSavePreDive_Click(sender As Object, e As EventArgs) Handles btnConnectionAll.Click

        FrmMain.SaveProjectInfo()
        FrmMain.SaveUserInfo()
        ' FrmMain receives the slot count. With deviceqty = 4, for example, it gets 4.
        FrmMain.ChangeNbrOfDivers(CurrentTeam.Divers.Count)
        TableLayoutPanel3.Enabled = False
        Panel1.Enabled = False
        FlowLayoutPanel1.BackColor = Color.Silver
        btnConnectionAll.Visible = False
        btnDisconnectAll.Visible = False
        If btnClear.Text <> StrChangePreDive0 Then
            btnClear.Text = StrChangePreDive0
        End If
        ComboBox5.Enabled = True
    End Sub


    ''' <summary>
    ''' If no item is selected, SelectedItem is Nothing and ToString throws. The empty Catch then
    ''' swallows the error, so neither a layout change nor LoadProject0 happens.
    ''' </summary>
    Private Sub ComboBoxPreDivePage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox5.SelectedIndexChanged

        Try
            If ComboBox5.SelectedItem.ToString = Strings.Str22_Custom Then
                ShowMermaidPage()

            Else
                ShowDefaultPage()
            End If
            FrmMain.LoadProject0()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Clears fields only in the layout that is visible. For the default layout, it rebuilds the
    ''' team with deviceqty slots, as Init does.
    ''' </summary>
    Private Sub ButtonResetPreDive_Click(sender As Object, e As EventArgs) Handles btnDisconnectAll.Click
        If TableLayoutPanel3.Visible Then
            TextBox2.Text = Nothing
            TextBox1.Text = Nothing
            cmbAnalyerList.SelectedIndex = -1
            CurrentClient = New DiveClient()
            CurrentTeam = New DiveTeam()
            For i = 0 To deviceqty - 1
                CurrentTeam.Divers.Add(New UC_ReportPage0_Diver(i))
            Next

        End If

        If Panel1.Visible Then

            TextBox182.Text = Nothing
            TextBox184.Text = Nothing
            TextBox179.Text = Nothing
            TextBox181.Text = Nothing
            TextBox183.Text = Nothing
            TextBox185.Text = Nothing
            TextBox186.Text = Nothing
            TextBox195.Text = Nothing
            TextBox200.Text = Nothing
            TextBox192.Text = Nothing
            TextBox193.Text = Nothing
            TextBox194.Text = Nothing
            TextBox197.Text = Nothing
            TextBox198.Text = Nothing
            TextBox199.Text = Nothing
            TextBox201.Text = Nothing
            TextBox187.Text = Nothing
            TextBox196.Text = Nothing
            TextBox188.Text = Nothing
            TextBox190.Text = Nothing
            TextBox189.Text = Nothing
            TextBox191.Text = Nothing
            TextBox202.Text = Nothing
            TextBox203.Text = Nothing
            TextBox204.Text = Nothing

            ' These checkbox groups are reset to unchecked alongside their text boxes.
            CheckBox285.Checked = False
            CheckBox286.Checked = False
            CheckBox287.Checked = False
            CheckBox288.Checked = False
            CheckBox289.Checked = False
            CheckBox290.Checked = False
            CheckBox291.Checked = False
            CheckBox292.Checked = False
            CheckBox293.Checked = False
            CheckBox294.Checked = False
            CheckBox295.Checked = False
            CheckBox296.Checked = False
            CheckBox297.Checked = False
            CheckBox298.Checked = False
            CheckBox299.Checked = False
            CheckBox300.Checked = False

            TextBox205.Text = Nothing
            TextBox206.Text = Nothing
            TextBox207.Text = Nothing
            TextBox208.Text = Nothing

            CheckBox282.Checked = False
            CheckBox283.Checked = False
            CheckBox284.Checked = False

        End If


    End Sub
    ''' <summary>
    ''' Setting SelectedIndex to 0 raises SelectedIndexChanged again if the index changes, so the
    ''' handler re-enters and LoadProject0 can run twice.
    ''' </summary>
    Public Sub ShowDefaultPage()

        FrmMain.UC_Report1.PanelFilters.Visible = False
        FrmMain.UC_Report1.TableLayoutPanelFilters.Visible = False

        FrmMain.UC_Report1.GroupBoxFilterByView.Visible = True
        FrmMain.UC_Report1.GroupBoxFilterByTeam.Visible = True


        TableLayoutPanel3.Visible = True
        Panel1.Visible = False
        Try
            ' The Try absorbs the ArgumentOutOfRangeException that an empty ComboBox5 would raise.
            ComboBox5.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Stacks the two filter controls with 5-pixel gaps. For example, if PanelFilters is 120 high,
    ''' y = 5 + 120 = 125, and the table is placed at (5, 130).
    ''' </summary>
    Public Sub ShowMermaidPage()
        FrmMain.UC_Report1.PanelFilters.Location = New Point(5, 5)
        Dim y As Integer = FrmMain.UC_Report1.PanelFilters.Location.Y + FrmMain.UC_Report1.PanelFilters.Height
        FrmMain.UC_Report1.TableLayoutPanelFilters.Location = New Point(5, y + 5)

        FrmMain.UC_Report1.PanelFilters.Visible = True
        FrmMain.UC_Report1.TableLayoutPanelFilters.Visible = True

        FrmMain.UC_Report1.GroupBoxFilterByView.Visible = False
        FrmMain.UC_Report1.GroupBoxFilterByTeam.Visible = False

        TableLayoutPanel3.Visible = False
        Panel1.Visible = True
    End Sub

End Class

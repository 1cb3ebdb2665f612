''' <summary>
''' Runs the video page for one diver, whose index picks its row in the shared Module_Video tables
''' (the OSDmsg flags, the OSDstr texts and the video device) and labels the page's own Frm3_Timer
''' window. Each on-screen-display button shows its on/off state through FlatStyle and colours, and
''' the same click writes the matching OSDmsg flag, so the button's look is the state that later
''' handlers read back. The Load event runs ApplyOSDSetting, which rebuilds the button looks from
''' the stored flags and only then sets OSD_Ready. The record, snapshot, restart and comment buttons
''' hand their work to Module_Video or Frm3_Comments.
''' </summary>
Public Class UC_VideoPage
    ''' <summary>
    ''' Stays False until ApplyOSDSetting ends, so filling TextBoxOnScreen from the stored text
    ''' during load does not run SetCustomText. Running it then would rebuild column 2 of OSDstr
    ''' while the GPS button still looks off.
    ''' </summary>
    Dim OSD_Ready As Boolean = False
    ''' <summary>
    ''' Zero-based row in the Module_Video tables. Titles show DIVER_INDEX + 1, so index 0 is
    ''' labelled 1.
    ''' </summary>
    Dim DIVER_INDEX As Byte = 0
    Public VideoTimer As Frm3_Timer
    ''' <summary>
    ''' Holds the text last written to OSDstr column 1 (diver); onscreencompanyname does the same
    ''' for column 0 (company).
    ''' </summary>
    Dim onscreendive As String
    Dim onscreencompanyname As String
    Dim alertvideorecording As String = ajd.alo.ZZ

    Public Sub New(ByVal _divernbr As Byte)


        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        DIVER_INDEX = _divernbr
        ' Each page creates its own timer window and starts Timer1 before the page is shown.
        ' ButtonShowTimer only reparents and displays it.
        VideoTimer = New Frm3_Timer
        VideoTimer.divernbr = DIVER_INDEX
        ' Index 2, for example, gives the string ajd.alo.Fe followed by "3". Language later
        ' replaces this title.
        VideoTimer.Text = ajd.alo.Fe & (DIVER_INDEX + 1).ToString
        VideoTimer.Timer1.Start()
    End Sub

    Private Sub OnFormLoad() Handles Me.Load
        ApplyOSDSetting()
    End Sub
    ''' <summary>
    ''' Only turns buttons on, never off, so a button that is already flat stays flat when its flag
    ''' is False. Columns: 0 date, 1 company (text 0), 2 diver (text 1), 3 depth, 4 custom text
    ''' (text 2).
    ''' </summary>
    Public Sub ApplyOSDSetting()
        If Module_Video.OSDmsg(DIVER_INDEX, 0) Then
            ButtonOsdDate.FlatStyle = FlatStyle.Flat
            ButtonOsdDate.BackColor = Color.Maroon
            ButtonOsdDate.ForeColor = Color.White
        End If
        If Module_Video.OSDmsg(DIVER_INDEX, 1) Then
            ButtonOsdCompany.FlatStyle = FlatStyle.Flat
            ButtonOsdCompany.BackColor = Color.Maroon
            ButtonOsdCompany.ForeColor = Color.White
            onscreencompanyname = Module_Video.OSDstr(DIVER_INDEX, 0)
        End If
        If Module_Video.OSDmsg(DIVER_INDEX, 2) Then
            ButtonOsdDiver.FlatStyle = FlatStyle.Flat
            ButtonOsdDiver.BackColor = Color.Maroon
            ButtonOsdDiver.ForeColor = Color.White
            onscreendive = Module_Video.OSDstr(DIVER_INDEX, 1)
        End If
        If Module_Video.OSDmsg(DIVER_INDEX, 3) Then
            ButtonOsdDepth.FlatStyle = FlatStyle.Flat
            ButtonOsdDepth.BackColor = Color.Maroon
            ButtonOsdDepth.ForeColor = Color.White
        End If
        If Module_Video.OSDmsg(DIVER_INDEX, 4) Then
            TextBoxOnScreen.Text = Module_Video.OSDstr(DIVER_INDEX, 2)
        End If
        ' Set last so that the text assignment above does not go through SetCustomText.
        OSD_Ready = True
    End Sub

    Private Sub ButtonRecord_Click(sender As Object, e As EventArgs) Handles ButtonRecord.Click
        ' A Standard style means not recording, and any other style counts as recording. Stopping
        ' asks for confirmation, while starting does not.
        If ButtonRecord.FlatStyle <> FlatStyle.Standard Then
            If MessageBox.Show(alertvideorecording, ajd.alo.ec, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The button goes back to its idle look only on Yes. On No, recording goes on and
                ' the button stays Maroon.
                Module_Video.StopRecord(DIVER_INDEX)
                ButtonRecord.FlatStyle = FlatStyle.Standard
                ButtonRecord.BackColor = Color.Transparent
                ButtonRecord.ForeColor = Color.Black
            End If
        Else
            Module_Video.StartRecord(DIVER_INDEX)
            ButtonRecord.FlatStyle = FlatStyle.Flat
            ButtonRecord.BackColor = Color.Maroon
            ButtonRecord.ForeColor = Color.White
        End If
    End Sub

    Private Sub ButtonSnapShot_Click(sender As Object, e As EventArgs) Handles ButtonSnapShot.Click
        Module_Video.TakeSnapshot(DIVER_INDEX)
    End Sub

    ''' <summary>
    ''' Each OSD toggle follows this pattern: a Standard style means off. The click flips the look
    ''' and writes the flag in the same branch, so the button and OSDmsg stay matched.
    ''' </summary>
    Private Sub ButtonOsdDate_Click(sender As Object, e As EventArgs) Handles ButtonOsdDate.Click
        If ButtonOsdDate.FlatStyle = FlatStyle.Standard Then
            ButtonOsdDate.FlatStyle = FlatStyle.Flat
            ButtonOsdDate.BackColor = Color.Maroon
            ButtonOsdDate.ForeColor = Color.White
            Module_Video.OSDmsg(DIVER_INDEX, 0) = True
        Else
            ButtonOsdDate.FlatStyle = FlatStyle.Standard
            ButtonOsdDate.BackColor = Color.Transparent
            ButtonOsdDate.ForeColor = Color.Black
            Module_Video.OSDmsg(DIVER_INDEX, 0) = False
        End If
    End Sub

    Private Sub ButtonOsdCompany_Click(sender As Object, e As EventArgs) Handles ButtonOsdCompany.Click
        If ButtonOsdCompany.FlatStyle = FlatStyle.Standard Then
            ButtonOsdCompany.FlatStyle = FlatStyle.Flat
            ButtonOsdCompany.BackColor = Color.Maroon
            ButtonOsdCompany.ForeColor = Color.White
            ' The company name is copied from the report page at the moment of the click. Later
            ' edits there reach the OSD only when the button is turned off and on again.
            onscreencompanyname = Form1.UC_Report1.TextBoxCompany.Text
            Module_Video.OSDmsg(DIVER_INDEX, 1) = True
        Else
            ButtonOsdCompany.FlatStyle = FlatStyle.Standard
            ButtonOsdCompany.BackColor = Color.Transparent
            ButtonOsdCompany.ForeColor = Color.Black
            onscreencompanyname = ajd.alo.ap
            Module_Video.OSDmsg(DIVER_INDEX, 1) = False
        End If
        ' Both branches end here, so OSDstr column 0 always follows the flag. When off, it gets
        ' ajd.alo.ap.
        Module_Video.OSDstr(DIVER_INDEX, 0) = onscreencompanyname
    End Sub

    Private Sub ButtonOsdDiver_Click(sender As Object, e As EventArgs) Handles ButtonOsdDiver.Click
        If ButtonOsdDiver.FlatStyle = FlatStyle.Standard Then
            ButtonOsdDiver.FlatStyle = FlatStyle.Flat
            ButtonOsdDiver.BackColor = Color.Maroon
            ButtonOsdDiver.ForeColor = Color.White

            ' Fallback chain: when nothing is selected, SelectedItem is Nothing and ToString
            ' throws, so the main form's page name for this index is used. If that also throws,
            ' the default label is used, for example index 0 gives ajd.alo.Fe & "1".
            Try
                onscreendive = CB_Diver.SelectedItem.ToString
            Catch ex As Exception
                Try
                    onscreendive = Form1.pagesnametcvideo(DIVER_INDEX)
                Catch ex2 As Exception
                    onscreendive = ajd.alo.Fe & (DIVER_INDEX + 1).ToString
                End Try
            End Try
            Module_Video.OSDmsg(DIVER_INDEX, 2) = True
        Else
            ButtonOsdDiver.FlatStyle = FlatStyle.Standard
            ButtonOsdDiver.BackColor = Color.Transparent
            ButtonOsdDiver.ForeColor = Color.Black
            onscreendive = ajd.alo.ap
            Module_Video.OSDmsg(DIVER_INDEX, 2) = False
        End If
        Module_Video.OSDstr(DIVER_INDEX, 1) = onscreendive
    End Sub

    Private Sub ButtonOsdDepth_Click(sender As Object, e As EventArgs) Handles ButtonOsdDepth.Click
        If ButtonOsdDepth.FlatStyle = FlatStyle.Standard Then
            ButtonOsdDepth.FlatStyle = FlatStyle.Flat
            ButtonOsdDepth.BackColor = Color.Maroon
            ButtonOsdDepth.ForeColor = Color.White
            Module_Video.OSDmsg(DIVER_INDEX, 3) = True
        Else
            ButtonOsdDepth.FlatStyle = FlatStyle.Standard
            ButtonOsdDepth.BackColor = Color.Transparent
            ButtonOsdDepth.ForeColor = Color.Black
            Module_Video.OSDmsg(DIVER_INDEX, 3) = False
        End If
    End Sub

    ''' <summary>
    ''' The GPS button has no flag of its own. SetCustomText reads its FlatStyle to decide whether
    ''' the coordinates go into column 2 and whether flag 4 is on.
    ''' </summary>
    Private Sub ButtonOSDGPS_Click(sender As Object, e As EventArgs) Handles ButtonOSDGPS.Click
        If ButtonOSDGPS.FlatStyle = FlatStyle.Standard Then
            ButtonOSDGPS.FlatStyle = FlatStyle.Flat
            ButtonOSDGPS.BackColor = Color.Maroon
            ButtonOSDGPS.ForeColor = Color.White
        Else
            ButtonOSDGPS.FlatStyle = FlatStyle.Standard
            ButtonOSDGPS.BackColor = Color.Transparent
            ButtonOSDGPS.ForeColor = Color.Black
        End If
        SetCustomText()
    End Sub
    ''' <summary>
    ''' Resets the button to off before rebuilding the text, so the coordinates leave OSDstr column
    ''' 2 before the button is hidden and can no longer be clicked.
    ''' </summary>
    Public Sub HideGPS()
        ButtonOSDGPS.FlatStyle = FlatStyle.Standard
        ButtonOSDGPS.BackColor = Color.Transparent
        ButtonOSDGPS.ForeColor = Color.Black
        SetCustomText()
        ButtonOSDGPS.Visible = False
    End Sub

    Private Sub TextBoxOnScreen_TextChanged(sender As Object, e As EventArgs) Handles TextBoxOnScreen.TextChanged
        If OSD_Ready Then
            SetCustomText()
        End If
    End Sub

    ''' <summary>
    ''' Joins the GPS coordinates and the free text into OSDstr column 2. Flag 4 is on when either
    ''' part is present. For example, with GPS on and the text "Site A", the result is ap &amp;
    ''' Latitude &amp; aHe &amp; Longitude &amp; bd &amp; "Site A". With both parts absent, the flag
    ''' goes off but column 2 keeps its old text.
    ''' </summary>
    Function SetCustomText() As String
        If ButtonOSDGPS.FlatStyle = FlatStyle.Flat Or Not String.IsNullOrWhiteSpace(TextBoxOnScreen.Text) Then
            Module_Video.OSDmsg(DIVER_INDEX, 4) = True
            Dim temptext As String = ajd.alo.ap
            If ButtonOSDGPS.FlatStyle = FlatStyle.Flat Then
                ' Coordinates are read at the moment of the call. Within this page the text is
                ' rebuilt only on GPS clicks, HideGPS and text edits, not when the position
                ' changes.
                temptext &= Form1.UC_GPS.Latitude
                temptext &= ajd.alo.aHe
                temptext &= Form1.UC_GPS.Longitude
                temptext &= ajd.alo.bd
            End If
            ' Text that is only whitespace is left out here, and it also counts as absent in the
            ' flag test above.
            If Not String.IsNullOrWhiteSpace(TextBoxOnScreen.Text) Then
                temptext &= TextBoxOnScreen.Text
            End If
            Module_Video.OSDstr(DIVER_INDEX, 2) = temptext
        Else
            Module_Video.OSDmsg(DIVER_INDEX, 4) = False
        End If
    End Function

    Private Sub ButtonPopComment_Click(sender As Object, e As EventArgs) Handles ButtonPopComment.Click
        Frm3_Comments.ShowDialog()
    End Sub

    ''' <summary>
    ''' Appends to the comments field of the Frm3_Comments default instance, adding a local
    ''' timestamp. The first entry has no separator, and later ones are joined with ajd.alo.bd. The
    ''' box is cleared only after the text has been added.
    ''' </summary>
    Private Sub ButtonAddComment_Click(sender As Object, e As EventArgs) Handles ButtonAddComment.Click
        If TextBoxComments.Text <> ajd.alo.ap Then
            If Frm3_Comments.comments = ajd.alo.ap Then
                Frm3_Comments.comments = Now.ToLocalTime.ToString & ajd.alo.aHF & TextBoxComments.Text
                TextBoxComments.Text = ajd.alo.ap
            Else
                Frm3_Comments.comments = Frm3_Comments.comments & ajd.alo.bd & Now.ToLocalTime.ToString & ajd.alo.aHF & TextBoxComments.Text
                TextBoxComments.Text = ajd.alo.ap
            End If
        End If
    End Sub

    Private Sub ButtonShowTimer_Click(sender As Object, e As EventArgs) Handles ButtonShowTimer.Click
        ' Reparented to this page each time before it is shown.
        VideoTimer.SetParent(Me)
        VideoTimer.Show()
    End Sub

    Private Sub PanelCadreDiver_Paint(sender As Object, e As PaintEventArgs) Handles PanelCadreDiver.Paint
        SetPanelSize()
    End Sub

    Private Sub PanelCadreDiver_SizeChanged(sender As Object, e As EventArgs) Handles PanelCadreDiver.SizeChanged
        SetPanelSize()
    End Sub
    ''' <summary>
    ''' Fits Pl_Display inside PanelCadreDiver at the device's width-to-height ratio, 5 pixels
    ''' smaller on the limiting side, and centres it. Example: a panel of 800x500 at ratio 1.778
    ''' gives 795x447 at (2, 26), since CInt rounds 2.5 and 26.5 to even. A panel of 800x400 takes
    ''' the height branch and gives 702x395 at (49, 2).
    ''' </summary>
    Sub SetPanelSize()
        Dim width, height As Integer
        width = PanelCadreDiver.Size.Width
        height = PanelCadreDiver.Size.Height
        Dim location As Point = New Point
        ' This read sits outside the Try below, so the device entry for this index must exist
        ' whenever the panel paints or resizes.
        Dim ratio As Double = Module_Video.videodevice(DIVER_INDEX).VideoRatio
        If height <= width / ratio Then
            height = height - 5
            width = CInt(height * ratio)
            location.X = CInt((PanelCadreDiver.Width - width) / 2)
            location.Y = CInt((PanelCadreDiver.Height - height) / 2)
        Else
            width = width - 5
            height = CInt(width / ratio)
            location.X = CInt((PanelCadreDiver.Width - width) / 2)
            location.Y = CInt((PanelCadreDiver.Height - height) / 2)

        End If
        ' An exception while applying the bounds is swallowed, and the panel keeps its previous
        ' place and size.
        Try
            Pl_Display.Location = location
            Pl_Display.Size = New Size(width, height)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sets the captions of this page and of its timer window for the given language, and rebuilds
    ''' the timer title from DIVER_INDEX + 1. Any value that matches no case gets the Case Else
    ''' captions.
    ''' </summary>
    Public Sub Language(ByVal _language As String)
        Select Case _language
            Case ajd.alo.bE
                ButtonRecord.Text = ajd.alo.aHf
                ButtonSnapShot.Text = ajd.alo.aHG
                ButtonSnapShot.Font = New Font(ButtonSnapShot.Font.FontFamily, 10, FontStyle.Bold)
                GroupBoxOnScreen.Text = ajd.alo.aHg
                ButtonOsdDate.Text = ajd.alo.aHH
                ButtonOsdCompany.Text = ajd.alo.jU
                ButtonOsdDiver.Text = ajd.alo.Ff
                ButtonOsdDepth.Text = ajd.alo.eD
                GroupBoxComment.Text = ajd.alo.Px
                ButtonAddComment.Text = ajd.alo.aHh
                ButtonPopComment.Text = ajd.alo.aHI
                GroupBoxTimer.Text = ajd.alo.ago
                ButtonShowTimer.Text = ajd.alo.aHi
                VideoTimer.GroupBoxFilter.Text = ajd.alo.aHJ
                VideoTimer.MaskedTextBoxFilterInst.Text = ajd.alo.aHj
                VideoTimer.GroupBoxCommun.Text = ajd.alo.aHK
                VideoTimer.ButtonCommComment.Text = ajd.alo.iu
                VideoTimer.Text = ajd.alo.Ff & (DIVER_INDEX + 1).ToString


            ' This case compares against the lower-cased value, so the argument must arrive in
            ' lower case to match.
            Case LCase(ajd.alo.be())
                ButtonRecord.Text = ajd.alo.aHB
                ButtonSnapShot.Text = ajd.alo.aHk
                ButtonSnapShot.Font = New Font(ButtonSnapShot.Font.FontFamily, 10, FontStyle.Bold)
                GroupBoxOnScreen.Text = ajd.alo.aHL
                ButtonOsdDate.Text = ajd.alo.aHl
                ButtonOsdCompany.Text = ajd.alo.KB
                ButtonOsdDiver.Text = ajd.alo.FH
                ButtonOsdDepth.Text = ajd.alo.el
                GroupBoxComment.Text = ajd.alo.ph
                ButtonAddComment.Text = ajd.alo.aHM
                ButtonPopComment.Text = ajd.alo.aHm
                GroupBoxTimer.Text = ajd.alo.aHN
                ButtonShowTimer.Text = ajd.alo.aHn
                VideoTimer.GroupBoxFilter.Text = ajd.alo.aHJ
                VideoTimer.MaskedTextBoxFilterInst.Text = ajd.alo.aHj
                VideoTimer.GroupBoxCommun.Text = ajd.alo.aHO
                VideoTimer.ButtonCommComment.Text = ajd.alo.aHo
                VideoTimer.Text = ajd.alo.FH & (DIVER_INDEX + 1).ToString

            Case ajd.alo.bF
                ButtonRecord.Text = ajd.alo.aHB
                ButtonSnapShot.Text = ajd.alo.abG
                ' Only this case uses size 9 without bold for the snapshot button. The other cases
                ' use size 10 bold.
                ButtonSnapShot.Font = New Font(ButtonSnapShot.Font.FontFamily, 9)
                GroupBoxOnScreen.Text = ajd.alo.aHP
                ButtonOsdDate.Text = ajd.alo.aHp
                ButtonOsdCompany.Text = ajd.alo.KI
                ButtonOsdDiver.Text = ajd.alo.Fi
                ButtonOsdDepth.Text = ajd.alo.eu
                GroupBoxComment.Text = ajd.alo.XB
                ButtonAddComment.Text = ajd.alo.aHQ
                ButtonPopComment.Text = ajd.alo.aHq
                GroupBoxTimer.Text = ajd.alo.aHR
                ButtonShowTimer.Text = ajd.alo.aHr
                VideoTimer.GroupBoxFilter.Text = ajd.alo.aHS
                VideoTimer.MaskedTextBoxFilterInst.Text = ajd.alo.aHs
                VideoTimer.GroupBoxCommun.Text = ajd.alo.iq
                VideoTimer.ButtonCommComment.Text = ajd.alo.aHT
                VideoTimer.Text = ajd.alo.Fi & (DIVER_INDEX + 1).ToString

            Case Else
                ButtonRecord.Text = ajd.alo.aHB
                ButtonSnapShot.Text = ajd.alo.aHA
                ButtonSnapShot.Font = New Font(ButtonSnapShot.Font.FontFamily, 10, FontStyle.Bold)
                GroupBoxOnScreen.Text = ajd.alo.agq
                ButtonOsdDate.Text = ajd.alo.agr
                ButtonOsdCompany.Text = ajd.alo.CH
                ButtonOsdDiver.Text = ajd.alo.Fe
                ButtonOsdDepth.Text = ajd.alo.Do
                GroupBoxComment.Text = ajd.alo.aHt
                ButtonAddComment.Text = ajd.alo.agZ
                ButtonPopComment.Text = ajd.alo.agY
                GroupBoxTimer.Text = ajd.alo.aHR
                ButtonShowTimer.Text = ajd.alo.agp
                VideoTimer.GroupBoxFilter.Text = ajd.alo.[in]
                VideoTimer.MaskedTextBoxFilterInst.Text = ajd.alo.iv
                VideoTimer.GroupBoxCommun.Text = ajd.alo.iq
                VideoTimer.ButtonCommComment.Text = ajd.alo.iu
                VideoTimer.Text = ajd.alo.Fe & (DIVER_INDEX + 1).ToString
        End Select

    End Sub

    ''' <summary>
    ''' Calls Form1.LanguagePageNames first, then refreshes the diver text with the same fallback
    ''' chain as ButtonOsdDiver_Click, but only while that button is on. Column 1 is written in both
    ''' cases.
    ''' </summary>
    Private Sub CB_Diver_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Diver.SelectedIndexChanged
        Form1.LanguagePageNames()
        If ButtonOsdDiver.FlatStyle = FlatStyle.Flat Then
            Try
                onscreendive = CB_Diver.SelectedItem.ToString
            Catch ex As Exception
                Try
                    onscreendive = Form1.pagesnametcvideo(DIVER_INDEX)
                Catch ex2 As Exception
                    onscreendive = ajd.alo.Fe & (DIVER_INDEX + 1).ToString
                End Try
            End Try
        Else
            onscreendive = ajd.alo.ap
        End If
        Module_Video.OSDstr(DIVER_INDEX, 1) = onscreendive
    End Sub

    ''' <summary>
    ''' Shared by both text boxes. The keyboard opens only when the settings ask for it, and any
    ''' exception is ignored.
    ''' </summary>
    Private Sub TextBoxOnScreen_Click(sender As Object, e As EventArgs) Handles TextBoxComments.Click, TextBoxOnScreen.Click
        Try
            If Frm_Settings.ShowVirtualKeyboard Then
                VirtualKeyboard.ShowVirtualKeyboard()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Restarts the capture device for this diver's index through Module_Video.
    ''' </summary>
    Private Sub RefreshDevice(sender As Object, e As EventArgs) Handles B_RefreshDevice.Click
        Module_Video.RestartDevice(DIVER_INDEX)
    End Sub

#Region "Names other forms use for this page's controls"
    ''' <summary>
    ''' Pl_Display is the panel that SetPanelSize sizes to the video ratio.
    ''' </summary>
    Friend ReadOnly Property Preview As Panel
        Get
            Return Pl_Display
        End Get
    End Property
    ''' <summary>
    ''' The record button's FlatStyle is the recording state that ButtonRecord_Click reads. Changing
    ''' its look from another form changes what the next click does.
    ''' </summary>
    Friend ReadOnly Property b_rec As Button
        Get
            Return ButtonRecord
        End Get
    End Property
    ''' <summary>
    ''' The page box whose dive data goes into the OSD (Module_Video) and the main form's page
    ''' lists: CB_Diver under its other names.
    ''' </summary>
    Friend ReadOnly Property CBvideo As ComboBox
        Get
            Return CB_Diver
        End Get
    End Property
    ''' <summary>
    ''' Returns the same combo box as CBvideo and DevicesNumber.
    ''' </summary>
    Friend ReadOnly Property CB_Page As ComboBox
        Get
            Return CB_Diver
        End Get
    End Property
    Friend ReadOnly Property DevicesNumber As ComboBox
        Get
            Return CB_Diver
        End Get
    End Property
    ''' <summary>
    ''' The button that opens the timer window, flashed by its alarm (Frm3_Timer).
    ''' </summary>
    Friend ReadOnly Property ButtonSubMenu As Button
        Get
            Return ButtonShowTimer
        End Get
    End Property
    ''' <summary>
    ''' The OSD controls the camera reassignment returns to idle (UC_OptionsVideoPage).
    ''' </summary>
    Friend ReadOnly Property ButtonOn As Button
        Get
            ' Setting this button's look alone does not change OSDmsg column 0, which only its
            ' click handler writes.
            Return ButtonOsdDate
        End Get
    End Property
    Friend ReadOnly Property ButtonBlack As Button
        Get
            Return ButtonOsdCompany
        End Get
    End Property
    Friend ReadOnly Property Button_AdvancedOptions As Button
        Get
            Return ButtonOsdDiver
        End Get
    End Property
    ''' <summary>
    ''' Setting this box's Text after load runs SetCustomText through TextChanged and rewrites
    ''' OSDstr column 2.
    ''' </summary>
    Friend ReadOnly Property LabelVideoType As TextBox
        Get
            Return TextBoxOnScreen
        End Get
    End Property
    ''' <summary>
    ''' Licence controls (Frm1_Main.License): the GPS OSD button shown with the GPS option, and the
    ''' hidden notice shown when the licence is not valid.
    ''' </summary>
    Friend ReadOnly Property FileInfoButton As Button
        Get
            ' HideGPS is the path that both turns this button off and removes the coordinates from
            ' the OSD text.
            Return ButtonOSDGPS
        End Get
    End Property
    Friend ReadOnly Property CardNumber As TableLayoutPanel
        Get
            Return TLP_Stolen
        End Get
    End Property
    ''' <summary>
    ''' Player and sharing controls the licence code also sets; this page has none, so these are
    ''' not shown.
    ''' </summary>
    Friend Next_btn As New Button
    Friend Facebook_btn As New Button
    Friend Youtube_btn As New Button
    Friend PlayerTime As New Label
#End Region
End Class

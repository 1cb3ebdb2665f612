' Loads the project page from one delimited string, runs two lock-and-edit toggles for numeric
' dive-number boxes, and sets captions for a chosen language code. Each toggle keeps its box
' disabled until its full button is clicked, snapshots the text on entry, and on the second click
' copies the text into the shared ReportDiveNbr value. The matching normal button restores the
' snapshot and relocks. The first toggle decides its state by comparing its caption with
' StrDiveNbr0, which in this code only Language assigns, together with that caption. Both toggles
' write the same shared value.
Partial Public Class UC_ReportPage0
    Inherits UserControl


    ''' <summary>
    ''' Fields are split on one separator constant and read by position. With fewer than 49 fields,
    ''' every control stays unchanged, and extra fields are ignored. Field 0 is never read. Fields
    ''' 1–25 and 45–48 go to text boxes as they are, and fields 26–44 become check states. Any
    ''' exception stops the fill where it occurs: controls already set keep their new values and
    ''' later ones keep their old ones.
    ''' </summary>
    Public Sub InitProjectPage1(ByVal Params As String)
        Dim part() As String = Split(Params, ajd.alo.Eu)
        If part.Count >= 49 Then
            Try
                TextBox179.Text = part(1)
                TextBox181.Text = part(2)
                TextBox182.Text = part(3)
                TextBox183.Text = part(4)
                TextBox184.Text = part(5)
                TextBox185.Text = part(6)
                TextBox186.Text = part(7)
                TextBox195.Text = part(8)
                TextBox200.Text = part(9)
                TextBox187.Text = part(10)
                TextBox192.Text = part(11)
                TextBox193.Text = part(12)
                TextBox194.Text = part(13)
                TextBox196.Text = part(14)
                TextBox197.Text = part(15)
                TextBox198.Text = part(16)
                TextBox199.Text = part(17)
                TextBox201.Text = part(18)
                TextBox202.Text = part(19)
                TextBox203.Text = part(20)
                TextBox204.Text = part(21)
                TextBox188.Text = part(22)
                TextBox189.Text = part(23)
                TextBox190.Text = part(24)
                TextBox191.Text = part(25)
                ' Boolean.Parse accepts only "True" or "False", in any letter case and with
                ' surrounding whitespace; a value such as "1" throws FormatException, which the
                ' empty Catch swallows.
                CheckBox300.CheckState = IIf(Boolean.Parse(part(26)), CheckState.Checked, CheckState.Unchecked)
                CheckBox299.CheckState = IIf(Boolean.Parse(part(27)), CheckState.Checked, CheckState.Unchecked)
                CheckBox298.CheckState = IIf(Boolean.Parse(part(28)), CheckState.Checked, CheckState.Unchecked)
                CheckBox297.CheckState = IIf(Boolean.Parse(part(29)), CheckState.Checked, CheckState.Unchecked)
                CheckBox296.CheckState = IIf(Boolean.Parse(part(30)), CheckState.Checked, CheckState.Unchecked)
                CheckBox295.CheckState = IIf(Boolean.Parse(part(31)), CheckState.Checked, CheckState.Unchecked)
                CheckBox294.CheckState = IIf(Boolean.Parse(part(32)), CheckState.Checked, CheckState.Unchecked)
                CheckBox293.CheckState = IIf(Boolean.Parse(part(33)), CheckState.Checked, CheckState.Unchecked)
                CheckBox292.CheckState = IIf(Boolean.Parse(part(34)), CheckState.Checked, CheckState.Unchecked)
                CheckBox291.CheckState = IIf(Boolean.Parse(part(35)), CheckState.Checked, CheckState.Unchecked)
                CheckBox290.CheckState = IIf(Boolean.Parse(part(36)), CheckState.Checked, CheckState.Unchecked)
                CheckBox289.CheckState = IIf(Boolean.Parse(part(37)), CheckState.Checked, CheckState.Unchecked)
                CheckBox288.CheckState = IIf(Boolean.Parse(part(38)), CheckState.Checked, CheckState.Unchecked)
                CheckBox287.CheckState = IIf(Boolean.Parse(part(39)), CheckState.Checked, CheckState.Unchecked)
                CheckBox286.CheckState = IIf(Boolean.Parse(part(40)), CheckState.Checked, CheckState.Unchecked)
                CheckBox285.CheckState = IIf(Boolean.Parse(part(41)), CheckState.Checked, CheckState.Unchecked)
                ' Up to here the check boxes run in descending order, but the last three are
                ' filled as 282, 283, 284 from fields 42–44, which matters when mapping positions
                ' to boxes.
                CheckBox282.CheckState = IIf(Boolean.Parse(part(42)), CheckState.Checked, CheckState.Unchecked)
                CheckBox283.CheckState = IIf(Boolean.Parse(part(43)), CheckState.Checked, CheckState.Unchecked)
                CheckBox284.CheckState = IIf(Boolean.Parse(part(44)), CheckState.Checked, CheckState.Unchecked)
                ' These last four fields are indices 45–48, and index 48 is the reason the guard
                ' requires at least 49 fields.
                TextBox205.Text = part(45)
                TextBox206.Text = part(46)
                TextBox207.Text = part(47)
                TextBox208.Text = part(48)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Toggles the dive-number box between locked and editing. Example: the box shows 12, and a
    ''' click enters editing with snapshot 12; after typing 15 and clicking again, the box locks and
    ''' ReportDiveNbr becomes 15, which is also the new snapshot.
    ''' </summary>
    Private Sub lbl_DiveNbr_MouseClick(sender As Object, e As EventArgs) Handles btnFull.Click

        If btnFull.Text = StrDiveNbr0 Then
            txtd_DiveNbr = TextBox3.Text
            btnFull.Text = StrDiveNbr1
            btnNormal.Visible = True
            TextBox3.Enabled = True
        Else
            ' Taking the snapshot again on commit makes a later Clear restore the committed number
            ' instead of the one from before editing.
            txtd_DiveNbr = TextBox3.Text
            btnFull.Text = StrDiveNbr0
            btnNormal.Visible = False
            TextBox3.Enabled = False
            Global.A.B.b.C.ReportDiveNbr = txtd_DiveNbr
        End If

    End Sub

    ''' <summary>
    ''' The button is visible only while editing. It discards typed digits by restoring the snapshot
    ''' and relocks without touching ReportDiveNbr. Example: with snapshot 12 and 157 typed, Clear
    ''' shows 12 again.
    ''' </summary>
    Private Sub btn_DiveNbrClear_Click(sender As Object, e As EventArgs) Handles btnNormal.Click

        TextBox3.Text = txtd_DiveNbr
        btnFull.Text = StrDiveNbr0
        btnNormal.Visible = False
        TextBox3.Enabled = False

    End Sub

    ''' <summary>
    ''' Backspace (code 8) passes through; any other key whose code lies outside 48–57, the digits 0
    ''' to 9, is swallowed by setting Handled.
    ''' </summary>
    Private Sub txt_DiveNbr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox3.KeyPress

        If Not (Asc(e.KeyChar) = 8) Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same toggle pattern for TextBox180, but its state is tested against fixed constants instead
    ''' of a language-set field, and Language never changes btnFull2, so its captions stay the same
    ''' under every language.
    ''' </summary>
    Private Sub lbl_ChangePreviousDive_MouseClick(sender As Object, e As EventArgs) Handles btnFull2.Click

        If btnFull2.Text = ajd.alo.iu Then

            txtd_ChangePreviousDive = TextBox180.Text

            btnFull2.Text = ajd.alo.cs

            btnNormal2.Visible = True
            TextBox180.Enabled = True

        Else
            txtd_ChangePreviousDive = TextBox180.Text

            btnFull2.Text = ajd.alo.iu

            btnNormal2.Visible = False
            TextBox180.Enabled = False

            ' Writes the same shared ReportDiveNbr as the dive-number toggle, so whichever box was
            ' committed last decides the value.
            Global.A.B.b.C.ReportDiveNbr = txtd_ChangePreviousDive

        End If

    End Sub

    ''' <summary>
    ''' Restores the snapshot taken on the last btnFull2 click and relocks, leaving the shared value
    ''' as it was.
    ''' </summary>
    Private Sub btn_ChangePreviousDiveClear_Click(sender As Object, e As EventArgs) Handles btnNormal2.Click

        TextBox180.Text = txtd_ChangePreviousDive
        btnFull2.Text = ajd.alo.iu
        btnNormal2.Visible = False
        TextBox180.Enabled = False

    End Sub

    ''' <summary>
    ''' Same digit-and-backspace filter as the dive-number box.
    ''' </summary>
    Private Sub txt_ChangePreviousDive_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox180.KeyPress

        If Not (Asc(e.KeyChar) = 8) Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the code in cxu, then applies one of three known language codes; every other string
    ''' falls to Case Else.
    ''' </summary>
    Public Sub Language(ByVal _language As String)

        cxu = _language

        ' Each branch resets btnFull to its locked caption but leaves TextBox3.Enabled as
        ' it was. The next click then always takes the enter-edit path.
        Select Case _language

            Case ajd.alo.bE

                GroupBox7.Text = ajd.alo.OT

                Label1.Text = ajd.alo.CV

                Label54.Text = ajd.alo.aeE

                Label55.Text = ajd.alo.aee

                Label8.Text = ajd.alo.aeF

                ' StrDiveNbr0 is the locked caption that the btnFull handler compares against, and
                ' setting it and btnFull.Text together keeps that comparison true after a switch.
                StrDiveNbr0 = ajd.alo.aef

                StrDiveNbr1 = ajd.alo.cX

                btnFull.Text = StrDiveNbr0

                btnNormal.Text = ajd.alo.cx

                Label11.Text = ajd.alo.aeG

                GroupBox6.Text = ajd.alo.aDf

                Label137.Text = ajd.alo.aeg

                ' A new Font is built on every call. Two codes use 10 pt bold here and 12 pt bold
                ' for btnClear.
                Label137.Font = New Drawing.Font(Label137.Font.FontFamily, 10, FontStyle.Bold)

                btnGetInfo.Text = ajd.alo.aeH

                GroupBox18.Text = ajd.alo.cv

                btn_SetHomPos.Text = ajd.alo.aeh

                StrChangePreDive0 = ajd.alo.aeI

                StrChangePreDive1 = ajd.alo.cx

                ' btnClear takes StrChangePreDive0 as its caption, so the stored field and the
                ' visible text agree after each switch.
                btnClear.Text = StrChangePreDive0

                btnClear.Font = New Drawing.Font(btnClear.Font.FontFamily, 12, FontStyle.Bold)

                btnConnectionAll.Text = ajd.alo.aei

                btnDisconnectAll.Text = ajd.alo.aeJ

                Label64.Text = ajd.alo.aej

                ' The seven captions from StrSupervisor to StrBailout are only stored in fields;
                ' no control in this method displays them.
                StrSupervisor = ajd.alo.cW

                StrAssistant = ajd.alo.cO

                StrDiver = ajd.alo.Ff

                StrTender = ajd.alo.Kt

                StrBank1 = ajd.alo.Ko

                StrBank2 = ajd.alo.Kn

                StrBailout = ajd.alo.Kp


            Case LCase(ajd.alo.be())

                GroupBox7.Text = ajd.alo.oa

                Label1.Text = ajd.alo.lh

                Label54.Text = ajd.alo.aeK

                Label55.Text = ajd.alo.aek

                Label8.Text = ajd.alo.aeL

                StrDiveNbr0 = ajd.alo.ael

                StrDiveNbr1 = ajd.alo.cz

                btnFull.Text = StrDiveNbr0

                btnNormal.Text = ajd.alo.DA

                Label11.Text = ajd.alo.aeM

                GroupBox6.Text = ajd.alo.aem

                Label137.Text = ajd.alo.aeN

                Label137.Font = New Drawing.Font(Label137.Font.FontFamily, 10, FontStyle.Bold)

                btnGetInfo.Text = ajd.alo.aen

                GroupBox18.Text = ajd.alo.cY

                btn_SetHomPos.Text = ajd.alo.aeO

                StrChangePreDive0 = ajd.alo.aeo

                StrChangePreDive1 = ajd.alo.DA

                btnClear.Text = StrChangePreDive0

                btnClear.Font = New Drawing.Font(btnClear.Font.FontFamily, 12, FontStyle.Bold)

                btnConnectionAll.Text = ajd.alo.aeP

                btnDisconnectAll.Text = ajd.alo.aep

                Label64.Text = ajd.alo.aeQ

                StrSupervisor = ajd.alo.cP

                StrAssistant = ajd.alo.cy

                StrDiver = ajd.alo.aeq

                StrTender = ajd.alo.KT

                StrBank1 = ajd.alo.KU

                StrBank2 = ajd.alo.Ku

                StrBailout = ajd.alo.KV


            Case ajd.alo.bF

                GroupBox7.Text = ajd.alo.aeR

                Label1.Text = ajd.alo.lq

                Label54.Text = ajd.alo.aer

                Label55.Text = ajd.alo.aeS

                Label8.Text = ajd.alo.aes

                StrDiveNbr0 = ajd.alo.abj

                StrDiveNbr1 = ajd.alo.DC

                btnFull.Text = StrDiveNbr0

                btnNormal.Text = ajd.alo.lL

                Label11.Text = ajd.alo.aeT

                GroupBox6.Text = ajd.alo.PF

                Label137.Text = ajd.alo.aet

                ' Only this branch uses regular weight: 9 pt here and 10 pt for btnClear. Each
                ' Font is built from the control's current family, so the family survives language
                ' switches while size and weight follow the branch.
                Label137.Font = New Drawing.Font(Label137.Font.FontFamily, 9)

                btnGetInfo.Text = ajd.alo.aeU

                GroupBox18.Text = ajd.alo.aeu

                btn_SetHomPos.Text = ajd.alo.aeV

                StrChangePreDive0 = ajd.alo.aev

                StrChangePreDive1 = ajd.alo.lL

                btnClear.Text = StrChangePreDive0

                btnClear.Font = New Drawing.Font(btnClear.Font.FontFamily, 10)

                btnConnectionAll.Text = ajd.alo.aeW

                btnDisconnectAll.Text = ajd.alo.aew

                Label64.Text = ajd.alo.aeX

                StrSupervisor = ajd.alo.Da

                StrAssistant = ajd.alo.DB

                StrDiver = ajd.alo.Fi

                StrTender = ajd.alo.Kv

                ' The three bank captions reuse the same constants as the first and last branches;
                ' only the second branch uses different ones.
                StrBank1 = ajd.alo.Ko

                StrBank2 = ajd.alo.Kn

                StrBailout = ajd.alo.Kp

            ' Fallback for every code not matched by the three cases above.
            Case Else

                GroupBox7.Text = ajd.alo.lY

                Label1.Text = ajd.alo.CV

                Label54.Text = ajd.alo.CW

                Label55.Text = ajd.alo.aDm

                Label8.Text = ajd.alo.aDl

                ' These are the same constants btnFull2 uses as its state captions.
                StrDiveNbr0 = ajd.alo.iu

                StrDiveNbr1 = ajd.alo.cs

                btnFull.Text = StrDiveNbr0

                btnNormal.Text = ajd.alo.cr

                Label11.Text = ajd.alo.aex

                GroupBox6.Text = ajd.alo.aDf

                Label137.Text = ajd.alo.jL

                Label137.Font = New Drawing.Font(Label137.Font.FontFamily, 10, FontStyle.Bold)

                btnGetInfo.Text = ajd.alo.aeY

                GroupBox18.Text = ajd.alo.aey

                btn_SetHomPos.Text = ajd.alo.cq

                StrChangePreDive0 = ajd.alo.aEZ

                StrChangePreDive1 = ajd.alo.cr

                btnClear.Text = StrChangePreDive0

                btnClear.Font = New Drawing.Font(btnClear.Font.FontFamily, 12, FontStyle.Bold)

                btnConnectionAll.Text = ajd.alo.aeZ

                btnDisconnectAll.Text = ajd.alo.aeb

                Label64.Text = ajd.alo.aea

                StrSupervisor = ajd.alo.cP

                StrAssistant = ajd.alo.cO

                StrDiver = ajd.alo.Fe

                StrTender = ajd.alo.KT

                StrBank1 = ajd.alo.Ko

                StrBank2 = ajd.alo.Kn

                StrBailout = ajd.alo.Kp

        End Select


    End Sub

    ''' <summary>
    ''' Clicking the control's own background opens the on-screen keyboard when the setting returned
    ''' by Global.A.B.b.b() asks for it. Any exception from reading that setting or opening the
    ''' keyboard is swallowed, so the click never raises.
    ''' </summary>
    Private Sub UC_JobReportPage_MouseClick(sender As Object, e As EventArgs) Handles Me.MouseClick

        Try
            If Global.A.B.b.b().ShowVirtualKeyboard Then
                VirtualKeyboard.ShowVirtualKeyboard()
            End If

        Catch ex As Exception

        End Try

    End Sub

End Class

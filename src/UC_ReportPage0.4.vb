Partial Public Class UC_ReportPage0
    Inherits UserControl


    ''' <summary>
    ''' Loads a stored page record split on ajd.alo.Eu. At least 49 parts are needed, for indices 0
    ''' to 48. part(0) is never read. With fewer parts nothing is changed.
    ''' </summary>
    Public Sub InitProjectPage1(ByVal Params As String)
        ' The position indices do not follow the control names (4 is D1XY, 5 is D1Y, 6 is D1X), so
        ' the stored field order must be kept exactly.
        Dim part() As String = Split(Params, ajd.alo.Eu)
        If part.Count >= 49 Then
            ' Fields are assigned in index order. If an earlier assignment throws, the remaining
            ' fields keep their old values and the exception is dropped. The fields already
            ' assigned keep their new values.
            Try
                txtd_D2XY.Text = part(1)
                txtd_D2X.Text = part(2)
                txtd_D2Y.Text = part(3)
                txtd_D1XY.Text = part(4)
                txtd_D1Y.Text = part(5)
                txtd_D1X.Text = part(6)
                txtd_donmstart.Text = part(7)
                txtd_donmend.Text = part(8)
                txtd_donmbank4.Text = part(9)
                txtd_donmbank3.Text = part(10)
                txtd_donmbank2.Text = part(11)
                txtd_banktend1.Text = part(12)
                txtd_banktend2.Text = part(13)
                txtd_banktend4.Text = part(14)
                txtd_banktend3.Text = part(15)
                txtd_bailoutstart.Text = part(16)
                txtd_bailoutend.Text = part(17)
                txtd_bailoutbank4.Text = part(18)
                txtd_bailoutbank3.Text = part(19)
                txtd_bailoutbank2.Text = part(20)
                txtd_divestart.Text = part(21)
                txtd_divebank4.Text = part(22)
                txtd_divebank3.Text = part(23)
                txtd_divebank2.Text = part(24)
                txtd_diveend.Text = part(25)
                ' Boolean.Parse accepts only True or False, in any case and with surrounding
                ' spaces. Any other text throws and stops loading here.
                chkd_donmstart.CheckState = IIf(Boolean.Parse(part(26)), CheckState.Checked, CheckState.Unchecked)
                chkd_donmend.CheckState = IIf(Boolean.Parse(part(27)), CheckState.Checked, CheckState.Unchecked)
                chkd_donmbank4.CheckState = IIf(Boolean.Parse(part(28)), CheckState.Checked, CheckState.Unchecked)
                chkd_donmbank3.CheckState = IIf(Boolean.Parse(part(29)), CheckState.Checked, CheckState.Unchecked)
                chkd_banktend1.CheckState = IIf(Boolean.Parse(part(30)), CheckState.Checked, CheckState.Unchecked)
                chkd_banktend2.CheckState = IIf(Boolean.Parse(part(31)), CheckState.Checked, CheckState.Unchecked)
                chkd_banktend4.CheckState = IIf(Boolean.Parse(part(32)), CheckState.Checked, CheckState.Unchecked)
                chkd_banktend3.CheckState = IIf(Boolean.Parse(part(33)), CheckState.Checked, CheckState.Unchecked)
                chkd_bailoutstart.CheckState = IIf(Boolean.Parse(part(34)), CheckState.Checked, CheckState.Unchecked)
                chkd_bailoutend.CheckState = IIf(Boolean.Parse(part(35)), CheckState.Checked, CheckState.Unchecked)
                chkd_bailoutbank4.CheckState = IIf(Boolean.Parse(part(36)), CheckState.Checked, CheckState.Unchecked)
                chkd_bailoutbank3.CheckState = IIf(Boolean.Parse(part(37)), CheckState.Checked, CheckState.Unchecked)
                chkd_divestart.CheckState = IIf(Boolean.Parse(part(38)), CheckState.Checked, CheckState.Unchecked)
                chkd_divebank4.CheckState = IIf(Boolean.Parse(part(39)), CheckState.Checked, CheckState.Unchecked)
                chkd_divebank3.CheckState = IIf(Boolean.Parse(part(40)), CheckState.Checked, CheckState.Unchecked)
                chkd_divebank2.CheckState = IIf(Boolean.Parse(part(41)), CheckState.Checked, CheckState.Unchecked)
                chkd_diveend.CheckState = IIf(Boolean.Parse(part(42)), CheckState.Checked, CheckState.Unchecked)
                chkd_d2x.CheckState = IIf(Boolean.Parse(part(43)), CheckState.Checked, CheckState.Unchecked)
                chkd_d2y.CheckState = IIf(Boolean.Parse(part(44)), CheckState.Checked, CheckState.Unchecked)
                txtd_D1X2.Text = part(45)
                txtd_D1Y2.Text = part(46)
                txtd_D2Y2.Text = part(47)
                txtd_D2X2.Text = part(48)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Entering edit mode copies the current number into txtd_DiveNbr as a backup. Leaving it
    ''' copies the edited number there instead and publishes it to ReportDiveNbr.
    ''' </summary>
    Private Sub lbl_DiveNbr_MouseClick(sender As Object, e As EventArgs)

        If lbl_DiveNbr.Text = StrDiveNbr0 Then
            txtd_DiveNbr.Text = txt_DiveNbr.Text
            lbl_DiveNbr.Text = StrDiveNbr1
            btn_DiveNbrClear.Visible = True
            txt_DiveNbr.Enabled = True
        Else
            txtd_DiveNbr.Text = txt_DiveNbr.Text
            lbl_DiveNbr.Text = StrDiveNbr0
            btn_DiveNbrClear.Visible = False
            txt_DiveNbr.Enabled = False
            Global.A.B.b.C.ReportDiveNbr = txtd_DiveNbr.Text
        End If

    End Sub

    ''' <summary>
    ''' Cancels editing: restores the number saved on entry and locks the box without publishing
    ''' anything.
    ''' </summary>
    Private Sub btn_DiveNbrClear_Click(sender As Object, e As EventArgs)

        txt_DiveNbr.Text = txtd_DiveNbr.Text
        lbl_DiveNbr.Text = StrDiveNbr0
        btn_DiveNbrClear.Visible = False
        txt_DiveNbr.Enabled = False

    End Sub

    ''' <summary>
    ''' Only backspace (8) and the digits 0 to 9 (codes 48 to 57) reach the box. Every other key
    ''' press is swallowed.
    ''' </summary>
    Private Sub txt_DiveNbr_KeyPress(sender As Object, e As KeyPressEventArgs)

        If Not (Asc(e.KeyChar) = 8) Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same toggle as the dive number, but the state captions are the fixed ajd.alo.iu and
    ''' ajd.alo.cs. They are not the language-dependent StrChangePreDive0 and StrChangePreDive1.
    ''' </summary>
    Private Sub lbl_ChangePreviousDive_MouseClick(sender As Object, e As EventArgs)

        If lbl_ChangePreviousDive.Text = ajd.alo.iu Then

            txtd_ChangePreviousDive.Text = txt_ChangePreviousDive.Text

            lbl_ChangePreviousDive.Text = ajd.alo.cs

            btn_ChangePreviousDiveClear.Visible = True
            txt_ChangePreviousDive.Enabled = True

        Else
            txtd_ChangePreviousDive.Text = txt_ChangePreviousDive.Text

            lbl_ChangePreviousDive.Text = ajd.alo.iu

            btn_ChangePreviousDiveClear.Visible = False
            txt_ChangePreviousDive.Enabled = False

            Global.A.B.b.C.ReportDiveNbr = txtd_ChangePreviousDive.Text

        End If

    End Sub

    ''' <summary>
    ''' Restores the value saved when editing began and locks the box.
    ''' </summary>
    Private Sub btn_ChangePreviousDiveClear_Click(sender As Object, e As EventArgs)

        txt_ChangePreviousDive.Text = txtd_ChangePreviousDive.Text
        lbl_ChangePreviousDive.Text = ajd.alo.iu
        btn_ChangePreviousDiveClear.Visible = False
        txt_ChangePreviousDive.Enabled = False

    End Sub

    Private Sub txt_ChangePreviousDive_KeyPress(sender As Object, e As KeyPressEventArgs)

        If Not (Asc(e.KeyChar) = 8) Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets every caption for the given language code. An unrecognised code falls through to Case
    ''' Else.
    ''' </summary>
    Public Sub Language(ByVal _language As String)

        cxu = _language

        ' Each branch resets lbl_DiveNbr to its locked caption but leaves txt_DiveNbr.Enabled as
        ' it was. The next click then always takes the enter-edit path.
        Select Case _language

            Case ajd.alo.bE

                lbl_DiveProjectReport.Text = ajd.alo.OT

                lbl_DiveNewJob.Text = ajd.alo.CV

                lbl_DiveNMTStart.Text = ajd.alo.aeE

                lbl_DiveNMTEnd.Text = ajd.alo.aee

                lbl_DiveNMTBank.Text = ajd.alo.aeF

                StrDiveNbr0 = ajd.alo.aef

                StrDiveNbr1 = ajd.alo.cX

                lbl_DiveNbr.Text = StrDiveNbr0

                btn_DiveNbrClear.Text = ajd.alo.cx

                lbl_BankTender.Text = ajd.alo.aeG

                lbl_BailoutStart.Text = ajd.alo.aDf

                lbl_Bailout.Text = ajd.alo.aeg

                ' A new Font is built on every call. Two codes use 10 pt bold here and 12 pt bold
                ' for lbl_ChangePreDive.
                lbl_Bailout.Font = New Drawing.Font(lbl_Bailout.Font.FontFamily, 10, FontStyle.Bold)

                lbl_BailoutEnd.Text = ajd.alo.aeH

                lbl_Dive.Text = ajd.alo.cv

                lbl_DiveChange.Text = ajd.alo.aeh

                StrChangePreDive0 = ajd.alo.aeI

                StrChangePreDive1 = ajd.alo.cx

                lbl_ChangePreDive.Text = StrChangePreDive0

                lbl_ChangePreDive.Font = New Drawing.Font(lbl_ChangePreDive.Font.FontFamily, 12, FontStyle.Bold)

                lbl_ChangeBank.Text = ajd.alo.aei

                lbl_ChangeTender.Text = ajd.alo.aeJ

                lbl_ChangeDiver.Text = ajd.alo.aej

                StrSupervisor = ajd.alo.cW

                StrAssistant = ajd.alo.cO

                StrDiver = ajd.alo.Ff

                StrTender = ajd.alo.Kt

                StrBank1 = ajd.alo.Ko

                StrBank2 = ajd.alo.Kn

                StrBailout = ajd.alo.Kp


            Case ajd.alo.be

                lbl_DiveProjectReport.Text = ajd.alo.oa

                lbl_DiveNewJob.Text = ajd.alo.lh

                lbl_DiveNMTStart.Text = ajd.alo.aeK

                lbl_DiveNMTEnd.Text = ajd.alo.aek

                lbl_DiveNMTBank.Text = ajd.alo.aeL

                StrDiveNbr0 = ajd.alo.ael

                StrDiveNbr1 = ajd.alo.cz

                lbl_DiveNbr.Text = StrDiveNbr0

                btn_DiveNbrClear.Text = ajd.alo.DA

                lbl_BankTender.Text = ajd.alo.aeM

                lbl_BailoutStart.Text = ajd.alo.aem

                lbl_Bailout.Text = ajd.alo.aeN

                lbl_Bailout.Font = New Drawing.Font(lbl_Bailout.Font.FontFamily, 10, FontStyle.Bold)

                lbl_BailoutEnd.Text = ajd.alo.aen

                lbl_Dive.Text = ajd.alo.cY

                lbl_DiveChange.Text = ajd.alo.aeO

                StrChangePreDive0 = ajd.alo.aeo

                StrChangePreDive1 = ajd.alo.DA

                lbl_ChangePreDive.Text = StrChangePreDive0

                lbl_ChangePreDive.Font = New Drawing.Font(lbl_ChangePreDive.Font.FontFamily, 12, FontStyle.Bold)

                lbl_ChangeBank.Text = ajd.alo.aeP

                lbl_ChangeTender.Text = ajd.alo.aep

                lbl_ChangeDiver.Text = ajd.alo.aeQ

                StrSupervisor = ajd.alo.cP

                StrAssistant = ajd.alo.cy

                StrDiver = ajd.alo.aeq

                StrTender = ajd.alo.KT

                StrBank1 = ajd.alo.KU

                StrBank2 = ajd.alo.Ku

                StrBailout = ajd.alo.KV


            Case ajd.alo.bF

                lbl_DiveProjectReport.Text = ajd.alo.aeR

                lbl_DiveNewJob.Text = ajd.alo.lq

                lbl_DiveNMTStart.Text = ajd.alo.aer

                lbl_DiveNMTEnd.Text = ajd.alo.aeS

                lbl_DiveNMTBank.Text = ajd.alo.aes

                StrDiveNbr0 = ajd.alo.abj

                StrDiveNbr1 = ajd.alo.DC

                lbl_DiveNbr.Text = StrDiveNbr0

                btn_DiveNbrClear.Text = ajd.alo.lL

                lbl_BankTender.Text = ajd.alo.aeT

                lbl_BailoutStart.Text = ajd.alo.PF

                lbl_Bailout.Text = ajd.alo.aet

                ' This code alone uses regular weight, at 9 pt here and 10 pt below.
                lbl_Bailout.Font = New Drawing.Font(lbl_Bailout.Font.FontFamily, 9)

                lbl_BailoutEnd.Text = ajd.alo.aeU

                lbl_Dive.Text = ajd.alo.aeu

                lbl_DiveChange.Text = ajd.alo.aeV

                StrChangePreDive0 = ajd.alo.aev

                StrChangePreDive1 = ajd.alo.lL

                lbl_ChangePreDive.Text = StrChangePreDive0

                lbl_ChangePreDive.Font = New Drawing.Font(lbl_ChangePreDive.Font.FontFamily, 10)

                lbl_ChangeBank.Text = ajd.alo.aeW

                lbl_ChangeTender.Text = ajd.alo.aew

                lbl_ChangeDiver.Text = ajd.alo.aeX

                StrSupervisor = ajd.alo.Da

                StrAssistant = ajd.alo.DB

                StrDiver = ajd.alo.Fi

                StrTender = ajd.alo.Kv

                StrBank1 = ajd.alo.Ko

                StrBank2 = ajd.alo.Kn

                StrBailout = ajd.alo.Kp

            Case Else

                lbl_DiveProjectReport.Text = ajd.alo.lY

                lbl_DiveNewJob.Text = ajd.alo.CV

                lbl_DiveNMTStart.Text = ajd.alo.CW

                lbl_DiveNMTEnd.Text = ajd.alo.aDm

                lbl_DiveNMTBank.Text = ajd.alo.aDl

                ' These are the same constants lbl_ChangePreviousDive uses as its state captions.
                StrDiveNbr0 = ajd.alo.iu

                StrDiveNbr1 = ajd.alo.cs

                lbl_DiveNbr.Text = StrDiveNbr0

                btn_DiveNbrClear.Text = ajd.alo.cr

                lbl_BankTender.Text = ajd.alo.aex

                lbl_BailoutStart.Text = ajd.alo.aDf

                lbl_Bailout.Text = ajd.alo.jL

                lbl_Bailout.Font = New Drawing.Font(lbl_Bailout.Font.FontFamily, 10, FontStyle.Bold)

                lbl_BailoutEnd.Text = ajd.alo.aeY

                lbl_Dive.Text = ajd.alo.aey

                lbl_DiveChange.Text = ajd.alo.cq

                StrChangePreDive0 = ajd.alo.aEZ

                StrChangePreDive1 = ajd.alo.cr

                lbl_ChangePreDive.Text = StrChangePreDive0

                lbl_ChangePreDive.Font = New Drawing.Font(lbl_ChangePreDive.Font.FontFamily, 12, FontStyle.Bold)

                lbl_ChangeBank.Text = ajd.alo.aeZ

                lbl_ChangeTender.Text = ajd.alo.aeb

                lbl_ChangeDiver.Text = ajd.alo.aea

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
    ''' Opens the on-screen keyboard only when the setting is on. Any exception from reading the
    ''' setting or showing the keyboard is ignored.
    ''' </summary>
    Private Sub UC_JobReportPage_MouseClick(sender As Object, e As EventArgs)

        Try
            If Global.A.B.b.b().ShowVirtualKeyboard Then
                VirtualKeyboard.ShowVirtualKeyboard()
            End If

        Catch ex As Exception

        End Try

    End Sub

End Class

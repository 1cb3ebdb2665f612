Imports System.Threading
Imports System.Windows
Imports TalneVik.BasicFonctions
Imports TalneVik.CustomControls
Imports TalneVik.Class_Settings_Connections
Imports TalneVik.Class_Diver_Report
Imports TalneVik.Class_Video_Report
Imports TalneVik.Class_Security
Imports TalneVik.Class_Alarm
Imports System.Drawing
Imports System.Data.SqlClient
Imports TalneVik.FrmCommonDialog
Imports Microsoft.Win32.SafeHandles
Imports Microsoft.Win32
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Drawing.Imaging

Partial Public Class Frm1_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' In this file strvalidate1 is set by LanguageUC, in every language branch. Like any String
    ''' field it holds Nothing until LanguageUC has run once.
    ''' </summary>
    Private strvalidate1 As String
    Private strvalidate2 As String

    ''' <summary>
    ''' strmessage1 to strmessage19 are set together by LanguageMessages and hold Nothing until it
    ''' runs. The number in the field name is the only thing tying a field to its text in each
    ''' language, so the numbering must stay the same across all four branches there.
    ''' </summary>
    Private strmessage1 As String
    Private strmessage2 As String
    Private strmessage3 As String
    Private strmessage4 As String
    Private strmessage5 As String
    Private strmessage6 As String
    Private strmessage7 As String
    Private strmessage8 As String
    Private strmessage9 As String
    Private strmessage10 As String
    Private strmessage11 As String
    Private strmessage12 As String
    Private strmessage13 As String
    Private strmessage14 As String
    Private strmessage15 As String
    Private strmessage16 As String
    Private strmessage17 As String
    Private strmessage18 As String
    Private strmessage19 As String
    ''' <summary>
    ''' In this file strSelectedItem is set by LanguageUC, next to the validate and failure texts,
    ''' and it is replaced on every language change.
    ''' </summary>
    Private strSelectedItem As String

#Region "LANGUAGE CHANGES"
    ''' <summary>
    ''' Each branch first fills the five general names and their tab headers. It then names one
    ''' video sub-page per device plus one fixed page, one dive sub-page per UC_Dive entry, three
    ''' report sub-pages and four option sub-pages. Each name goes to its header with SetHeader or
    ''' SetHeaderSub right after it is stored. The writes at fixed indices are outside any Try, so
    ''' each pagesnametc array must be large enough for them: general needs 5 slots, report 3,
    ''' options 4 and video deviceqty + 1.
    ''' </summary>
    Public Sub LanguagePageNames()

        'Control Language Change
        Select Case UC_OptionsLicense.LanguageChoice.Text
            ' The language text is compared with three fixed values, and any other text, including
            ' an empty box, falls to Case Else. UC_OptionsLicense must already exist, because this
            ' read is outside any Try.
            Case ajd.alo.bE()
                'French
                Me.pagesnametcgeneral(0) = ajd.alo.OT()
                ' English, Spanish and the default branch all take general name 1 from ly(), so
                ' only French gives tab 1 its own text.
                Me.pagesnametcgeneral(1) = ajd.alo.Ot()
                Me.pagesnametcgeneral(2) = ajd.alo.OU()
                Me.pagesnametcgeneral(3) = ajd.alo.Ou()
                ' The same source also gives general name 4 in the default branch.
                Me.pagesnametcgeneral(4) = ajd.alo.MA()
                ' The first argument picks the top-level tab. 0 goes with the report names, 1 with
                ' video, 2 with dive and 4 with options, matching the sub-page calls below. 3 gets
                ' no sub-pages here.
                SetHeader(0, pagesnametcgeneral(0), ajd.alo.OV())
                ' For each tab, the third SetHeader argument is the same in all four branches.
                ' Only the second argument, the stored name, depends on the language.
                SetHeader(1, pagesnametcgeneral(1), ajd.alo.iY())
                SetHeader(2, pagesnametcgeneral(2), ajd.alo.Ov())
                SetHeader(3, pagesnametcgeneral(3), ajd.alo.eb())
                SetHeader(4, pagesnametcgeneral(4), ajd.alo.OW())
                ' With deviceqty = 0 this loop does nothing, and the fixed video page after it
                ' lands at index 0.
                For i = 0 To Module_Video.deviceqty - 1
                    Try
                        ' A device with no selection makes SelectedItem Nothing, so ToString
                        ' throws. The Catch turns that into the same numbered default, counted
                        ' from 1: the first device (i = 0) gets the default text followed by "1".
                        If UC_Video(i).DevicesNumber.SelectedItem.ToString = ajd.alo.ap() Then
                            ' A selection equal to ap() counts as unnamed and gets the same
                            ' numbered default as a failed read. ap() is the value compared in
                            ' every branch, for both video and dive pages.
                            pagesnametcvideo(i) = ajd.alo.Ff() & (i + 1).ToString
                        Else
                            ' Any other selection text becomes the page name unchanged, whatever
                            ' the language, so a device named by the user keeps that name after a
                            ' language switch.
                            pagesnametcvideo(i) = UC_Video(i).DevicesNumber.SelectedItem.ToString
                        End If
                    Catch ex As Exception
                        pagesnametcvideo(i) = ajd.alo.Ff() & (i + 1).ToString
                    End Try
                    ' SetHeaderSub runs after the Try, so a fallback name reaches the header too.
                    ' For example, with deviceqty = 3, where device 1 has no selection and devices
                    ' 0 and 2 have named selections, sub-pages 0 and 2 show those names and
                    ' sub-page 1 shows the default followed by "2".
                    SetHeaderSub(1, i, pagesnametcvideo(i))
                Next
                ' The loop bound comes from UC_Dive, but the names are read from
                ' CurrentTeam.Divers. A team with fewer divers than dive pages throws inside the
                ' Try, and those pages fall back to the numbered default.
                For i = 0 To UC_Dive.Length - 1
                    Try
                        ' The name comes from the control held by the diver at index i, not from
                        ' UC_Dive(i). The dive page count and the diver list can therefore differ,
                        ' and that case is caught below.
                        If UC_Report0.CurrentTeam.Divers(i).DevicesNumberUC_Dive.SelectedItem.ToString = ajd.alo.ap() Then
                            pagesnametcdive(i) = ajd.alo.Ff() & (i + 1).ToString
                        Else
                            pagesnametcdive(i) = UC_Report0.CurrentTeam.Divers(i).DevicesNumberUC_Dive.SelectedItem.ToString
                        End If
                    Catch ex As Exception
                        pagesnametcdive(i) = ajd.alo.Ff() & (i + 1).ToString
                    End Try
                    ' Dive names go to group 2, the same group that received the dive header in
                    ' SetHeader(2, ...), at the same index as the UC_Dive entry.
                    SetHeaderSub(2, i, pagesnametcdive(i))
                Next
                ' The video name array needs one slot past the device pages: index deviceqty holds
                ' this fixed page. With 4 devices the array must hold at least 5 names, and this
                ' page becomes sub-page 4 of group 1.
                pagesnametcvideo(Module_Video.deviceqty) = ajd.alo.Ow()
                ' The fixed page index follows the device count, so it moves when deviceqty
                ' changes. It is rewritten in every branch, so a change of device count between
                ' calls still leaves it named.
                SetHeaderSub(1, Module_Video.deviceqty, pagesnametcvideo(Module_Video.deviceqty))
                ' Report names use fixed indices 0 to 2 of group 0, and option names use indices 0
                ' to 3 of group 4. Neither count depends on devices or divers.
                pagesnametcreport(0) = ajd.alo.OX()
                SetHeaderSub(0, 0, pagesnametcreport(0))
                pagesnametcreport(1) = ajd.alo.Ox()
                SetHeaderSub(0, 1, pagesnametcreport(1))
                pagesnametcreport(2) = ajd.alo.OY()
                SetHeaderSub(0, 2, pagesnametcreport(2))
                pagesnametcoptions(0) = ajd.alo.Oy()
                SetHeaderSub(4, 0, pagesnametcoptions(0))
                pagesnametcoptions(1) = ajd.alo.OZ()
                SetHeaderSub(4, 1, pagesnametcoptions(1))
                pagesnametcoptions(2) = ajd.alo.Oz()
                SetHeaderSub(4, 2, pagesnametcoptions(2))
                pagesnametcoptions(3) = ajd.alo.oA()
                SetHeaderSub(4, 3, pagesnametcoptions(3))

            ' Unlike the other cases, this value goes through LCase before the comparison, so the
            ' box text must match it in that lowercased form to take the English branch.
            Case LCase(ajd.alo.be())
                'English
                Me.pagesnametcgeneral(0) = ajd.alo.oa()
                Me.pagesnametcgeneral(1) = ajd.alo.ly()
                Me.pagesnametcgeneral(2) = ajd.alo.oB()
                Me.pagesnametcgeneral(3) = ajd.alo.ob()
                Me.pagesnametcgeneral(4) = ajd.alo.oC()
                SetHeader(0, pagesnametcgeneral(0), ajd.alo.OV())
                SetHeader(1, pagesnametcgeneral(1), ajd.alo.iY())
                SetHeader(2, pagesnametcgeneral(2), ajd.alo.Ov())
                SetHeader(3, pagesnametcgeneral(3), ajd.alo.eb())
                SetHeader(4, pagesnametcgeneral(4), ajd.alo.OW())
                For i = 0 To Module_Video.deviceqty - 1
                    Try
                        If UC_Video(i).DevicesNumber.SelectedItem.ToString = ajd.alo.ap() Then
                            ' Each branch has one prefix for the numbered video and dive defaults:
                            ' Ff for French, FH for English, Fi for Spanish and Fe for the default
                            ' branch. A video page and a dive page with the same index therefore
                            ' get the same default text.
                            pagesnametcvideo(i) = ajd.alo.FH() & (i + 1).ToString
                        Else
                            pagesnametcvideo(i) = UC_Video(i).DevicesNumber.SelectedItem.ToString
                        End If
                    Catch ex As Exception
                        pagesnametcvideo(i) = ajd.alo.FH() & (i + 1).ToString
                    End Try
                    SetHeaderSub(1, i, pagesnametcvideo(i))
                Next
                For i = 0 To UC_Dive.Length - 1
                    Try
                        If UC_Report0.CurrentTeam.Divers(i).DevicesNumberUC_Dive.SelectedItem.ToString = ajd.alo.ap() Then
                            pagesnametcdive(i) = ajd.alo.FH() & (i + 1).ToString
                        Else
                            pagesnametcdive(i) = UC_Report0.CurrentTeam.Divers(i).DevicesNumberUC_Dive.SelectedItem.ToString
                        End If
                    Catch ex As Exception
                        pagesnametcdive(i) = ajd.alo.FH() & (i + 1).ToString
                    End Try
                    SetHeaderSub(2, i, pagesnametcdive(i))
                Next
                ' In this branch the fixed video page comes from oc(). Every branch writes this
                ' slot, so the slot never keeps a name from an earlier language.
                pagesnametcvideo(Module_Video.deviceqty) = ajd.alo.oc()
                SetHeaderSub(1, Module_Video.deviceqty, pagesnametcvideo(Module_Video.deviceqty))
                pagesnametcreport(0) = ajd.alo.oD()
                SetHeaderSub(0, 0, pagesnametcreport(0))
                pagesnametcreport(1) = ajd.alo.od()
                SetHeaderSub(0, 1, pagesnametcreport(1))
                pagesnametcreport(2) = ajd.alo.oE()
                SetHeaderSub(0, 2, pagesnametcreport(2))
                pagesnametcoptions(0) = ajd.alo.oe()
                SetHeaderSub(4, 0, pagesnametcoptions(0))
                pagesnametcoptions(1) = ajd.alo.oF()
                SetHeaderSub(4, 1, pagesnametcoptions(1))
                pagesnametcoptions(2) = ajd.alo.of()
                SetHeaderSub(4, 2, pagesnametcoptions(2))
                pagesnametcoptions(3) = ajd.alo.oG()
                SetHeaderSub(4, 3, pagesnametcoptions(3))

            ' The Spanish general names reuse ly() for tab 1, like English and the default branch,
            ' but take their own values for tabs 0, 2, 3 and 4.
            Case ajd.alo.bF() 'Spanish
                Me.pagesnametcgeneral(0) = ajd.alo.og()
                Me.pagesnametcgeneral(1) = ajd.alo.ly()
                Me.pagesnametcgeneral(2) = ajd.alo.oH()
                Me.pagesnametcgeneral(3) = ajd.alo.oh()
                Me.pagesnametcgeneral(4) = ajd.alo.oI()
                SetHeader(0, pagesnametcgeneral(0), ajd.alo.OV())
                SetHeader(1, pagesnametcgeneral(1), ajd.alo.iY())
                SetHeader(2, pagesnametcgeneral(2), ajd.alo.Ov())
                SetHeader(3, pagesnametcgeneral(3), ajd.alo.eb())
                SetHeader(4, pagesnametcgeneral(4), ajd.alo.OW())
                For i = 0 To Module_Video.deviceqty - 1
                    Try
                        If UC_Video(i).DevicesNumber.SelectedItem.ToString = ajd.alo.ap() Then
                            pagesnametcvideo(i) = ajd.alo.Fi() & (i + 1).ToString
                        Else
                            pagesnametcvideo(i) = UC_Video(i).DevicesNumber.SelectedItem.ToString
                        End If
                    Catch ex As Exception
                        pagesnametcvideo(i) = ajd.alo.Fi() & (i + 1).ToString
                    End Try
                    SetHeaderSub(1, i, pagesnametcvideo(i))
                Next
                For i = 0 To UC_Dive.Length - 1
                    Try
                        If UC_Report0.CurrentTeam.Divers(i).DevicesNumberUC_Dive.SelectedItem.ToString = ajd.alo.ap() Then
                            pagesnametcdive(i) = ajd.alo.Fi() & (i + 1).ToString
                        Else
                            pagesnametcdive(i) = UC_Report0.CurrentTeam.Divers(i).DevicesNumberUC_Dive.SelectedItem.ToString
                        End If
                    Catch ex As Exception
                        pagesnametcdive(i) = ajd.alo.Fi() & (i + 1).ToString
                    End Try
                    SetHeaderSub(2, i, pagesnametcdive(i))
                Next
                pagesnametcvideo(Module_Video.deviceqty) = ajd.alo.oi()
                SetHeaderSub(1, Module_Video.deviceqty, pagesnametcvideo(Module_Video.deviceqty))
                pagesnametcreport(0) = ajd.alo.oJ()
                SetHeaderSub(0, 0, pagesnametcreport(0))
                pagesnametcreport(1) = ajd.alo.oj()
                SetHeaderSub(0, 1, pagesnametcreport(1))
                pagesnametcreport(2) = ajd.alo.oK()
                SetHeaderSub(0, 2, pagesnametcreport(2))
                pagesnametcoptions(0) = ajd.alo.ok()
                SetHeaderSub(4, 0, pagesnametcoptions(0))
                pagesnametcoptions(1) = ajd.alo.oL()
                SetHeaderSub(4, 1, pagesnametcoptions(1))
                pagesnametcoptions(2) = ajd.alo.ol()
                SetHeaderSub(4, 2, pagesnametcoptions(2))
                pagesnametcoptions(3) = ajd.alo.oM()
                SetHeaderSub(4, 3, pagesnametcoptions(3))

            ' Reached for any language text not matched above. It fills every slot the other
            ' branches fill, so no name keeps the text of an earlier language.
            Case Else
                ' The default branch matches French only for general name 4 (MA). Its other
                ' general names come from their own sources, apart from the ly() shared for tab 1.
                Me.pagesnametcgeneral(0) = ajd.alo.lY()
                Me.pagesnametcgeneral(1) = ajd.alo.ly()
                Me.pagesnametcgeneral(2) = ajd.alo.lZ()
                Me.pagesnametcgeneral(3) = ajd.alo.lz()
                Me.pagesnametcgeneral(4) = ajd.alo.MA()
                SetHeader(0, pagesnametcgeneral(0), ajd.alo.OV())
                SetHeader(1, pagesnametcgeneral(1), ajd.alo.iY())
                SetHeader(2, pagesnametcgeneral(2), ajd.alo.Ov())
                SetHeader(3, pagesnametcgeneral(3), ajd.alo.eb())
                SetHeader(4, pagesnametcgeneral(4), ajd.alo.OW())
                For i = 0 To Module_Video.deviceqty - 1
                    Try
                        If UC_Video(i).DevicesNumber.SelectedItem.ToString = ajd.alo.ap() Then
                            pagesnametcvideo(i) = ajd.alo.Fe() & (i + 1).ToString
                        Else
                            ' An exception while reading the name is caught by this inner Try. It
                            ' gives the same numbered default as the outer Catch, so the page name
                            ' is the same whichever Catch handles it.
                            Try
                                pagesnametcvideo(i) = UC_Video(i).DevicesNumber.SelectedItem.ToString
                            Catch ex As Exception
                                pagesnametcvideo(i) = ajd.alo.Fe() & (i + 1).ToString
                            End Try
                        End If
                    Catch ex As Exception
                        pagesnametcvideo(i) = ajd.alo.Fe() & (i + 1).ToString
                    End Try
                    SetHeaderSub(1, i, pagesnametcvideo(i))
                Next
                For i = 0 To UC_Dive.Length - 1
                    Try
                        If UC_Report0.CurrentTeam.Divers(i).DevicesNumberUC_Dive.SelectedItem.ToString = ajd.alo.ap() Then
                            pagesnametcdive(i) = ajd.alo.Fe() & (i + 1).ToString
                        Else
                            pagesnametcdive(i) = UC_Report0.CurrentTeam.Divers(i).DevicesNumberUC_Dive.SelectedItem.ToString
                        End If
                    Catch ex As Exception
                        pagesnametcdive(i) = ajd.alo.Fe() & (i + 1).ToString
                    End Try
                    SetHeaderSub(2, i, pagesnametcdive(i))
                Next
                ' The default branch names the fixed video page with mO(), in the same slot
                ' deviceqty as the other branches.
                pagesnametcvideo(Module_Video.deviceqty) = ajd.alo.mO()
                SetHeaderSub(1, Module_Video.deviceqty, pagesnametcvideo(Module_Video.deviceqty))
                pagesnametcreport(0) = ajd.alo.Ma()
                SetHeaderSub(0, 0, pagesnametcreport(0))
                pagesnametcreport(1) = ajd.alo.MB()
                SetHeaderSub(0, 1, pagesnametcreport(1))
                pagesnametcreport(2) = ajd.alo.Mb()
                SetHeaderSub(0, 2, pagesnametcreport(2))
                pagesnametcoptions(0) = ajd.alo.om()
                SetHeaderSub(4, 0, pagesnametcoptions(0))
                pagesnametcoptions(1) = ajd.alo.Mc()
                SetHeaderSub(4, 1, pagesnametcoptions(1))
                pagesnametcoptions(2) = ajd.alo.oN()
                SetHeaderSub(4, 2, pagesnametcoptions(2))
                pagesnametcoptions(3) = ajd.alo.on()
                SetHeaderSub(4, 3, pagesnametcoptions(3))

        End Select

    End Sub
#End Region

#Region "MESSAGE CHANGES"
    ''' <summary>
    ''' Each branch assigns all nineteen messages, so switching language never leaves a message in
    ''' the previous language.
    ''' </summary>
    Private Sub LanguageMessages()

        ' As in LanguagePageNames, the branch is chosen by comparing the language box text with
        ' bE(), LCase(be()) and bF(). Anything else takes the default, so all four language
        ' methods agree on which language applies for a given text.
        Select Case UC_OptionsLicense.LanguageChoice.Text
            Case ajd.alo.bE()

                'French

                Me.strmessage1 = ajd.alo.oO()
                ' The same source also gives strmessage2 in the default branch, so changing it
                ' changes both.
                Me.strmessage2 = ajd.alo.CX()
                Me.strmessage3 = ajd.alo.oo()
                Me.strmessage4 = ajd.alo.oP()
                Me.strmessage5 = ajd.alo.op()
                Me.strmessage6 = ajd.alo.oQ()
                Me.strmessage7 = ajd.alo.oq()
                Me.strmessage8 = ajd.alo.oR()
                Me.strmessage9 = ajd.alo.or()
                Me.strmessage10 = ajd.alo.oS()
                Me.strmessage11 = ajd.alo.os()
                Me.strmessage12 = ajd.alo.oT()
                Me.strmessage13 = ajd.alo.gh()
                Me.strmessage14 = ajd.alo.ot()
                Me.strmessage15 = ajd.alo.oU()
                Me.strmessage16 = ajd.alo.ou()
                ' fp() also supplies strmessage17 for Spanish and the default branch, so changing
                ' it changes all three.
                Me.strmessage17 = ajd.alo.fp()
                Me.strmessage18 = ajd.alo.oV()
                Me.strmessage19 = ajd.alo.ov()

            ' The English strmessage17 comes from gn(), while the three other branches share fp()
            ' for that message.
            Case LCase(ajd.alo.be())

                'English

                Me.strmessage1 = ajd.alo.oW()
                Me.strmessage2 = ajd.alo.ow()
                Me.strmessage3 = ajd.alo.oX()
                Me.strmessage4 = ajd.alo.ox()
                Me.strmessage5 = ajd.alo.oY()
                Me.strmessage6 = ajd.alo.oy()
                Me.strmessage7 = ajd.alo.oZ()
                Me.strmessage8 = ajd.alo.oz()
                Me.strmessage9 = ajd.alo.PA()
                Me.strmessage10 = ajd.alo.Pa()
                Me.strmessage11 = ajd.alo.PB()
                Me.strmessage12 = ajd.alo.Pb()
                Me.strmessage13 = ajd.alo.gm()
                Me.strmessage14 = ajd.alo.PC()
                Me.strmessage15 = ajd.alo.Pc()
                Me.strmessage16 = ajd.alo.PD()
                Me.strmessage17 = ajd.alo.gn()
                Me.strmessage18 = ajd.alo.Pd()
                Me.strmessage19 = ajd.alo.PE()

            ' Spanish strmessage16 comes from Mk(), the only Spanish message whose source name
            ' starts with M, like most of the default branch's sources.
            Case ajd.alo.bF()

                'Spanish

                Me.strmessage1 = ajd.alo.Pe()
                Me.strmessage2 = ajd.alo.PF()
                Me.strmessage3 = ajd.alo.Pf()
                Me.strmessage4 = ajd.alo.PG()
                Me.strmessage5 = ajd.alo.Pg()
                Me.strmessage6 = ajd.alo.PH()
                Me.strmessage7 = ajd.alo.Ph()
                Me.strmessage8 = ajd.alo.PI()
                Me.strmessage9 = ajd.alo.Pi()
                Me.strmessage10 = ajd.alo.PJ()
                Me.strmessage11 = ajd.alo.Pj()
                Me.strmessage12 = ajd.alo.PK()
                Me.strmessage13 = ajd.alo.gs()
                Me.strmessage14 = ajd.alo.Pk()
                Me.strmessage15 = ajd.alo.PL()
                Me.strmessage16 = ajd.alo.Mk()
                Me.strmessage17 = ajd.alo.fp()
                Me.strmessage18 = ajd.alo.Pl()
                Me.strmessage19 = ajd.alo.PM()

            ' Apart from CX (strmessage2, shared with French) and fp (strmessage17), each default
            ' message comes from a source used by no other branch here.
            Case Else

                Me.strmessage1 = ajd.alo.ME()
                Me.strmessage2 = ajd.alo.CX()
                Me.strmessage3 = ajd.alo.Me()
                Me.strmessage4 = ajd.alo.MF()
                Me.strmessage5 = ajd.alo.Mf()
                Me.strmessage6 = ajd.alo.MG()
                Me.strmessage7 = ajd.alo.Mg()
                Me.strmessage8 = ajd.alo.MH()
                Me.strmessage9 = ajd.alo.Mh()
                Me.strmessage10 = ajd.alo.MI()
                Me.strmessage11 = ajd.alo.Mi()
                Me.strmessage12 = ajd.alo.MJ()
                Me.strmessage13 = ajd.alo.fj()
                Me.strmessage14 = ajd.alo.Mj()
                Me.strmessage15 = ajd.alo.MK()
                Me.strmessage16 = ajd.alo.Pm()
                Me.strmessage17 = ajd.alo.fp()
                Me.strmessage18 = ajd.alo.ML()
                Me.strmessage19 = ajd.alo.Ml()

        End Select

    End Sub
#End Region

#Region "DEVICE NAME CHANGES"
    ''' <summary>
    ''' There is no Try here, so UC_SecPl.cam must hold deviceqty entries, each with a label, or the
    ''' exception leaves the method. Labels count from 1: cam(2) shows its prefix followed by "3".
    ''' </summary>
    Private Sub LanguageDevice()
        'Device label change

        Select Case UC_OptionsLicense.LanguageChoice.Text
            ' The four device branches differ only in the prefix. The loop bound, the cam index
            ' and the number suffix are the same, so device i always shows prefix plus i + 1.
            Case ajd.alo.bE()

                'French

                For i = 0 To Module_Video.deviceqty - 1
                    UC_SecPl.cam(i).LabelDeviceName.Text = ajd.alo.PN() & (i + 1).ToString
                Next

            Case LCase(ajd.alo.be())

                'English

                For i = 0 To Module_Video.deviceqty - 1
                    UC_SecPl.cam(i).LabelDeviceName.Text = ajd.alo.Pn() & (i + 1).ToString
                Next

            Case ajd.alo.bF()

                'Spanish

                For i = 0 To Module_Video.deviceqty - 1
                    UC_SecPl.cam(i).LabelDeviceName.Text = ajd.alo.PO() & (i + 1).ToString
                Next

            ' Unmatched language text gives the Po() prefix, so the labels are rewritten even when
            ' the box holds none of the three known values.
            Case Else
                For i = 0 To Module_Video.deviceqty - 1
                    UC_SecPl.cam(i).LabelDeviceName.Text = ajd.alo.Po() & (i + 1).ToString
                Next


        End Select

    End Sub
#End Region

#Region "UC REPORT DIVE VIDEO OPTION CHANGES"
    ''' <summary>
    ''' Besides this form's own texts, each branch changes Module_Video.SnapshotLabel and
    ''' FrmCommonDialog, which lie outside this form, so the new language reaches them too.
    ''' </summary>
    Private Sub LanguageUC()

        'Control Language Change

        Select Case UC_OptionsLicense.LanguageChoice.Text
            ' All four branches set the same fields and outside texts: strvalidate1 and 2,
            ' strSelectedItem, strfailure1 to 14, SnapshotLabel and the three FrmCommonDialog
            ' texts. No text keeps a previous language.
            Case ajd.alo.bE()

                'French

                Me.strvalidate1 = ajd.alo.PP()
                ' The same source also gives strvalidate2 in the default branch.
                Me.strvalidate2 = ajd.alo.ec()
                Me.strSelectedItem = ajd.alo.Pp()
                ' strfailure1 to strfailure14 are set as a full run of fourteen in every branch,
                ' so a language switch replaces them all together.
                Me.strfailure1 = ajd.alo.PQ()
                Me.strfailure2 = ajd.alo.Pq()
                Me.strfailure3 = ajd.alo.PR()
                Me.strfailure4 = ajd.alo.Pr()
                Me.strfailure5 = ajd.alo.PS()
                Me.strfailure6 = ajd.alo.Ps()
                Me.strfailure7 = ajd.alo.PT()
                Me.strfailure8 = ajd.alo.Pt()
                Me.strfailure9 = ajd.alo.PU()
                Me.strfailure10 = ajd.alo.Pu()
                Me.strfailure11 = ajd.alo.PV()
                Me.strfailure12 = ajd.alo.Pv()
                Me.strfailure13 = ajd.alo.PW()
                Me.strfailure14 = ajd.alo.Pw()
                ' This value is shared through Module_Video, so every reader sees the new text,
                ' not only this form.
                Module_Video.SnapshotLabel = ajd.alo.PX()
                ' The dialog is reached through its type name, not through a field of this form.
                ' These texts therefore go to the instance that name refers to, and are set before
                ' the dialog is shown rather than each time it opens.
                FrmCommonDialog.Text = ajd.alo.Px()
                FrmCommonDialog.LabelStr1.Text = ajd.alo.PY()
                ' French takes LabelStr2 from cx(), English from DA(), Spanish from lL() and the
                ' default branch from cr().
                FrmCommonDialog.LabelStr2.Text = ajd.alo.cx()

            Case LCase(ajd.alo.be())


                'English

                Me.strvalidate1 = ajd.alo.Py()
                Me.strvalidate2 = ajd.alo.PZ()
                Me.strSelectedItem = ajd.alo.Pz()
                Me.strfailure1 = ajd.alo.pA()
                Me.strfailure2 = ajd.alo.pa()
                Me.strfailure3 = ajd.alo.pB()
                Me.strfailure4 = ajd.alo.pb()
                Me.strfailure5 = ajd.alo.pC()
                Me.strfailure6 = ajd.alo.pc()
                Me.strfailure7 = ajd.alo.pD()
                Me.strfailure8 = ajd.alo.pd()
                Me.strfailure9 = ajd.alo.pE()
                Me.strfailure10 = ajd.alo.pe()
                Me.strfailure11 = ajd.alo.pF()
                Me.strfailure12 = ajd.alo.pf()
                Me.strfailure13 = ajd.alo.pG()
                Me.strfailure14 = ajd.alo.pg()
                ' As in the other branches, the English SnapshotLabel is written to the shared
                ' Module_Video value, so code outside this form that reads it sees English after
                ' this runs.
                Module_Video.SnapshotLabel = ajd.alo.pH()
                FrmCommonDialog.Text = ajd.alo.ph()
                FrmCommonDialog.LabelStr1.Text = ajd.alo.pI()
                FrmCommonDialog.LabelStr2.Text = ajd.alo.DA()


            Case ajd.alo.bF()

                'Spanish
                Me.strvalidate1 = ajd.alo.pi()
                Me.strvalidate2 = ajd.alo.pJ()
                Me.strSelectedItem = ajd.alo.pj()
                Me.strfailure1 = ajd.alo.pK()
                Me.strfailure2 = ajd.alo.pk()
                Me.strfailure3 = ajd.alo.pL()
                Me.strfailure4 = ajd.alo.pl()
                Me.strfailure5 = ajd.alo.pM()
                Me.strfailure6 = ajd.alo.pm()
                Me.strfailure7 = ajd.alo.pN()
                Me.strfailure8 = ajd.alo.pn()
                Me.strfailure9 = ajd.alo.pO()
                Me.strfailure10 = ajd.alo.po()
                Me.strfailure11 = ajd.alo.pP()
                Me.strfailure12 = ajd.alo.pp()
                Me.strfailure13 = ajd.alo.pQ()
                Me.strfailure14 = ajd.alo.pq()
                Module_Video.SnapshotLabel = ajd.alo.pR()
                FrmCommonDialog.Text = ajd.alo.pr()
                ' The Spanish dialog labels come from DC() and lL(). Spanish fills the same three
                ' dialog texts as the other branches, so the dialog never mixes languages.
                FrmCommonDialog.LabelStr1.Text = ajd.alo.DC()
                FrmCommonDialog.LabelStr2.Text = ajd.alo.lL()


            Case Else

                Me.strvalidate1 = ajd.alo.lx()
                Me.strvalidate2 = ajd.alo.ec()
                Me.strSelectedItem = ajd.alo.MM()
                Me.strfailure1 = ajd.alo.Mm()
                Me.strfailure2 = ajd.alo.MN()
                Me.strfailure3 = ajd.alo.Mn()
                Me.strfailure4 = ajd.alo.MO()
                Me.strfailure5 = ajd.alo.Mo()
                Me.strfailure6 = ajd.alo.MP()
                Me.strfailure7 = ajd.alo.Mp()
                Me.strfailure8 = ajd.alo.MQ()
                Me.strfailure9 = ajd.alo.Mq()
                Me.strfailure10 = ajd.alo.MR()
                Me.strfailure11 = ajd.alo.Mr()
                Me.strfailure12 = ajd.alo.MS()
                Me.strfailure13 = ajd.alo.Ms()
                Me.strfailure14 = ajd.alo.MT()
                ' The default branch sets SnapshotLabel from ik() and the dialog texts from pS(),
                ' dI() and cr().
                Module_Video.SnapshotLabel = ajd.alo.ik()
                FrmCommonDialog.Text = ajd.alo.pS()
                FrmCommonDialog.LabelStr1.Text = ajd.alo.dI()
                FrmCommonDialog.LabelStr2.Text = ajd.alo.cr()

        End Select

    End Sub
#End Region

    ''' <summary>
    ''' The attribute marks Dispose as non-user code, so a debugger set to user code only steps over
    ''' it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing components throws.
        Try
            ' components is disposed only on an explicit Dispose (disposing True). On the
            ' finalizer path the managed objects it holds may already be gone.
            If disposing AndAlso components IsNot Nothing Then
                ' The three timers were created with Me.components as their container, so this
                ' call also disposes TimerRefresh (250 ms), TimerSecond (1000 ms) and TimerMinute
                ' (60000 ms).
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose disposes the controls in the form's Controls collection,
            ' PanelMain and, through it, ButtonHideShow.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm1_Main))
        Me.OpenFileDialogLogoFile = New System.Windows.Forms.OpenFileDialog()
        Me.TimerRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSecond = New System.Windows.Forms.Timer(Me.components)
        Me.TimerMinute = New System.Windows.Forms.Timer(Me.components)
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.ButtonHideShow = New System.Windows.Forms.Button()
        Me.PanelMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialogLogoFile
        '
        Me.OpenFileDialogLogoFile.Filter = ajd.alo.ps()
        Me.OpenFileDialogLogoFile.InitialDirectory = ajd.alo.pT()
        '
        'TimerRefresh
        '
        Me.TimerRefresh.Interval = 250
        '
        'TimerSecond
        '
        Me.TimerSecond.Interval = 1000
        '
        'TimerMinute
        '
        Me.TimerMinute.Interval = 60000
        '
        'PanelMain
        '
        Me.PanelMain.BackColor = System.Drawing.Color.Transparent
        Me.PanelMain.Controls.Add(Me.ButtonHideShow)
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMain.Location = New System.Drawing.Point(0, 0)
        Me.PanelMain.Name = ajd.alo.pt()
        Me.PanelMain.Size = New System.Drawing.Size(984, 712)
        Me.PanelMain.TabIndex = 1
        '
        'ButtonHideShow
        '
        Me.ButtonHideShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonHideShow.AutoSize = True
        Me.ButtonHideShow.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonHideShow.Font = New System.Drawing.Font(ajd.alo.kA(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonHideShow.Location = New System.Drawing.Point(961, 687)
        Me.ButtonHideShow.Name = ajd.alo.pU()
        Me.ButtonHideShow.Size = New System.Drawing.Size(24, 26)
        Me.ButtonHideShow.TabIndex = 1
        Me.ButtonHideShow.Text = ajd.alo.cM()
        Me.ButtonHideShow.UseVisualStyleBackColor = True
        Me.ButtonHideShow.Visible = False
        '
        'Frm1_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(984, 712)
        Me.Controls.Add(Me.PanelMain)
        Me.Font = New System.Drawing.Font(ajd.alo.aC(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject(ajd.alo.bA()), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(775, 575)
        Me.Name = ajd.alo.pu()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ajd.alo.NS()
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class

Imports System.Text
Imports System.Globalization
Imports System.Management
Public Class UC_OptionsLicensePage
    ''' <summary>
    ''' Set only by Language(String). DeleteLicenceKey picks its message texts from it, so it is
    ''' empty until the first Language call.
    ''' </summary>
    Dim currentLanguage As String
    ''' <summary>
    ''' One entry per device, created by Init. CheckLicence and Language compare each entry's
    ''' SerialNumber text with a key's SerialNo.
    ''' </summary>
    Public Serial() As UC_OptionsLicense_Serial
    ''' <summary>
    ''' Used only by CheckLicence for the typed-in key. It is a separate object from pHandler.LK,
    ''' which Language(String) uses for the stored key.
    ''' </summary>
    Dim LK As New LK_Main
    ''' <summary>
    ''' Three flags, indices 0 to 2, written by SaveExpireDate and restored by InitExpire. A reset
    ''' with ReDim sets all three back to False.
    ''' </summary>
    Public ExpireShowed(2) As Boolean
    ''' <summary>
    ''' These four initial texts match the Case Else branch of Language(String), so the statuses
    ''' read the same before and after that language is applied.
    ''' </summary>
    Public strlicensestatus0 As String = ajd.alo.xW()
    Public strlicensestatus1 As String = ajd.alo.xw()
    Public strlicensestatus2 As String = ajd.alo.xX()
    Public strlicensestatus3 As String = ajd.alo.xx()
    Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Must run before Language(String) or CheckLicence, which index Serial(i) for every device. It
    ''' stacks one serial control per device below LabelDataSerials and grows GroupBoxTechnical by
    ''' each control's height. Example: label at Y=40 with height 20 and controls 25 high gives rows
    ''' at 60 and 85, and the group box grows by 50. With deviceqty 0, ReDim Serial(-1) yields an
    ''' empty array and nothing is added.
    ''' </summary>
    Public Sub Init()
        Dim serialposy As Integer
        serialposy = LabelDataSerials.Location.Y + LabelDataSerials.Height
        ReDim Serial(deviceqty - 1)
        For i = 0 To deviceqty - 1
            Serial(i) = New UC_OptionsLicense_Serial
            GroupBoxTechnical.Controls.Add(Serial(i))
            Serial(i).Location = New Point(LabelDataSerials.Location.X, serialposy)
            serialposy = serialposy + Serial(i).Height
            GroupBoxTechnical.Height += Serial(i).Height
        Next
        ' Setting the index fires SelectDateFormat when it changes, so My.Settings.DateFormat and
        ' GasAnalyzerDateFormat get a value at start-up.
        CB_DateFormat.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Builds the record that InitLicenseParameters reads back, with fields split by ajd.alo.Eu.
    ''' Field 0 is a header. Field 1 is the selected key index. Field 2 is the dive number and last
    ''' page joined by ajd.alo.aQ. Field 3 holds the sensor, camera and gas-analyser flags joined by
    ''' ajd.alo.aQ. Fields 4 onward hold the keys. Example, writing E and Q for the two separators:
    ''' H E 1 E 5 Q 2 E True Q False Q True E K1.
    ''' </summary>
    Public Function SaveLicenseParameters() As String
        Dim strb As New StringBuilder
        strb.Append(ajd.alo.Mw())
        strb.Append(ajd.alo.Eu())
        strb.Append(ComboBoxLicenceKey.SelectedIndex)
        strb.Append(ajd.alo.Eu())
        strb.Append(pHandler.ReportDiveNbr)
        strb.Append(ajd.alo.aQ())
        strb.Append(pHandler.predivelastpage)
        strb.Append(ajd.alo.Eu())
        strb.Append(CB_ShowSensor.Checked.ToString)
        strb.Append(ajd.alo.aQ())
        strb.Append(CB_ShowCamera.Checked.ToString)
        strb.Append(ajd.alo.aQ())
        strb.Append(CB_ShowGasAnalyser.Checked.ToString)
        ' The entry equal to ajd.alo.Ym() is never saved. DeleteLicenceKey refuses to delete it
        ' and adds it back when the list empties.
        For i = 0 To ComboBoxLicenceKey.Items.Count - 1
            If ComboBoxLicenceKey.Items(i).ToString <> ajd.alo.Ym() Then
                strb.Append(ajd.alo.Eu)
                strb.Append(ComboBoxLicenceKey.Items(i).ToString)
            End If
        Next
        Return strb.ToString
    End Function
    ''' <summary>
    ''' Writes the header, the language index and the date-format index. InitLanguage reads these
    ''' back as fields 1 and 2.
    ''' </summary>
    Public Function SaveLanguage() As String
        Dim strb As New StringBuilder
        strb.Append(ajd.alo.Lp())
        strb.Append(ajd.alo.Eu())
        strb.Append(ComboBoxLanguage.SelectedIndex)
        strb.Append(ajd.alo.Eu())
        strb.Append(CB_DateFormat.SelectedIndex)
        Return strb.ToString
    End Function
    ''' <summary>
    ''' Writes the header followed by the three flags, which InitExpire reads back as fields 1 to 3.
    ''' </summary>
    Public Function SaveExpireDate() As String
        Dim strb As New StringBuilder
        strb.Append(ajd.alo.MX())
        strb.Append(ajd.alo.Eu())
        strb.Append(ExpireShowed(0).ToString)
        strb.Append(ajd.alo.Eu())
        strb.Append(ExpireShowed(1).ToString)
        strb.Append(ajd.alo.Eu())
        strb.Append(ExpireShowed(2).ToString)
        Return strb.ToString
    End Function

    Public Sub InitLicenseParameters(Params As String)
        Dim tmpstrb() As String
        tmpstrb = Split(Params, ajd.alo.Eu)
        ' At least four fields are needed for the current layout and the older one. Anything
        ' shorter falls back to defaults.
        If tmpstrb.Count < 4 Then
            DefaultLicenseParams()
            Exit Sub
        End If
        Try
            ' A non-numeric field 1 jumps to the outer Catch, so the whole record falls back to
            ' DefaultLicenseParams.
            pHandler.licenseindex = Integer.Parse(tmpstrb(1))
            Dim strb() As String
            Try
                Dim tmpstrb2() As String
                ' An older record keeps the dive number and last page as two separate fields,
                ' fields 2 and 3. Splitting field 2 then yields one part, tmpstrb2(1) throws, and
                ' the Catch reads them from fields 2 and 3 instead. ReportDiveNbr, set just before
                ' the throw, is overwritten there.
                tmpstrb2 = Split(tmpstrb(2), ajd.alo.aQ)
                pHandler.ReportDiveNbr = tmpstrb2(0)
                pHandler.predivelastpage = tmpstrb2(1)
            Catch ex As Exception
                Try
                    pHandler.ReportDiveNbr = tmpstrb(2)
                    pHandler.predivelastpage = tmpstrb(3)
                Catch exw As Exception
                    pHandler.ReportDiveNbr = ajd.alo.EM()
                    pHandler.predivelastpage = ajd.alo.iy()
                End Try
            End Try

            ' In an older record, field 3 is the page number. Boolean.Parse then fails and both
            ' check boxes default to checked.
            strb = Split(tmpstrb(3), ajd.alo.aQ)
            Try
                CB_ShowSensor.Checked = Boolean.Parse(strb(0))
                CB_ShowCamera.Checked = Boolean.Parse(strb(1))
            Catch ex As Exception
                CB_ShowSensor.Checked = True
                CB_ShowCamera.Checked = True
            End Try
            ' The gas-analyser flag is parsed separately, so a record with only two flags still
            ' restores the sensor and camera choices. The missing third flag defaults to checked.
            Try
                CB_ShowGasAnalyser.Checked = Boolean.Parse(strb(2))
            Catch ex As Exception
                CB_ShowGasAnalyser.Checked = True
            End Try
            ' Keys are appended to the existing items without clearing them first. Calling this
            ' twice would list every key twice.
            For i = 4 To tmpstrb.Count - 1
                ComboBoxLicenceKey.Items.Add(tmpstrb(i))
            Next
        Catch ex As Exception
            DefaultLicenseParams()
        End Try
    End Sub
    Public Sub InitLanguage(Params As String)
        Dim tmpstrb() As String
        tmpstrb = Split(Params, ajd.alo.Eu)
        ' With exactly two fields, tmpstrb(2) is out of range. The Catch below then resets the
        ' date format to index 0.
        If tmpstrb.Count >= 2 Then
            Try
                ComboBoxLanguage.SelectedIndex = Integer.Parse(tmpstrb(1))
            Catch ex As Exception
                ComboBoxLanguage.SelectedIndex = 0
            End Try
            Try
                CB_DateFormat.SelectedIndex = Integer.Parse(tmpstrb(2))
            Catch ex As Exception
                CB_DateFormat.SelectedIndex = 0
            End Try

        End If
    End Sub
    Public Sub InitExpire(Params As String)
        Dim tmpstrb() As String
        tmpstrb = Split(Params, ajd.alo.Eu)
        ' A record of exactly three fields also ends up reset, because tmpstrb(3) throws inside
        ' the Try.
        If tmpstrb.Count < 3 Then
            ReDim ExpireShowed(2)
            Exit Sub
        End If
        Try
            ExpireShowed(0) = Boolean.Parse(tmpstrb(1))
            ExpireShowed(1) = Boolean.Parse(tmpstrb(2))
            ExpireShowed(2) = Boolean.Parse(tmpstrb(3))
        Catch ex As Exception
            ReDim ExpireShowed(2)
        End Try
    End Sub
    ''' <summary>
    ''' Leaves CB_ShowGasAnalyser, pHandler.licenseindex and the key list unchanged.
    ''' </summary>
    Public Sub DefaultLicenseParams()
        pHandler.ReportDiveNbr = 1
        pHandler.predivelastpage = 0
        CB_ShowSensor.Checked = True
        CB_ShowCamera.Checked = True
    End Sub
    ''' <summary>
    ''' Overloads Language(String) by signature. On a language change it only forwards to
    ''' pHandler.Language().
    ''' </summary>
    Private Sub Language(sender As Object, e As EventArgs) Handles ComboBoxLanguage.SelectedIndexChanged
        pHandler.Language()
    End Sub
    Private Sub ShowErrorLog(sender As Object, e As EventArgs) Handles ButtonErrorLog.Click
        FormErrorLog.ShowDialog()
    End Sub
    Private Sub License(sender As Object, e As EventArgs) Handles B_ApplyLicense.Click
        pHandler.License()
    End Sub
    ''' <summary>
    ''' Checks the typed key without storing it. The key counts as found when its SerialNo matches
    ''' any device serial, or when the text equals ajd.alo.gf() or ajd.alo.gG(). Those two texts
    ''' only count if the loop runs, so they need deviceqty greater than 0.
    ''' </summary>
    Private Sub CheckLicence(sender As Object, e As EventArgs) Handles ButtonLicenceValidateNew.Click
        'check if licence is valid
        Dim foundinserials As Boolean = False
        LK.KeyCode = TextBoxLicenceKeyNew.Text.ToUpper
        Dim strlic As String
        For i = 0 To deviceqty - 1
            If (LK.SerialNo.ToString = Serial(i).SerialNumber.Text) = True Or TextBoxLicenceKeyNew.Text = ajd.alo.gf() Or TextBoxLicenceKeyNew.Text = ajd.alo.gG() Then
                foundinserials = True
            End If
            ' When NewParams.SystemType is 2, the serial can also come from the query ajd.alo.mc.
            ' This is re-run on every pass of the device loop.
            If NewParams.SystemType = 2 Then
                'maybe this licence key is created on old DDM and not in serialnumber
                Dim moSearcher As ManagementObjectSearcher = New ManagementObjectSearcher(ajd.alo.mc)
                Dim ssn As New StringBuilder

                Dim manageObj As ManagementObject

                For Each manageObj In moSearcher.Get
                    Dim foundhitachi As Boolean = False
                    Dim newserial As String = ajd.alo.ap
                    ' An object qualifies only if the property named ajd.alo.mD contains
                    ' ajd.alo.md and the property named ajd.alo.mE supplies a value. Errors
                    ' reading a property are swallowed, so that property is simply ignored.
                    For Each prope As PropertyData In manageObj.Properties
                        Try
                            If prope.Name = ajd.alo.mD Then
                                If prope.Value.ToString.Contains(ajd.alo.md) Then foundhitachi = True
                            End If
                            If prope.Name = ajd.alo.mE Then
                                newserial = prope.Value.ToString
                            End If
                        Catch ex As Exception
                        End Try
                    Next
                    If foundhitachi = True And newserial <> ajd.alo.ap Then
                        Try
                            ' Takes part 2 after splitting on ajd.alo.cM, then part 0 after
                            ' splitting on ajd.alo.kV. If it starts with the two characters of
                            ' ajd.alo.me, those are dropped and the next six are kept. Example:
                            ' those two characters followed by 12345678 gives 123456. Too few
                            ' parts or characters throw, and the Catch just skips the object.
                            Dim tempstr2() As String = Split(Split(newserial, ajd.alo.cM)(2), ajd.alo.kV)
                            If tempstr2(0).Substring(0, 2) = ajd.alo.me Then
                                Dim newserialstr As String = tempstr2(0).Remove(0, 2)
                                newserialstr = newserialstr.Substring(0, 6)
                                ssn.Append(newserialstr)
                                ssn.Append(ajd.alo.mF)
                                If (LK.SerialNo.ToString = newserialstr) = True Then
                                    foundinserials = True
                                End If
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                Next


            End If

        Next
        ' Note that ajd.alo.gF is a different member from ajd.alo.gf. An unmatched key equal to gF
        ' shows status 0 and may still be stored. Any other unmatched key shows status 1 and
        ' cannot be stored.
        If foundinserials = False Then
            If TextBoxLicenceKeyNew.Text = ajd.alo.gF And deviceqty > 0 Then
                LabelLicenseStatus1New.Text = strlicensestatus0
                LabelLicenseExpDate1New.Text = ajd.alo.ap
                LabelLicenseDaysLeft1New.Text = ajd.alo.ap
                ButtonLicenceStoreNew.Enabled = True
                ButtonLicenceStoreNew.FlatStyle = FlatStyle.Standard
                Exit Sub
            Else
                LabelLicenseStatus1New.Text = strlicensestatus1
                LabelLicenseExpDate1New.Text = ajd.alo.ap()
                LabelLicenseDaysLeft1New.Text = ajd.alo.ap()
                ButtonLicenceStoreNew.Enabled = False
                ButtonLicenceStoreNew.FlatStyle = FlatStyle.Flat
                Exit Sub
            End If
        End If
        ' The first eight characters of ProductID are split 4, 2 and 2, rejoined with ajd.alo.aj,
        ' and parsed with format ajd.alo.b using invariant culture.
        strlic = LK.ProductID.ToString
        If TextBoxLicenceKeyNew.Text <> ajd.alo.gf() And TextBoxLicenceKeyNew.Text <> ajd.alo.gG() Then
            Dim t As DateTime = DateTime.ParseExact(
            strlic.Substring(0, 4) & ajd.alo.aj & strlic.Substring(4, 2) & ajd.alo.aj & strlic.Substring(6, 2), ajd.alo.b, DateTimeFormatInfo.InvariantInfo)
            LabelLicenseExpDate1New.Text = FormatDate(t)
            ' The parsed date has no time of day, while Now does, so the result is fractional. The
            ' +1 counts the expiry day itself. Example: expiry today and the time 15:00 gives
            ' -0.625 + 1 = 0.375, which is still valid.
            LabelLicenseDaysLeft1New.Text = (t.Subtract(Now).TotalDays + 1).ToString(ajd.alo.mG)
        Else
            ' The two keys matched by text get a fixed 365 days and skip date parsing. Their
            ' expiry-date label keeps whatever it showed before.
            LabelLicenseDaysLeft1New.Text = 365
        End If
        ' The label text is converted back to a number here. Any value of 0 or more counts as
        ' valid, and a negative one shows status 3 with storing disabled.
        If LabelLicenseDaysLeft1New.Text >= 0 Then
            LabelLicenseStatus1New.Text = strlicensestatus2
            ButtonLicenceStoreNew.Enabled = True
            ButtonLicenceStoreNew.FlatStyle = FlatStyle.Standard
            Exit Sub
        End If
        LabelLicenseStatus1New.Text = strlicensestatus3
        ButtonLicenceStoreNew.Enabled = False
        ButtonLicenceStoreNew.FlatStyle = FlatStyle.Flat
    End Sub
    ''' <summary>
    ''' Only reachable after CheckLicence has enabled the button. The key is added and selected
    ''' before pHandler.License and SaveSystemInfo run. The input area is reset and the button
    ''' disabled, so the next key must be validated again.
    ''' </summary>
    Private Sub StoreLicenceKey(sender As Object, e As EventArgs) Handles ButtonLicenceStoreNew.Click
        ComboBoxLicenceKey.Items.Add(TextBoxLicenceKeyNew.Text)
        ComboBoxLicenceKey.SelectedItem = TextBoxLicenceKeyNew.Text
        TextBoxLicenceKeyNew.Text = ajd.alo.ap
        LabelLicenseStatus1New.Text = strlicensestatus0
        LabelLicenseExpDate1New.Text = ajd.alo.ap()
        LabelLicenseDaysLeft1New.Text = ajd.alo.ap()
        ButtonLicenceStoreNew.Enabled = False
        ButtonLicenceStoreNew.FlatStyle = FlatStyle.Flat
        pHandler.License()
        Call pHandler.SaveSystemInfo()
    End Sub
    Private Sub DeleteLicenceKey(sender As Object, e As EventArgs) Handles ButtonLicenseDelete.Click
        Dim tmpmsg As DialogResult
        ' The entry equal to ajd.alo.Ym() cannot be deleted. Only a message in the current
        ' language is shown.
        If ComboBoxLicenceKey.SelectedItem.ToString = ajd.alo.Ym() Then
            Select Case currentLanguage
                Case ajd.alo.bE()
                    MessageBox.Show(ajd.alo.yf)
                Case LCase(ajd.alo.be())
                    MessageBox.Show(ajd.alo.yG)
                Case ajd.alo.bF()
                    MessageBox.Show(ajd.alo.yg)
                Case Else
                    MessageBox.Show(ajd.alo.yH)
            End Select
            Exit Sub
        End If
        Select Case currentLanguage
            Case ajd.alo.bE()
                tmpmsg = MessageBox.Show(ajd.alo.yh, ajd.alo.ec, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Case LCase(ajd.alo.be())
                tmpmsg = MessageBox.Show(ajd.alo.yI, ajd.alo.PZ, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Case ajd.alo.bF()
                tmpmsg = MessageBox.Show(ajd.alo.yi, ajd.alo.XX, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Case Else
                tmpmsg = MessageBox.Show(ajd.alo.yJ, ajd.alo.ec, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        End Select


        ' After removal, the last item is selected. Example: with three keys, deleting the middle
        ' one selects index 1. Deleting the only key inserts the ajd.alo.Ym() entry and selects it
        ' at index 0.
        If tmpmsg = DialogResult.Yes Then
            ComboBoxLicenceKey.Items.RemoveAt(ComboBoxLicenceKey.SelectedIndex)
            If ComboBoxLicenceKey.Items.Count = 0 Then
                ComboBoxLicenceKey.Items.Add(ajd.alo.Ym())
            End If
            ComboBoxLicenceKey.SelectedIndex = ComboBoxLicenceKey.Items.Count - 1
            pHandler.License()
        End If
    End Sub
    ''' <summary>
    ''' Must run after Init, because every branch loops over Serial. Besides the captions, it
    ''' replaces the four status texts that CheckLicence and StoreLicenceKey show later. Its last
    ''' step recomputes the status of the selected stored key.
    ''' </summary>
    Public Sub Language(_language As String)
        currentLanguage = _language
        Select Case currentLanguage
            Case ajd.alo.bE()
                GroupBoxLanguage.Text = ajd.alo.yj()
                GroupBoxLicense.Text = ajd.alo.yK()
                LabelLicenseKey.Text = ajd.alo.yk()
                LabelLicenseStatus0.Text = ajd.alo.yL()
                LabelLicenseExpDate0.Text = ajd.alo.yl()
                LabelLicenseDaysLeft0.Text = ajd.alo.yM()

                GroupBoxLicenseNew.Text = ajd.alo.ym()
                LabelLicenseKeyNew.Text = ajd.alo.yk()
                LabelLicenseStatus0New.Text = ajd.alo.yL()
                LabelLicenseExpDate0New.Text = ajd.alo.yl()
                LabelLicenseDaysLeft0New.Text = ajd.alo.yM()

                B_ApplyLicense.Text = ajd.alo.PY()
                ButtonLicenseDelete.Text = ajd.alo.Lu()
                ButtonLicenceValidateNew.Text = ajd.alo.yN()
                ButtonLicenceStoreNew.Text = ajd.alo.yn()
                strlicensestatus0 = ajd.alo.yO()
                strlicensestatus1 = ajd.alo.yo()
                strlicensestatus2 = ajd.alo.yP()
                strlicensestatus3 = ajd.alo.yp()
                GroupBoxTechnical.Text = ajd.alo.yQ()
                LabelSoftWareVersion0.Text = ajd.alo.yq()
                ButtonErrorLog.Text = ajd.alo.yR()
                GB_Startup.Text = ajd.alo.yr()
                CB_ShowCamera.Text = ajd.alo.yS()
                CB_ShowSensor.Text = ajd.alo.ys()
                CB_ShowGasAnalyser.Text = ajd.alo.yT()
                GroupBox1.Text = ajd.alo.yt()
                Button1.Text = ajd.alo.cX()
                GroupBox2.Text = ajd.alo.yU()
                ' Device captions are 1-based. Serial(0) is labelled with the number 1 between a
                ' prefix and a suffix.
                For i = 0 To deviceqty - 1
                    Serial(i).LabelDataSerials2.Text = ajd.alo.yu & (i + 1).ToString & ajd.alo.iR
                Next
            ' The current language is compared with the lowercased ajd.alo.be(), while the other
            ' cases are compared as returned. DeleteLicenceKey uses the same three tests.
            Case LCase(ajd.alo.be())
                GroupBoxLanguage.Text = ajd.alo.yV
                GroupBoxLicense.Text = ajd.alo.yv()
                LabelLicenseKey.Text = ajd.alo.yW()
                LabelLicenseStatus0.Text = ajd.alo.yw
                LabelLicenseExpDate0.Text = ajd.alo.yX
                LabelLicenseDaysLeft0.Text = ajd.alo.yx()

                GroupBoxLicenseNew.Text = ajd.alo.yY()
                LabelLicenseKeyNew.Text = ajd.alo.yW()
                LabelLicenseStatus0New.Text = ajd.alo.yw()
                LabelLicenseExpDate0New.Text = ajd.alo.yX()
                LabelLicenseDaysLeft0New.Text = ajd.alo.yx()

                B_ApplyLicense.Text = ajd.alo.pI
                ButtonLicenseDelete.Text = ajd.alo.lD()
                ButtonLicenceValidateNew.Text = ajd.alo.yy()
                ButtonLicenceStoreNew.Text = ajd.alo.yZ()
                strlicensestatus0 = ajd.alo.yz()
                strlicensestatus1 = ajd.alo.ZA()
                strlicensestatus2 = ajd.alo.Za()
                strlicensestatus3 = ajd.alo.ZB()
                GroupBoxTechnical.Text = ajd.alo.Zb()
                LabelSoftWareVersion0.Text = ajd.alo.ZC()
                ButtonErrorLog.Text = ajd.alo.Zc
                GB_Startup.Text = ajd.alo.ZD()
                CB_ShowCamera.Text = ajd.alo.Zd()
                CB_ShowSensor.Text = ajd.alo.ZE()
                CB_ShowGasAnalyser.Text = ajd.alo.Ze()
                GroupBox1.Text = ajd.alo.ZF()
                Button1.Text = ajd.alo.cz()
                GroupBox2.Text = ajd.alo.Zf()
                For i = 0 To deviceqty - 1
                    Serial(i).LabelDataSerials2.Text = ajd.alo.ZG & (i + 1).ToString & ajd.alo.iR
                Next
            Case ajd.alo.bF()
                GroupBoxLanguage.Text = ajd.alo.Zg()
                GroupBoxLicense.Text = ajd.alo.ZH()
                LabelLicenseKey.Text = ajd.alo.Zh()
                LabelLicenseStatus0.Text = ajd.alo.Bi()
                LabelLicenseExpDate0.Text = ajd.alo.ZI()
                LabelLicenseDaysLeft0.Text = ajd.alo.Zi()

                GroupBoxLicenseNew.Text = ajd.alo.ZJ()
                LabelLicenseKeyNew.Text = ajd.alo.Zh()
                LabelLicenseStatus0New.Text = ajd.alo.Bi()
                LabelLicenseExpDate0New.Text = ajd.alo.ZI()
                LabelLicenseDaysLeft0New.Text = ajd.alo.Zi()

                B_ApplyLicense.Text = ajd.alo.Zj()
                ButtonLicenseDelete.Text = ajd.alo.ZK()
                ButtonLicenceValidateNew.Text = ajd.alo.Zk()
                ButtonLicenceStoreNew.Text = ajd.alo.ZL()
                strlicensestatus0 = ajd.alo.Zl()
                strlicensestatus1 = ajd.alo.ZM()
                strlicensestatus2 = ajd.alo.Zm()
                strlicensestatus3 = ajd.alo.ZN()
                GroupBoxTechnical.Text = ajd.alo.Zn()
                LabelSoftWareVersion0.Text = ajd.alo.ZO
                ButtonErrorLog.Text = ajd.alo.Zo
                GB_Startup.Text = ajd.alo.ZP()
                CB_ShowCamera.Text = ajd.alo.Zp()
                CB_ShowSensor.Text = ajd.alo.ZQ()
                CB_ShowGasAnalyser.Text = ajd.alo.Zq()
                GroupBox1.Text = ajd.alo.ZR()
                Button1.Text = ajd.alo.DC()
                GroupBox2.Text = ajd.alo.Zr()
                For i = 0 To deviceqty - 1
                    Serial(i).LabelDataSerials2.Text = ajd.alo.ZS & (i + 1).ToString & ajd.alo.Zs
                Next
            Case Else
                GroupBoxLanguage.Text = ajd.alo.xZ()
                GroupBoxLicense.Text = ajd.alo.Ya()
                LabelLicenseKey.Text = ajd.alo.YJ()
                LabelLicenseStatus0.Text = ajd.alo.YI()
                LabelLicenseExpDate0.Text = ajd.alo.ZT()
                LabelLicenseDaysLeft0.Text = ajd.alo.YM()

                GroupBoxLicenseNew.Text = ajd.alo.Zt()
                LabelLicenseKeyNew.Text = ajd.alo.YJ()
                LabelLicenseStatus0New.Text = ajd.alo.YI()
                LabelLicenseExpDate0New.Text = ajd.alo.ZT()
                LabelLicenseDaysLeft0New.Text = ajd.alo.YM()

                B_ApplyLicense.Text = ajd.alo.Yb()
                ButtonLicenseDelete.Text = ajd.alo.Yc()
                ButtonLicenceValidateNew.Text = ajd.alo.Yf()
                ButtonLicenceStoreNew.Text = ajd.alo.Ye()
                strlicensestatus0 = ajd.alo.xW()
                strlicensestatus1 = ajd.alo.xw()
                strlicensestatus2 = ajd.alo.xX()
                strlicensestatus3 = ajd.alo.xx()
                GroupBoxTechnical.Text = ajd.alo.Yr()
                LabelSoftWareVersion0.Text = ajd.alo.YV
                ButtonErrorLog.Text = ajd.alo.Zo
                GB_Startup.Text = ajd.alo.YW()
                CB_ShowCamera.Text = ajd.alo.ZU()
                CB_ShowSensor.Text = ajd.alo.Zu()
                CB_ShowGasAnalyser.Text = ajd.alo.YX()
                GroupBox1.Text = ajd.alo.yt
                Button1.Text = ajd.alo.cs()
                GroupBox2.Text = ajd.alo.ZV()
                For i = 0 To deviceqty - 1
                    Serial(i).LabelDataSerials2.Text = ajd.alo.ZS & (i + 1).ToString & ajd.alo.Zv
                Next
        End Select
        ' Uses pHandler.LK, not this page's LK, and checks only the serial match and the two key
        ' texts. There is no expiry check, so a matched key shows status 2 whatever its date.
        Dim isfoundinserials As Boolean = False
        For i As Integer = 0 To deviceqty - 1
            If (pHandler.LK.SerialNo.ToString = Serial(i).SerialNumber.Text) = True Or ComboBoxLicenceKey.SelectedItem.ToString = ajd.alo.gf() Or ComboBoxLicenceKey.SelectedItem.ToString = ajd.alo.gG() Then
                isfoundinserials = True
            End If

        Next
        If isfoundinserials = False Then
            If ComboBoxLicenceKey.SelectedItem.ToString = ajd.alo.gF() Then
                LabelLicenseStatus1.Text = strlicensestatus0
            Else
                LabelLicenseStatus1.Text = strlicensestatus1
            End If
        Else
            LabelLicenseStatus1.Text = strlicensestatus2
        End If
    End Sub
    ''' <summary>
    ''' Exceptions from showing the keyboard are swallowed, so a failure there never blocks typing
    ''' into the box.
    ''' </summary>
    Private Sub OpenVirtualKeyboard(sender As Object, e As EventArgs) Handles TextBoxLicenceKeyNew.Click
        Try
            If NewParams.ShowVirtualKeyboard = True Then
                VirtualKeyboard.ShowVirtualKeyboard()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The button text doubles as the on/off state. Text equal to ajd.alo.ap means off, and each
    ''' click flips both the text and NewParams.ShowVirtualKeyboard.
    ''' </summary>
    Private Sub B_Touch_Click(sender As Object, e As EventArgs) Handles B_Touch.Click
        If B_Touch.Text = ajd.alo.ap Then
            B_Touch.Text = ajd.alo.ge
            NewParams.ShowVirtualKeyboard = True
        Else
            B_Touch.Text = ajd.alo.ap
            NewParams.ShowVirtualKeyboard = False
        End If
    End Sub
    ''' <summary>
    ''' Saves user info first, then system info.
    ''' </summary>
    Private Sub SaveUserSystemInfo(sender As Object, e As EventArgs) Handles Button1.Click
        Call pHandler.SaveUserInfo()
        Call pHandler.SaveSystemInfo()
    End Sub
    ''' <summary>
    ''' The unchanged item text goes to My.Settings.DateFormat. Two ReplaceLCase substitutions,
    ''' applied in order, then give GasAnalyzerDateFormat, so the second works on the output of the
    ''' first.
    ''' </summary>
    Private Sub SelectDateFormat(sender As Object, e As EventArgs) Handles CB_DateFormat.SelectedIndexChanged
        Dim tempstr As String = CB_DateFormat.SelectedItem.ToString
        My.Settings.DateFormat = tempstr
        tempstr = ReplaceLCase(tempstr, ajd.alo.ZW(), ajd.alo.Zw())
        tempstr = ReplaceLCase(tempstr, ajd.alo.fW(), ajd.alo.ZX())
        GasAnalyzerDateFormat = tempstr

    End Sub

    'Other names the program uses for the controls of this page
    Public ReadOnly Property ComboBoxLicense As ComboBox
        Get
            Return ComboBoxLicenceKey
        End Get
    End Property
    ''' <summary>
    ''' ComboBoxLicense, LicenseKeyComboBox and CB_options all return the same ComboBoxLicenceKey
    ''' instance. A change through any of them affects the list that SaveLicenseParameters writes.
    ''' </summary>
    Public ReadOnly Property LicenseKeyComboBox As ComboBox
        Get
            Return ComboBoxLicenceKey
        End Get
    End Property
    Public ReadOnly Property CB_options As ComboBox
        Get
            Return ComboBoxLicenceKey
        End Get
    End Property
    ''' <summary>
    ''' LanguageChoice, LanguageCombo and CB_Language all return ComboBoxLanguage. Changing its
    ''' index through them also fires the Language handler.
    ''' </summary>
    Public ReadOnly Property LanguageChoice As ComboBox
        Get
            Return ComboBoxLanguage
        End Get
    End Property
    Public ReadOnly Property LanguageCombo As ComboBox
        Get
            Return ComboBoxLanguage
        End Get
    End Property
    Public ReadOnly Property CB_Language As ComboBox
        Get
            Return ComboBoxLanguage
        End Get
    End Property
    Public ReadOnly Property LicenseStatus As Label
        Get
            Return LabelLicenseStatus1
        End Get
    End Property
    ''' <summary>
    ''' The property names differ from what they return. ProductID gives the expiry-date label, and
    ''' ExpirationDate gives the days-left label.
    ''' </summary>
    Public ReadOnly Property ProductID As Label
        Get
            Return LabelLicenseExpDate1
        End Get
    End Property
    Public ReadOnly Property ExpirationDate As Label
        Get
            Return LabelLicenseDaysLeft1
        End Get
    End Property
    ''' <summary>
    ''' Returns Lb_DataSerials, not the per-device serial controls created by Init.
    ''' </summary>
    Public ReadOnly Property CPUSerialNo As Label
        Get
            Return Lb_DataSerials
        End Get
    End Property
    'Start-up choices: cameras, depth sensors, gas analysers
    Public ReadOnly Property CB_HDCameras As CheckBox
        Get
            Return CB_ShowCamera
        End Get
    End Property
    ''' <summary>
    ''' Although named like radio buttons, these return the same check boxes that
    ''' InitLicenseParameters and SaveLicenseParameters read and write.
    ''' </summary>
    Public ReadOnly Property RadioButtonVideo As CheckBox
        Get
            Return CB_ShowCamera
        End Get
    End Property
    Public ReadOnly Property CB_DepthSensors As CheckBox
        Get
            Return CB_ShowSensor
        End Get
    End Property
    Public ReadOnly Property RadioButtonDepth As CheckBox
        Get
            Return CB_ShowSensor
        End Get
    End Property
    Public ReadOnly Property CB_GasAnalysers As CheckBox
        Get
            Return CB_ShowGasAnalyser
        End Get
    End Property
    ''' <summary>
    ''' Returns the gas-analyser check box, so reading it gives the gas-analyser start-up choice.
    ''' </summary>
    Public ReadOnly Property RadioButtonNoLicense As CheckBox
        Get
            Return CB_ShowGasAnalyser
        End Get
    End Property
End Class

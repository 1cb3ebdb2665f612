Imports System.Reflection

''' <summary>
''' The licence page (UC_OptionsLicensePage) and the gates that a licence opens. The page is plain
''' WinForms and is hosted in a shown form, so its buttons are clicked as a user clicks them. The
''' controls are the designer's Friend fields; they are reached by name. Every key is refused: the
''' key decoder is a stand-in that decodes no key.
''' </summary>
Public Class LicencePageTests

    ' The visible text of a key value, as a user could type it.
    Private Shared Function Typed(key As String) As String
        Return New String(key.Where(Function(c) Not Char.IsControl(c)).ToArray())
    End Function

    <Fact>
    Public Sub EnteredKeysAndEmptyEntryAreRefused()
        Module_Video.deviceqty = 1
        Try
            Using f As New Form, page As New UC_OptionsLicensePage()
                f.Controls.Add(page)
                page.Init()
                page.Serial(0).SerialNumber.Text = "1234567"
                f.Show()
                For Each key In {"ABCD-1234-EFGH-5678", "", Typed(ajd.alo.gF), Typed(ajd.alo.gG)}
                    Ctl(Of TextBox)(page, "TextBoxLicenceKeyNew").Text = key
                    Ctl(Of Button)(page, "ButtonLicenceValidateNew").PerformClick()
                    Assert.Equal(page.strlicensestatus1, Ctl(Of Label)(page, "LabelLicenseStatus1New").Text)
                    Assert.False(Ctl(Of Button)(page, "ButtonLicenceStoreNew").Enabled, "Store enabled for key '" & key & "'")
                Next
            End Using
        Finally
            Module_Video.deviceqty = 0
        End Try
    End Sub

    <Fact>
    Public Sub ExpiryWarningFlagsAreSavedAndReadBack()
        Using page As New UC_OptionsLicensePage(), back As New UC_OptionsLicensePage()
            page.ExpireShowed = {True, False, True}
            back.InitExpire(page.SaveExpireDate())
            Assert.Equal({True, False, True}, back.ExpireShowed)
            ' A line without the three flags resets them: every warning band is shown again.
            back.InitExpire(ajd.alo.MX & ajd.alo.Eu & "True")
            Assert.Equal({False, False, False}, back.ExpireShowed)
        End Using
    End Sub

    <Fact>
    Public Sub ChosenDateFormatIsSavedAndGasAnalyserFormatFollowsIt()
        Using page As New UC_OptionsLicensePage()
            Dim formats = Ctl(Of ComboBox)(page, "CB_DateFormat")
            formats.SelectedIndex = 3
            Assert.Equal(formats.Items(3).ToString(), GasAnalyzerDateFormat)
            Assert.EndsWith(ajd.alo.Eu & "3", page.SaveLanguage())
        End Using
    End Sub

    <Fact>
    Public Sub ErrorLogButtonOpensTheLogWindow()
        Dim shown As Boolean = False
        Using f As New Form, page As New UC_OptionsLicensePage(), t As New System.Windows.Forms.Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   t.Stop()
                                   shown = FormErrorLog.Visible
                                   FormErrorLog.Close()
                               End Sub
            f.Controls.Add(page)
            f.Show()
            t.Start()
            Ctl(Of Button)(page, "ButtonErrorLog").PerformClick()
        End Using
        Assert.True(shown)
    End Sub

    <Fact>
    Public Sub DecoTablesStayLockedWithoutAValidLicence()
        ' License() passes registered = False whenever no key is valid; neither the licence names nor
        ' the option flags open a table group then.
        Using planning As New UC_DivePlanning()
            planning.LicenseOptions(False, TalneVik.Language.Warning_LB_Unit_LicenseB, True, True, True, True, True, False)
            Dim tables = Ctl(Of ComboBox)(planning, "Cb_DecoTables")
            Assert.DoesNotContain(TalneVik.Language.Entry_LB_Unit_Trimix, tables.Items.Cast(Of Object).Select(Function(o) o.ToString()))
            Assert.DoesNotContain(TalneVik.Language.Entry_LB_Unit_Oxygene, tables.Items.Cast(Of Object).Select(Function(o) o.ToString()))
        End Using
    End Sub
End Class

''' <summary>
''' The parts of the licence page that go through the main window (pHandler = Frm1_Main): the key list,
''' the selected key and the start-up check boxes in the system-config line, and the status shown for
''' the selected key. Frm1_Main holds the WPF tab host, which does not load under Mono, so these
''' run on Windows only; under Mono they are skipped.
''' </summary>
Public Class LicencePageMainWindowTests

    <WindowsFact>
    Public Sub KeyListSelectionAndStartupChoicesAreSavedAndReadBack()
        Using page As New UC_OptionsLicensePage(), back As New UC_OptionsLicensePage()
            page.LicenseKeyComboBox.Items.Add("KEY-A")
            page.LicenseKeyComboBox.Items.Add("KEY-B")
            page.LicenseKeyComboBox.SelectedIndex = 2
            page.CB_DepthSensors.Checked = False
            back.InitLicenseParameters(page.SaveLicenseParameters())
            Assert.Equal({ajd.alo.Ym, "KEY-A", "KEY-B"}, back.LicenseKeyComboBox.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray())
            Assert.Equal(2, pHandler.licenseindex)
            Assert.False(back.CB_DepthSensors.Checked)
        End Using
    End Sub

    <WindowsFact>
    Public Sub StartupChoicesAreReadBackWhenNoKeyIsStored()
        Using page As New UC_OptionsLicensePage(), back As New UC_OptionsLicensePage()
            page.CB_HDCameras.Checked = False
            back.InitLicenseParameters(page.SaveLicenseParameters())
            Assert.False(back.CB_HDCameras.Checked)
        End Using
    End Sub

    <WindowsFact>
    Public Sub StoredKeyShowsTheNoLicenceStatus()
        Module_Video.deviceqty = 1
        Try
            Using page As New UC_OptionsLicensePage()
                page.Init()
                page.Serial(0).SerialNumber.Text = "1234567"
                page.LicenseKeyComboBox.Items.Add("ABCD-1234-EFGH-5678")
                For Each index In {0, 1}
                    page.LicenseKeyComboBox.SelectedIndex = index
                    page.Language(ajd.alo.FD)
                    Assert.Equal(page.strlicensestatus1, page.LicenseStatus.Text)
                Next
            End Using
        Finally
            Module_Video.deviceqty = 0
        End Try
    End Sub
End Class

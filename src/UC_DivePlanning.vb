''' <summary>
''' A Windows Forms user control that collects a planned dive (depth, bottom time, a decompression
''' table, an optional nitrox mix, and optional repetitive-dive inputs) and derives values from them
''' for other code to read. Control events copy input into public fields such as PlannedDepth and
''' PlannedBottomTime. CalcNitrox then refreshes the equivalent depth, PPO2 and PRT boxes, and
''' CalcDecompressionParameter recomputes the repetitive-dive panel for the German (DCIEM-style) or
''' NOAA (Norwegian-table) branch. Those calculations share state through the spinners' Value and
''' Text, with "-" used as a marker, and through the AjustedDecoGroupMultiple and TimePenality
''' fields. CalcEBT later reads that state. LicenseOptions rebuilds the table list and must run
''' before ShowLastDecompressionTable can restore LastTable.
''' </summary>
Public Class UC_DivePlanning
    ''' <summary>
    ''' Picks a speed by substring tests on the selected table name, and the first match wins. A
    ''' German table name that also contains the meter entry takes the German branch. The German
    ''' branch returns 18 when the name's last character equals the FPM entry and 60 otherwise.
    ''' Names matching no entry fall back on the depth unit: 30 for feet and 10 for metres. An item
    ''' must be selected, because SelectedItem.ToString is called on every test.
    ''' </summary>
    Public ReadOnly Property DescentSpeed As Integer

        Get

            If Me.Cb_DecoTables.SelectedItem.ToString.Contains(TalneVik.Language.Entry_LB_Unit_DECOMPRESSION_GERMANY) Then

                Dim TempString As String = Me.Cb_DecoTables.SelectedItem.ToString
                If TempString.Chars(TempString.Length - 1) = TalneVik.Language.Entry_LB_Unit_FPM Then
                    Return 18
                Else
                    Return 60
                End If

            ElseIf Me.Cb_DecoTables.SelectedItem.ToString.Contains(TalneVik.Language.Entry_LB_Unit_Meter) Then

                Return 60

            ElseIf Me.Cb_DecoTables.SelectedItem.ToString.Contains(TalneVik.Language.Entry_LB_Unit_Diamar) Then

                Return 12

            ElseIf Me.Cb_DecoTables.SelectedItem.ToString.Contains(TalneVik.Language.Entry_LB_Unit_DECOMPRESSION_NOAA) Then

                Return 10

            ElseIf Me.Cb_DecoTables.SelectedItem.ToString.Contains(TalneVik.Language.Entry_LB_Unit_Custom) Then

                Return 30

            ElseIf CurrentDepthUnit = DepthUnit.FFW Or CurrentDepthUnit = DepthUnit.FSW Then

                Return 30

            Else

                Return 10

            End If

        End Get

    End Property

    ''' <summary>
    ''' Uses the same branch order and values as DescentSpeed, except that a name containing the
    ''' meter entry gives 30 instead of 60.
    ''' </summary>
    Public ReadOnly Property WaterAscentSpeed As Integer

        Get

            If Me.Cb_DecoTables.SelectedItem.ToString.Contains(TalneVik.Language.Entry_LB_Unit_DECOMPRESSION_GERMANY) Then

                Dim TempString As String = Me.Cb_DecoTables.SelectedItem.ToString
                If TempString.Chars(TempString.Length - 1) = TalneVik.Language.Entry_LB_Unit_FPM Then
                    Return 18
                Else
                    Return 60
                End If

            ElseIf Me.Cb_DecoTables.SelectedItem.ToString.Contains(TalneVik.Language.Entry_LB_Unit_Meter) Then

                Return 30

            ElseIf Me.Cb_DecoTables.SelectedItem.ToString.Contains(TalneVik.Language.Entry_LB_Unit_Diamar) Then

                Return 12

            ElseIf Me.Cb_DecoTables.SelectedItem.ToString.Contains(TalneVik.Language.Entry_LB_Unit_DECOMPRESSION_NOAA) Then

                Return 10

            ElseIf Me.Cb_DecoTables.SelectedItem.ToString.Contains(TalneVik.Language.Entry_LB_Unit_Custom) Then

                Return 30

            ElseIf CurrentDepthUnit = DepthUnit.FFW Or CurrentDepthUnit = DepthUnit.FSW Then

                Return 30

            Else

                Return 10

            End If

        End Get

    End Property

    ''' <summary>
    ''' Uses the same branch order and values as DescentSpeed, except that a name containing the
    ''' meter entry gives 40.
    ''' </summary>
    Public ReadOnly Property ChamberAscentSpeed As Integer

        Get

            If Me.Cb_DecoTables.SelectedItem.ToString.Contains(TalneVik.Language.Entry_LB_Unit_DECOMPRESSION_GERMANY) Then

                Dim TempString As String = Me.Cb_DecoTables.SelectedItem.ToString
                If TempString.Chars(TempString.Length - 1) = TalneVik.Language.Entry_LB_Unit_FPM Then
                    Return 18
                Else
                    Return 60
                End If

            ElseIf Me.Cb_DecoTables.SelectedItem.ToString.Contains(TalneVik.Language.Entry_LB_Unit_Meter) Then

                Return 40

            ElseIf Me.Cb_DecoTables.SelectedItem.ToString.Contains(TalneVik.Language.Entry_LB_Unit_Diamar) Then

                Return 12

            ElseIf Me.Cb_DecoTables.SelectedItem.ToString.Contains(TalneVik.Language.Entry_LB_Unit_DECOMPRESSION_NOAA) Then

                Return 10

            ElseIf Me.Cb_DecoTables.SelectedItem.ToString.Contains(TalneVik.Language.Entry_LB_Unit_Custom) Then

                Return 30

            ElseIf CurrentDepthUnit = DepthUnit.FFW Or CurrentDepthUnit = DepthUnit.FSW Then

                Return 30

            Else

                Return 10

            End If

        End Get

    End Property

    ''' <summary>
    ''' Parses the head-chest box on every read, so it reflects whatever the user last typed. The
    ''' key filter below limits that box to digits, comma, period and backspace.
    ''' </summary>
    Public ReadOnly Property HeadChest As Double

        Get
            Return SharedSub.ConvertTextToDouble(Me.Tb_HeadChest.Text)
        End Get

    End Property

    ''' <summary>
    ''' Kept in step with NUD_PlannedDepth by its ValueChanged handler. CalcNitrox and
    ''' CalcDecoPBT_Norway read it.
    ''' </summary>
    Public PlannedDepth As Double = 0


    ''' <summary>
    ''' Written only by CalcNitrox: the nitrox-adjusted depth, or the planned depth itself when
    ''' nitrox is off, clamped at 0. ShowND_Limit uses it as the lookup depth.
    ''' </summary>
    Public PlannedEAD As Double = 0

    ''' <summary>
    ''' True for any table other than the literal "No Decompression" string, which is the default
    ''' value of DecoTable.
    ''' </summary>
    Public ReadOnly Property TableSelected As Boolean
        Get
            If Not Me.DecoTable = "No Decompression" Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' CInt rounds half to even, so an EBT of 32.5 becomes 32 and 33.5 becomes 34.
    ''' </summary>
    Public ReadOnly Property PlannedEBT As Integer
        Get
            Return CInt(CalcEBT(PlannedBottomTime))

        End Get
    End Property

    ''' <summary>
    ''' Mirrors NUD_PlannedBT through its ValueChanged handler. It is used for PRT and for
    ''' PlannedEBT.
    ''' </summary>
    Public PlannedBottomTime As Double = 0

    ''' <summary>
    ''' Mirrors the combo box's selected text, set in Cb_DecoTables_SelectedIndexChanged. Every
    ''' table-dependent branch tests it with Contains.
    ''' </summary>
    Public DecoTable As String = "No Decompression"

    ''' <summary>
    ''' Read only by LicenseOptions, which tries to reselect this table after rebuilding the list.
    ''' </summary>
    Public LastTable As String

    Public Decompression As Boolean = False

    Public NitroxDive As Boolean = False

    ''' <summary>
    ''' Holds 32.0 only until TB_Oxygen.Text is set in the constructor. TextChanged then replaces it
    ''' with the parsed percentage divided by 100, a fraction such as 0.32.
    ''' </summary>
    Public OxygenLevel As Double = 32.0

    Public RepetitiveDive As Boolean = False

    ''' <summary>
    ''' Rebuilt from the two RF spinners as (unit*10 + decimal)/10; for example, unit 1 and decimal
    ''' 3 give 1.3. CalcEBT multiplies the bottom time by it on German tables.
    ''' </summary>
    Private AjustedDecoGroupMultiple As Double = 1.5
    ''' <summary>
    ''' Set by CalcDecoPBT_Norway from the penalty box. CalcEBT adds it to the bottom time on NOAA
    ''' tables.
    ''' </summary>
    Private TimePenality As Double = 0

    ''' <summary>
    ''' The assignments below raise the controls' change events, so the handlers already run here.
    ''' Setting the combo box index fills DecoTable from item 0, and setting the group index runs
    ''' CalcDecompressionParameter while RepetitiveDive is still False.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.NUD_PlannedDepth.Value = 0
        Me.NUD_PlannedBT.Value = 0
        ' Seeds the head-chest box from DepthHeadChest, formatted with the language's one-decimal
        ' format. HeadChest reads this text back.
        Me.Tb_HeadChest.Text = (1.5 * DepthHeadChest / 32.6336).ToString(TalneVik.Language.numberformat1)
        Me.TB_Oxygen.Text = TalneVik.Language.Entry_LB_Unit_DefaultOxygen
        ' Setting the index fires SelectedIndexChanged, which sets DecoTable and the nitrox and
        ' repetitive visibility.
        Me.Cb_DecoTables.SelectedIndex = 0
        Me.CB_DecoGroup.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' Each depth change recalculates the nitrox figures first and then the repetitive panel.
    ''' ShowND_Limit reads PlannedEAD, so that order keeps it current.
    ''' </summary>
    Private Sub NUD_PlannedDepth_ValueChanged(sender As Object, e As EventArgs) Handles NUD_PlannedDepth.ValueChanged
        PlannedDepth = CType(Me.NUD_PlannedDepth.Value, Double)
        CalcNitrox()
        CalcDecompressionParameter()
    End Sub

    ''' <summary>
    ''' Steps 3 in metric units and 5 otherwise, and wraps to Minimum when a step would pass
    ''' Maximum. For example, with Maximum 100 and a step of 3, the value 97 goes to 100, while 98
    ''' wraps to Minimum.
    ''' </summary>
    Private Sub B_PlannedDepthPlus_Click(sender As Object, e As EventArgs) Handles B_PlannedDepthPlus.Click
        Dim Integer1 As Integer

        If CurrentDepthUnit = DepthUnit.MSW Or CurrentDepthUnit = DepthUnit.MFW Then
            Integer1 = 3
        Else
            Integer1 = 5
        End If

        If Me.NUD_PlannedDepth.Value <= Me.NUD_PlannedDepth.Maximum - Integer1 Then

            Me.NUD_PlannedDepth.Value += Integer1
        Else

            ' Wrapping instead of clamping avoids the exception a NumericUpDown throws for a value
            ' above Maximum.
            Me.NUD_PlannedDepth.Value = Me.NUD_PlannedDepth.Minimum
        End If

    End Sub

    ''' <summary>
    ''' The mirror of the plus button: a step below Minimum wraps to Maximum instead of going out of
    ''' range.
    ''' </summary>
    Private Sub B_PlannedDepthMinus_Click(sender As Object, e As EventArgs) Handles B_PlannedDepthMinus.Click
        Dim Integer1 As Integer

        If CurrentDepthUnit = DepthUnit.MSW Or CurrentDepthUnit = DepthUnit.MFW Then
            Integer1 = 3
        Else
            Integer1 = 5
        End If

        If Me.NUD_PlannedDepth.Value >= Me.NUD_PlannedDepth.Minimum + Integer1 Then

            Me.NUD_PlannedDepth.Value -= Integer1
        Else

            Me.NUD_PlannedDepth.Value = Me.NUD_PlannedDepth.Maximum
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the depth handler: store the value, refresh the nitrox figures, then the
    ''' repetitive panel.
    ''' </summary>
    Private Sub NUD_PlannedBT_ValueChanged(sender As Object, e As EventArgs) Handles NUD_PlannedBT.ValueChanged
        PlannedBottomTime = CType(Me.NUD_PlannedBT.Value, Double)
        CalcNitrox()
        CalcDecompressionParameter()
    End Sub

    ''' <summary>
    ''' With whole values, Value &lt; Maximum - 4 means Value + 5 &lt;= Maximum. With Maximum 300,
    ''' 295 steps to 300, and 296 wraps to Minimum.
    ''' </summary>
    Private Sub B_PlannedBTPlus_Click(sender As Object, e As EventArgs) Handles B_PlannedBTPlus.Click
        If Me.NUD_PlannedBT.Value < Me.NUD_PlannedBT.Maximum - 4 Then

            Me.NUD_PlannedBT.Value += 5
        Else

            Me.NUD_PlannedBT.Value = Me.NUD_PlannedBT.Minimum
        End If

    End Sub

    ''' <summary>
    ''' Allows a step of 5 only when Value - 5 stays at or above Minimum, and otherwise wraps to
    ''' Maximum.
    ''' </summary>
    Private Sub B_PlannedBTMinus_Click(sender As Object, e As EventArgs) Handles B_PlannedBTMinus.Click
        If Me.NUD_PlannedBT.Value > Me.NUD_PlannedBT.Minimum + 4 Then

            Me.NUD_PlannedBT.Value -= 5
        Else

            Me.NUD_PlannedBT.Value = Me.NUD_PlannedBT.Maximum
        End If
    End Sub

    ''' <summary>
    ''' The button's own text is the toggle state. Turning decompression off disables the table list
    ''' and selects item 0, which raises SelectedIndexChanged and hides or resets the dependent
    ''' panels.
    ''' </summary>
    Private Sub B_Deco_Click(sender As Object, e As EventArgs) Handles B_Deco.Click
        If Me.B_Deco.Text = TalneVik.Language.Entry_LB_Unit_None Then
            Me.B_Deco.Text = TalneVik.Language.Entry_LB_Unit_Yes
            Me.Decompression = True
            Me.Lb_StrTable0.Enabled = True
            Me.Cb_DecoTables.Enabled = True
        Else
            Me.B_Deco.Text = TalneVik.Language.Entry_LB_Unit_None
            Me.Decompression = False
            Me.Lb_StrTable0.Enabled = False
            Me.Cb_DecoTables.Enabled = False
            Me.Cb_DecoTables.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Restores a saved table only if it is still in the list after LicenseOptions. A table that is
    ''' missing or Nothing falls back to item 0.
    ''' </summary>
    Private Sub ShowLastDecompressionTable(Value As String)
        If Not Value Is Nothing Then
            If Me.Cb_DecoTables.Items.Contains(Value) Then
                ' Assigning SelectedItem raises SelectedIndexChanged, so DecoTable and the nitrox
                ' and repetitive panels follow. The lines below also turn the decompression toggle
                ' on for any real table.
                Me.Cb_DecoTables.SelectedItem = Value
                If Not Value = "No Decompression" Then

                    Me.B_Deco.Text = TalneVik.Language.Entry_LB_Unit_Yes
                    Me.Decompression = True
                    Me.Lb_StrTable0.Enabled = True
                    Me.Cb_DecoTables.Enabled = True
                End If
            Else
                Me.Cb_DecoTables.SelectedIndex = 0
            End If
        Else
            Me.Cb_DecoTables.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Nitrox inputs appear only for meter or NOAA tables. Any other table clears NitroxDive and
    ''' resets the button text, and CalcNitrox tests that text. Repetitive inputs appear for any
    ''' table except "No Decompression", and selecting that sentinel resets RepetitiveDive.
    ''' </summary>
    Private Sub Cb_DecoTables_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cb_DecoTables.SelectedIndexChanged
        Me.DecoTable = Cb_DecoTables.SelectedItem.ToString
        If Me.DecoTable.Contains(TalneVik.Language.Entry_LB_Unit_Meter) Or Me.DecoTable.Contains(TalneVik.Language.Entry_LB_Unit_DECOMPRESSION_NOAA) Then
            Me.Lb_StrNitrox.Visible = True
            Me.Pl_DecoNitroxButton.Visible = True
        Else
            Me.Lb_StrNitrox.Visible = False
            Me.Pl_DecoNitroxButton.Visible = False
            Me.B_Nitrox.Text = TalneVik.Language.Entry_LB_Unit_None
            Me.NitroxDive = False
            Me.HideNitroxParameter()

        End If

        If Not Me.DecoTable = "No Decompression" Then
            Me.Lb_StrRepet.Visible = True
            Me.Pl_DecoRepetButton.Visible = True
        Else
            Me.Lb_StrRepet.Visible = False
            Me.Pl_DecoRepetButton.Visible = False
            Me.B_DecoRepetitive.Text = TalneVik.Language.Entry_LB_Unit_None
            Me.RepetitiveDive = False
            Me.HideFlyParameter()
        End If


    End Sub

    ''' <summary>
    ''' Adds or removes five groups of table names from the combo box. A group is available when the
    ''' control is registered and any of these holds: TestLicense, that group's option flag, or a
    ''' matching license string. The mixed and nitrox groups accept license A or B, the air and
    ''' circuit groups accept B only, and the oxygen group accepts B or C.
    ''' </summary>
    Public Sub LicenseOptions(registered As Boolean, license As String, option9 As Boolean, option10 As Boolean, option11 As Boolean, option12 As Boolean, option13 As Boolean, TestLicense As Boolean)

        Dim DivePlanningTableWithMixte() As String = _
            {TalneVik.Language.Entry_LB_Unit_Air, TalneVik.Language.Entry_LB_Unit_Nitrox, _
            TalneVik.Language.Entry_LB_Unit_50_50, TalneVik.Language.Entry_LB_Unit_Trimix, _
            TalneVik.Language.Entry_LB_Unit_Helium, TalneVik.Language.Entry_LB_Unit_Hydrogen}

        Dim DivePlanningTableWithNitrox() As String = _
            {TalneVik.Language.Entry_LB_Unit_NitroxTable, TalneVik.Language.Entry_LB_Unit_NitroxTable50_50}

        Dim DivePlanningTableWithOxygen() As String = _
            {TalneVik.Language.Entry_LB_Unit_Oxygene, TalneVik.Language.Entry_LB_Unit_Oxy02}

        Dim DivePlanningTableWithAir() As String = _
            {TalneVik.Language.Entry_LB_Unit_CaissonDive, TalneVik.Language.Entry_LB_Unit_Decompression, TalneVik.Language.Entry_LB_Unit_Tunnel}

        Dim DivePlanningTableWithCircuit() As String = _
            {TalneVik.Language.Entry_LB_Unit_Open, TalneVik.Language.Entry_LB_Unit_Semi, TalneVik.Language.Entry_LB_Unit_Rebreather, _
            TalneVik.Language.Entry_LB_Unit_CO2, TalneVik.Language.Entry_LB_Unit_N2NitroxLU, TalneVik.Language.Entry_LB_Unit_N2ReverseLU, TalneVik.Language.Entry_LB_Unit_N2LU, _
            TalneVik.Language.Entry_LB_Unit_NitroxO2LU, TalneVik.Language.Entry_LB_Unit_NitroxO2Accel, TalneVik.Language.Entry_LB_Unit_NitroxO2Decel, TalneVik.Language.Entry_LB_Unit_O2LU, _
            TalneVik.Language.Entry_LB_Unit_He02LU, TalneVik.Language.Entry_LB_Unit_He02PC, TalneVik.Language.Entry_LB_Unit_H202LU, TalneVik.Language.Entry_LB_Unit_H202PC, TalneVik.Language.Entry_LB_Unit_TestGH}
        ' Selects item 0 before the list changes, so removing a group never removes the selected
        ' entry from under the combo box.
        Me.Cb_DecoTables.SelectedIndex = 0
        If registered And (TestLicense Or option9 Or (license = TalneVik.Language.Warning_LB_Unit_LicenseA) Or (license = TalneVik.Language.Warning_LB_Unit_LicenseB)) Then
            For u = 0 To DivePlanningTableWithMixte.Length - 1
                ' The Contains check keeps repeated calls from adding duplicate entries.
                If Not Me.Cb_DecoTables.Items.Contains(DivePlanningTableWithMixte(u)) Then
                    Me.Cb_DecoTables.Items.Add(DivePlanningTableWithMixte(u))
                End If
            Next
        Else
            For u = 0 To DivePlanningTableWithMixte.Length - 1
                ' Contains before Remove limits removal to names present, so a call that changes
                ' nothing leaves the list as it was.
                If Me.Cb_DecoTables.Items.Contains(DivePlanningTableWithMixte(u)) Then
                    Me.Cb_DecoTables.Items.Remove(DivePlanningTableWithMixte(u))

                End If
            Next
        End If

        If registered And (TestLicense Or option10 Or (license = TalneVik.Language.Warning_LB_Unit_LicenseA) Or (license = TalneVik.Language.Warning_LB_Unit_LicenseB)) Then
            For u = 0 To DivePlanningTableWithNitrox.Length - 1
                If Not Me.Cb_DecoTables.Items.Contains(DivePlanningTableWithNitrox(u)) Then
                    Me.Cb_DecoTables.Items.Add(DivePlanningTableWithNitrox(u))
                End If
            Next
        Else
            For u = 0 To DivePlanningTableWithNitrox.Length - 1
                If Me.Cb_DecoTables.Items.Contains(DivePlanningTableWithNitrox(u)) Then
                    Me.Cb_DecoTables.Items.Remove(DivePlanningTableWithNitrox(u))

                End If
            Next
        End If

        If registered And (TestLicense Or option11 Or (license = TalneVik.Language.Warning_LB_Unit_LicenseB)) Then
            For u = 0 To DivePlanningTableWithAir.Length - 1
                If Not Me.Cb_DecoTables.Items.Contains(DivePlanningTableWithAir(u)) Then
                    Me.Cb_DecoTables.Items.Add(DivePlanningTableWithAir(u))
                End If
            Next
        Else
            For u = 0 To DivePlanningTableWithAir.Length - 1
                If Me.Cb_DecoTables.Items.Contains(DivePlanningTableWithAir(u)) Then
                    Me.Cb_DecoTables.Items.Remove(DivePlanningTableWithAir(u))

                End If
            Next
        End If

        If registered And (TestLicense Or option12 Or (license = TalneVik.Language.Warning_LB_Unit_LicenseB)) Then
            For u = 0 To DivePlanningTableWithCircuit.Length - 1
                If Not Me.Cb_DecoTables.Items.Contains(DivePlanningTableWithCircuit(u)) Then
                    Me.Cb_DecoTables.Items.Add(DivePlanningTableWithCircuit(u))
                End If
            Next
        Else
            For u = 0 To DivePlanningTableWithCircuit.Length - 1
                If Me.Cb_DecoTables.Items.Contains(DivePlanningTableWithCircuit(u)) Then
                    Me.Cb_DecoTables.Items.Remove(DivePlanningTableWithCircuit(u))

                End If
            Next
        End If

        If registered And (TestLicense Or option13 Or (license = TalneVik.Language.Warning_LB_Unit_LicenseB) Or (license = TalneVik.Language.Warning_LB_Unit_LicenseC)) Then
            For u = 0 To DivePlanningTableWithOxygen.Length - 1
                If Not Me.Cb_DecoTables.Items.Contains(DivePlanningTableWithOxygen(u)) Then
                    Me.Cb_DecoTables.Items.Add(DivePlanningTableWithOxygen(u))
                End If
            Next
        Else
            For u = 0 To DivePlanningTableWithOxygen.Length - 1
                If Me.Cb_DecoTables.Items.Contains(DivePlanningTableWithOxygen(u)) Then
                    Me.Cb_DecoTables.Items.Remove(DivePlanningTableWithOxygen(u))

                End If
            Next
        End If
        ' Runs after every group has been added or removed. LastTable is found only if its group
        ' is allowed under the current license.
        ShowLastDecompressionTable(LastTable)
    End Sub

    ''' <summary>
    ''' The WinForms MouseWheel arguments for this control are HandledMouseEventArgs. Marking them
    ''' handled stops the wheel from changing the table selection.
    ''' </summary>
    Private Sub Cb_DecoTables_MouseWheel(sender As Object, e As MouseEventArgs) Handles Cb_DecoTables.MouseWheel
        CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' NitroxDive and the button text change together because CalcNitrox tests the text, not the
    ''' flag. The figures are recalculated in both directions, so turning nitrox off resets EAD to
    ''' the plain depth.
    ''' </summary>
    Private Sub B_Nitrox_Click(sender As Object, e As EventArgs) Handles B_Nitrox.Click
        If Not Me.NitroxDive Then
            Me.B_Nitrox.Text = TalneVik.Language.Entry_LB_Unit_Yes
            Me.NitroxDive = True
            Me.ShowNitroxParameter()
        Else
            Me.B_Nitrox.Text = TalneVik.Language.Entry_LB_Unit_None
            Me.NitroxDive = False
            Me.HideNitroxParameter()
        End If
        Me.CalcNitrox()
    End Sub

    ''' <summary>
    ''' Treats the box as a percentage: "32" becomes 0.32, the fraction that CalcNitrox multiplies
    ''' by.
    ''' </summary>
    Private Sub Tb_Oxygen_TextChanged(sender As Object, e As EventArgs) Handles TB_Oxygen.TextChanged
        Me.OxygenLevel = SharedSub.ConvertTextToDouble(Me.TB_Oxygen.Text) / 100
        Me.CalcNitrox()
    End Sub
    ''' <summary>
    ''' Derives three display values from PlannedDepth, OxygenLevel, PlannedBottomTime and
    ''' DepthHeadChest. DepthHeadChest acts as the depth-equivalent offset that turns depth into
    ''' absolute terms.
    ''' </summary>
    Private Sub CalcNitrox()
        Dim CalcEAD As Double
        If Me.B_Nitrox.Text = TalneVik.Language.Entry_LB_Unit_Yes Then
            ' This is the equivalent-air-depth relation. With DepthHeadChest at 10, depth 30 and
            ' 32% oxygen, EAD = 0.68 × 40 / 0.79 − 10 ≈ 24.43. With nitrox off, EAD is simply the
            ' depth.
            CalcEAD = (1 - Me.OxygenLevel) * (Me.PlannedDepth + DepthHeadChest) / 0.79 - DepthHeadChest
        Else
            CalcEAD = Me.PlannedDepth
        End If
        ' Shallow depths with rich mixes can produce a negative result, so it is clamped at 0.
        ' PlannedEAD is therefore never below zero.
        If CalcEAD < 0 Then CalcEAD = 0

        Me.PlannedEAD = CalcEAD
        Me.Tb_PlannedEAD.Text = CalcEAD.ToString(TalneVik.Language.numberformat3)
        ' Computed from the real depth even when nitrox is off. For example, (30/10 + 1) × 0.32 =
        ' 1.28 when DepthHeadChest is 10.
        Dim PO2 As Double = (Me.PlannedDepth / DepthHeadChest + 1) * Me.OxygenLevel
        Me.Tb_PlannedPPO2.Text = PO2.ToString(TalneVik.Language.numberformat3)
        ' Scales the EAD pressure ratio by the square root of bottom time. With EAD 24.43,
        ' DepthHeadChest 10 and bottom time 25, the result is 3.443 × 5 ≈ 17.2.
        Dim PRT As Double = (CalcEAD / DepthHeadChest + 1) * Math.Sqrt(Me.PlannedBottomTime)
        Me.Tb_PlannedPRT.Text = PRT.ToString(TalneVik.Language.numberformat3)
    End Sub

    Private Sub ShowNitroxParameter()
        Me.Lb_Oxy.Visible = True
        Me.TB_Oxygen.Visible = True
        Me.Ll_PlannedEAD.Visible = True
        Me.Lb_PlannedPPO2.Visible = True
        Me.Lb_PlannedPRT.Visible = True
        Me.Tb_PlannedEAD.Visible = True
        Me.Tb_PlannedPPO2.Visible = True
        Me.Tb_PlannedPRT.Visible = True
    End Sub

    Private Sub HideNitroxParameter()
        Me.Lb_Oxy.Visible = False
        Me.TB_Oxygen.Visible = False
        Me.Ll_PlannedEAD.Visible = False
        Me.Lb_PlannedPPO2.Visible = False
        Me.Lb_PlannedPRT.Visible = False
        Me.Tb_PlannedEAD.Visible = False
        Me.Tb_PlannedPPO2.Visible = False
        Me.Tb_PlannedPRT.Visible = False
    End Sub

    ''' <summary>
    ''' Turning repetitive mode on shows the inputs and computes at once. Turning it off needs no
    ''' calculation, because HideFlyParameter also hides the result panels.
    ''' </summary>
    Private Sub B_DecoRepetitive_Click(sender As Object, e As EventArgs) Handles B_DecoRepetitive.Click
        If Not Me.RepetitiveDive Then
            Me.B_DecoRepetitive.Text = TalneVik.Language.Entry_LB_Unit_Yes
            Me.RepetitiveDive = True
            Me.ShowFlyParameter()
            CalcDecompressionParameter()
        Else
            Me.B_DecoRepetitive.Text = TalneVik.Language.Entry_LB_Unit_None
            Me.RepetitiveDive = False
            Me.HideFlyParameter()
        End If
    End Sub

    ''' <summary>
    ''' A new group changes both the DCIEM factor lookup and the Norwegian group lookup, so the
    ''' whole panel is recomputed.
    ''' </summary>
    Private Sub CB_DecoGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_DecoGroup.SelectedIndexChanged
        CalcDecompressionParameter()
    End Sub
    ''' <summary>
    ''' Every input handler calls this single entry point. It hides all result fields first, then
    ''' shows and fills only the branch that matches the table.
    ''' </summary>
    Private Sub CalcDecompressionParameter()
        HideRepetitiveParameter()

        ' Nothing is shown for tables other than German and NOAA, or when repetitive mode is off.
        If Me.RepetitiveDive Then

            If Me.DecoTable.Contains(TalneVik.Language.Entry_LB_Unit_DECOMPRESSION_GERMANY) Then

                ShowDCIEMParameter()
                CalcDCIEMParameter()

            ElseIf Me.DecoTable.Contains(TalneVik.Language.Entry_LB_Unit_DECOMPRESSION_NOAA) Then

                ShowNorwayParameter()
                CalcDecoSI_Norway()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Reads the surface-interval spinner into BT_Max and the previous-bottom-time spinner into
    ''' di_Max. The names are misleading, so read them by their source. The branch depends on the
    ''' table in DecoTable.
    ''' </summary>
    Public Function CalcEBT(BT As Double) As Double
        Dim EBT As Double
        Dim BT_Max As Integer = Convert.ToInt32(Me.NUD_DecoSI.Value)
        Dim di_Max As Integer = Convert.ToInt32(Me.NUD_DecoPBT.Value)

        If Me.DecoTable.Contains(TalneVik.Language.Entry_LB_Unit_DECOMPRESSION_GERMANY) Then

            Dim ND_BT_Max As Integer = Convert.ToInt32(Me.NUD_DecoND_Limit.Value)

            ' With a surface interval under 15, the previous bottom time is added. For example, BT
            ' 30 and PBT 20 give 40.
            If BT_Max < 15 Then

                EBT = BT + di_Max

            ElseIf BT_Max > 1080 Then

                ' Past 1080 the interval is taken to clear the residual, so the bottom time passes
                ' unchanged.
                EBT = BT

            Else

                ' Compares against the spinner's current value, which ShowND_Limit last wrote. For
                ' example, a limit of 40 with BT 50 and multiple 1.3 gives 65, while BT 35 stays
                ' 35.
                If BT < ND_BT_Max Then
                    EBT = BT
                Else
                    ' The multiple is applied only when it is at least 1, so a factor read as 0.x
                    ' leaves BT unchanged.
                    If Me.AjustedDecoGroupMultiple >= 1 Then
                        EBT = BT * Me.AjustedDecoGroupMultiple
                    Else
                        EBT = BT
                    End If

                End If

            End If
            Return EBT

        Else

            ' The NOAA branch does not check RepetitiveDive, so a stale TimePenality from an
            ' earlier repetitive calculation still counts.
            If Me.DecoTable.Contains(TalneVik.Language.Entry_LB_Unit_DECOMPRESSION_NOAA) Then

                ' Under 10 minutes of surface interval the previous bottom time is added.
                ' Otherwise the Norwegian table penalty is added; for example, BT 30 with a
                ' penalty of 12 gives 42.
                If BT_Max < 10 Then

                    EBT = BT + di_Max

                Else

                    EBT = BT + Me.TimePenality

                End If
                Return EBT
            End If

            ' Every table other than the German and NOAA ones returns BT as given.
            Return BT
        End If

    End Function
    ''' <summary>
    ''' Only German tables do a table lookup, and that lookup depends on the RF spinners. Other
    ''' tables return the depth argument unchanged as a Double.
    ''' </summary>
    Public Function CalcNoD_Limit(Depth As Integer) As Double
        Dim NoD_Limit As Double
        If Me.DecoTable.Contains(TalneVik.Language.Entry_LB_Unit_DECOMPRESSION_GERMANY) Then

            NoD_Limit = CalcND_Limit(Depth)

        Else

            NoD_Limit = Depth

        End If
        Return NoD_Limit
    End Function

    ''' <summary>
    ''' An interval under 15 enables the previous-bottom-time inputs, and anything longer enables
    ''' the factor inputs, matching the thresholds in CalcEBT.
    ''' </summary>
    Private Sub CalcDCIEMParameter()
        If Me.NUD_DecoSI.Value < 15 Then

            EnablePrevBottomTime()
        Else

            EnableRepetitiveFactor()
        End If

        Try
            Dim RF As Double = CalcRepetitiveFactor()
            ' Splits the factor over two spinners. RF 1.4 gives unit 1 and decimal 14 − 10 = 4,
            ' and RF 2.0 gives unit 2 and decimal 0. NumericUpDown raises ValueChanged only when
            ' the value changes, so the calls back into CalcDecompressionParameter settle once the
            ' spinners match.
            Me.NUD_DecoRF_Unit.Value = Convert.ToInt32(Math.Floor(RF))
            If Me.NUD_DecoRF_Unit.Value = 2 Then
                Me.NUD_DecoRF_Decim.Value = 0
            Else
                Me.NUD_DecoRF_Decim.Value = (RF * 10) - 10


            End If
            ' The Text is written as well because a prior failure may have left "-" in it.
            ' CalcND_Limit tests that marker.
            Me.NUD_DecoRF_Unit.Text = Me.NUD_DecoRF_Unit.Value
            Me.NUD_DecoRF_Decim.Text = Me.NUD_DecoRF_Decim.Value
        Catch ex As Exception
            Me.NUD_DecoRF_Unit.Text = "-"
            Me.NUD_DecoRF_Decim.Text = "-"
        End Try

        ShowND_Limit()
    End Sub

    ''' <summary>
    ''' Looks up the limit at the equivalent depth, not the raw depth. A result of 0 is shown as "-"
    ''' and leaves the spinner's Value as it was.
    ''' </summary>
    Private Sub ShowND_Limit()
        Dim LastND_Limit As Integer = CalcND_Limit(Me.PlannedEAD)
        If Not LastND_Limit = 0 Then
            Me.NUD_DecoND_Limit.Value = LastND_Limit
            Me.NUD_DecoND_Limit.Text = LastND_Limit
        Else
            Me.NUD_DecoND_Limit.Text = "-"
        End If


    End Sub

    ''' <summary>
    ''' Returns 1 as the neutral factor whenever no lookup applies: an interval under 15, no group
    ''' selected, no matching column, or an index error.
    ''' </summary>
    Private Function CalcRepetitiveFactor() As Double
        Dim RF As Double
        Dim DP_Limit As Boolean = False
        ' 15 lies outside the 0–10 column range, so it marks "no column found".
        Dim BT_Index As Integer = 15


        If Me.NUD_DecoSI.Value < 15 Then
            DP_Limit = True
        End If
        If Me.CB_DecoGroup.SelectedIndex < 0 Then
            DP_Limit = True


        End If
        Dim u As Integer

        ' Row 0 holds interval thresholds. The loop keeps the last column whose threshold is at or
        ' below the interval, which for ascending thresholds is the largest one not exceeded.
        For u = 0 To 10
            If RepetitiveTables.DCIEM_RF(0, u) <= Me.NUD_DecoSI.Value Then
                BT_Index = u
            End If

        Next

        If DP_Limit = False And BT_Index <> 15 Then
            Try
                ' Data rows start at 1, so the group index is shifted by one. Group index 2 with
                ' column 3 reads DCIEM_RF(3, 3).
                RF = RepetitiveTables.DCIEM_RF(Me.CB_DecoGroup.SelectedIndex + 1, BT_Index)
            Catch ex As Exception
                RF = 1
            End Try
        Else
            RF = 1
        End If


        Return RF
    End Function

    ''' <summary>
    ''' The argument named SIPartial receives a depth from its callers. The result is 0, meaning no
    ''' limit, for a "-" marker, a factor of exactly 1.0, a factor above 2.0, or depth 0.
    ''' </summary>
    Private Function CalcND_Limit(SIPartial As Double) As Double
        Dim ND_Limit As Double
        If Me.NUD_DecoRF_Unit.Text = "-" Or Me.NUD_DecoRF_Decim.Text = "-" Then
            ND_Limit = 0
        ElseIf Me.NUD_DecoRF_Unit.Value = 1 And Me.NUD_DecoRF_Decim.Value = 0 Then
            ND_Limit = 0
        ElseIf Me.NUD_DecoRF_Unit.Value = 2 And Me.NUD_DecoRF_Decim.Value > 0 Then
            ND_Limit = 0
        ElseIf SIPartial = 0 Then
            ND_Limit = 0
        Else
            Dim index_Ajusted_Spec As Integer
            ' Column 0 holds depth, so the factor's decimal selects the column. RF 1.3 uses column
            ' 3, and a zero decimal at this point, as in 2.0, uses column 10.
            If Me.NUD_DecoRF_Decim.Value = 0 Then
                index_Ajusted_Spec = 10
            Else
                index_Ajusted_Spec = CInt(Me.NUD_DecoRF_Decim.Value)

            End If
            Dim u As Integer

            ' Scans 14 rows for the first depth at or beyond the argument, using the feet table
            ' for FFW/FSW units and the metre table otherwise. If no row qualifies, the result
            ' stays at its default of 0.
            For u = 0 To 13
                If CurrentDepthUnit = DepthUnit.FFW Or CurrentDepthUnit = DepthUnit.FSW Then
                    If RepetitiveTables.DCIEM_ND_FEET(u, 0) >= SIPartial Then
                        ND_Limit = RepetitiveTables.DCIEM_ND_FEET(u, index_Ajusted_Spec)

                        Exit For
                    End If
                Else
                    If RepetitiveTables.DCIEM_ND_METERS(u, 0) >= SIPartial Then
                        ND_Limit = RepetitiveTables.DCIEM_ND_METERS(u, index_Ajusted_Spec)

                        Exit For
                    End If
                End If
            Next u

        End If

        Return ND_Limit
    End Function


    ''' <summary>
    ''' Starts from the selected group, then replaces it with the adjusted group from
    ''' NorwegianRepetitiveA, reading the table row for that group. The Try resets the group
    ''' selection when reading it fails.
    ''' </summary>
    Private Sub CalcDecoSI_Norway()
        Dim index_Neasted_Tables As Integer = 0
        Try
            Me.Tb_AjustedGroup.Text = CStr(Me.CB_DecoGroup.SelectedItem)
            If Me.CB_DecoGroup.SelectedIndex >= 0 Then
                index_Neasted_Tables = Me.CB_DecoGroup.SelectedIndex
            End If
        Catch ex As Exception
            Me.Tb_AjustedGroup.Text = TalneVik.Language.Entry_LB_Unit_None
            Me.CB_DecoGroup.SelectedIndex = 0
            index_Neasted_Tables = 0
        End Try

        Dim u As Integer
        ' Zero cells are skipped. The first cell greater than the surface interval decides the
        ' result, and column u maps to item 15 − u counted back from the list's end; for example,
        ' u = 2 gives item 13.
        For u = 0 To 15
            If RepetitiveTables.NorwegianRepetitiveA(index_Neasted_Tables, u) <> 0 Then
                If RepetitiveTables.NorwegianRepetitiveA(index_Neasted_Tables, u) > Me.NUD_DecoSI.Value Then
                    Me.Tb_AjustedGroup.Text = Me.CB_DecoGroup.Items(15 - u).ToString
                    Exit For
                End If
            End If
        Next
        ' Must run after the adjusted group is written, because the penalty lookup reads
        ' Tb_AjustedGroup.Text.
        CalcDecoPBT_Norway()

    End Sub

    ''' <summary>
    ''' The adjusted group's position in CB_DecoGroup overrides the selected index, so the penalty
    ''' follows the interval-adjusted group.
    ''' </summary>
    Private Sub CalcDecoPBT_Norway()
        Dim index_Neasted_Tables As Integer = 0
        Try
            If Me.CB_DecoGroup.SelectedIndex >= 0 Then
                index_Neasted_Tables = Me.CB_DecoGroup.SelectedIndex
            End If
            index_Neasted_Tables = Me.CB_DecoGroup.Items.IndexOf(Me.Tb_AjustedGroup.Text)
        Catch ex As Exception
            index_Neasted_Tables = 0
        End Try
        Dim u As Integer

        Try
            ' The penalty is reset to 0 first, so a depth beyond every row yields a penalty of 0,
            ' not a stale one.
            Me.Tb_TimePenality.Text = 0
            For u = 0 To 15
                ' Takes the first row at or deeper than the planned depth. Column 0 holds depth, so
                ' the group column is index + 1.
                If RepetitiveTables.NorwegianRepetitiveB(u, 0) >= Me.PlannedDepth Then
                    Me.Tb_TimePenality.Text = RepetitiveTables.NorwegianRepetitiveB(u, index_Neasted_Tables + 1)
                    Exit For
                End If
            Next

        Catch ex As Exception
            Me.Tb_TimePenality.Text = 0
        End Try
        ' The parsed box value becomes the TimePenality that CalcEBT adds on NOAA tables.
        Me.TimePenality = SharedSub.ConvertTextToDouble(Me.Tb_TimePenality.Text)

    End Sub

    Private Sub ShowFlyParameter()
        Me.Lb_StrGroup0.Visible = True
        Me.CB_DecoGroup.Visible = True
        Me.Lb_StrSI0.Visible = True
        Me.Pl_DecoSI.Visible = True
        Me.B_DecoSI_plus.Visible = True
        Me.B_DecoSI_minus.Visible = True
        Me.Lb_StrPBT0.Visible = True
        Me.Pl_DecoPBT.Visible = True
        Me.B_DecoPBT_plus.Visible = True
        Me.B_DecoPBT_minus.Visible = True
    End Sub

    ''' <summary>
    ''' Also hides the result panels, so leaving repetitive mode clears both inputs and outputs.
    ''' </summary>
    Private Sub HideFlyParameter()
        Me.Lb_StrGroup0.Visible = False
        Me.CB_DecoGroup.Visible = False
        Me.Lb_StrSI0.Visible = False
        Me.Pl_DecoSI.Visible = False
        Me.B_DecoSI_plus.Visible = False
        Me.B_DecoSI_minus.Visible = False
        Me.Lb_StrPBT0.Visible = False
        Me.Pl_DecoPBT.Visible = False
        Me.B_DecoPBT_plus.Visible = False
        Me.B_DecoPBT_minus.Visible = False

        HideRepetitiveParameter()
    End Sub

    Private Sub ShowDCIEMParameter()
        Me.Lb_StrRF0.Visible = True
        Me.Pl_DecoRF_Unit.Visible = True
        Me.Pl_DecoRF_Decim.Visible = True
        Me.Lb_StrNoD0.Visible = True
        Me.Pl_DecoND_Limit.Visible = True
    End Sub

    Private Sub ShowNorwayParameter()
        Me.Lb_StrAjustedGroup.Visible = True
        Me.Tb_AjustedGroup.Visible = True
        Me.Lb_StrTimePenality.Visible = True
        Me.Tb_TimePenality.Visible = True
    End Sub

    Private Sub HideRepetitiveParameter()
        Me.Lb_StrRF0.Visible = False
        Me.Pl_DecoRF_Unit.Visible = False
        Me.Pl_DecoRF_Decim.Visible = False
        Me.Lb_StrNoD0.Visible = False
        Me.Pl_DecoND_Limit.Visible = False
        Me.Lb_StrAjustedGroup.Visible = False
        Me.Tb_AjustedGroup.Visible = False
        Me.Lb_StrTimePenality.Visible = False
        Me.Tb_TimePenality.Visible = False
    End Sub

    ''' <summary>
    ''' Enables the factor and limit fields and disables the previous-bottom-time inputs.
    ''' EnablePrevBottomTime does the reverse, so only one set is editable at a time.
    ''' </summary>
    Private Sub EnableRepetitiveFactor()
        Me.Lb_StrRF0.Enabled = True
        Me.Pl_DecoRF_Unit.Enabled = True
        Me.Pl_DecoRF_Decim.Enabled = True
        Me.Lb_StrNoD0.Enabled = True
        Me.Pl_DecoND_Limit.Enabled = True
        Me.Lb_StrPBT0.Enabled = False
        Me.Pl_DecoPBT.Enabled = False
        Me.B_DecoPBT_plus.Enabled = False
        Me.B_DecoPBT_minus.Enabled = False
    End Sub

    Private Sub EnablePrevBottomTime()
        Me.Lb_StrRF0.Enabled = False
        Me.Pl_DecoRF_Unit.Enabled = False
        Me.Pl_DecoRF_Decim.Enabled = False
        Me.Lb_StrNoD0.Enabled = False
        Me.Pl_DecoND_Limit.Enabled = False
        Me.Lb_StrPBT0.Enabled = True
        Me.Pl_DecoPBT.Enabled = True
        Me.B_DecoPBT_plus.Enabled = True
        Me.B_DecoPBT_minus.Enabled = True
    End Sub

    ''' <summary>
    ''' The interval decides which inputs are enabled and which table columns apply, so every change
    ''' recomputes the panel.
    ''' </summary>
    Private Sub NUD_DecoSI_ValueChanged(sender As Object, e As EventArgs) Handles NUD_DecoSI.ValueChanged
        CalcDecompressionParameter()
    End Sub

    ''' <summary>
    ''' Steps 5 with wrap-around, like the bottom-time buttons. Each step raises ValueChanged and
    ''' recomputes the panel.
    ''' </summary>
    Private Sub B_DecoSI_plus_Click(sender As Object, e As EventArgs) Handles B_DecoSI_plus.Click
        If Me.NUD_DecoSI.Value < Me.NUD_DecoSI.Maximum - 4 Then
            Me.NUD_DecoSI.Value += 5
        Else
            Me.NUD_DecoSI.Value = Me.NUD_DecoSI.Minimum
        End If
    End Sub

    Private Sub B_DecoSI_minus_Click(sender As Object, e As EventArgs) Handles B_DecoSI_minus.Click
        If Me.NUD_DecoSI.Value > Me.NUD_DecoSI.Minimum + 4 Then
            Me.NUD_DecoSI.Value -= 5
        Else
            Me.NUD_DecoSI.Value = Me.NUD_DecoSI.Maximum
        End If
    End Sub

    ''' <summary>
    ''' Steps 5 with wrap-around. NUD_DecoPBT has no ValueChanged handler here, so CalcEBT picks up
    ''' the new value the next time it is called.
    ''' </summary>
    Private Sub B_DecoPBT_plus_Click(sender As Object, e As EventArgs) Handles B_DecoPBT_plus.Click
        If Me.NUD_DecoPBT.Value < Me.NUD_DecoPBT.Maximum - 4 Then
            Me.NUD_DecoPBT.Value += 5
        Else
            Me.NUD_DecoPBT.Value = Me.NUD_DecoPBT.Minimum
        End If
    End Sub

    Private Sub B_DecoPBT_minus_Click(sender As Object, e As EventArgs) Handles B_DecoPBT_minus.Click
        If Me.NUD_DecoPBT.Value > Me.NUD_DecoPBT.Minimum + 4 Then
            Me.NUD_DecoPBT.Value -= 5
        Else
            Me.NUD_DecoPBT.Value = Me.NUD_DecoPBT.Maximum
        End If
    End Sub

    ''' <summary>
    ''' Both RF handlers rebuild the multiple from both spinners, so it stays right whichever one
    ''' changes. CalcDCIEMParameter writes these spinners, and NumericUpDown fires only on an actual
    ''' change, so the recalculation does not loop once the values match.
    ''' </summary>
    Private Sub NUD_DecoRF_Unit_ValueChanged(sender As Object, e As EventArgs) Handles NUD_DecoRF_Unit.ValueChanged
        Me.AjustedDecoGroupMultiple = (Me.NUD_DecoRF_Unit.Value * 10 + Me.NUD_DecoRF_Decim.Value) / 10
        CalcDecompressionParameter()
    End Sub

    Private Sub NUD_DecoRF_Decim_ValueChanged(sender As Object, e As EventArgs) Handles NUD_DecoRF_Decim.ValueChanged
        Me.AjustedDecoGroupMultiple = (Me.NUD_DecoRF_Unit.Value * 10 + Me.NUD_DecoRF_Decim.Value) / 10
        CalcDecompressionParameter()
    End Sub

    ''' <summary>
    ''' Backspace (8), comma (44), period (46) and digits (48–57) pass, and every other key is
    ''' swallowed. Allowing both separators lets the box accept either decimal style.
    ''' </summary>
    Private Sub Tb_HeadChest_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tb_HeadChest.KeyPress
        If Not Asc(e.KeyChar) = 8 And Not Asc(e.KeyChar) = 44 And Not Asc(e.KeyChar) = 46 AndAlso (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Sets the label texts from the language's resource class. Case Else mixes entries from the
    ''' current-language class with fixed English strings.
    ''' </summary>
    Public Sub Language(_language As String)
        Select Case _language
            Case Languages.English
                Me.Lb_StrPlanning.Text = TalneVik.English.Entry_LB_StrPlanning
                Me.Lb_StrBT1.Text = TalneVik.English.Entry_LB_StrBT1
                Me.Lb_StrDepth0.Text = "Planned Depth"
                Me.Lb_StrTable0.Text = "Group 0"
                Me.Lb_StrGroup0.Text = TalneVik.English.Entry_LB_StrGroup0
                Me.Lb_StrSI0.Text = TalneVik.English.Entry_LB_StrSI0
                Me.Lb_StrPBT0.Text = TalneVik.English.Entry_LB_StrPBT0
                Me.Lb_StrRF0.Text = TalneVik.English.Entry_LB_StrRF0
                Me.Lb_StrNoD0.Text = TalneVik.English.Entry_LB_StrNoD0
                Me.Lb_StrDeco0.Text = TalneVik.English.Entry_LB_StrDeco0
                Me.Lb_StrRepet.Text = TalneVik.English.Entry_LB_StrRepet
                Me.Label1.Text = TalneVik.English.Entry_LB_StrHC
            Case Languages.Deutsch
                Me.Lb_StrPlanning.Text = TalneVik.German.Entry_LB_StrPlanning
                Me.Lb_StrBT1.Text = TalneVik.German.Entry_LB_StrBT1
                Me.Lb_StrDepth0.Text = TalneVik.German.Entry_LB_StrDepth0
                Me.Lb_StrTable0.Text = TalneVik.German.Entry_LB_StrTable0
                Me.Lb_StrGroup0.Text = TalneVik.German.Entry_LB_StrGroup0
                Me.Lb_StrSI0.Text = TalneVik.German.Entry_LB_StrSI0
                Me.Lb_StrPBT0.Text = TalneVik.German.Entry_LB_StrPBT0
                Me.Lb_StrRF0.Text = TalneVik.German.Entry_LB_StrRF0
                Me.Lb_StrNoD0.Text = TalneVik.German.Entry_LB_StrNoD0
                Me.Lb_StrDeco0.Text = TalneVik.German.Entry_LB_StrDeco0
                Me.Lb_StrRepet.Text = TalneVik.German.Entry_LB_StrRepet
                Me.Label1.Text = TalneVik.German.Entry_LB_StrHC

            Case Languages.Francais
                Me.Lb_StrPlanning.Text = TalneVik.French.Entry_LB_StrPlanning
                Me.Lb_StrBT1.Text = TalneVik.French.Entry_LB_StrBT1
                Me.Lb_StrDepth0.Text = TalneVik.French.Entry_LB_StrDepth0
                Me.Lb_StrTable0.Text = TalneVik.French.Entry_LB_StrTable0
                Me.Lb_StrGroup0.Text = TalneVik.French.Entry_LB_StrGroup0
                Me.Lb_StrSI0.Text = TalneVik.French.Entry_LB_StrSI0
                Me.Lb_StrPBT0.Text = TalneVik.French.Entry_LB_StrPBT0
                Me.Lb_StrRF0.Text = TalneVik.French.Entry_LB_StrRF0
                Me.Lb_StrNoD0.Text = TalneVik.French.Entry_LB_StrNoD0
                Me.Lb_StrDeco0.Text = TalneVik.French.Entry_LB_StrDeco0
                Me.Lb_StrRepet.Text = TalneVik.French.Entry_LB_StrRepet
                Me.Label1.Text = TalneVik.French.Entry_LB_StrHC

            Case Else
                Me.Lb_StrPlanning.Text = TalneVik.Language.Entry_LB_StrPlanning
                Me.Lb_StrBT1.Text = "Planned Bottom"
                Me.Lb_StrDepth0.Text = TalneVik.Language.Entry_LB_StrDepth0
                Me.Lb_StrTable0.Text = "Group 0"
                Me.Lb_StrGroup0.Text = "Repetitive Factors"
                Me.Lb_StrSI0.Text = "Surf. Interval"
                Me.Lb_StrPBT0.Text = TalneVik.Language.Entry_LB_StrPBT0
                Me.Lb_StrRF0.Text = "Prev. Bottom"
                Me.Lb_StrNoD0.Text = "Dive Interv"
                Me.Lb_StrDeco0.Text = "Repetitive Dive"
                Me.Lb_StrRepet.Text = "Repet. Factor"
                Me.Label1.Text = "Table Group"
        End Select
    End Sub

    ''' <summary>
    ''' Shared by five text boxes. An error while showing the keyboard is swallowed so the click
    ''' itself never fails.
    ''' </summary>
    Private Sub Tb_HeadChest_Click(sender As Object, e As EventArgs) Handles Tb_HeadChest.Click, TB_Oxygen.Click, Tb_PlannedPRT.Click, Tb_PlannedPPO2.Click, Tb_PlannedEAD.Click

        Try
            If My.Settings.ShowVirtualKeyboard Then VirtualKeyboard.ShowVirtualKeyboard()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same wheel block as the table list, so scrolling over the group list cannot change the
    ''' repetitive group.
    ''' </summary>
    Private Sub CB_DecoGroup_MouseWheel(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CB_DecoGroup.MouseWheel
        CType(e, HandledMouseEventArgs).Handled = True

    End Sub

#Region "Names the dive page uses for the planning controls"
    ''' <summary>
    ''' These properties expose the existing controls under the names other pages use. Writes
    ''' through them act on this control's own boxes and spinners.
    ''' </summary>
    Friend ReadOnly Property nud_1 As NumericUpDown
        Get
            Return NUD_PlannedDepth
        End Get
    End Property
    Friend ReadOnly Property nud_2 As NumericUpDown
        Get
            Return NUD_PlannedBT
        End Get
    End Property
    Friend ReadOnly Property txb_1 As TextBox
        Get
            Return Tb_HeadChest
        End Get
    End Property
    Friend ReadOnly Property txb_2 As TextBox
        Get
            Return TB_Oxygen
        End Get
    End Property
    ''' <summary>
    ''' TextMaxO2Percentage, OxygenPercent and txb_2 all return the same TB_Oxygen, so any write
    ''' through one of them raises its TextChanged and recalculates the nitrox figures.
    ''' </summary>
    Friend ReadOnly Property TextMaxO2Percentage As TextBox
        Get
            Return TB_Oxygen
        End Get
    End Property
    Friend ReadOnly Property OxygenPercent As TextBox
        Get
            Return TB_Oxygen
        End Get
    End Property
    Friend ReadOnly Property SurfaceInterval As NumericUpDown
        Get
            Return NUD_DecoSI
        End Get
    End Property
    Friend ReadOnly Property RepetitiveGroup As ComboBox
        Get
            Return CB_DecoGroup
        End Get
    End Property

    ''' <summary>
    ''' Closed-circuit settings of another page variant; they have no place in this layout.
    ''' </summary>
    Friend ComboBoxDiluent As New ComboBox
    ''' <summary>
    ''' With As New on a list, each of the two fields gets its own NumericUpDown instance.
    ''' </summary>
    Friend TextCCRDiluent, NumericBTLimit As New NumericUpDown
#End Region

End Class

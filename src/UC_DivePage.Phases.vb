' Drives one diver's dive page through its phases. ReadTableVW reads the planned values from
' PageVW and, when Backup and AutoStart are both set, looks up the first table entry at or above
' them in the XML resource named by IdReg, then builds the Phases list and the Tables_Dive grid
' from it. StartDive makes a grid row current, NewPhase closes that row and opens the next one,
' and EndDive confirms the end of the dive, sets Stage to Surfaced and may produce a report. In
' AutoStart mode, Phases entries, grid rows and CurrentRow share one index, and Stage decides what
' ButtonEndDive does.
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class UC_DivePage
    Inherits UserControl

    ''' <summary>
    ''' Used both directly and as NumDive + 1 to index UC_SecPl.data, and passed to the report
    ''' builders.
    ''' </summary>
    Private ReadOnly Property NumDive As Byte
        Get
            Return DiverNbr
        End Get
    End Property
    ''' <summary>
    ''' Selects the branch ButtonEndDive_Click takes: PhaseNoDeco or PhaseDeco while diving, and
    ''' Surfaced once EndDive has been confirmed.
    ''' </summary>
    Private Stage As enm_PageStage
    Private Backup As Boolean
    Private AutoStart As Boolean
    Private IdReg As String
    Private Simulated As Boolean
    Private Nitrox As Boolean
    Private StartDeco As DataTable
    Private OpenDeco As DataTable
    Private Depths As List(Of String)
    ''' <summary>
    ''' Built by FillDecoGrid in the same order as the rows Fill_PhasesGrid writes, so
    ''' Phases(CurrentRow) describes the active grid row.
    ''' </summary>
    Private Phases As List(Of Phase)
    ''' <summary>
    ''' Two entries: index 0 holds a depth and index 1 a bottom time, either from the table lookup
    ''' or from the planned values written by Cleanup.
    ''' </summary>
    Private ButtonAltFound() As String
    ''' <summary>
    ''' Index of the active Tables_Dive row. It drops to -1 once NewPhase has moved past the top
    ''' row, and UpdateArrivalSurface and NewPhase then leave the grid alone.
    ''' </summary>
    Private CurrentRow As Integer
    ''' <summary>
    ''' Start time of the active row. NewPhase subtracts it from the current time to get the row's
    ''' duration.
    ''' </summary>
    Private PhaseStart As Date
    Private O2Rate As Double
    Private ButtonOpenModeClk As Boolean
    Private ButtonPhase1Clk As Boolean
    Private ButtonPhase2Clk As Boolean
    Private ButtonPhase3Clk As Boolean
    Private ButtonRealDecoClk As Boolean
    Private ButtonPhaseDecoClk As Boolean
    Private colour As Color
    Private str_areyousurequit As String
    Private str_areyousurestart As String
    Private str_newdive As String
    Private str_errorId As String
    Private str_newphase As String
    Private str_Row_O2_Error As String
    Private str_BOTEmerged As String
    Private str_errorDepth As String
    Private str_errorBT As String

    Private Sub StartDive()
        If AutoStart Then
            Try
                ' In AutoStart mode the dive starts at the bottom phase row and NewPhase then
                ' walks upwards. An empty grid gives -1 here, the indexer throws, and the Catch
                ' branch runs.
                CurrentRow = (Tables_Dive.Rows.Count - 2) 'Second to last row

                PhaseStart = Now()
                ' Column 4 holds a row's start time, column 5 its end time and column 3 its
                ' duration. NewPhase and UpdateArrivalSurface fill the last two.
                Tables_Dive.Rows(CurrentRow).Cells(4).Value = FormatTime(PhaseStart, False)

                TextDepth.Text = Tables_Dive.Rows(CurrentRow).Cells(0).Value.ToString()
                TBT.Text = Tables_Dive.Rows(CurrentRow).Cells(2).Value.ToString()

                ButtonSurfaced.Visible = True

                ' The Stage value depends on the phase that belongs to this row. This is why
                ' Phases and the grid rows must stay in the same order.
                If Phases(CurrentRow).IsDeco Then
                    Stage = enm_PageStage.PhaseDeco
                Else
                    Stage = enm_PageStage.PhaseNoDeco
                End If
            Catch ex As Exception
                NewButtonStartDive.Visible = False
                My.Forms.FormMain.UC_SecPl.data(NumDive + 1).ButtonStartDive.Text = str_areyousurestart
                Stage = enm_PageStage.PhaseNoDeco
            End Try
        Else
            ' Without a table there is no plan, so the grid restarts with a single row that
            ' collects the times of the first phase.
            Tables_Dive.Rows.Clear()
            Tables_Dive.Rows.Add()
            CurrentRow = Me.Tables_Dive.RowCount - 2 'Second to last row
            PhaseStart = Now()
            Tables_Dive.Rows(CurrentRow).Cells(4).Value = FormatTime(PhaseStart, False)
            Stage = enm_PageStage.PhaseNoDeco
        End If
    End Sub

    Private Sub NewPhase()
        If MessageBox.Show(str_newphase, str_errorId, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim NowTime As DateTime = Now()
            ' Both times are cut to whole seconds, so the duration has no fraction. For example,
            ' 10:00:00.700 to 10:05:30.200 becomes 10:00:00 to 10:05:30, a span of 5 min 30 s.
            Dim DateSurf As DateTime = New DateTime(NowTime.Year, NowTime.Month, NowTime.Day, NowTime.Hour, NowTime.Minute, NowTime.Second)
            Dim DateDescent As DateTime = New DateTime(PhaseStart.Year, PhaseStart.Month, PhaseStart.Day, PhaseStart.Hour, PhaseStart.Minute, PhaseStart.Second)
            If AutoStart Then
                If CurrentRow > -1 Then
                    Try
                        Tables_Dive.Rows(CurrentRow).Cells(5).Value = FormatTime(DateSurf, False)
                        Tables_Dive.Rows(CurrentRow).Cells(3).Value = DateSurf.Subtract(DateDescent).ToString(s_HMS)

                        PhaseStart = Now()
                        ' When the top row (index 0) is closed, this gives -1, the next indexer
                        ' throws, and the Catch offers EndDive. CurrentRow then stays at -1, so
                        ' later calls skip this branch.
                        CurrentRow -= 1
                        Tables_Dive.Rows(CurrentRow).Cells(4).Value = FormatTime(PhaseStart, False)

                        TextDepth.Text = Tables_Dive.Rows(CurrentRow).Cells(0).Value.ToString()
                        TBT.Text = Tables_Dive.Rows(CurrentRow).Cells(2).Value.ToString()

                        If Phases(CurrentRow).IsDeco Then
                            Stage = enm_PageStage.PhaseDeco
                            ' The colour is only stored here, next to the new Stage value.
                            colour = Color.DarkViolet
                        Else
                            Stage = enm_PageStage.PhaseNoDeco
                            colour = Color.Blue
                        End If

                    Catch ex As Exception
                        EndDive()
                    End Try
                End If
            Else
                Try
                    Stage = enm_PageStage.PhaseNoDeco
                    ' The new row becomes current, and the row above it (CurrentRow - 1) is the
                    ' phase being closed. That row gets its end time and duration before the new
                    ' row gets its start time.
                    Tables_Dive.Rows.Add()
                    CurrentRow = Me.Tables_Dive.RowCount - 2
                    Tables_Dive.Rows(CurrentRow - 1).Cells(5).Value = FormatTime(DateSurf, False)
                    Tables_Dive.Rows(CurrentRow - 1).Cells(3).Value = DateSurf.Subtract(DateDescent).ToString(s_HMS)

                    PhaseStart = Now()
                    Tables_Dive.Rows(CurrentRow).Cells(4).Value = FormatTime(PhaseStart, False) 'DESCENT 2
                Catch ex As Exception
                    EndDive()
                End Try
            End If
        End If

    End Sub

    Private Sub UpdateArrivalSurface()
        Try
            If CurrentRow > -1 Then
                ' Stamps the end-time column of the active row. Any error is swallowed, because
                ' this only adds to the record already in the grid.
                Tables_Dive.Rows(CurrentRow).Cells(5).Value = FormatTime(Now(), False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonEndDive_Click(sender As Object, e As EventArgs)
        ' During a phase the first click ends the dive. After EndDive has set Surfaced, a click
        ' asks before resetting the page for a new dive.
        If Stage = enm_PageStage.PhaseNoDeco Or Stage = enm_PageStage.PhaseDeco Then
            EndDive()
        ElseIf Stage = enm_PageStage.Surfaced Then
            If MessageBox.Show(str_Row_O2_Error, str_errorId, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                O2Rate = 0
                RowO2Error.Text = s_NoO2
                TextPhaseDepth.Text = s_NoEntry
                TextPhaseTime.Text = s_NoEntry

                ChartStarted = False
                ' Only series 0 and 2 are cleared, so series 1 keeps its points across the reset.
                CType(Chart.Series(0), Series).Points.Clear() 'Depth
                CType(Chart.Series(2), Series).Points.Clear() 'Ox error dashed line
                Chart.Annotations.Clear()
                ' Clears the four phase-button flags and restores the default button looks.
                ChartButtonDesign()

                ButtonSurfaced.Visible = False
                ' Stage is left at Surfaced here, so the next click on ButtonEndDive takes this
                ' branch again.
                ButtonEndDive.Text = str_areyousurequit

                ErrorStartNewDive()
            End If
        Else
            ErrorStartNewDive()

        End If
    End Sub

    Private Sub EndDive()
        If MessageBox.Show(str_BOTEmerged, str_errorId, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            If Backup Then
                ' Records the surfacing time on the active grid row only when Backup is set.
                UpdateArrivalSurface()
            End If
            LabelNewPhase.Visible = False
            Ts_StrArrivedSurface = FormatTime(DateTime.Now, False)
            ButtonRealDecoClk = False
            ButtonPhaseDecoClk = False
            NewButtonStartDive.Visible = False
            My.Forms.FormMain.UC_SecPl.data(NumDive + 1).ButtonStartDive.Visible = False
            ButtonEndDive.Text = str_newdive
            ' Runs before Stage changes to Surfaced, so the report is built while the page still
            ' shows its dive state.
            AutomaticReport()
            Stage = enm_PageStage.Surfaced
        End If
    End Sub

    ''' <summary>
    ''' The report the depth options ask for at the end of a dive (EndDive, DiveStr_EndOfDive).
    ''' </summary>
    Private Sub AutomaticReport()
        ' No report is made when the option is off or when the selection matches neither of the
        ' two report kinds.
        If My.Forms.FormMain.UC_OptionsDepth.AutomaticReportGeneration Then
            If My.Forms.FormMain.UC_Report0.ComboBoxReport.SelectedItem.ToString() = s_ReportGeneric Then
                My.Forms.FormMain.GenericReport(NumDive, False)
            ElseIf My.Forms.FormMain.UC_Report0.ComboBoxReport.SelectedItem.ToString() = s_ReportSeascape Then
                My.Forms.FormMain.ReportSeascapeMermaidPart1(NumDive)
            End If
        End If
    End Sub

    Private Sub ErrorStartNewDive()
        ' Shows the first panel of SCD and hides both tables. ActualizaConsumo reverses exactly
        ' these four settings.
        SCD.Panel1Collapsed = False
        SCD.Panel2Collapsed = True
        TableLayoutPanel1.Visible = False 'Recommendations table
        TableLayoutPanel9.Visible = False 'Real time table
    End Sub

    Private Sub ActualizaConsumo()
        TableLayoutPanel1.Visible = True 'Recommendations table
        TableLayoutPanel9.Visible = True 'Real time table

        SCD.Panel2Collapsed = False
        SCD.Panel1Collapsed = True
    End Sub

    Private Sub HabilitaTablaDecoReal()
        ' The Contains checks make both methods safe to call more than once, with the tab added or
        ' removed at most once.
        If Not DivingTab.TabPages.Contains(TabPageDeco) Then
            DivingTab.TabPages.Add(TabPageDeco)
        End If
    End Sub

    Private Sub DeshabilitaTablaDecoReal()
        If DivingTab.TabPages.Contains(TabPageDeco) Then
            DivingTab.TabPages.Remove(TabPageDeco)
        End If
    End Sub

    Private Sub DTInclusion()
        ' Gives the inclusion columns fixed percent widths. DTExclusion switches the same column
        ' indexes back to AutoSize, so both methods depend on the designer's column order.
        TableLayoutPanel1.ColumnStyles(1).SizeType = SizeType.Percent
        TableLayoutPanel1.ColumnStyles(1).Width = 20
        LabelEanInclusion.Visible = True

        TableLayoutPanel1.ColumnStyles(2).SizeType = SizeType.Percent
        TableLayoutPanel1.ColumnStyles(2).Width = 20
        LabelCCRInclusion.Visible = True

        TableLayoutPanel9.ColumnStyles(2).SizeType = SizeType.Percent
        TableLayoutPanel9.ColumnStyles(2).Width = 25
        LabelEanBT.Visible = True
        LabelEanRowTime.Visible = True
        TextPlannedEAD.Visible = True

    End Sub

    Private Sub DTExclusion()
        ' The percent widths set by DTInclusion remain stored, but AutoSize ignores them.
        TableLayoutPanel1.ColumnStyles(1).SizeType = SizeType.AutoSize
        LabelEanInclusion.Visible = False

        TableLayoutPanel1.ColumnStyles(2).SizeType = SizeType.AutoSize
        LabelCCRInclusion.Visible = False

        TableLayoutPanel9.ColumnStyles(2).SizeType = SizeType.AutoSize
        LabelEanBT.Visible = False
        LabelEanRowTime.Visible = False
        TextPlannedEAD.Visible = False

    End Sub

    Private Sub DiluentInclusion()
        LabelDiluentInclusion.Visible = True
        ' Copies the diluent choice and its value from PageVW into this page's text boxes.
        ' DiluentExclusion replaces both with s_NoDiluent.
        TextDiluent.Text = PageVW.ComboBoxDiluent.SelectedItem.ToString
        TextDecoDil.Text = PageVW.TextCCRDiluent.Value.ToString

        TableLayoutPanel9.ColumnStyles(4).SizeType = SizeType.Percent
        TableLayoutPanel9.ColumnStyles(4).Width = 25
        TextDecoDiluent.Visible = True
        LabelD1.Visible = True
        TextPlannedEBT.Visible = True

    End Sub

    Private Sub DiluentExclusion()
        LabelDiluentInclusion.Visible = False
        TextDiluent.Text = s_NoDiluent
        TextDecoDil.Text = s_NoDiluent

        TableLayoutPanel9.ColumnStyles(4).SizeType = SizeType.AutoSize
        TextDecoDiluent.Visible = False
        LabelD1.Visible = False
        TextPlannedEBT.Visible = False

    End Sub

    Private Sub ChartButtonDesign()

        ' Only these four click flags are reset. ButtonRealDecoClk and ButtonPhaseDecoClk are
        ' cleared by EndDive instead.
        ButtonOpenModeClk = False
        ButtonPhase1Clk = False
        ButtonPhase2Clk = False
        ButtonPhase3Clk = False

        ' Each of the four phase-style buttons gets the flat maroon look, and the button paired
        ' with it on the next line gets the standard look.
        ButtonDesign(ButtonPhase1, Color.White, Color.Maroon, FlatStyle.Flat)
        ButtonDesign(ButtonOpenMode, Color.Black, Color.Transparent, FlatStyle.Standard)

        ButtonDesign(ButtonPhase2, Color.White, Color.Maroon, FlatStyle.Flat)
        ButtonDesign(ButtonAltPhase1, Color.Black, Color.Transparent, FlatStyle.Standard)

        ButtonDesign(ButtonPhase3, Color.White, Color.Maroon, FlatStyle.Flat)
        ButtonDesign(ButtonAltPhase2, Color.Black, Color.Transparent, FlatStyle.Standard)

        ButtonDesign(ButtonRealDeco, Color.White, Color.Maroon, FlatStyle.Flat)
        ButtonDesign(ButtonAltPhase3, Color.Black, Color.Transparent, FlatStyle.Standard)
    End Sub

    Private Sub CustomdepthCheckBoxCustomdepth(sender As Object, e As EventArgs)
        ' The Enabled state of the custom-depth controls follows the check box.
        If CustomdepthCheckBox.Checked Then
            CustomdepthText.Enabled = True
            CustomdepthUP.Enabled = True
            CustomdepthDOWN.Enabled = True
        Else
            CustomdepthText.Enabled = False
            CustomdepthUP.Enabled = False
            CustomdepthDOWN.Enabled = False
        End If
    End Sub

    Private Sub CustombottomtimeCheckBoxCustombottomtime(sender As Object, e As EventArgs)
        ' The custom bottom-time controls and the fixed-total option are enabled only while the
        ' box is checked.
        If CustombottomtimeCheckBox.Checked Then
            CustombottomtimeText.Enabled = True
            CustombottomtimeUP.Enabled = True
            CustombottomtimeDOWN.Enabled = True
            CustombottomtimeRadioButtonFixedTtotal.Enabled = True

        Else
            CustombottomtimeText.Enabled = False
            CustombottomtimeUP.Enabled = False
            CustombottomtimeDOWN.Enabled = False
            CustombottomtimeRadioButtonFixedTtotal.Enabled = False
        End If
    End Sub

    Private Sub O2AEnableSimulatorCheckBox(sender As Object, e As EventArgs)
        ' The manual row and time inputs can be edited only while the simulator box is checked.
        If SimulatorCheckBox.Checked Then
            RowDepth.Enabled = True
            ButtonPhaseDecoStart.Enabled = True
            RowTime.Enabled = True
            RowTimeStart.Enabled = True
        Else
            RowDepth.Enabled = False
            ButtonPhaseDecoStart.Enabled = False
            RowTime.Enabled = False
            RowTimeStart.Enabled = False
        End If
    End Sub

    Private Sub ReadXML()

        Try

            ' The resource named by IdReg holds a DataSet in XML. Its table 0 becomes StartDeco
            ' and its table 1 becomes OpenDeco.
            Dim strxml As String = CStr(My.Resources.ResourceManager.GetObject(Me.IdReg))

            Dim reader As New StringReader(strxml)

            Dim s As New DataSet()

            s.ReadXml(reader)

            StartDeco = s.Tables(0)
            ' If the data holds only one table, StartDeco is already replaced when this line
            ' throws, while OpenDeco and Depths keep their old values.
            OpenDeco = s.Tables(1)

            Depths = GetVariableDepthListST()

        Catch ex As Exception

        End Try
    End Sub

    Private Function GetVariableDepthListST() As List(Of String)

        Dim VariableDepthList As New List(Of String)

        Try

            ' The first row's depth seeds the list. An empty table throws here, and the list is
            ' returned empty.
            VariableDepthList.Add(CStr(StartDeco.Rows(0)(s_DRDepth)))

            For r As Integer = 1 To StartDeco.Rows.Count - 1
                Dim DecoDepth As String = CStr(StartDeco.Rows(r)(s_DRDepth))
                Dim DecoDepthDBL As Double = ConvertTextToDouble(DecoDepth)
                Dim Last_DecoDepthDBL As Double = ConvertTextToDouble(VariableDepthList.Last)

                ' Keeps a depth only when it is greater than the last one kept, so the list rises
                ' strictly. For example, rows at 9, 9, 12, 12, 15, 12 give 9, 12, 15.
                If DecoDepthDBL > Last_DecoDepthDBL Then
                    VariableDepthList.Add(DecoDepth)
                End If
            Next r

            Return VariableDepthList

        Catch ex As Exception

            VariableDepthList.Clear()

            Return VariableDepthList

        End Try
    End Function

    Private Function GetDPDTreeStatic(ByVal DepthSelected As Integer, ByVal BottomTimeSelected As Integer, ByVal ShowError As Boolean) As String()
        Dim SelectedDPDT(1) As String         'Depth and bottomtime after alg.
        SelectedDPDT(0) = s_NoEntry
        SelectedDPDT(1) = s_NoEntry

        ' Without a table the requested values are returned unchanged, as text.
        If Not AutoStart Then
            SelectedDPDT(0) = DepthSelected.ToString
            SelectedDPDT(1) = BottomTimeSelected.ToString
        Else
            Dim DepthAfter As String = s_NoEntry
            Try
                For i As Integer = 0 To Depths.Count - 1
                    ' Depths rises, so the first entry at or above the request is the next table
                    ' depth up. With 9, 12, 15, a request of 11 gives 12, and a request of 16
                    ' finds nothing.
                    If ConvertTextToDouble(Depths(i)) >= DepthSelected Then
                        DepthAfter = Depths(i)
                        Exit For
                    End If
                Next
            Catch ex As Exception
                DepthAfter = s_NoEntry
            End Try

            If DepthAfter = s_NoEntry Then
                SelectedDPDT(0) = s_NoEntry
                SelectedDPDT(1) = s_NoEntry
                ' Both entries are set to s_NoEntry before returning. ReadTableVW treats that pair
                ' as a failed lookup.
                If ShowError Then MessageBox.Show(str_errorDepth)
                Return SelectedDPDT
            Else
                SelectedDPDT(0) = DepthAfter
            End If

            Dim BottomTimeAfter As String = s_NoEntry

            Try
                For r As Integer = 0 To StartDeco.Rows.Count - 1
                    ' Depth is matched as text. This works because DepthAfter was copied from the
                    ' same column.
                    If StartDeco.Rows(r)(s_DRDepth) = DepthAfter Then
                        ' Among the rows at the chosen depth, the first row marked s_NDL wins.
                        ' Otherwise the first row with a time at or above the request wins, which
                        ' assumes rows are in rising time order: with 20, 30, 40, a request of 25
                        ' gives 30.
                        If StartDeco.Rows(r)(s_DRBT) = s_NDL Then
                            BottomTimeAfter = s_NDL
                            Exit For
                        ElseIf ConvertTextToDouble(CStr(StartDeco.Rows(r)(s_DRBT))) >= BottomTimeSelected Then
                            BottomTimeAfter = CStr(StartDeco.Rows(r)(s_DRBT))
                            Exit For
                        End If
                    End If
                Next
            Catch ex As Exception
                BottomTimeAfter = s_NoEntry
            End Try

            If BottomTimeAfter = s_NoEntry Then
                SelectedDPDT(0) = s_NoEntry
                SelectedDPDT(1) = s_NoEntry
                If ShowError = True Then MessageBox.Show(str_errorBT)
                Return SelectedDPDT
            Else
                SelectedDPDT(1) = BottomTimeAfter
            End If

        End If
        Return SelectedDPDT

    End Function

    Private Function GetDeco(ByVal TableDepth As String) As Double
        Try
            Dim NewDepth As String = s_NoEntry
            Dim NewTime As String

            Try
                For i As Integer = 0 To Depths.Count - 1
                    ' Same round-up to the next listed depth as GetDPDTreeStatic. If TableDepth is
                    ' not numeric, the exception is caught and the method returns 0.
                    If ConvertTextToDouble(Depths(i)) >= CDbl(TableDepth) Then
                        NewDepth = Depths(i)
                        Exit For
                    End If
                Next
            Catch ex As Exception
                NewDepth = s_NoEntry
            End Try

            If NewDepth = s_NoEntry Then
                Return 0
            End If

            NewTime = s_NoEntry

            Try
                For r As Integer = 0 To StartDeco.Rows.Count - 1
                    If StartDeco.Rows(r)(s_DRDepth) = NewDepth Then
                        If StartDeco.Rows(r)(s_DRBT) = s_NDL Then
                            NewTime = s_NDL
                        Else
                            NewTime = CStr(StartDeco.Rows(r)(s_DRBT))
                        End If
                        ' Scans from column 3 on. As soon as a column whose name contains s_RT has
                        ' a positive value, that row's bottom time is returned at once.
                        For c As Integer = 3 To StartDeco.Columns.Count - 1
                            If StartDeco.Columns(c).ColumnName.Contains(s_RT) AndAlso ConvertTextToDouble(CStr(StartDeco.Rows(r)(c))) > 0 AndAlso StartDeco.Columns(c).ColumnName.Contains(s_RT) Then
                                Return ConvertTextToDouble(CStr(StartDeco.Rows(r)(s_DRBT)))
                            End If
                        Next
                    End If
                Next
            Catch ex As Exception
                NewTime = s_NoEntry
            End Try

            ' Returns 0 when nothing matched and -1 for a no-limit row. Otherwise it returns the
            ' bottom time of the last matching row that had no positive s_RT value.
            If NewTime = s_NoEntry Then
                Return 0
            End If

            If NewTime = s_NDL Then
                Return -1
            End If

            Return ConvertTextToDouble(NewTime)

        Catch ex As Exception
            Return 0
        End Try

    End Function

    Private Function ReadTableVW() As Boolean
        ' The planned values are always shown, whichever branch follows.
        TextPlannedDepth.Text = PageVW.PlannedDepth.ToString
        TextPlannedEAD.Text = PageVW.PlannedEAD.ToString(s_F1)
        TextPlannedBottomTime.Text = PageVW.PlannedBottomTime.ToString
        TextPlannedEBT.Text = PageVW.PlannedEBT.ToString
        TextNewDepth.Text = s_NoEntry
        TextNewBottomTime.Text = s_NoEntry

        ' Only when Backup and AutoStart are both set is a table consulted. In every other case
        ' the planned schedule is used and the call reports success.
        If Not Backup Or Not AutoStart Then
            Cleanup()
            Return True
        Else
            Try
                'Read BTs, DTs and recommendations
                ReadXML()
                Dim DiveDepth As Double
                ' Simulated dives are looked up by PlannedEAD instead of the real depth, and
                ' Nitrox dives by PlannedEBT instead of the bottom time.
                If Simulated Then
                    DiveDepth = PageVW.PlannedEAD
                Else
                    DiveDepth = PageVW.PlannedDepth
                End If

                Dim DiveBT As Double

                If Nitrox Then
                    DiveBT = PageVW.PlannedEBT
                Else
                    DiveBT = PageVW.PlannedBottomTime
                End If

                ' Values are rounded up before the round-up lookup, so 10.5 becomes 11 and 11.5
                ' becomes 12.
                ButtonAltFound = GetDPDTreeStatic(CInt(Math.Ceiling(DiveDepth)), CInt(Math.Ceiling(DiveBT)), True)

                ' GetDPDTreeStatic returns this pair of s_NoEntry values only on failure. In that
                ' case the page falls back to the planned values and reports False.
                If ButtonAltFound(0) = s_NoEntry And ButtonAltFound(1) = s_NoEntry Then
                    Cleanup()
                    Return False
                Else
                    Dim DecoGrid As String() = FillDecoGrid(ButtonAltFound(0), ButtonAltFound(1), False)
                    TextNewDepth.Text = DecoGrid(0)
                    TextNewBottomTime.Text = DecoGrid(1)

                    ' Appends the planned phases after those already written to the grid, so grid
                    ' rows still line up with the first Phases entries.
                    Fill_PlannedPhaseList()
                    Return True

                End If

            Catch ex As Exception
                Cleanup()
                Return False
            End Try
        End If
    End Function

    Public Function FillDecoGrid(ByVal TableDepth As String, ByVal TableBT As String, ByVal Custom As Boolean) As String()
        Dim recommendations(1) As String
        recommendations(0) = s_NoEntry
        recommendations(1) = s_NoEntry

        Try
            ' Phases is rebuilt from scratch: OpenDeco phases come first and StartDeco phases
            ' after them, so StartDeco phases land at the bottom of the grid, where StartDive
            ' begins.
            Phases.Clear()

            Fill_PhaseList(TableDepth, TableBT)

            Dim recs As String() = Fill_1stRow(TableDepth, TableBT)

            ' For Nitrox with an IdReg containing s_Open, and when Custom is False, every table
            ' phase is dropped and only the entry from Fill_2ndRow may remain.
            If Nitrox And IdReg.Contains(s_Open) And Not Custom Then
                Phases.Clear()
                Fill_2ndRow()
            End If

            Fill_PhasesGrid()
            Return recs

        Catch ex As Exception
            ' On failure the grid is not rebuilt. Phases holds only planned phases, and both
            ' results are s_NoEntry.
            Phases.Clear()
            Fill_PlannedPhaseList()

            recommendations(0) = s_NoEntry
            recommendations(1) = s_NoEntry
            Return recommendations
        End Try

    End Function

    Private Sub Cleanup()
        Phases.Clear()
        ' Overwrites both ButtonAltFound entries with the planned values, so later code reads the
        ' plan instead of a table entry.
        ButtonAltFound(0) = PageVW.PlannedDepth.ToString
        ButtonAltFound(1) = PageVW.PlannedBottomTime.ToString

        TextNewDepth.Text = s_NoEntry
        ' Uses the same depth, separator, time shape as the second value returned by Fill_1stRow.
        TextNewBottomTime.Text = ButtonAltFound(0) + s_underscore + ButtonAltFound(1)

        Fill_PlannedPhaseList()

    End Sub

    ''' <summary>
    ''' Appends the planned schedule's phases. Planned values that are no exact table row add none.
    ''' </summary>
    Private Sub Fill_PlannedPhaseList()
        Try
            Fill_PhaseList(PageVW.PlannedDepth, PageVW.PlannedBottomTime)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Fill_PhaseList(ByVal TableDepth As String, ByVal TableBT As String)
        Dim BT As String
        ' The key s_NDLKey is stored in the table as s_NDL, so it is translated before the row
        ' filter is built.
        If TableBT = s_NDLKey Then
            BT = s_NDL
        Else
            BT = TableBT
        End If

        ' If no row matches, Row is Nothing, and the next line throws to the caller, which catches
        ' it.
        Dim Row As DataRow = OpenDeco.Select(s_SelDepth & TableDepth & s_SelBT & BT & s_SelEnd).FirstOrDefault()
        Dim LastCol As Integer = Row.ItemArray.Count() - 1

        ' Walks from the last column down to index 2, skipping columns 0 and 1. A six-column row
        ' reads columns 5, 4, 3 and 2 in that order.
        For c As Integer = 0 To Row.ItemArray.Count() - 2 - 1
            If Row(LastCol - c).ToString() <> s_EmptyCell Then
                ' The column name is split on underscores. Parts 0, 2 and 1 go to Phase in that
                ' order, so a name with fewer than three parts throws.
                Dim Parts As String() = OpenDeco.Columns(LastCol - c).ColumnName.Split("_"c)
                Dim Value As Double = ConvertTextToDouble(CStr(Row(LastCol - c)))
                Dim Item As New Phase(Parts(0), Parts(2), Parts(1), Value, True)
                Phases.Add(Item)
            End If
        Next
    End Sub

    Private Function Fill_1stRow(ByVal TableDepth As String, ByVal TableBT As String) As String()
        Dim Recs As String() = {s_NoEntry, s_NoEntry}
        Dim BT As String
        If TableBT = s_NDLKey Then
            BT = s_NDL
        Else
            BT = TableBT
        End If

        Dim Row As DataRow = StartDeco.Select(s_SelDepth & TableDepth & s_SelBT & BT & s_SelEnd).FirstOrDefault()
        ' Returns the row's s_RecColumn value plus depth, separator, time. ReadTableVW shows these
        ' as the new depth and the new bottom time.
        Recs(0) = CStr(Row(s_RecColumn))
        Recs(1) = TableDepth & s_underscore & TableBT

        Dim LastCol As Integer = Row.ItemArray.Count() - 1

        ' Like Fill_PhaseList, but it also skips column 2. A six-column row reads columns 5, 4 and
        ' 3.
        For c As Integer = 0 To Row.ItemArray.Count() - 3 - 1
            If Row(LastCol - c).ToString() <> s_EmptyCell Then
                Dim Parts As String() = StartDeco.Columns(LastCol - c).ColumnName.Split("_"c)
                Dim Value As Double = ConvertTextToDouble(CStr(Row(LastCol - c)))
                Dim Item As New Phase(Parts(0), Parts(2), Parts(1), Value, False)
                Phases.Add(Item)
            End If
        Next
        Return Recs

    End Function

    Private Sub Fill_2ndRow()
        ' Convert.ToInt32 rounds half to even, so a value of 14.5 becomes 14 and fails the lower
        ' bound.
        Dim O2Time As Integer = Convert.ToInt32(PageVW.TextCCRDiluent.Value)
        Dim BTLimit As Double = Convert.ToDouble(PageVW.NumericBTLimit.Value)
        ' Adds the single fixed phase only for values from 15 up to 1079 and a planned bottom time
        ' above the limit. For example, 30 with a time of 40 against a limit of 35 adds it.
        If O2Time >= 15 And O2Time < 1080 AndAlso PageVW.PlannedBottomTime > BTLimit Then
            Dim Item As New Phase(s_O2Depth, s_O2Gas, s_O2Time, 5, False)
            Phases.Add(Item)
        End If
    End Sub

    'Fill all Deco information In real time deco grid (descentfirst, last, ARRsurf, runtime...)
    Private Sub Fill_PhasesGrid()
        Tables_Dive.Rows.Clear()
        For i1 As Integer = 0 To Phases.Count - 1
            Dim TimeLine As New Date
            ' Adds the phase's minutes to the default Date, so a DiveTime of 75 gives 01:15 on
            ' that base date. FormatTime then turns it into text.
            TimeLine = TimeLine.AddMinutes(Phases(i1).DiveTime)
            Dim Time As String = FormatTime(TimeLine, False)

            Tables_Dive.Rows.Add()
            ' After Add, the new row is at RowCount - 2, because the grid keeps one more row after
            ' the rows that were added. This keeps row index equal to Phases index.
            Dim i2 As Integer = Tables_Dive.RowCount - 2
            ' Column 0 gets the label that StartDive and NewPhase copy into TextDepth, and column
            ' 2 gets the time they copy into TBT.
            Tables_Dive.Rows(i2).Cells(0).Value = Phases(i1).aDepth + s_PhaseSep + Phases(i1).aTime

            Try
                ' On Nitrox dives, every row shows the same gas text built from PageVW's
                ' percentage instead of the phase's own EAN.
                If PageVW.NitroxDive Then
                    Tables_Dive.Rows(i2).Cells(1).Value = s_FN + PageVW.TextMaxO2Percentage.Text + s_dcp
                Else
                    Tables_Dive.Rows(i2).Cells(1).Value = Phases(i1).EAN
                End If
            Catch ex As Exception
                Tables_Dive.Rows(i2).Cells(1).Value = s_NoEntry
            End Try

            Tables_Dive.Rows(i2).Cells(2).Value = Time

        Next
    End Sub
End Class

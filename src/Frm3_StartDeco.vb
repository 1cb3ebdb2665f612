Public Class Frm3_StartDeco


    Public prt As Control
    Private WaterTable As DataTable

    Private DepthList As List(Of String) = New List(Of String)
    Private BottomList As List(Of String) = New List(Of String)
    Private DepthIndex As Integer
    Private BTIndex As Integer

    Private BTLimit As Double
    ''' <summary>
    ''' Selection stays Cancel unless one of the USE buttons is pressed. The caller reads it after
    ''' the form closes.
    ''' </summary>
    Public Selection As SelectedDeco = SelectedDeco.Cancel
    Public CurrentTableDepth As Double

    Public CurrentTableBT As Double
    Public CustomDepth As Double
    Public CustomBT As Double

    Const Depth As String = "Depth"

    Const BottomTime As String = "BottomTime"

    Sub New(MyParentForm As Control, _WaterTable As DataTable, DecoTable As String)

        ' This call is required by the designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.
        prt = MyParentForm
        WaterTable = _WaterTable
        DepthList = CreateDepthList()
        Lb_DecoTable.Text = DecoTable
    End Sub
    ''' <summary>
    ''' Centers the form to the parent form or screen working area if the parent is missing. 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub Frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim r As Drawing.Rectangle
        If prt IsNot Nothing Then
            r = prt.RectangleToScreen(prt.ClientRectangle)
        Else
            r = Screen.FromPoint(Me.Location).WorkingArea
        End If
        ' Integer division centres the form. For example, a parent 800 wide and a form 545 wide
        ' give a left edge of r.Left + 127.
        Dim x As Integer = r.Left + (r.Width - Me.Width) \ 2
        Dim y As Integer = r.Top + (r.Height - Me.Height) \ 2
        Me.Location = New Point(x, y)
    End Sub
    ''' <summary>
    ''' Set current deco schedule values to the display
    ''' </summary>
    ''' <param name="MD">Current Deco Max Depth</param>
    ''' <param name="MEAD">Current Deco Max Equivalent Air Depth</param>
    ''' <param name="BT">Current Sched Deco Bottom Time</param>
    ''' <param name="EBT">Current Deco Sched. End Bottom Time</param>
    ''' <param name="SchedDepth">Current Deco Sched. Depth</param>
    ''' <param name="SchedBT">Current Deco Sched. BT</param>
    ''' <remarks></remarks>
    Public Sub SetCurrentSchedule(MD As String, MEAD As String, BT As String _
                                  , EBT As String, SchedDepth As String _
                                  , SchedBT As String, Repet As Boolean, Nitrox As Boolean)


        Lb_CMD.Text = MD
        If Nitrox Then
            Lb_CMEAD_str.Visible = True
            Lb_CMEAD.Visible = True
            Lb_CMEAD.Text = MEAD
        Else
            Lb_CMEAD_str.Visible = False
            Lb_CMEAD.Visible = False
        End If
        Lb_CBT.Text = BT
        If Repet Then
            Lb_CEBT_str.Visible = True
            Lb_CEBT.Visible = True
            Lb_CEBT.Text = EBT
        Else
            Lb_CEBT_str.Visible = False
            Lb_CEBT.Visible = False
        End If

        ' These public values carry the theoretical schedule's table depth and bottom time back to
        ' the caller. A "No Deco" schedule is marked -1.0, as AssignBTControl marks CustomBT.
        CurrentTableDepth = ConvertTextToDouble(SchedDepth)
        CurrentTableBT = ConvertTextToDouble(SchedBT)
        If SchedBT = "No Deco" Then CurrentTableBT = -1.0

        Lb_CS.Text = SchedDepth & " / " & SchedBT

        CustomDepth = ConvertTextToDouble(SchedDepth)
        'The user selects A DEPTHs From the table, which are then used to find
        'a Schedule From the table

        Try
            ' The match is by exact text against entries taken from the Depth column.
            DepthIndex = DepthList.IndexOf(SchedDepth)
            If DepthIndex < 0 Then DepthIndex = 0
        Catch ex As Exception
            DepthIndex = 0
        End Try
        BTLimit = ConvertTextToDouble(SchedBT)

        AssignDepthControl()

    End Sub
    ''' <summary>
    ''' Set the planned schedule values
    ''' </summary>
    ''' <param name="MD">Planned Deco Deepest MD</param>
    ''' <param name="MEAD">Planned Deco Deepest MEAD</param>
    ''' <param name="BT">Planned Deco Sched. Bottom</param>
    ''' <param name="EBT">Planned Deco Sched. End Bottom Time</param>
    ''' <param name="Sched">Planned Deco Schedule</param>
    ''' <remarks></remarks>
    Public Sub SetPlannedSchedule(MD As String, MEAD As String, BT As String _
                                  , EBT As String, Sched As String _
                                  , Repet As Boolean, Nitrox As Boolean)

        Lb_PMD.Text = MD
        If Nitrox Then
            Lb_PMEAD_str.Visible = True
            Lb_PMEAD.Visible = True
            Lb_PMEAD.Text = MEAD
        Else
            Lb_PMEAD_str.Visible = False
            Lb_PMEAD.Visible = False
        End If

        Lb_PBT.Text = BT
        If Repet Then
            Lb_PEBT_str.Visible = True
            Lb_PEBT.Visible = True
            Lb_PEBT.Text = EBT
        Else
            Lb_PEBT_str.Visible = False
            Lb_PEBT.Visible = False
        End If

        Lb_PS.Text = Sched

    End Sub


    ''' <summary>
    ''' Every depth change rebuilds the bottom time list for the new depth. It then re-selects the
    ''' time closest to BTLimit rather than keeping the previous bottom time position.
    ''' </summary>
    Private Sub AssignDepthControl()
        If DepthIndex < DepthList.Count - 1 Then
            B_Depth_Plus.Enabled = True
        Else
            B_Depth_Plus.Enabled = False
        End If
        If DepthIndex > 0 Then
            B_Depth_Minus.Enabled = True
        Else
            B_Depth_Minus.Enabled = False
        End If

        Lb_xDepth.Text = DepthList(DepthIndex)
        CustomDepth = ConvertTextToDouble(Lb_xDepth.Text)
        Try

            BottomList = FindTableBottomTimes(Lb_xDepth.Text)
            ' BTLimit.ToString must match the table text exactly. If it does not, the first bottom
            ' time longer than BTLimit is taken. For example, a limit of 45 with times "40", "50",
            ' "60" selects "50". If no time is longer, the last bottom time is taken.
            Dim B As String = BTLimit.ToString
            If BottomList.Contains(B) Then
                BTIndex = BottomList.IndexOf(B)
            Else
                BTIndex = BottomList.Count - 1
                For i = 0 To BottomList.Count - 1
                    If ConvertTextToDouble(BottomList(i)) > BTLimit Then
                        BTIndex = i
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            BTIndex = 0
        End Try
        AssignBTControl()
    End Sub
    ''' <summary>
    ''' Sets the buttons that alter the bottom time and the display of
    ''' the current schedule limits.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AssignBTControl()
        ' Plus and Minus are disabled at the ends of the list so the index cannot leave its range.
        If BTIndex < BottomList.Count - 1 Then
            B_BT_Plus.Enabled = True
        Else
            B_BT_Plus.Enabled = False
        End If
        If BTIndex > 0 Then
            B_BT_Minus.Enabled = True
        Else
            B_BT_Minus.Enabled = False
        End If
        Lb_xBT.Text = BottomList(BTIndex)
        ' A "No Deco" row has no numeric bottom time, so CustomBT is set to -1.0 to mark it for
        ' the caller.
        If Lb_xBT.Text = "No Deco" Then
            CustomBT = -1.0
        Else
            CustomBT = ConvertTextToDouble(BottomList(BTIndex))
        End If
        Lb_xSched.Text = Lb_xDepth.Text & " / " & Lb_xBT.Text
    End Sub

    Private Sub DepthButton_Pressed(sender As Object, e As EventArgs) Handles B_Depth_Plus.Click
        ' The bound is checked again so the index stays inside the list even if the button state
        ' is out of date.
        If DepthIndex < DepthList.Count - 1 Then DepthIndex += 1
        AssignDepthControl()
    End Sub

    Private Sub DepthButton_Minus(sender As Object, e As EventArgs) Handles B_Depth_Minus.Click
        If DepthIndex > 0 Then DepthIndex -= 1
        AssignDepthControl()
    End Sub

    Private Sub BTButton_Plus(sender As Object, e As EventArgs) Handles B_BT_Plus.Click
        ' Only the bottom time index moves here, so the depth and its bottom time list stay as
        ' they are.
        If BTIndex < BottomList.Count - 1 Then BTIndex += 1
        AssignBTControl()
    End Sub

    Private Sub BTButton_Minus(sender As Object, e As EventArgs) Handles B_BT_Minus.Click
        If BTIndex > 0 Then BTIndex -= 1
        AssignBTControl()
    End Sub
    ''' <summary>
    ''' Builds the list of the dive table depths, each deeper than the one before
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateDepthList() As List(Of String)
        CreateDepthList = New List(Of String)
        Try
            ' Only depths strictly deeper than the last one kept are added. Repeated rows for one
            ' depth therefore collapse into one entry, and any row shallower than the last kept
            ' depth is dropped. For example, table depths 30, 30, 40, 35, 50 give 30, 40, 50. An
            ' empty table throws at Rows(0), and the catch returns an empty list.
            CreateDepthList.Add(WaterTable.Rows(0).Item(Depth))
            For i = 1 To WaterTable.Rows.Count - 1
                Dim X As String = WaterTable.Rows(i).Item(Depth)
                Dim TableDepth As Double = ConvertTextToDouble(X)
                Dim LastDepth As Double = ConvertTextToDouble(CreateDepthList.Last)
                If TableDepth > LastDepth Then
                    CreateDepthList.Add(X)
                End If
            Next
        Catch ex As Exception
            CreateDepthList.Clear()
            Exit Function
        End Try

    End Function
    ''' <summary>
    ''' Given a depth table depth, Returns a list of Bottom Time
    ''' </summary>
    ''' <param name="TableDepth"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FindTableBottomTimes(TableDepth As String) As List(Of String)
        FindTableBottomTimes = New List(Of String)
        Try
            For i = 0 To WaterTable.Rows.Count - 1
                ' Depths are matched as text, so TableDepth must be spelled exactly as in the
                ' Depth column. Values from DepthList always are, because they come from that
                ' column.
                If WaterTable.Rows(i).Item(Depth) = TableDepth Then
                    FindTableBottomTimes.Add(WaterTable.Rows(i).Item("BottomTime"))
                End If
            Next

        Catch ex As Exception
            FindTableBottomTimes.Clear()
            Exit Function
        End Try

    End Function

    Private Sub B_CurrentSched_Click(sender As Object, e As EventArgs) Handles B_CurrentSched.Click
        Selection = SelectedDeco.Current
        Me.Close()
    End Sub

    Private Sub B_PlannedSched_Click(sender As Object, e As EventArgs) Handles B_PlannedSched.Click
        Selection = SelectedDeco.Planned
        Me.Close()
    End Sub

    Private Sub B_CustomSched_Click(sender As Object, e As EventArgs) Handles B_CustomSched.Click
        Selection = SelectedDeco.Custom
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Selection = SelectedDeco.Cancel
        Me.Close()
    End Sub

End Class

' Builds a horizontal strip inside the table TLP1: one circular camera tile per video device, then
' one global data column, then one column per diver, each sized to its contents. The constructor
' lays out the columns from the shared deviceqty and Form1.UC_Dive counts. AddDiver appends
' columns when the dive list grows. ResizeUC fits the camera tiles into the width the data columns
' leave free, and Language rewrites the column captions. The cam and data arrays follow the
' table's column order, and data(1) must exist before ResizeUC can size anything.
Imports System.Drawing.Drawing2D

Public Class UC_SecondaryPanel
    ''' <summary>
    ''' One tile per device, index 0 to deviceqty - 1; tile i is captioned as camera i + 1.
    ''' </summary>
    Public cam() As UC_SecondaryPanel_Vid
    ''' <summary>
    ''' Index 0 is the global column and index i, from 1, is the column for diver i - 1, so data has
    ''' one more entry than Form1.UC_Dive.
    ''' </summary>
    Public data() As UC_SecondaryPanel_Data
    Public display As Boolean 'Used to know is the panel shoul be closed or opened (if opened and a click is done on TV icon, the panel will be closed and vice versa)

    Private Sub B_hide_Click(sender As Object, e As EventArgs) Handles B_Hide.Click
        Try
            ' The main tab index is read before any visibility change and written back at the end,
            ' so the same page stays selected after the panel hides.
            Dim mainpageselectedindex As Integer = Form1.wpf_tc_main.tc1.SelectedIndex
            display = False
            Me.Visible = False
            B_Hide.Visible = False
            Form1.pa_PlayerControlDive.Visible = True
            Form1.pa_PlayerControlDive.BringToFront()
            Form1.wpf_tc_main.tc1.SelectedIndex = mainpageselectedindex
        Catch ex As Exception
        End Try
    End Sub
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        TLP1.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
        TLP1.AutoSize = True
        ' With no styles and no columns left, each control added below gets exactly one new
        ' AutoSize column, in the order cameras, global column, divers.
        TLP1.ColumnStyles.Clear()
        TLP1.ColumnCount = 0

        ReDim cam(0 To deviceqty - 1)
        Dim cam_split As Single = 100 / deviceqty
        For i320 As Integer = 0 To deviceqty - 1
            cam(i320) = New UC_SecondaryPanel_Vid
            cam(i320).Lb_DispName.Text = My.Resources.Txt_camera & (i320 + 1).ToString

            'Circle Picture
            Dim graphicspath As New Drawing2D.GraphicsPath
            graphicspath.StartFigure()
            ' The ellipse is fitted to the picture box's size at this moment; later changes to
            ' Pb's size do not reshape the clipping region.
            graphicspath.AddEllipse(0, 0, cam(i320).Pb.Width, cam(i320).Pb.Height)
            graphicspath.CloseFigure()
            cam(i320).Pb.Region = New Region(graphicspath)
            graphicspath.Dispose()

            TLP1.ColumnCount += 1
            TLP1.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
            TLP1.Controls.Add(cam(i320))


        Next

        ' The upper bound equals the diver count, giving slot 0 plus one slot per diver; for 3
        ' divers data has 4 entries and data(3).divernbr is 2.
        ReDim data(0 To Form1.UC_Dive.Length)
        data(0) = New UC_SecondaryPanel_Data
        data(0).Lb_PagesName.Text = My.Resources.Txt_Global
        data(0).Lb_PagesContent.Text = My.Resources.USD
        data(0).Lb_PagesContent.Anchor = AnchorStyles.Left
        data(0).Lb_PagesContentUnderWater.Text = My.Resources.m
        data(0).Lb_PagesContentUnderWater.Anchor = AnchorStyles.Left
        data(0).Lb_PagesContentSpeed.Text = My.Resources.Txt_PanelContentSpeed
        data(0).Lb_PagesContentSpeed.Anchor = AnchorStyles.Left
        data(0).Anchor = AnchorStyles.Top
        TLP1.ColumnCount += 1
        TLP1.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        TLP1.Controls.Add(data(0))

        For i321 As Integer = 1 To Form1.UC_Dive.Length
            data(i321) = New UC_SecondaryPanel_Data
            data(i321).Lb_PagesName.Text = My.Resources.Txt_Panel_Diver & i321.ToString
            data(i321).Anchor = AnchorStyles.Top
            data(i321).divernbr = i321 - 1

            TLP1.ColumnCount += 1
            TLP1.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
            TLP1.Controls.Add(data(i321))
        Next
        Me.Controls.Add(TLP1)
    End Sub

    Public Sub AddDiver()
        Try
            ' oldindex is the first unused index. With 3 divers data.Length is 4; after a fourth
            ' diver the array grows to bound 4 and the loop builds only data(4). If the count has
            ' not grown, the loop runs zero times.
            Dim oldindex As Integer = data.Length
            ReDim Preserve data(Form1.UC_Dive.Length)
            For i321 As Integer = oldindex To Form1.UC_Dive.Length
                data(i321) = New UC_SecondaryPanel_Data
                data(i321).Lb_PagesName.Text = My.Resources.Txt_Panel_Diver & i321.ToString
                data(i321).Anchor = AnchorStyles.Top
                data(i321).divernbr = i321 - 1

                TLP1.ColumnCount += 1
                TLP1.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
                TLP1.Controls.Add(data(i321))
            Next
        Catch ex As Exception
        End Try
    End Sub
    Public Sub ResizeUC()
        Try
            Dim uaw As Integer = 0
            For i323 As Integer = 0 To data.Length - 1
                uaw = uaw + data(i323).Width
            Next
            ' t is the width each camera tile may take once every data column and the hide button
            ' are subtracted, shared evenly over deviceqty tiles.
            Dim t As Integer = (Me.Width - uaw - B_Hide.Width) / deviceqty
            Dim u As Integer
            ' u, the target tile height, is a fifth of the main form's height but never less than
            ' the first diver column; with no diver, data(1) throws, the catch swallows it and
            ' nothing is resized.
            If Form1.Height / 5 > data(1).Height Then
                u = Form1.Height / 5
            Else
                u = data(1).Height
            End If
            ' This compares the picture height that width t needs, at the first device's ratio,
            ' with the height left under the name label. For example, t = 400 at ratio 16/9 needs
            ' 225; u = 200 with a 20-pixel label leaves 180. The tiles are therefore height-bound:
            ' 200 tall and 180 × 16/9 = 320 wide, minus margins.
            If t / videodevice(0).VideoRatio > u - cam(0).lb_DispName.Height Then
                For i321 = 0 To deviceqty - 1

                    cam(i321).Height = u
                    cam(i321).Width = (u - cam(0).lb_DispName.Height) * videodevice(0).VideoRatio - cam(i321).Margin.Left - cam(i321).Margin.Right

                Next
            Else
                ' Width-bound case: the tile takes the full width t, and its height follows from
                ' the ratio plus the label.
                For i321 = 0 To deviceqty - 1

                    cam(i321).Width = t - cam(i321).Margin.Left - cam(i321).Margin.Right
                    cam(i321).Height = t / videodevice(0).VideoRatio + cam(0).lb_DispName.Height

                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub Language(_language As String)
        Try
            ' Only the three known languages touch the global column; French and English hide the
            ' heart icon and German shows it. Any other value leaves data(0) unchanged.
            Select Case _language
                Case Txt_French
                    data(0).Lb_PagesName.Text = My.Resources.Txt_Global
                    data(0).Lb_PagesContentUnderWater2.Text = My.Resources.Txt_Pressure
                    data(0).Lb_PagesContent.Text = My.Resources.USD
                    data(0).Lb_PagesContentUnderWater.Text = My.Resources.m
                    data(0).Lb_PagesContentSpeed.Text = My.Resources.Txt_PanelContentSpeed_French
                    data(0).Pb_Heart.Visible = False
                Case Txt_German
                    data(0).Lb_PagesName.Text = My.Resources.Txt_Global
                    data(0).Lb_PagesContentUnderWater2.Text = My.Resources.Txt_Pressure_German
                    data(0).Lb_PagesContent.Text = My.Resources.USD_German
                    data(0).Lb_PagesContentUnderWater.Text = My.Resources.m_German
                    data(0).Lb_PagesContentSpeed.Text = My.Resources.Txt_PanelContentSpeed_German
                    data(0).Pb_Heart.Visible = True
                Case Txt_English
                    data(0).Lb_PagesName.Text = My.Resources.Txt_Global
                    data(0).Lb_PagesContentUnderWater2.Text = My.Resources.Txt_Pressure_English
                    data(0).Lb_PagesContent.Text = My.Resources.USD_English
                    data(0).Lb_PagesContentUnderWater.Text = My.Resources.m_English
                    data(0).Lb_PagesContentSpeed.Text = My.Resources.Txt_PanelContentSpeed
                    data(0).Pb_Heart.Visible = False
                Case Else
            End Select

            ' Diver captions come from Form1.pagesnametcdive, offset by one because data(0) is the
            ' global column.
            For i330 As Integer = 1 To data.Length - 1
                data(i330).Lb_PagesName.Text = Form1.pagesnametcdive(i330 - 1)
            Next

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The table of cameras and data columns, under the names the main form and the options page
    ''' use for it.
    ''' </summary>
    Friend ReadOnly Property tl_SeconPanel As TableLayoutPanel
        Get
            Return TLP1
        End Get
    End Property
    ''' <summary>
    ''' Both properties return the same TLP1 instance, so either name reaches the same table.
    ''' </summary>
    Friend ReadOnly Property FlowPanel As TableLayoutPanel
        Get
            Return TLP1
        End Get
    End Property
End Class

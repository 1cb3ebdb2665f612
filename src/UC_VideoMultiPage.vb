' Lays out up to four preview panels inside PanelCadreMulti and stores three favourite layouts.
' The layout comes from MultiShell and the slot order from MultiID. Both are set by the preset
' buttons, by the favourite buttons (from rows of Fav_Setup) or by InitConfig. SetPanelSize runs
' after every change, resize or repaint, and FormDisplay.SetPreviewWindow then reads the result.
' SaveConfig and InitConfig turn Fav_Setup, MultiShell and MultiID into a delimited string and
' back, using the separator from ajd.alo.aQ(). DefaultParams is the fallback when that string
' cannot be read.
Imports System.Text

Public Class UC_VideoMultiPage

    ''' <summary>
    ''' Holds only the start value; SetPanelSize replaces it from videodevice(0) before any layout
    ''' maths uses it.
    ''' </summary>
    Private VideoRatio As Double = 1.5

    ''' <summary>
    ''' Three favourite rows of six integers each. Column 0 is the MultiShell layout, columns 1 to 4
    ''' are the MultiID slots, and column 5 is passed to ApplyFavoriteButton. DefaultParams rebuilds
    ''' these same literals, so a change here must be made there too.
    ''' </summary>
    Public Fav_Setup(,) As Integer = {{1, 0, 1, 2, 3, 6}, {2, 0, 1, 2, 3, 12}, {4, 0, 1, 2, 3, 30}}

    ''' <summary>
    ''' Selects the layout in SetPanelSize: 1 to 6 map to the six SetPanelSize* routines, and any
    ''' other value leaves the panels as they are.
    ''' </summary>
    Public MultiShell As Integer = 1

    ''' <summary>
    ''' Four slot numbers, always written as a group of four by the buttons, favourites and
    ''' InitConfig.
    ''' </summary>
    Public MultiID() As Integer = {0, 1, 2, 3}

    ''' <summary>
    ''' Both paths are taken once at construction and handed to the favourites dialog in
    ''' EditBoxMultiPage.
    ''' </summary>
    Dim _VideoWorkPath As String = ajd.alo.hg()

    Dim _VideoConfigName As String = ajd.alo.cr()

    Private Sub EditBoxMultiPage(sender As Object, e As EventArgs) Handles ButtonMultiOpen.Click
        ' A new dialog is built on each click, so it starts from the current Fav_Setup rather than
        ' from a previous session.
        Dim FormSetMultiVideo As New Frm3_MutliMenu
        FormSetMultiVideo.init(_VideoWorkPath, _VideoConfigName)
        For J = 0 To 2
            For I = 0 To 5
                ' The dialog's favs array is indexed from row 1, so favourite J of Fav_Setup lands
                ' in row J+1; for example, Fav_Setup(2, 4) goes to favs(3, 4).
                FormSetMultiVideo.favs(J + 1, I) = Fav_Setup(J, I)
            Next
            ' Column 5 is passed per favourite so the dialog's favourite button matches the stored
            ' row before the user sees it.
            FormSetMultiVideo.ApplyFavoriteButton(J, Fav_Setup(J, 5))
        Next

        ' ShowDialog blocks until the dialog closes, and this method copies nothing back into
        ' Fav_Setup afterwards.
        FormSetMultiVideo.ShowDialog()
        ' A form shown with ShowDialog is not disposed on close, so it is released here.
        FormSetMultiVideo.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the string that InitConfig reads: a marker before each group, then every value
    ''' followed by the aQ() separator. The last MultiID value has no separator after it.
    ''' </summary>
    Public Function SaveConfig() As String
        Dim str As New StringBuilder
        ' These three appends form the leading part of the string ahead of favourite 1's six
        ' values.
        str.Append(ajd.alo.aaG())
        str.Append(ajd.alo.Eu())
        str.Append(ajd.alo.agi())
        str.Append(ajd.alo.aQ())
        ' Favourite 1's six columns, in order 0 to 5, each followed by the separator.
        str.Append(Fav_Setup(0, 0))
        str.Append(ajd.alo.aQ())
        str.Append(Fav_Setup(0, 1))
        str.Append(ajd.alo.aQ())
        str.Append(Fav_Setup(0, 2))
        str.Append(ajd.alo.aQ())
        str.Append(Fav_Setup(0, 3))
        str.Append(ajd.alo.aQ())
        str.Append(Fav_Setup(0, 4))
        str.Append(ajd.alo.aQ())
        str.Append(Fav_Setup(0, 5))
        str.Append(ajd.alo.aQ())

        ' Favourite 2's marker; InitConfig compares it with strs(7), so this group must stay
        ' exactly six values long.
        str.Append(ajd.alo.agJ())
        str.Append(ajd.alo.aQ())
        str.Append(Fav_Setup(1, 0))
        str.Append(ajd.alo.aQ())
        str.Append(Fav_Setup(1, 1))
        str.Append(ajd.alo.aQ())
        str.Append(Fav_Setup(1, 2))
        str.Append(ajd.alo.aQ())
        str.Append(Fav_Setup(1, 3))
        str.Append(ajd.alo.aQ())
        str.Append(Fav_Setup(1, 4))
        str.Append(ajd.alo.aQ())
        str.Append(Fav_Setup(1, 5))
        str.Append(ajd.alo.aQ())

        str.Append(ajd.alo.agj())
        str.Append(ajd.alo.aQ())
        str.Append(Fav_Setup(2, 0))
        str.Append(ajd.alo.aQ())
        str.Append(Fav_Setup(2, 1))
        str.Append(ajd.alo.aQ())
        str.Append(Fav_Setup(2, 2))
        str.Append(ajd.alo.aQ())
        str.Append(Fav_Setup(2, 3))
        str.Append(ajd.alo.aQ())
        str.Append(Fav_Setup(2, 4))
        str.Append(ajd.alo.aQ())
        str.Append(Fav_Setup(2, 5))
        str.Append(ajd.alo.aQ())

        ' The marker for the active layout group, matched against strs(21) in InitConfig.
        str.Append(ajd.alo.agK())
        str.Append(ajd.alo.aQ())

        ' The live MultiShell and MultiID are saved as well as the favourites, so the current
        ' layout can be restored.
        str.Append(MultiShell)
        str.Append(ajd.alo.aQ())

        str.Append(MultiID(0))
        str.Append(ajd.alo.aQ())
        str.Append(MultiID(1))
        str.Append(ajd.alo.aQ())
        str.Append(MultiID(2))
        str.Append(ajd.alo.aQ())
        str.Append(MultiID(3))

        Return str.ToString
    End Function

    ''' <summary>
    ''' Reads the string built by SaveConfig. Each group is loaded only when its marker is at the
    ''' expected index: 0, 7, 14 or 21. A group whose marker does not match keeps its current
    ''' values.
    ''' </summary>
    Public Sub InitConfig(Params As String)
        ' The same separator that SaveConfig writes, so the field positions match up.
        Dim strs = Split(Params, ajd.alo.aQ())
        ' Fewer than 21 fields cannot hold the three favourite groups (indexes 0 to 20), so
        ' defaults are used instead.
        If strs.Count < 21 Then
            DefaultParams()
            Exit Sub
        End If

        Try
            ' Integer.Parse throws on any non-numeric field. The outer Catch then replaces all of
            ' Fav_Setup with defaults, even rows that were already parsed.
            If strs(0) = ajd.alo.agi() Then
                Fav_Setup(0, 0) = Integer.Parse(strs(1))
                Fav_Setup(0, 1) = Integer.Parse(strs(2))
                Fav_Setup(0, 2) = Integer.Parse(strs(3))
                Fav_Setup(0, 3) = Integer.Parse(strs(4))
                Fav_Setup(0, 4) = Integer.Parse(strs(5))
                Fav_Setup(0, 5) = Integer.Parse(strs(6))
            End If
            If strs(7) = ajd.alo.agJ() Then
                Fav_Setup(1, 0) = Integer.Parse(strs(8))
                Fav_Setup(1, 1) = Integer.Parse(strs(9))
                Fav_Setup(1, 2) = Integer.Parse(strs(10))
                Fav_Setup(1, 3) = Integer.Parse(strs(11))
                Fav_Setup(1, 4) = Integer.Parse(strs(12))
                Fav_Setup(1, 5) = Integer.Parse(strs(13))
            End If
            If strs(14) = ajd.alo.agj() Then
                Fav_Setup(2, 0) = Integer.Parse(strs(15))
                Fav_Setup(2, 1) = Integer.Parse(strs(16))
                Fav_Setup(2, 2) = Integer.Parse(strs(17))
                Fav_Setup(2, 3) = Integer.Parse(strs(18))
                Fav_Setup(2, 4) = Integer.Parse(strs(19))
                Fav_Setup(2, 5) = Integer.Parse(strs(20))
            End If

            ' A separate Try lets a string that ends after the third group still load the
            ' favourites: reading strs(21) to strs(26) past the end throws here and is ignored.
            ' MultiShell and MultiID then keep their values.
            Try
                If strs(21) = ajd.alo.agK() Then
                    MultiShell = Integer.Parse(strs(22))
                    MultiID(0) = Integer.Parse(strs(23))
                    MultiID(1) = Integer.Parse(strs(24))
                    MultiID(2) = Integer.Parse(strs(25))
                    MultiID(3) = Integer.Parse(strs(26))
                End If
            Catch ex As Exception
            End Try

            For J = 0 To 2
                ' The value is treated as a Boolean, so a row whose column 5 is 0 does not update
                ' its button.
                If Fav_Setup(J, 5) Then
                    Frm3_MutliMenu.ApplyFavoriteButton(J, Fav_Setup(J, 5))
                End If
            Next
        Catch ex As Exception
            ' Exit Sub skips the hiding below, so a failed load leaves the panels as they were.
            DefaultParams()
            Exit Sub
        End Try
        ' All four panels are hidden after a good load; the next SetPanelSize, from a repaint, a
        ' resize or a button, shows the ones the layout needs.
        Pl_Display1.Visible = False
        Pl_Display2.Visible = False
        Pl_Display3.Visible = False
        Pl_Display4.Visible = False
    End Sub

    ''' <summary>
    ''' Resets only Fav_Setup; MultiShell and MultiID keep whatever they held.
    ''' </summary>
    Public Sub DefaultParams()
        ' A new array replaces the field, so any code holding the old Fav_Setup array keeps the
        ' old values.
        Fav_Setup = {{1, 0, 1, 2, 3, 6}, {2, 0, 1, 2, 3, 12}, {4, 0, 1, 2, 3, 30}}
        For J = 0 To 2
            If Fav_Setup(J, 5) Then
                Frm3_MutliMenu.ApplyFavoriteButton(J, Fav_Setup(J, 5))
            End If
        Next
    End Sub

    ' Start
    Private Sub UC_VideoMulti2Page_Load() Handles Me.Load
        ' The panels are sized before SetPreviewWindow runs, so it sees the current layout.
        SetPanelSize()
        FormDisplay.SetPreviewWindow()
    End Sub
    ''' <summary>
    ''' Favourite 1 copies row 0 of Fav_Setup into the live layout. Column 5 is not used here.
    ''' </summary>
    Private Sub Button_ConfigOpen_Click(sender As Object, e As EventArgs) Handles ButtonFav1.Click
        MultiShell = Fav_Setup(0, 0)
        MultiID(0) = Fav_Setup(0, 1)
        MultiID(1) = Fav_Setup(0, 2)
        MultiID(2) = Fav_Setup(0, 3)
        MultiID(3) = Fav_Setup(0, 4)
        SetPanelSize()
        FormDisplay.SetPreviewWindow()
    End Sub
    Private Sub Button_ConfigOpen_Click2(sender As Object, e As EventArgs) Handles ButtonFav2.Click
        MultiShell = Fav_Setup(1, 0)
        MultiID(0) = Fav_Setup(1, 1)
        MultiID(1) = Fav_Setup(1, 2)
        MultiID(2) = Fav_Setup(1, 3)
        MultiID(3) = Fav_Setup(1, 4)
        SetPanelSize()
        FormDisplay.SetPreviewWindow()
    End Sub
    Private Sub Button_ConfigOpen_Click3(sender As Object, e As EventArgs) Handles ButtonFav3.Click
        MultiShell = Fav_Setup(2, 0)
        MultiID(0) = Fav_Setup(2, 1)
        MultiID(1) = Fav_Setup(2, 2)
        MultiID(2) = Fav_Setup(2, 3)
        MultiID(3) = Fav_Setup(2, 4)
        SetPanelSize()
        FormDisplay.SetPreviewWindow()
    End Sub
    ''' <summary>
    ''' The four preset buttons set a fixed MultiShell and slot order instead of reading a
    ''' favourite.
    ''' </summary>
    Private Sub Button_ConfigOpen_Click1(sender As Object, e As EventArgs) Handles ButtonMulti2_1.Click
        MultiShell = 1
        MultiID(0) = 0
        MultiID(1) = 1
        MultiID(2) = 2
        MultiID(3) = 3
        SetPanelSize()
        FormDisplay.SetPreviewWindow()
    End Sub
    Private Sub Button_ConfigOpen_Click4(sender As Object, e As EventArgs) Handles ButtonMulti2_2.Click
        MultiShell = 2
        MultiID(0) = 0
        MultiID(1) = 1
        MultiID(2) = 2
        MultiID(3) = 3
        SetPanelSize()
        FormDisplay.SetPreviewWindow()
    End Sub
    ''' <summary>
    ''' ButtonMulti2_3 and ButtonMulti2_4 both choose layout 3. They differ only in that
    ''' ButtonMulti2_4 swaps the first two slots to 1, 0, so the two sources change places between
    ''' the large and the small panel.
    ''' </summary>
    Private Sub Button_ConfigOpen_Click5(sender As Object, e As EventArgs) Handles ButtonMulti2_3.Click
        MultiShell = 3
        MultiID(0) = 0
        MultiID(1) = 1
        MultiID(2) = 2
        MultiID(3) = 3
        SetPanelSize()
        FormDisplay.SetPreviewWindow()
    End Sub
    Private Sub Button_ConfigOpen_Click6(sender As Object, e As EventArgs) Handles ButtonMulti2_4.Click
        MultiShell = 3
        MultiID(0) = 1
        MultiID(1) = 0
        MultiID(2) = 2
        MultiID(3) = 3
        SetPanelSize()
        FormDisplay.SetPreviewWindow()
    End Sub

    ''' <summary>
    ''' Layout is recomputed on each repaint of the frame, so the panels keep up with any change to
    ''' PanelCadreMulti's size.
    ''' </summary>
    Private Sub PanelCadreMulti_Paint(sender As Object, e As PaintEventArgs) Handles PanelCadreMulti.Paint
        SetPanelSize()
    End Sub

    Private Sub PanelCadreMulti_SizeChanged(sender As Object, e As EventArgs) Handles PanelCadreMulti.SizeChanged
        SetPanelSize()
    End Sub

    Public Sub SetPanelSize()
        ' Every layout below uses this ratio (width / height) to keep each panel's shape.
        VideoRatio = videodevice(0).VideoRatio
        Select Case MultiShell
            Case 1
                SetPanelSizeSingle()
            Case 2
                SetPanelSizeTwoLeft()
            Case 3
                SetPanelSizeTwoTop()
            Case 4
                SetPanelSizeThreeCenter()
            Case 5
                SetPanelSizeFourCorner()
            Case 6
                SetPanelSizeFourPart()
        End Select
    End Sub
    ''' <summary>
    ''' Stacks two equal panels vertically, keeping the video ratio, with a 5-pixel margin. The
    ''' branch picks whichever side limits the fit. Example with an 800x600 frame and ratio 1.5: 800
    ''' &gt; 600/2*1.5 = 450, so height is 595. Width becomes 595/2*1.5 = 446.25, which rounds to
    ''' 446, and height becomes 297.5, which rounds to 298. The panels sit at (177, 2) and (177,
    ''' 300).
    ''' </summary>
    Private Sub SetPanelSizeSingle()
        Dim p1Size As Size = PanelCadreMulti.Size
        Dim p1Loc As New Point
        Dim p2Size As Size = PanelCadreMulti.Size
        Dim p2Loc As New Point
        ' Each "/" gives a Double, and assigning it to the Integer Size members rounds half-way
        ' values to even. So 297.5 becomes 298 and 2.5 becomes 2.
        If p1Size.Width <= p1Size.Height / 2 * VideoRatio Then
            p1Size.Width = p1Size.Width - 5
            p2Size.Width = p2Size.Width - 5
            p1Size.Height = p1Size.Width / VideoRatio
            p2Size.Height = p1Size.Height
        Else
            p1Size.Height = p1Size.Height - 5
            p2Size.Height = p2Size.Height - 5
            p1Size.Width = p1Size.Height / 2 * VideoRatio
            p2Size.Width = p1Size.Width
            p1Size.Height = p1Size.Height / 2
            p2Size.Height = p1Size.Height
        End If
        ' Centring uses the frame's own size, not the reduced sizes, so the 5-pixel margin is
        ' split evenly on both sides.
        p1Loc.X = (PanelCadreMulti.Size.Width - p1Size.Width) / 2
        p1Loc.Y = (PanelCadreMulti.Size.Height - p1Size.Height - p2Size.Height) / 2

        p2Loc.X = p1Loc.X
        p2Loc.Y = p1Loc.Y + p1Size.Height

        Pl_Display1.Location = p1Loc
        Pl_Display1.Size = p1Size

        Pl_Display2.Location = p2Loc
        Pl_Display2.Size = p2Size

        Pl_Display1.Visible = True
        Pl_Display2.Visible = True
        Pl_Display3.Visible = False
        Pl_Display4.Visible = False
    End Sub
    ''' <summary>
    ''' Places two equal panels side by side. Example with 800x600 and ratio 1.5: 600 &gt; 800/2/1.5
    ''' ≈ 266.7, so width is 795. Height becomes 795/2/1.5 = 265, and each width becomes 397.5,
    ''' which rounds to 398. The panels sit at (2, 168) and (400, 168).
    ''' </summary>
    Private Sub SetPanelSizeTwoLeft()
        Dim p1Size As Size = PanelCadreMulti.Size
        Dim p1Loc As New Point
        Dim p2Size As Size = PanelCadreMulti.Size
        Dim p2Loc As New Point
        If p1Size.Height <= p1Size.Width / 2 / VideoRatio Then
            p1Size.Height = p1Size.Height - 5
            p2Size.Height = p2Size.Height - 5
            p1Size.Width = p1Size.Height * VideoRatio
            p2Size.Width = p1Size.Width
        Else
            p1Size.Width = p1Size.Width - 5
            p2Size.Width = p2Size.Width - 5
            p1Size.Height = p1Size.Width / 2 / VideoRatio
            p2Size.Height = p1Size.Height
            p1Size.Width = p1Size.Width / 2
            p2Size.Width = p1Size.Width
        End If
        p1Loc.X = (PanelCadreMulti.Size.Width - p1Size.Width - p2Size.Width) / 2
        p1Loc.Y = (PanelCadreMulti.Size.Height - p1Size.Height) / 2
        p2Loc.X = p1Loc.X + p1Size.Width
        p2Loc.Y = p1Loc.Y

        Pl_Display1.Location = p1Loc
        Pl_Display1.Size = p1Size
        Pl_Display2.Location = p2Loc
        Pl_Display2.Size = p2Size

        Pl_Display1.Visible = True
        Pl_Display2.Visible = True
        Pl_Display3.Visible = False
        Pl_Display4.Visible = False
    End Sub
    ''' <summary>
    ''' Fits one panel at full ratio and places a second panel, a third of its size, in its
    ''' bottom-right corner, on top of it. Example with 800x600 and ratio 1.5: p1 is 795x530 at (2,
    ''' 35). p2 is 265x177 at (532, 388), so its right and bottom edges line up with p1's.
    ''' </summary>
    Private Sub SetPanelSizeTwoTop()
        Dim p1Size As Size = PanelCadreMulti.Size
        Dim p1Loc As New Point
        Dim p2Size As Size = PanelCadreMulti.Size
        Dim p2Loc As New Point
        If p1Size.Height <= p1Size.Width / VideoRatio Then
            p1Size.Height = p1Size.Height - 5
            p1Size.Width = p1Size.Height * VideoRatio
        Else
            p1Size.Width = p1Size.Width - 5
            p1Size.Height = p1Size.Width / VideoRatio
        End If
        ' p2 keeps p1's aspect ratio because both sides are divided by the same 3.
        p2Size.Height = p1Size.Height / 3
        p2Size.Width = p1Size.Width / 3
        p1Loc.X = (PanelCadreMulti.Size.Width - p1Size.Width) / 2
        p1Loc.Y = (PanelCadreMulti.Size.Height - p1Size.Height) / 2
        ' Frame width minus half the spare margin gives p1's right edge; subtracting p2's width
        ' puts p2 flush with that edge.
        p2Loc.X = PanelCadreMulti.Size.Width - (PanelCadreMulti.Size.Width - p1Size.Width) / 2 - p2Size.Width
        p2Loc.Y = PanelCadreMulti.Size.Height - (PanelCadreMulti.Size.Height - p1Size.Height) / 2 - p2Size.Height
        Pl_Display1.Location = p1Loc
        Pl_Display1.Size = p1Size
        Pl_Display2.Location = p2Loc
        Pl_Display2.Size = p2Size

        Pl_Display1.Visible = True
        Pl_Display2.Visible = True
        Pl_Display3.Visible = False
        Pl_Display4.Visible = False
    End Sub
    ''' <summary>
    ''' Puts one large panel on top and two half-size panels side by side beneath it, so the whole
    ''' block is 1.5 panel-heights tall. Example with 800x600 and ratio 1.5: p1 is 595x397 at (102,
    ''' 2), and p2 and p3 are 298x198 at (102, 399) and (400, 399).
    ''' </summary>
    Private Sub SetPanelSizeThreeCenter()
        Dim p1Size As Size = PanelCadreMulti.Size
        Dim p1Loc As New Point
        Dim p2Size As Size = PanelCadreMulti.Size
        Dim p2Loc As New Point
        Dim p3Size As Size = PanelCadreMulti.Size
        Dim p3Loc As New Point

        ' Dividing the height by 1.5 allows for the extra half-height row below p1 when deciding
        ' whether width or height limits the fit.
        If p1Size.Width <= p1Size.Height / 1.5 * VideoRatio Then
            p1Size.Width = p1Size.Width - 5
            p1Size.Height = p1Size.Width / VideoRatio
        Else
            p1Size.Height = p1Size.Height - 5
            p1Size.Width = p1Size.Height / 1.5 * VideoRatio
            p1Size.Height = p1Size.Height / 1.5
        End If

        p2Size.Width = p1Size.Width / 2
        p3Size.Width = p1Size.Width / 2

        p2Size.Height = p1Size.Height / 2
        p3Size.Height = p1Size.Height / 2

        p1Loc.X = (PanelCadreMulti.Size.Width - p1Size.Width) / 2
        p1Loc.Y = (PanelCadreMulti.Size.Height - p1Size.Height - p2Size.Height) / 2

        p2Loc.X = p1Loc.X
        p2Loc.Y = p1Loc.Y + p1Size.Height

        p3Loc.X = p1Loc.X + p2Size.Width
        p3Loc.Y = p1Loc.Y + p1Size.Height


        Pl_Display1.Location = p1Loc
        Pl_Display1.Size = p1Size
        Pl_Display2.Location = p2Loc
        Pl_Display2.Size = p2Size
        Pl_Display3.Location = p3Loc
        Pl_Display3.Size = p3Size

        Pl_Display1.Visible = True
        Pl_Display2.Visible = True
        Pl_Display3.Visible = True
        Pl_Display4.Visible = False
    End Sub
    ''' <summary>
    ''' Puts a large panel on the left with three third-size panels stacked down its right edge.
    ''' Example with 800x600 and ratio 1.5: p1 is 596x398 at (2, 101), and p2, p3 and p4 are 199x133
    ''' at x 598 and y 101, 234 and 367.
    ''' </summary>
    Private Sub SetPanelSizeFourCorner()
        Dim p1Size As Size = PanelCadreMulti.Size
        Dim p1Loc As New Point
        Dim p2Size As Size = PanelCadreMulti.Size
        Dim p2Loc As New Point
        Dim p3Size As Size = PanelCadreMulti.Size
        Dim p3Loc As New Point
        Dim p4Size As Size = PanelCadreMulti.Size
        Dim p4Loc As New Point

        ' The 0.75 factor reserves a quarter of the width for the column of small panels, since p1
        ' plus a third of p1 is 4/3 of p1's width.
        If p1Size.Height <= p1Size.Width * 0.75 / VideoRatio Then
            p1Size.Height = p1Size.Height - 5
            p1Size.Width = p1Size.Height * VideoRatio
        Else
            p1Size.Width = p1Size.Width - 5
            p1Size.Height = p1Size.Width * 0.75 / VideoRatio
            p1Size.Width = p1Size.Width * 0.75
        End If
        p2Size.Height = p1Size.Height / 3
        p3Size.Height = p1Size.Height / 3
        p4Size.Height = p1Size.Height / 3

        p2Size.Width = p1Size.Width / 3
        p3Size.Width = p1Size.Width / 3
        p4Size.Width = p1Size.Width / 3

        ' p1 and the small column are centred together as one block, which is why p2's width is
        ' subtracted.
        p1Loc.X = (PanelCadreMulti.Size.Width - p1Size.Width - p2Size.Width) / 2
        p1Loc.Y = (PanelCadreMulti.Size.Height - p1Size.Height) / 2

        p2Loc.X = p1Loc.X + p1Size.Width
        p2Loc.Y = p1Loc.Y

        p3Loc.X = p1Loc.X + p1Size.Width
        p3Loc.Y = p2Loc.Y + p2Size.Height

        p4Loc.X = p1Loc.X + p1Size.Width
        p4Loc.Y = p3Loc.Y + p3Size.Height

        Pl_Display1.Location = p1Loc
        Pl_Display1.Size = p1Size
        Pl_Display2.Location = p2Loc
        Pl_Display2.Size = p2Size
        Pl_Display3.Location = p3Loc
        Pl_Display3.Size = p3Size
        Pl_Display4.Location = p4Loc
        Pl_Display4.Size = p4Size

        Pl_Display1.Visible = True
        Pl_Display2.Visible = True
        Pl_Display3.Visible = True
        Pl_Display4.Visible = True
    End Sub
    ''' <summary>
    ''' Arranges four equal panels in a 2x2 grid. Example with 800x600 and ratio 1.5: 800 &lt;= 900,
    ''' so width is 795/2 = 397.5, which rounds to 398, and height is 398/1.5, which rounds to 265.
    ''' The grid starts at (2, 35).
    ''' </summary>
    Private Sub SetPanelSizeFourPart()
        Dim p1Size As Size = PanelCadreMulti.Size
        Dim p1Loc As New Point
        Dim p2Size As Size = PanelCadreMulti.Size
        Dim p2Loc As New Point
        Dim p3Size As Size = PanelCadreMulti.Size
        Dim p3Loc As New Point
        Dim p4Size As Size = PanelCadreMulti.Size
        Dim p4Loc As New Point

        ' The whole grid has the same ratio as one panel, so the test compares against the
        ' full-ratio height.
        If p1Size.Width <= p1Size.Height * VideoRatio Then
            p1Size.Width = p1Size.Width - 5
            p1Size.Width = p1Size.Width / 2
            p1Size.Height = p1Size.Width / VideoRatio
        Else
            p1Size.Height = p1Size.Height - 5
            p1Size.Width = p1Size.Height / 2 * VideoRatio
            p1Size.Height = p1Size.Height / 2
        End If

        p2Size.Width = p1Size.Width
        p3Size.Width = p1Size.Width
        p4Size.Width = p1Size.Width

        p2Size.Height = p1Size.Height
        p3Size.Height = p1Size.Height
        p4Size.Height = p1Size.Height

        ' The grid is centred from twice one panel's size, so p2 to p4 line up exactly next to p1.
        p1Loc.X = (PanelCadreMulti.Size.Width - 2 * p1Size.Width) / 2
        p1Loc.Y = (PanelCadreMulti.Size.Height - 2 * p1Size.Height) / 2

        p2Loc.X = p1Loc.X + p1Size.Width
        p2Loc.Y = p1Loc.Y

        p3Loc.X = p1Loc.X
        p3Loc.Y = p1Loc.Y + p1Size.Height

        p4Loc.X = p1Loc.X + p1Size.Width
        p4Loc.Y = p1Loc.Y + p1Size.Height

        Pl_Display1.Location = p1Loc
        Pl_Display1.Size = p1Size
        Pl_Display2.Location = p2Loc
        Pl_Display2.Size = p2Size
        Pl_Display3.Location = p3Loc
        Pl_Display3.Size = p3Size
        Pl_Display4.Location = p4Loc
        Pl_Display4.Size = p4Size

        Pl_Display1.Visible = True
        Pl_Display2.Visible = True
        Pl_Display3.Visible = True
        Pl_Display4.Visible = True
    End Sub

    ''' <summary>
    ''' Sets the button text, the label text and the label font for the given language. Any value
    ''' that matches no case gets the Case Else texts.
    ''' </summary>
    Public Sub Language(_language As String)
        Select Case _language
            Case ajd.alo.bE()
                ButtonMultiOpen.Text = ajd.alo.agk()
                LabelFavoriteConfig.Text = ajd.alo.agL()
                LabelFavoriteConfig.Font = New Font(LabelFavoriteConfig.Font.FontFamily, 12, FontStyle.Bold)
            ' This case compares against the lower-case form of ajd.alo.be(), so the input has to
            ' be lower case to match it.
            Case LCase(ajd.alo.be())
                ButtonMultiOpen.Text = ajd.alo.agl()
                LabelFavoriteConfig.Text = ajd.alo.agM()
                LabelFavoriteConfig.Font = New Font(LabelFavoriteConfig.Font.FontFamily, 12, FontStyle.Bold)
            Case ajd.alo.bF()
                ButtonMultiOpen.Text = ajd.alo.agm()
                LabelFavoriteConfig.Text = ajd.alo.agN()
                ' This language alone uses a 10-point label font; the other cases use 12 points.
                LabelFavoriteConfig.Font = New Font(LabelFavoriteConfig.Font.FontFamily, 10, FontStyle.Bold)
            Case Else
                ButtonMultiOpen.Text = ajd.alo.agn()
                LabelFavoriteConfig.Text = ajd.alo.agE()
                LabelFavoriteConfig.Font = New Font(LabelFavoriteConfig.Font.FontFamily, 12, FontStyle.Bold)
        End Select
    End Sub

#Region "Names other forms use for this page's controls"
    ''' <summary>
    ''' The four preview panels (Frm1_Main.SetPreviewWindow).
    ''' </summary>
    Friend ReadOnly Property Preview_1 As Panel
        Get
            Return Pl_Display1
        End Get
    End Property
    Friend ReadOnly Property Preview_2 As Panel
        Get
            Return Pl_Display2
        End Get
    End Property
    Friend ReadOnly Property Preview_3 As Panel
        Get
            Return Pl_Display3
        End Get
    End Property
    Friend ReadOnly Property Preview_4 As Panel
        Get
            Return Pl_Display4
        End Get
    End Property
    ''' <summary>
    ''' The favourite buttons, which take the picture of the layout saved in them (Frm3_MutliMenu).
    ''' </summary>
    Friend ReadOnly Property Bx3_1 As Button
        Get
            ' The property numbers do not follow the button numbers: Bx3_1, Bx3_3 and Bx3_4 return
            ' ButtonFav1, ButtonFav2 and ButtonFav3.
            Return ButtonFav1
        End Get
    End Property
    Friend ReadOnly Property Bx3_3 As Button
        Get
            Return ButtonFav2
        End Get
    End Property
    Friend ReadOnly Property Bx3_4 As Button
        Get
            Return ButtonFav3
        End Get
    End Property
    ''' <summary>
    ''' The two-camera layout (Frm1_Main.INIT): p1 the two-camera layout buttons, p3 the preview
    ''' frame, and p2, p5, p6 the favourites controls it hides.
    ''' </summary>
    Friend ReadOnly Property p1 As Panel
        Get
            Return PanelMultiTwoEncoders
        End Get
    End Property
    Friend ReadOnly Property p2 As Button
        Get
            Return ButtonMultiOpen
        End Get
    End Property
    Friend ReadOnly Property p3 As Panel
        Get
            Return PanelCadreMulti
        End Get
    End Property
    Friend ReadOnly Property p5 As Panel
        Get
            ' The member is exposed as p5, and p4 does not appear in this list.
            Return Panel5
        End Get
    End Property
    Friend ReadOnly Property p6 As Label
        Get
            Return LabelFavoriteConfig
        End Get
    End Property
#End Region
End Class

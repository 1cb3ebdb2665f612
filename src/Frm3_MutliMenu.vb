' Lets the user pick one of 41 layout buttons or one of three stored favorites, and sends the
' choice to the multi-view control on the main form. Each layout handler either applies its layout
' at once through Update_GUI_Multi, or, while a favorite slot is armed, stores the same layout in
' that slot's row of favs and commits it through Setfav. Setfav pushes the favorites into the
' control's Fav_Setup, copies the layout button's image onto the slot's buttons via
' ApplyFavoriteButton, and disarms the slot. FavIsSelecting and FavSelectNbr hold the arm state
' that every button handler checks first, and init must run before any click because it is the
' only place multiTC is assigned.
Imports TalneVik.Module_Video

Public Class Frm3_MutliMenu

    ''' <summary>
    ''' Multi-view control taken from FrmMain in init. It stays Nothing until init runs, so
    ''' Update_GUI_Multi and Setfav would raise NullReferenceException if a button were clicked
    ''' before that.
    ''' </summary>
    Private multiTC As UC_VideoMultiPage

    ''' <summary>
    ''' True while a favorite slot is armed. Every layout and favorite button checks it first to
    ''' decide between applying, storing or cancelling. In all the handlers here it goes back to
    ''' False together with FavSelectNbr going back to 0.
    ''' </summary>
    Private FavIsSelecting As Boolean = False
    ''' <summary>
    ''' Armed favorite slot, 1 to 3, or 0 when none is armed. It is the row of favs that a layout
    ''' button overwrites in store mode. Setfav subtracts 1 and converts to Byte, so it must not
    ''' reach Setfav as 0.
    ''' </summary>
    Private FavSelectNbr As Integer = 0

    ''' <summary>
    ''' Favorite table with one row per slot; this form reads and writes only rows 1 to 3. Column 0
    ''' is the MultiShell value, columns 1 to 4 are the MultiID values for slots 0 to 3, and column
    ''' 5 is the number of the ButtonMulti button whose layout was stored, used to pick its image.
    ''' The defaults match ButtonMulti6 (shell 1, identity order, 6), ButtonMulti12 (shell 2,
    ''' identity, 12) and ButtonMulti30 (shell 4, identity, 30).
    ''' </summary>
    Public favs(,) As Integer = {{1, 0, 1, 2, 3, 6},
                                 {1, 0, 1, 2, 3, 6},
                                 {2, 0, 1, 2, 3, 12},
                                 {4, 0, 1, 2, 3, 30}}

    ''' <summary>
    ''' Pending MultiID values for the four slots. Each layout handler fills it with a permutation
    ''' of 0 to 3 before Update_GUI_Multi copies it out.
    ''' </summary>
    Private multiVid() As Integer = {0, 1, 2, 3}
    ''' <summary>
    ''' Pending MultiShell value. The layout buttons use 6 for ButtonMulti1, 5 for ButtonMulti2 to
    ''' 5, 1 for ButtonMulti6 to 11, 2 for 12 to 17, 3 for 18 to 29 and 4 for 30 to 41; a favorite
    ''' replays whatever value was stored.
    ''' </summary>
    Private multiScreen As Integer = 1
    ''' <summary>
    ''' Caption the three select buttons show when no slot is armed. init replaces this default.
    ''' </summary>
    Private FavBtnSave As String = "Select"
    ''' <summary>
    ''' Caption shown only on the select button of the armed slot. It stays empty until init sets
    ''' it.
    ''' </summary>
    Private FavBtnSelect As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Must be called before the form is used. It binds multiTC and sets the two select-button
    ''' captions: _str0 for the idle state and _str1 for the armed state.
    ''' </summary>
    Public Sub init(_str0 As String, _str1 As String)
        ' ApplyFavoriteButton reaches the same control again directly through
        ' My.Forms.FrmMain.UC_VideoMulti rather than through this field.
        multiTC = My.Forms.FrmMain.UC_VideoMulti
        FavBtnSave = _str0
        FavBtnSelect = _str1
        ' When deviceqty equals 3, the containers TLP_2Vid_4, TLP_3Vid_4 and GB_4Vids are hidden;
        ' any other value leaves the form as designed. Nothing here ever sets them visible again.
        If deviceqty = 3 Then
            TLP_2Vid_4.Visible = False
            TLP_3Vid_4.Visible = False
            GB_4Vids.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Applies the pending layout. The shell value and all four slot IDs are written to multiTC
    ''' before SetPanelSize and SetPreviewWindow run, so both work on the complete new selection.
    ''' Only after that does the menu close.
    ''' </summary>
    Private Sub Update_GUI_Multi()

        multiTC.MultiShell = multiScreen

        ' All four IDs are copied on every call, so no slot keeps a value from an earlier
        ' selection.
        multiTC.MultiID(0) = multiVid(0)
        multiTC.MultiID(1) = multiVid(1)
        multiTC.MultiID(2) = multiVid(2)
        multiTC.MultiID(3) = multiVid(3)
        multiTC.SetPanelSize()
        My.Forms.FrmMain.SetPreviewWindow()
        ' Because the form closes here, applying any layout or favorite also dismisses the menu.
        Close()
    End Sub
    ''' <summary>
    ''' Commits a favorite that was just stored. It updates the images for slot FavNbr, pushes all
    ''' three favorite rows to the control, and disarms. FavNbr must be 1 to 3: with 0, CByte(-1)
    ''' raises OverflowException before anything changes.
    ''' </summary>
    Private Sub Setfav(FavNbr As Integer)
        ' Example: storing ButtonMulti12's layout in slot 2 calls ApplyFavoriteButton(1, 12). That
        ' copies ButtonMulti12's image (list index 11) onto ButtonFav2 and Bx3_3.
        ApplyFavoriteButton(CByte(FavNbr - 1), CByte(favs(FavNbr, 5)))
        ' All three rows are copied on each call, not just the changed one. favs rows 1 to 3 land
        ' in Fav_Setup rows 0 to 2, and the columns keep the same meaning, including column 5.
        multiTC.Fav_Setup(0, 0) = favs(1, 0)
        multiTC.Fav_Setup(0, 1) = favs(1, 1)
        multiTC.Fav_Setup(0, 2) = favs(1, 2)
        multiTC.Fav_Setup(0, 3) = favs(1, 3)
        multiTC.Fav_Setup(0, 4) = favs(1, 4)
        multiTC.Fav_Setup(0, 5) = favs(1, 5)

        multiTC.Fav_Setup(1, 0) = favs(2, 0)
        multiTC.Fav_Setup(1, 1) = favs(2, 1)
        multiTC.Fav_Setup(1, 2) = favs(2, 2)
        multiTC.Fav_Setup(1, 3) = favs(2, 3)
        multiTC.Fav_Setup(1, 4) = favs(2, 4)
        multiTC.Fav_Setup(1, 5) = favs(2, 5)

        multiTC.Fav_Setup(2, 0) = favs(3, 0)
        multiTC.Fav_Setup(2, 1) = favs(3, 1)
        multiTC.Fav_Setup(2, 2) = favs(3, 2)
        multiTC.Fav_Setup(2, 3) = favs(3, 3)
        multiTC.Fav_Setup(2, 4) = favs(3, 4)
        multiTC.Fav_Setup(2, 5) = favs(3, 5)

        ' Disarming here matches the cancel branches elsewhere: the flag goes off, all three
        ' captions return to the idle text, and the slot number returns to 0.
        FavIsSelecting = False
        ButtonSelectFav1.Text = FavBtnSave
        ButtonSelectFav2.Text = FavBtnSave
        ButtonSelectFav3.Text = FavBtnSave
        FavSelectNbr = 0
    End Sub
    ''' <summary>
    ''' All 41 ButtonMulti handlers follow this pattern. In normal mode a handler sets the shell and
    ''' slot IDs and applies them. In store mode it writes the same values into the armed favs row,
    ''' with its own button number in column 5, then commits through Setfav. This one uses shell 6
    ''' with slots in order 0 to 3.
    ''' </summary>
    Private Sub Button1_3V(sender As Object, e As EventArgs) Handles ButtonMulti1.Click
        If FavIsSelecting = False Then
            multiScreen = 6
            multiVid(0) = 0
            multiVid(1) = 1
            multiVid(2) = 2
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            ' FavSelectNbr is 1 to 3 here, because store mode can only be entered through a select
            ' button, and that button also sets the slot number.
            favs(FavSelectNbr, 0) = 6
            favs(FavSelectNbr, 1) = 0
            favs(FavSelectNbr, 2) = 1
            favs(FavSelectNbr, 3) = 2
            favs(FavSelectNbr, 4) = 3
            ' Column 5 holds this button's own number, 1, which ApplyFavoriteButton turns into
            ' index 0 of its button list.
            favs(FavSelectNbr, 5) = 1
            ' Calling Setfav rather than Update_GUI_Multi means the stored layout is not displayed
            ' and the menu stays open after saving a favorite.
            Setfav(FavSelectNbr)
        End If
    End Sub
    ''' <summary>
    ''' Shell 5 in identity order. ButtonMulti3 to 5 also use shell 5 and move ID 0 into slots 1, 2
    ''' and 3 in turn.
    ''' </summary>
    Private Sub Button2_3V(sender As Object, e As EventArgs) Handles ButtonMulti2.Click
        If FavIsSelecting = False Then
            multiScreen = 5
            multiVid(0) = 0
            multiVid(1) = 1
            multiVid(2) = 2
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 5
            favs(FavSelectNbr, 1) = 0
            favs(FavSelectNbr, 2) = 1
            favs(FavSelectNbr, 3) = 2
            favs(FavSelectNbr, 4) = 3
            favs(FavSelectNbr, 5) = 2
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button3_3V(sender As Object, e As EventArgs) Handles ButtonMulti3.Click
        If FavIsSelecting = False Then
            multiScreen = 5
            multiVid(0) = 1
            multiVid(1) = 0
            multiVid(2) = 2
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 5
            favs(FavSelectNbr, 1) = 1
            favs(FavSelectNbr, 2) = 0
            favs(FavSelectNbr, 3) = 2
            favs(FavSelectNbr, 4) = 3
            favs(FavSelectNbr, 5) = 3
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button4_3V(sender As Object, e As EventArgs) Handles ButtonMulti4.Click
        If FavIsSelecting = False Then
            multiScreen = 5
            multiVid(0) = 1
            multiVid(1) = 2
            multiVid(2) = 0
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 5
            favs(FavSelectNbr, 1) = 1
            favs(FavSelectNbr, 2) = 2
            favs(FavSelectNbr, 3) = 0
            favs(FavSelectNbr, 4) = 3
            favs(FavSelectNbr, 5) = 4
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button5_3V(sender As Object, e As EventArgs) Handles ButtonMulti5.Click
        If FavIsSelecting = False Then
            multiScreen = 5
            multiVid(0) = 1
            multiVid(1) = 2
            multiVid(2) = 3
            multiVid(3) = 0
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 5
            favs(FavSelectNbr, 1) = 1
            favs(FavSelectNbr, 2) = 2
            favs(FavSelectNbr, 3) = 3
            favs(FavSelectNbr, 4) = 0
            favs(FavSelectNbr, 5) = 5
            Setfav(FavSelectNbr)
        End If
    End Sub
    ''' <summary>
    ''' ButtonMulti6 to 11 share shell 1 and differ only in slot order. The identity order used here
    ''' is the same as favorite slot 1's default.
    ''' </summary>
    Private Sub Button1_2V(sender As Object, e As EventArgs) Handles ButtonMulti6.Click
        If FavIsSelecting = False Then
            multiScreen = 1
            multiVid(0) = 0
            multiVid(1) = 1
            multiVid(2) = 2
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 1
            favs(FavSelectNbr, 1) = 0
            favs(FavSelectNbr, 2) = 1
            favs(FavSelectNbr, 3) = 2
            favs(FavSelectNbr, 4) = 3
            favs(FavSelectNbr, 5) = 6
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button1_2V_4(sender As Object, e As EventArgs) Handles ButtonMulti7.Click
        If FavIsSelecting = False Then
            multiScreen = 1
            multiVid(0) = 0
            multiVid(1) = 2
            multiVid(2) = 1
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 1
            favs(FavSelectNbr, 1) = 0
            favs(FavSelectNbr, 2) = 2
            favs(FavSelectNbr, 3) = 1
            favs(FavSelectNbr, 4) = 3
            favs(FavSelectNbr, 5) = 7
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button1_2V_5(sender As Object, e As EventArgs) Handles ButtonMulti8.Click
        If FavIsSelecting = False Then
            multiScreen = 1
            multiVid(0) = 0
            multiVid(1) = 2
            multiVid(2) = 3
            multiVid(3) = 1
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 1
            favs(FavSelectNbr, 1) = 0
            favs(FavSelectNbr, 2) = 2
            favs(FavSelectNbr, 3) = 3
            favs(FavSelectNbr, 4) = 1
            favs(FavSelectNbr, 5) = 8
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button1_2V_6(sender As Object, e As EventArgs) Handles ButtonMulti9.Click
        If FavIsSelecting = False Then
            multiScreen = 1
            multiVid(0) = 2
            multiVid(1) = 0
            multiVid(2) = 1
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 1
            favs(FavSelectNbr, 1) = 2
            favs(FavSelectNbr, 2) = 0
            favs(FavSelectNbr, 3) = 1
            favs(FavSelectNbr, 4) = 3
            favs(FavSelectNbr, 5) = 9
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button1_2V_7(sender As Object, e As EventArgs) Handles ButtonMulti10.Click
        If FavIsSelecting = False Then
            multiScreen = 1
            multiVid(0) = 2
            multiVid(1) = 0
            multiVid(2) = 3
            multiVid(3) = 1
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 1
            favs(FavSelectNbr, 1) = 2
            favs(FavSelectNbr, 2) = 0
            favs(FavSelectNbr, 3) = 3
            favs(FavSelectNbr, 4) = 1
            favs(FavSelectNbr, 5) = 10
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button1_2V_8(sender As Object, e As EventArgs) Handles ButtonMulti11.Click
        If FavIsSelecting = False Then
            multiScreen = 1
            multiVid(0) = 2
            multiVid(1) = 3
            multiVid(2) = 0
            multiVid(3) = 1
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 1
            favs(FavSelectNbr, 1) = 2
            favs(FavSelectNbr, 2) = 3
            favs(FavSelectNbr, 3) = 0
            favs(FavSelectNbr, 4) = 1
            favs(FavSelectNbr, 5) = 11
            Setfav(FavSelectNbr)
        End If
    End Sub
    ''' <summary>
    ''' ButtonMulti12 to 17 share shell 2 and use the same six slot orders as ButtonMulti6 to 11;
    ''' for example, ButtonMulti7 and ButtonMulti13 both use 0, 2, 1, 3.
    ''' </summary>
    Private Sub Button3_2V(sender As Object, e As EventArgs) Handles ButtonMulti12.Click
        If FavIsSelecting = False Then
            multiScreen = 2
            multiVid(0) = 0
            multiVid(1) = 1
            multiVid(2) = 2
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 2
            favs(FavSelectNbr, 1) = 0
            favs(FavSelectNbr, 2) = 1
            favs(FavSelectNbr, 3) = 2
            favs(FavSelectNbr, 4) = 3
            favs(FavSelectNbr, 5) = 12
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button3_2V_2(sender As Object, e As EventArgs) Handles ButtonMulti13.Click
        If FavIsSelecting = False Then
            multiScreen = 2
            multiVid(0) = 0
            multiVid(1) = 2
            multiVid(2) = 1
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 2
            favs(FavSelectNbr, 1) = 0
            favs(FavSelectNbr, 2) = 2
            favs(FavSelectNbr, 3) = 1
            favs(FavSelectNbr, 4) = 3
            favs(FavSelectNbr, 5) = 13
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button3_2V_3(sender As Object, e As EventArgs) Handles ButtonMulti14.Click
        If FavIsSelecting = False Then
            multiScreen = 2
            multiVid(0) = 0
            multiVid(1) = 2
            multiVid(2) = 3
            multiVid(3) = 1
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 2
            favs(FavSelectNbr, 1) = 0
            favs(FavSelectNbr, 2) = 2
            favs(FavSelectNbr, 3) = 3
            favs(FavSelectNbr, 4) = 1
            favs(FavSelectNbr, 5) = 14
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button3_2V_4(sender As Object, e As EventArgs) Handles ButtonMulti15.Click
        If FavIsSelecting = False Then
            multiScreen = 2
            multiVid(0) = 2
            multiVid(1) = 0
            multiVid(2) = 1
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 2
            favs(FavSelectNbr, 1) = 2
            favs(FavSelectNbr, 2) = 0
            favs(FavSelectNbr, 3) = 1
            favs(FavSelectNbr, 4) = 3
            favs(FavSelectNbr, 5) = 15
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button3_2V_5(sender As Object, e As EventArgs) Handles ButtonMulti16.Click
        If FavIsSelecting = False Then
            multiScreen = 2
            multiVid(0) = 2
            multiVid(1) = 0
            multiVid(2) = 3
            multiVid(3) = 1
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 2
            favs(FavSelectNbr, 1) = 2
            favs(FavSelectNbr, 2) = 0
            favs(FavSelectNbr, 3) = 3
            favs(FavSelectNbr, 4) = 1
            favs(FavSelectNbr, 5) = 16
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button3_2V_6(sender As Object, e As EventArgs) Handles ButtonMulti17.Click
        If FavIsSelecting = False Then
            multiScreen = 2
            multiVid(0) = 2
            multiVid(1) = 3
            multiVid(2) = 0
            multiVid(3) = 1
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 2
            favs(FavSelectNbr, 1) = 2
            favs(FavSelectNbr, 2) = 3
            favs(FavSelectNbr, 3) = 0
            favs(FavSelectNbr, 4) = 1
            favs(FavSelectNbr, 5) = 17
            Setfav(FavSelectNbr)
        End If
    End Sub
    ''' <summary>
    ''' ButtonMulti18 to 29 share shell 3 and cover twelve slot orders. Only ButtonMulti27 to 29
    ''' place ID 0 in the last slot.
    ''' </summary>
    Private Sub Button5_2V(sender As Object, e As EventArgs) Handles ButtonMulti18.Click
        If FavIsSelecting = False Then
            multiScreen = 3
            multiVid(0) = 0
            multiVid(1) = 1
            multiVid(2) = 2
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 3
            favs(FavSelectNbr, 1) = 0
            favs(FavSelectNbr, 2) = 1
            favs(FavSelectNbr, 3) = 2
            favs(FavSelectNbr, 4) = 3
            favs(FavSelectNbr, 5) = 18
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button5_2V_2(sender As Object, e As EventArgs) Handles ButtonMulti19.Click
        If FavIsSelecting = False Then
            multiScreen = 3
            multiVid(0) = 0
            multiVid(1) = 2
            multiVid(2) = 1
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 3
            favs(FavSelectNbr, 1) = 0
            favs(FavSelectNbr, 2) = 2
            favs(FavSelectNbr, 3) = 1
            favs(FavSelectNbr, 4) = 3
            favs(FavSelectNbr, 5) = 19
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button5_2V_3(sender As Object, e As EventArgs) Handles ButtonMulti20.Click
        If FavIsSelecting = False Then
            multiScreen = 3
            multiVid(0) = 0
            multiVid(1) = 2
            multiVid(2) = 3
            multiVid(3) = 1
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 3
            favs(FavSelectNbr, 1) = 0
            favs(FavSelectNbr, 2) = 2
            favs(FavSelectNbr, 3) = 3
            favs(FavSelectNbr, 4) = 1
            favs(FavSelectNbr, 5) = 20
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button5_2V_4(sender As Object, e As EventArgs) Handles ButtonMulti21.Click
        If FavIsSelecting = False Then
            multiScreen = 3
            multiVid(0) = 1
            multiVid(1) = 0
            multiVid(2) = 2
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 3
            favs(FavSelectNbr, 1) = 1
            favs(FavSelectNbr, 2) = 0
            favs(FavSelectNbr, 3) = 2
            favs(FavSelectNbr, 4) = 3
            favs(FavSelectNbr, 5) = 21
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button5_2V_5(sender As Object, e As EventArgs) Handles ButtonMulti22.Click
        If FavIsSelecting = False Then
            multiScreen = 3
            multiVid(0) = 2
            multiVid(1) = 0
            multiVid(2) = 1
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 3
            favs(FavSelectNbr, 1) = 2
            favs(FavSelectNbr, 2) = 0
            favs(FavSelectNbr, 3) = 1
            favs(FavSelectNbr, 4) = 3
            favs(FavSelectNbr, 5) = 22
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button5_2V_6(sender As Object, e As EventArgs) Handles ButtonMulti23.Click
        If FavIsSelecting = False Then
            multiScreen = 3
            multiVid(0) = 2
            multiVid(1) = 0
            multiVid(2) = 3
            multiVid(3) = 1
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 3
            favs(FavSelectNbr, 1) = 2
            favs(FavSelectNbr, 2) = 0
            favs(FavSelectNbr, 3) = 3
            favs(FavSelectNbr, 4) = 1
            favs(FavSelectNbr, 5) = 23
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button5_2V_7(sender As Object, e As EventArgs) Handles ButtonMulti24.Click
        If FavIsSelecting = False Then
            multiScreen = 3
            multiVid(0) = 1
            multiVid(1) = 2
            multiVid(2) = 0
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 3
            favs(FavSelectNbr, 1) = 1
            favs(FavSelectNbr, 2) = 2
            favs(FavSelectNbr, 3) = 0
            favs(FavSelectNbr, 4) = 3
            favs(FavSelectNbr, 5) = 24
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button5_2V_8(sender As Object, e As EventArgs) Handles ButtonMulti25.Click
        If FavIsSelecting = False Then
            multiScreen = 3
            multiVid(0) = 2
            multiVid(1) = 1
            multiVid(2) = 0
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 3
            favs(FavSelectNbr, 1) = 2
            favs(FavSelectNbr, 2) = 1
            favs(FavSelectNbr, 3) = 0
            favs(FavSelectNbr, 4) = 3
            favs(FavSelectNbr, 5) = 25
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button5_2V_9(sender As Object, e As EventArgs) Handles ButtonMulti26.Click
        If FavIsSelecting = False Then
            multiScreen = 3
            multiVid(0) = 2
            multiVid(1) = 3
            multiVid(2) = 0
            multiVid(3) = 1
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 3
            favs(FavSelectNbr, 1) = 2
            favs(FavSelectNbr, 2) = 3
            favs(FavSelectNbr, 3) = 0
            favs(FavSelectNbr, 4) = 1
            favs(FavSelectNbr, 5) = 26
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button5_2V_Less_1(sender As Object, e As EventArgs) Handles ButtonMulti27.Click
        If FavIsSelecting = False Then
            multiScreen = 3
            multiVid(0) = 1
            multiVid(1) = 2
            multiVid(2) = 3
            multiVid(3) = 0
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 3
            favs(FavSelectNbr, 1) = 1
            favs(FavSelectNbr, 2) = 2
            favs(FavSelectNbr, 3) = 3
            favs(FavSelectNbr, 4) = 0
            favs(FavSelectNbr, 5) = 27
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button5_2V_Less_2(sender As Object, e As EventArgs) Handles ButtonMulti28.Click
        If FavIsSelecting = False Then
            multiScreen = 3
            multiVid(0) = 2
            multiVid(1) = 1
            multiVid(2) = 3
            multiVid(3) = 0
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 3
            favs(FavSelectNbr, 1) = 2
            favs(FavSelectNbr, 2) = 1
            favs(FavSelectNbr, 3) = 3
            favs(FavSelectNbr, 4) = 0
            favs(FavSelectNbr, 5) = 28
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button5_2V_Less_3(sender As Object, e As EventArgs) Handles ButtonMulti29.Click
        If FavIsSelecting = False Then
            multiScreen = 3
            multiVid(0) = 2
            multiVid(1) = 3
            multiVid(2) = 1
            multiVid(3) = 0
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 3
            favs(FavSelectNbr, 1) = 2
            favs(FavSelectNbr, 2) = 3
            favs(FavSelectNbr, 3) = 1
            favs(FavSelectNbr, 4) = 0
            favs(FavSelectNbr, 5) = 29
            Setfav(FavSelectNbr)
        End If
    End Sub
    ''' <summary>
    ''' ButtonMulti30 to 41 share shell 4 with twelve slot orders. The identity order here matches
    ''' favorite slot 3's default, and only ButtonMulti39 to 41 place ID 0 in the last slot.
    ''' </summary>
    Private Sub Button4_2V(sender As Object, e As EventArgs) Handles ButtonMulti30.Click
        If FavIsSelecting = False Then
            multiScreen = 4
            multiVid(0) = 0
            multiVid(1) = 1
            multiVid(2) = 2
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 4
            favs(FavSelectNbr, 1) = 0
            favs(FavSelectNbr, 2) = 1
            favs(FavSelectNbr, 3) = 2
            favs(FavSelectNbr, 4) = 3
            favs(FavSelectNbr, 5) = 30
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button4_2V_2(sender As Object, e As EventArgs) Handles ButtonMulti31.Click
        If FavIsSelecting = False Then
            multiScreen = 4
            multiVid(0) = 0
            multiVid(1) = 1
            multiVid(2) = 3
            multiVid(3) = 2
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 4
            favs(FavSelectNbr, 1) = 0
            favs(FavSelectNbr, 2) = 1
            favs(FavSelectNbr, 3) = 3
            favs(FavSelectNbr, 4) = 2
            favs(FavSelectNbr, 5) = 31
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button4_2V_3(sender As Object, e As EventArgs) Handles ButtonMulti32.Click
        If FavIsSelecting = False Then
            multiScreen = 4
            multiVid(0) = 0
            multiVid(1) = 3
            multiVid(2) = 1
            multiVid(3) = 2
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 4
            favs(FavSelectNbr, 1) = 0
            favs(FavSelectNbr, 2) = 3
            favs(FavSelectNbr, 3) = 1
            favs(FavSelectNbr, 4) = 2
            favs(FavSelectNbr, 5) = 32
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button4_2V_4(sender As Object, e As EventArgs) Handles ButtonMulti33.Click
        If FavIsSelecting = False Then
            multiScreen = 4
            multiVid(0) = 1
            multiVid(1) = 0
            multiVid(2) = 2
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 4
            favs(FavSelectNbr, 1) = 1
            favs(FavSelectNbr, 2) = 0
            favs(FavSelectNbr, 3) = 2
            favs(FavSelectNbr, 4) = 3
            favs(FavSelectNbr, 5) = 33
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button4_2V_5(sender As Object, e As EventArgs) Handles ButtonMulti34.Click
        If FavIsSelecting = False Then
            multiScreen = 4
            multiVid(0) = 1
            multiVid(1) = 0
            multiVid(2) = 3
            multiVid(3) = 2
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 4
            favs(FavSelectNbr, 1) = 1
            favs(FavSelectNbr, 2) = 0
            favs(FavSelectNbr, 3) = 3
            favs(FavSelectNbr, 4) = 2
            favs(FavSelectNbr, 5) = 34
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button4_2V_6(sender As Object, e As EventArgs) Handles ButtonMulti35.Click
        If FavIsSelecting = False Then
            multiScreen = 4
            multiVid(0) = 3
            multiVid(1) = 0
            multiVid(2) = 1
            multiVid(3) = 2
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 4
            favs(FavSelectNbr, 1) = 3
            favs(FavSelectNbr, 2) = 0
            favs(FavSelectNbr, 3) = 1
            favs(FavSelectNbr, 4) = 2
            favs(FavSelectNbr, 5) = 35
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button4_2V_7(sender As Object, e As EventArgs) Handles ButtonMulti36.Click
        If FavIsSelecting = False Then
            multiScreen = 4
            multiVid(0) = 1
            multiVid(1) = 2
            multiVid(2) = 0
            multiVid(3) = 3
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 4
            favs(FavSelectNbr, 1) = 1
            favs(FavSelectNbr, 2) = 2
            favs(FavSelectNbr, 3) = 0
            favs(FavSelectNbr, 4) = 3
            favs(FavSelectNbr, 5) = 36
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button4_2V_8(sender As Object, e As EventArgs) Handles ButtonMulti37.Click
        If FavIsSelecting = False Then
            multiScreen = 4
            multiVid(0) = 1
            multiVid(1) = 3
            multiVid(2) = 0
            multiVid(3) = 2
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 4
            favs(FavSelectNbr, 1) = 1
            favs(FavSelectNbr, 2) = 3
            favs(FavSelectNbr, 3) = 0
            favs(FavSelectNbr, 4) = 2
            favs(FavSelectNbr, 5) = 37
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button4_2V_9(sender As Object, e As EventArgs) Handles ButtonMulti38.Click
        If FavIsSelecting = False Then
            multiScreen = 4
            multiVid(0) = 3
            multiVid(1) = 1
            multiVid(2) = 0
            multiVid(3) = 2
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 4
            favs(FavSelectNbr, 1) = 3
            favs(FavSelectNbr, 2) = 1
            favs(FavSelectNbr, 3) = 0
            favs(FavSelectNbr, 4) = 2
            favs(FavSelectNbr, 5) = 38
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button4_2V_Less_1(sender As Object, e As EventArgs) Handles ButtonMulti39.Click
        If FavIsSelecting = False Then
            multiScreen = 4
            multiVid(0) = 1
            multiVid(1) = 2
            multiVid(2) = 3
            multiVid(3) = 0
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 4
            favs(FavSelectNbr, 1) = 1
            favs(FavSelectNbr, 2) = 2
            favs(FavSelectNbr, 3) = 3
            favs(FavSelectNbr, 4) = 0
            favs(FavSelectNbr, 5) = 39
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button4_2V_Less_2(sender As Object, e As EventArgs) Handles ButtonMulti40.Click
        If FavIsSelecting = False Then
            multiScreen = 4
            multiVid(0) = 1
            multiVid(1) = 3
            multiVid(2) = 2
            multiVid(3) = 0
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 4
            favs(FavSelectNbr, 1) = 1
            favs(FavSelectNbr, 2) = 3
            favs(FavSelectNbr, 3) = 2
            favs(FavSelectNbr, 4) = 0
            favs(FavSelectNbr, 5) = 40
            Setfav(FavSelectNbr)
        End If
    End Sub
    Private Sub Button4_2V_Less_3(sender As Object, e As EventArgs) Handles ButtonMulti41.Click
        If FavIsSelecting = False Then
            multiScreen = 4
            multiVid(0) = 3
            multiVid(1) = 1
            multiVid(2) = 2
            multiVid(3) = 0
            Update_GUI_Multi()
        Else
            favs(FavSelectNbr, 0) = 4
            favs(FavSelectNbr, 1) = 3
            favs(FavSelectNbr, 2) = 1
            favs(FavSelectNbr, 3) = 2
            favs(FavSelectNbr, 4) = 0
            favs(FavSelectNbr, 5) = 41
            Setfav(FavSelectNbr)
        End If
    End Sub
    ''' <summary>
    ''' ButtonFav1 to 3 follow this pattern. In normal mode a favorite button replays its row of
    ''' favs and applies it, which closes the menu. In store mode it only cancels, so a favorite
    ''' cannot be loaded while a slot is armed, and the armed slot's stored layout is left
    ''' unchanged.
    ''' </summary>
    Private Sub Button_ChooseMulti_1(sender As Object, e As EventArgs) Handles ButtonFav1.Click
        If FavIsSelecting = False Then
            ' Columns 0 to 4 feed the same pending fields the layout buttons fill, so a favorite
            ' goes through the same Update_GUI_Multi path. Column 5 is not needed for applying.
            multiScreen = favs(1, 0)
            multiVid(0) = favs(1, 1)
            multiVid(1) = favs(1, 2)
            multiVid(2) = favs(1, 3)
            multiVid(3) = favs(1, 4)
            Update_GUI_Multi()
        Else
            ' Cancelling does not call Setfav, so the control's Fav_Setup and the button images
            ' stay as they were.
            FavIsSelecting = False
            ButtonSelectFav1.Text = FavBtnSave
            ButtonSelectFav2.Text = FavBtnSave
            ButtonSelectFav3.Text = FavBtnSave
            FavSelectNbr = 0
        End If
    End Sub
    ''' <summary>
    ''' Same as ButtonFav1, but replays row 2 of favs.
    ''' </summary>
    Private Sub Button_ChooseMulti_2(sender As Object, e As EventArgs) Handles ButtonFav2.Click
        If FavIsSelecting = False Then
            multiScreen = favs(2, 0)
            multiVid(0) = favs(2, 1)
            multiVid(1) = favs(2, 2)
            multiVid(2) = favs(2, 3)
            multiVid(3) = favs(2, 4)
            Update_GUI_Multi()
        Else
            FavIsSelecting = False
            ButtonSelectFav1.Text = FavBtnSave
            ButtonSelectFav2.Text = FavBtnSave
            ButtonSelectFav3.Text = FavBtnSave
            FavSelectNbr = 0
        End If
    End Sub
    ''' <summary>
    ''' Same as ButtonFav1, but replays row 3 of favs.
    ''' </summary>
    Private Sub Button_ChooseMulti_3(sender As Object, e As EventArgs) Handles ButtonFav3.Click
        If FavIsSelecting = False Then
            multiScreen = favs(3, 0)
            multiVid(0) = favs(3, 1)
            multiVid(1) = favs(3, 2)
            multiVid(2) = favs(3, 3)
            multiVid(3) = favs(3, 4)
            Update_GUI_Multi()
        Else
            FavIsSelecting = False
            ButtonSelectFav1.Text = FavBtnSave
            ButtonSelectFav2.Text = FavBtnSave
            ButtonSelectFav3.Text = FavBtnSave
            FavSelectNbr = 0
        End If
    End Sub

    ''' <summary>
    ''' Select buttons for slots 1 to 3 act as a toggle. From idle, a click arms this slot. When any
    ''' slot is already armed, clicking any select button disarms instead of switching, so arming a
    ''' different slot takes a second click.
    ''' </summary>
    Private Sub Button_SelectmultiFav_1(sender As Object, e As EventArgs) Handles ButtonSelectFav1.Click
        ' Example: in the idle state (False, 0) this arms slot 1; in an armed state such as (True,
        ' 2) it falls to the Else branch and returns to (False, 0).
        If (FavIsSelecting = False) And (FavSelectNbr <> 1) Then
            FavIsSelecting = True
            FavSelectNbr = 1
            ' Only this button's caption changes; the other two keep the idle text.
            ButtonSelectFav1.Text = FavBtnSelect
            Exit Sub
        Else
            ' All three captions are reset, because the armed caption may be on any one of them.
            FavIsSelecting = False
            ButtonSelectFav1.Text = FavBtnSave
            ButtonSelectFav2.Text = FavBtnSave
            ButtonSelectFav3.Text = FavBtnSave
            FavSelectNbr = 0
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Same toggle for slot 2.
    ''' </summary>
    Private Sub Button_SelectmultiFav_2(sender As Object, e As EventArgs) Handles ButtonSelectFav2.Click
        If (FavIsSelecting = False) And (FavSelectNbr <> 2) Then
            FavIsSelecting = True
            FavSelectNbr = 2
            ButtonSelectFav2.Text = FavBtnSelect
            Exit Sub
        Else
            FavIsSelecting = False
            ButtonSelectFav1.Text = FavBtnSave
            ButtonSelectFav2.Text = FavBtnSave
            ButtonSelectFav3.Text = FavBtnSave
            FavSelectNbr = 0
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Same toggle for slot 3.
    ''' </summary>
    Private Sub Button_SelectmultiFav_3(sender As Object, e As EventArgs) Handles ButtonSelectFav3.Click
        If (FavIsSelecting = False) And (FavSelectNbr <> 3) Then
            FavIsSelecting = True
            FavSelectNbr = 3
            ButtonSelectFav3.Text = FavBtnSelect
            Exit Sub
        Else
            FavIsSelecting = False
            ButtonSelectFav1.Text = FavBtnSave
            ButtonSelectFav2.Text = FavBtnSave
            ButtonSelectFav3.Text = FavBtnSave
            FavSelectNbr = 0
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Copies the image of the layout button numbered ButtonNbr (1 to 41) onto favorite button
    ''' FavNbr (counted from 0) on this menu, and onto the matching button on the main form's
    ''' multi-view control. FavNbr above 5, or ButtonNbr outside 1 to 41, raises
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Sub ApplyFavoriteButton(FavNbr As Byte, ButtonNbr As Byte)

        ' The six entries repeat the three favorite buttons, so indices 3 to 5 reach the same
        ' buttons as 0 to 2. Setfav passes only 0 to 2.
        Dim FavButtons() As Button = {ButtonFav1, ButtonFav2, ButtonFav3,
                                      ButtonFav1, ButtonFav2, ButtonFav3}

        ' Built in the same order as FavButtons, so one FavNbr picks the pair for the same slot: 0
        ' gives Bx3_1, 1 gives Bx3_3 and 2 gives Bx3_4.
        Dim CustomVideoButton() As Button = {My.Forms.FrmMain.UC_VideoMulti.Bx3_1, My.Forms.FrmMain.UC_VideoMulti.Bx3_3, My.Forms.FrmMain.UC_VideoMulti.Bx3_4,
                                             My.Forms.FrmMain.UC_VideoMulti.Bx3_1, My.Forms.FrmMain.UC_VideoMulti.Bx3_3, My.Forms.FrmMain.UC_VideoMulti.Bx3_4}

        ' Index i holds ButtonMulti number i + 1. That is why callers pass the button number and 1
        ' is subtracted before indexing.
        Dim MTPbuttons() As Button = {ButtonMulti1, ButtonMulti2, ButtonMulti3, ButtonMulti4, ButtonMulti5, ButtonMulti6,
                                      ButtonMulti7, ButtonMulti8, ButtonMulti9, ButtonMulti10, ButtonMulti11, ButtonMulti12,
                                      ButtonMulti13, ButtonMulti14, ButtonMulti15, ButtonMulti16, ButtonMulti17, ButtonMulti18,
                                      ButtonMulti19, ButtonMulti20, ButtonMulti21, ButtonMulti22, ButtonMulti23, ButtonMulti24,
                                      ButtonMulti25, ButtonMulti26, ButtonMulti27, ButtonMulti28, ButtonMulti29, ButtonMulti30,
                                      ButtonMulti31, ButtonMulti32, ButtonMulti33, ButtonMulti34, ButtonMulti35, ButtonMulti36,
                                      ButtonMulti37, ButtonMulti38, ButtonMulti39, ButtonMulti40, ButtonMulti41}

        ' ButtonNbr is a Byte, but subtracting the Integer 1 produces an Integer, so ButtonNbr 0
        ' gives index -1 and fails rather than wrapping around.
        FavButtons(FavNbr).BackgroundImage = MTPbuttons(ButtonNbr - 1).BackgroundImage
        ' Only BackgroundImage is copied; every other property of the target buttons stays as it
        ' was.
        CustomVideoButton(FavNbr).BackgroundImage = MTPbuttons(ButtonNbr - 1).BackgroundImage
    End Sub
End Class

' Prompts for one line of text in a small form. The constructor fills two labels and the box's
' default text and keeps a parent control, then on load the form centres itself over that parent,
' or over its screen's working area. Apply copies the box into TextInput and Cancel stores
' VS3.txtESC there, so a caller reads TextInput after the form closes.
Imports System
Imports System.Windows
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Windows.Forms.DataVisualization.Charting
Imports AppCore

Public Class Frm3_TextInput
    Public TextInput As String
    Public prt As Control

    Sub New(ByVal Title1 As String, Title2 As String, DefaultText As String, MyParentForm As Control)
        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Lb_title1.Text = Title1
        Me.Lb_Title2.Text = Title2
        Me.Tb_TextInput.Text = DefaultText
        Me.prt = MyParentForm
    End Sub

    Public Sub Frm_Load(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles Me.Load

        'Encadrement du formulaire délimité dans l'écran d'affichage.
        '---------------------------------------------------------------------------------
        Dim screenBounds As Rectangle
        If prt IsNot Nothing Then
            screenBounds = prt.RectangleToScreen(prt.ClientRectangle)
        Else
            screenBounds = Screen.FromPoint(Me.Location).WorkingArea
        End If

        'Calcul the center position on X and Y of the Parent Form
        Dim ScrX As Integer = screenBounds.Left + ((screenBounds.Width - Me.Width) \ 2)
        ' Example: a parent client area at screen Left 100 and width 800 with a form width of 300
        ' gives ScrX = 100 + 500 \ 2 = 350, and integer division drops odd halves.
        Dim ScrY As Integer = screenBounds.Top + ((screenBounds.Height - Me.Height) \ 2)
        Me.Location = New System.Drawing.Point(ScrX, ScrY)
    End Sub

    Private Sub ButtonApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonApply.Click
        TextInput = Tb_TextInput.Text
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        TextInput = VS3.txtESC
        Me.Close()
    End Sub

    Private Sub Tb_TextInput_Click(sender As Object, e As EventArgs) Handles Tb_TextInput.Click

        ' Any exception from the setting or the keyboard is ignored, so the click never raises.
        Try

            If KeyValue.MySetting.ShowVirtualKeyboard = True Then
                VirtualKeyboard.ShowVirtualKeyboard()
            End If


        Catch ex As Exception

        End Try
    End Sub
End Class

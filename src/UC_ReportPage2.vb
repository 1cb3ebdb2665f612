' Builds one report control per diver inside the flow panel FLP, plus one summary control when
' there is more than one diver. UpdateDiverQty rebuilds the controls and then calls Language with
' the stored language, so new controls take the last language set. Language titles each control by
' its list position and gives the summary control its own title.
Imports System.ComponentModel

Public Class UC_ReportPage2

    Public BGenerate As New List(Of UC_Report2_Ctl)

    ''' <summary>
    ''' Starts as the French setting; UpdateDiverQty passes it back to Language so rebuilt controls
    ''' keep the last language chosen.
    ''' </summary>
    Private LanguageStatus As String = Global.TalneVik.Language.General_FR

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Sub UpdateDiverQty(ByVal divernbr As Integer)

        ' Old controls are taken off the panel, disposed and dropped from the list, so no stale
        ' control stays; a divernbr of zero or less leaves the panel empty.
        FLP.Controls.Clear()
        For Each oldPage As UC_Report2_Ctl In BGenerate
            oldPage.Dispose()
        Next
        BGenerate.Clear()

        Dim PageGen As UC_Report2_Ctl

        ' For divernbr = 3, this adds controls numbered 1 to 3 with diverNbr 0 to 2.
        For idx = 0 To divernbr - 1
            PageGen = New UC_Report2_Ctl(idx, False)
            PageGen.GP.Text = Global.TalneVik.Language.Report_Txt4 + (idx + 1).ToString
            PageGen.diverNbr = idx
            BGenerate.Add(PageGen)
            FLP.Controls.Add(PageGen)
        Next

        If divernbr > 1 Then
            ' The summary control is built with True, and its diverNbr holds the diver count (3 in
            ' the example) instead of an index; being added last lets Language reach it through
            ' BGenerate.Last.
            PageGen = New UC_Report2_Ctl(0, True)
            PageGen.GP.Text = Global.TalneVik.Language.Report_Txt3
            PageGen.diverNbr = divernbr
            BGenerate.Add(PageGen)
            FLP.Controls.Add(PageGen)
        End If

        Language(LanguageStatus)
    End Sub

    Public Sub Language(_language As String)

        LanguageStatus = _language

        Select Case _language

            Case Global.TalneVik.Language.Arab

                ' The loop also gives the summary control a numbered title, which the Count > 1
                ' check then overwrites; Count is above one only when a summary control exists.
                For idx = 0 To BGenerate.Count - 1
                    BGenerate(idx).GP.Text = Global.TalneVik.Language.Report_Txt4 + (idx + 1).ToString
                    BGenerate(idx).LBL1.Text = Global.TalneVik.Language.Datasheet_Txt1
                Next

                If BGenerate.Count > 1 Then
                    BGenerate.Last.GP.Text = Global.TalneVik.Language.Report_Txt3
                End If

            Case Global.TalneVik.Language.French

                For idx = 0 To BGenerate.Count - 1
                    BGenerate(idx).GP.Text = Global.TalneVik.Language.Report_Txt4 + (idx + 1).ToString
                    BGenerate(idx).LBL1.Text = Global.TalneVik.Language.Datasheet_Txt1
                Next

                If BGenerate.Count > 1 Then
                    BGenerate.Last.GP.Text = Global.TalneVik.Language.Report_Txt3
                End If

            Case Global.TalneVik.Language.German

                For idx = 0 To BGenerate.Count - 1
                    BGenerate(idx).GP.Text = Global.TalneVik.Language.Report_Txt4 + (idx + 1).ToString
                    BGenerate(idx).LBL1.Text = Global.TalneVik.Language.Datasheet_Txt1
                Next

                If BGenerate.Count > 1 Then
                    BGenerate.Last.GP.Text = Global.TalneVik.Language.Report_Txt3
                End If

            Case Else
                For idx = 0 To BGenerate.Count - 1
                    BGenerate(idx).GP.Text = Global.TalneVik.Language.Report_Txt4 + (idx + 1).ToString
                    BGenerate(idx).LBL1.Text = Global.TalneVik.Language.Datasheet_Txt1
                Next

                If BGenerate.Count > 1 Then
                    BGenerate.Last.GP.Text = Global.TalneVik.Language.Report_Txt3
                End If

        End Select
    End Sub


End Class

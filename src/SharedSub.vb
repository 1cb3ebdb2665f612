' Shared helpers for report dates, timestamps, culture-tolerant number parsing, case-insensitive
' replacement and form layout. The formatting and parsing methods take their format strings and
' separators from fresh XText instances, and FormatDate picks one according to the DateFormat user
' setting. No state is kept between calls apart from the read-only font field.
Imports System.Globalization

Public Class SharedSub
    ' The font family the option pages' designers give their controls.
    Public Shared ReadOnly font As String = My.Resources.PrimaryFont

    Public Shared Function FormatDate(ByVal xdate As Date) As String
        'FOR REPORTS
        Select Case My.Settings.DateFormat
            ' Each case compares the setting with an XText value and formats with that same value.
            ' An unmatched setting falls back to the first format.
            Case New XText().sJWT
                Return xdate.ToString(New XText().sJWT)
            Case New XText().sWA
                Return xdate.ToString(New XText().sWA)
            Case New XText().kvyTQ
                Return xdate.ToString(New XText().kvyTQ)
            Case New XText().xUsms
                Return xdate.ToString(New XText().xUsms)
            Case New XText().wcWKX
                Return xdate.ToString(New XText().wcWKX)
            Case New XText().KAbnv
                Return xdate.ToString(New XText().KAbnv)
            Case New XText().se
                Return xdate.ToString(New XText().se)
            Case New XText().sF
                Return xdate.ToString(New XText().sF)
            Case Else
                Return xdate.ToString(New XText().sJWT)
        End Select
    End Function

    Public Shared Function FormatTime(ByVal xdate As Date, ByVal ToFile As Boolean) As String
        If ToFile Then
            ' The file variant joins three separately formatted parts of the date with XText
            ' separator strings between them.
            Return xdate.ToString(New XText().sf) & New XText().sG & xdate.ToString(New XText().VKms) & New XText().gB & xdate.ToString(New XText().eZiT8) & New XText().sh
        Else
            Return xdate.ToString(New XText().uylOI)
        End If
    End Function

    Public Shared Function ConvertTextToDouble(ByVal text As String) As Double
        If text Is Nothing Then
            Return 0
        End If
        ' Convert.ToChar needs the culture's separator to be exactly one character.
        Dim str_sep = System.Convert.ToChar(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        ' When the culture's separator matches one of the two known values, the other value is
        ' rewritten to it before parsing. Parse failures return 0, and so does any other
        ' separator.
        If CStr(str_sep) = New XText().GKwLG Then
            Try
                If text.Contains(New XText().pkt) Then
                    text = text.Replace(New XText().pkt, New XText().GKwLG)
                End If
                Return Double.Parse(text, CultureInfo.CurrentCulture)
            Catch ex As Exception
                Return 0
            End Try
        ElseIf CStr(str_sep) = New XText().pkt Then
            Try
                If text.Contains(New XText().GKwLG) Then
                    text = text.Replace(New XText().GKwLG, New XText().pkt)
                End If
                Return Double.Parse(text, CultureInfo.CurrentCulture)
            Catch ex As Exception
                Return 0
            End Try
        Else
            Return 0
        End If
    End Function

    Public Shared Function ReplaceLCase(ByVal input As String, ByVal toreplace As String, ByVal replacewith As String) As String
        Dim contains As Integer = 0
        ' The search resumes after the inserted text, so a replacement that contains the search
        ' text is not matched again. For example, "AbcABC" with "abc" replaced by "x" becomes
        ' "xABC", then "xx".
        While contains <> -1
            contains = input.IndexOf(toreplace, contains, StringComparison.CurrentCultureIgnoreCase)
            If contains <> -1 Then
                input = input.Remove(contains, toreplace.Length).Insert(contains, replacewith)
                contains += replacewith.Length
            End If
        End While
        Return input
    End Function

    Public Shared Sub CenterForm(ByVal frm As Form, Optional parent As Form = Nothing)
        Dim ParentBounds As Rectangle

        If parent IsNot Nothing Then
            ParentBounds = parent.RectangleToScreen(parent.ClientRectangle)
        Else
            ' With no parent, the form is centred in the working area of the screen that holds its
            ' current location.
            ParentBounds = Screen.FromPoint(frm.Location).WorkingArea
        End If

        ' Example: bounds at 100,100 sized 800x600 and a 400x300 form give X = 100 + 200 = 300 and
        ' Y = 100 + 150 = 250. A form larger than the bounds gets a smaller X or Y.
        Dim X As Integer = ParentBounds.Left + (ParentBounds.Width - frm.Width) \ 2
        Dim Y As Integer = ParentBounds.Top + (ParentBounds.Height - frm.Height) \ 2
        frm.Location = New Point(X, Y)
    End Sub


    Public Shared Sub ButtonDesign(ByVal btn As Button, ByVal ForeClr As Color, ByVal BackClr As Color, ByVal FlatStl As FlatStyle)
        btn.FlatStyle = FlatStl
        btn.BackColor = BackClr
        btn.ForeColor = ForeClr
    End Sub

    Public Shared Sub DoubleBuffered(ByVal dgv As Object)
        ' Reflection sets a non-public instance property to True. If the object's type has no such
        ' property, GetProperty returns Nothing and the SetValue call throws.
        dgv.GetType().GetProperty(New XText().sI, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).SetValue(dgv, True, Nothing)
    End Sub

End Class

''' <summary>
''' Record tags and separators of the user-info and project files that UC_ReportPage0 writes and
''' Frm1_Main reads back (InitUserInfo, LoadProject0, LoadProject1). The reader splits each line on
''' ajd.alo.Eu and matches the first field against ajd.alo tags, so the separator and the tags it
''' matches are those same members. The reader's tags for Members and ximmer (Mz, mb) are the same
''' members as the ClientInfo and MemberInfo tags (MZ, mB) but for letter case: both sides take them
''' in lower case.
''' </summary>
Public Class dip
    ' Field separator, shared with the reader.
    Public Shared ReadOnly Property ps As String = ajd.alo.Eu
    ' Written in place of a separator inside a value, and for "no selection" or an unreadable logo
    ' path: empty.
    Public Shared ReadOnly Property ext As String = ""
    ' Trailer after the pressure unit of the project-client line: two empty fields, so the line has
    ' the 17 fields InitProjectClient requires.
    Public Shared ReadOnly Property did As String = ps & ps

    ' User-info file tags.
    Public Shared ReadOnly Property ClientInfo As String = ajd.alo.MZ
    Public Shared ReadOnly Property Members As String = LCase(ajd.alo.Mz)
    Public Shared ReadOnly Property SWCFN As String = ajd.alo.mA

    ' Project file tags.
    Public Shared ReadOnly Property city1 As String = ajd.alo.ma
    Public Shared ReadOnly Property MemberInfo As String = ajd.alo.mB
    Public Shared ReadOnly Property ximmer As String = LCase(ajd.alo.mb)
End Class

''' Another name of the hidden string table ajd.alo: GetStrXX returns ajd.alo.XX.
Public Module LANG
    ''' <summary>
    ''' Each function is a one-line wrapper that reads its ajd.alo member on every call and stores
    ''' nothing. The read-only auto-properties of COMMON, DAS and Global_Strings instead store their
    ''' value once.
    ''' </summary>
    Public Function GetStran() As String
        Return ajd.alo.an
    End Function
    ''' <summary>
    ''' This reads the same member as DAS.OFF, the deselected check text.
    ''' </summary>
    Public Function GetStrap() As String
        Return ajd.alo.ap
    End Function
    Public Function GetStraq() As String
        Return ajd.alo.aq
    End Function
    ''' <summary>
    ''' Visual Basic names ignore case, so ajd.alo.bE here and ajd.alo.be() in
    ''' ClientProfileText.LANGUAGE_ENGLISH are the same member.
    ''' </summary>
    Public Function GetStrbe() As String
        Return ajd.alo.bE
    End Function
    Public Function GetStrbF() As String
        Return ajd.alo.bF
    End Function
    Public Function GetStrdf() As String
        Return ajd.alo.df
    End Function
    Public Function GetStrdL() As String
        Return ajd.alo.dL
    End Function
    ''' <summary>
    ''' This is the same member as Global_Strings.BoxHeader, the depth-line tag.
    ''' </summary>
    Public Function GetStrDo() As String
        Return ajd.alo.Do
    End Function
    Public Function GetStrdt() As String
        Return ajd.alo.dt
    End Function
    Public Function GetStrdu() As String
        Return ajd.alo.du
    End Function
    Public Function GetStrdV() As String
        Return ajd.alo.dV
    End Function
    Public Function GetStrdw() As String
        Return ajd.alo.dw
    End Function
    Public Function GetStrdy() As String
        Return ajd.alo.dy
    End Function
    ''' <summary>
    ''' ea through ez form a full run, with one wrapper for each second letter.
    ''' </summary>
    Public Function GetStrea() As String
        Return ajd.alo.ea
    End Function
    ''' <summary>
    ''' This is the same member as COMMON.SVC_CAG, written ajd.alo.eB there, the selected check
    ''' text.
    ''' </summary>
    Public Function GetStreb() As String
        Return ajd.alo.eb
    End Function
    Public Function GetStrec() As String
        Return ajd.alo.ec
    End Function
    Public Function GetStred() As String
        Return ajd.alo.ed
    End Function
    Public Function GetStree() As String
        Return ajd.alo.ee
    End Function
    Public Function GetStref() As String
        Return ajd.alo.ef
    End Function
    Public Function GetStreg() As String
        Return ajd.alo.eg
    End Function
    Public Function GetStreh() As String
        Return ajd.alo.eh
    End Function
    Public Function GetStrei() As String
        Return ajd.alo.ei
    End Function
    Public Function GetStrej() As String
        Return ajd.alo.ej
    End Function
    Public Function GetStrek() As String
        Return ajd.alo.ek
    End Function
    Public Function GetStrel() As String
        Return ajd.alo.el
    End Function
    Public Function GetStrem() As String
        Return ajd.alo.em
    End Function
    Public Function GetStren() As String
        Return ajd.alo.en
    End Function
    Public Function GetStreo() As String
        Return ajd.alo.eo
    End Function
    Public Function GetStrep() As String
        Return ajd.alo.ep
    End Function
    Public Function GetStreq() As String
        Return ajd.alo.eq
    End Function
    Public Function GetStrer() As String
        Return ajd.alo.er
    End Function
    Public Function GetStres() As String
        Return ajd.alo.es
    End Function
    Public Function GetStret() As String
        Return ajd.alo.et
    End Function
    ''' <summary>
    ''' This is the same member as DataText's ajd.alo.Eu, the settings-line separator.
    ''' </summary>
    Public Function GetStreu() As String
        Return ajd.alo.eu
    End Function
    Public Function GetStrev() As String
        Return ajd.alo.ev
    End Function
    Public Function GetStrew() As String
        Return ajd.alo.ew
    End Function
    Public Function GetStrex() As String
        Return ajd.alo.ex
    End Function
    ''' <summary>
    ''' Callers elsewhere write this as LANG.GetStrEY; case is ignored, so that call is this
    ''' function.
    ''' </summary>
    Public Function GetStrey() As String
        Return ajd.alo.ey
    End Function
    Public Function GetStrez() As String
        Return ajd.alo.ez
    End Function
    Public Function GetStrFa() As String
        Return ajd.alo.Fa
    End Function
    Public Function GetStrFb() As String
        Return ajd.alo.Fb
    End Function
    Public Function GetStrFc() As String
        Return ajd.alo.Fc
    End Function
End Module

''' <summary>
''' Another name of the hidden string table ajd.alo (UC_OptionsVideoPage).
''' </summary>
Public Class ObjGralLng
    Inherits ajd.alo
End Class

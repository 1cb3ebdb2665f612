''' <summary>
''' Holds one client's profile and contact details as public string fields, each starting from the
''' same ajd.alo.ap value.
''' </summary>
Public Class DiveClient
    Public clientprofile As String = ajd.alo.ap
    Public companyname As String = ajd.alo.ap
    Public contactname As String = ajd.alo.ap
    Public phonenumber As String = ajd.alo.ap
    Public email As String = ajd.alo.ap
    Public address As String = ajd.alo.ap
    Public city As String = ajd.alo.ap
    Public zipcode As String = ajd.alo.ap
    Public country As String = ajd.alo.ap
End Class

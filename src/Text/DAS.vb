''' <summary>
''' The deselected text of a data-device check button (UC_DataDevice): the same text UC_DataPage
''' writes into that button when it deselects a device.
''' </summary>
Public Class DAS
    Public Shared ReadOnly Property OFF As String = ajd.alo.ap
End Class

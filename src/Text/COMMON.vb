''' <summary>
''' The selected text of a data-device check button (UC_DataDevice): the same check mark
''' UC_DataPage writes into that button. Declared in the root namespace, COMMON.X finds this table
''' rather than the System.Data.Common namespace.
''' </summary>
Public Class COMMON
    Public Shared ReadOnly Property SVC_CAG As String = ajd.alo.eB
End Class

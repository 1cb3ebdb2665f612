Namespace Global.A
    ''' <summary>
    ''' The forms accessor, a hidden table of its own: its members hand on the program's forms (C the
    ''' main window, F the event log, b the project selection, d the comments dialog).
    ''' </summary>
    Public Class B
        Public Shared ReadOnly b As New FormTable

        Public Class FormTable
            Public Function C() As Global.TalneVik.Frm1_Main
                Return Global.TalneVik.My.Forms.Frm1_Main
            End Function
            Public Function F() As Global.TalneVik.Frm5_ErrorLog
                Return Global.TalneVik.My.Forms.Frm5_ErrorLog
            End Function
            Public Function b() As Global.TalneVik.Frm0_ProjectSelection
                Return Global.TalneVik.My.Forms.Frm0_ProjectSelection
            End Function
            Public ReadOnly Property d As Global.TalneVik.Frm3_Comments
                Get
                    Return Global.TalneVik.My.Forms.Frm3_Comments
                End Get
            End Property
        End Class
    End Class
End Namespace

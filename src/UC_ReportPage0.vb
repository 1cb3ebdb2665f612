<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UC_ReportPage0
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even when components.Dispose throws. That way
        ' the base control still releases its window handle and its child controls.
        Try
            ' disposing is False when the call comes from a finalizer. Other managed objects may
            ' already be finalized then, so only the base call runs. components stays Nothing when
            ' the control has no non-visual components.
            If disposing AndAlso components IsNot Nothing Then
                ' This disposes every component held in the container, such as tooltips or timers.
                ' The child controls themselves are disposed by the base call.
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelPDP1s2cyl1 As System.Windows.Forms.Label
    Friend WithEvents LabelPDP1s1cyl1 As System.Windows.Forms.Label
    Friend WithEvents LabelPDP1Bank10 As System.Windows.Forms.Label
    Friend WithEvents LabelPDP1Diver11 As System.Windows.Forms.Label
    Friend WithEvents LabelPDP1Standby0 As System.Windows.Forms.Label
    Friend WithEvents LabelPDP1Diver10 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxPDP1ProjectDetails As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonPDP1DiveNo As System.Windows.Forms.Button
    Friend WithEvents ButtonPDP1DiveNoCancel As System.Windows.Forms.Button
    Friend WithEvents TextBoxPDP1Supervisor As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPDP1Location As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPDP1OCM As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPDP1Vessel As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPDP1JobNo As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPDP1DiveNo As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPDP1Client As System.Windows.Forms.TextBox
    Friend WithEvents LabelPDP1Supervisor As System.Windows.Forms.Label
    Friend WithEvents LabelPDP1OCM As System.Windows.Forms.Label
    Friend WithEvents LabelPDP1Location As System.Windows.Forms.Label
    Friend WithEvents LabelPDP1JobNo As System.Windows.Forms.Label
    Friend WithEvents LabelPDP1Vessel As System.Windows.Forms.Label
    Friend WithEvents LabelPDP1Client As System.Windows.Forms.Label
    Friend WithEvents LabelPDP1DiveNo As System.Windows.Forms.Label
    Friend WithEvents LabelPDP1DiveNo1 As System.Windows.Forms.Label
    Friend WithEvents LabelPDP1Date1 As System.Windows.Forms.Label
    Friend WithEvents LabelPDP1Date0 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LabelProjectName1 As System.Windows.Forms.Label
    Friend WithEvents LabelProjectName0 As System.Windows.Forms.Label
    Friend WithEvents ButtonChangePreDive As System.Windows.Forms.Button
    Friend WithEvents ComboBoxPreDivePage As System.Windows.Forms.ComboBox
    Friend WithEvents LabelPreDiveSheet As System.Windows.Forms.Label
    Friend WithEvents ButtonResetPreDive As System.Windows.Forms.Button
    Friend WithEvents ButtonSavePreDive As System.Windows.Forms.Button
    ''' <summary>
    ''' The unqualified TableLayoutPanel resolves through an Imports of System.Windows.Forms. It is
    ''' the same type family as the fully qualified controls above.
    ''' </summary>
    Friend WithEvents TLP_Predive0 As TableLayoutPanel

    ''' <summary>
    ''' Dim at class level declares a Private field. Because there is no WithEvents here, Handles
    ''' clauses cannot bind to events of frmTeam or frmClient.
    ''' </summary>
    Dim frmTeam As Frm2_Team
    Dim frmClient As Frm2_ClientProfile

    ''' <summary>
    ''' This field is Private and starts as Nothing until something assigns it.
    ''' </summary>
    Dim SetDPto As String

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TKW_MultipleMatches_scroll
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Timer1 As Timer
    Friend WithEvents tmrRotate As Timer
    Friend WithEvents lblDateTime As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblEvent As Telerik.WinControls.UI.RadLabel
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents pnlOverview As Telerik.WinControls.UI.RadScrollablePanel
    Friend WithEvents tmrSmooth As Timer
    Friend WithEvents Timer2 As Timer
End Class

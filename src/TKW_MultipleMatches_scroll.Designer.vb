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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tmrRotate = New System.Windows.Forms.Timer(Me.components)
        Me.lblDateTime = New Telerik.WinControls.UI.RadLabel()
        Me.lblEvent = New Telerik.WinControls.UI.RadLabel()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.pnlOverview = New Telerik.WinControls.UI.RadScrollablePanel()
        Me.tmrSmooth = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.lblDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlOverview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'tmrRotate
        '
        Me.tmrRotate.Interval = 10000
        '
        'lblDateTime
        '
        Me.lblDateTime.AutoSize = False
        Me.lblDateTime.BackColor = System.Drawing.Color.Transparent
        Me.lblDateTime.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTime.ForeColor = System.Drawing.Color.White
        Me.lblDateTime.Location = New System.Drawing.Point(12, 1044)
        Me.lblDateTime.Name = "lblDateTime"
        Me.lblDateTime.Size = New System.Drawing.Size(600, 32)
        Me.lblDateTime.TabIndex = 3
        '
        'lblEvent
        '
        Me.lblEvent.AutoSize = False
        Me.lblEvent.BackColor = System.Drawing.Color.Transparent
        Me.lblEvent.Font = New System.Drawing.Font("Verdana", 24.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEvent.ForeColor = System.Drawing.Color.White
        Me.lblEvent.Location = New System.Drawing.Point(12, 50)
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Size = New System.Drawing.Size(1890, 46)
        Me.lblEvent.TabIndex = 1
        '
        'PictureBox11
        '
        Me.PictureBox11.Location = New System.Drawing.Point(12, 4)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(150, 44)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox11.TabIndex = 0
        Me.PictureBox11.TabStop = False
        '
        'pnlOverview
        '
        Me.pnlOverview.Location = New System.Drawing.Point(0, 100)
        Me.pnlOverview.Name = "pnlOverview"
        Me.pnlOverview.Size = New System.Drawing.Size(1920, 940)
        Me.pnlOverview.TabIndex = 2
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'TKW_MultipleMatches_scroll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1920, 1080)
        Me.Controls.Add(Me.pnlOverview)
        Me.Controls.Add(Me.lblDateTime)
        Me.Controls.Add(Me.lblEvent)
        Me.Controls.Add(Me.PictureBox11)
        Me.Name = "TKW_MultipleMatches_scroll"
        Me.Text = "WT Real-time Display"
        CType(Me.lblDateTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlOverview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Timer1 As Timer
    Friend WithEvents tmrRotate As Timer
    Friend WithEvents lblDateTime As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblEvent As Telerik.WinControls.UI.RadLabel
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents pnlOverview As Telerik.WinControls.UI.RadScrollablePanel
    Friend WithEvents tmrSmooth As Timer
    Friend WithEvents Timer2 As Timer
End Class

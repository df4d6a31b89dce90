<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pnlCourtFightPara
    Inherits System.Windows.Forms.UserControl

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pnlCourtFightPara))
        Me.RadPanel1 = New Telerik.WinControls.UI.RadPanel()
        Me.lblIsoRed = New Telerik.WinControls.UI.RadLabel()
        Me.lblIsoBlue = New Telerik.WinControls.UI.RadLabel()
        Me.FlagRed = New System.Windows.Forms.PictureBox()
        Me.FlagBlue = New System.Windows.Forms.PictureBox()
        Me.lblRoundtime = New Telerik.WinControls.UI.RadLabel()
        Me.lblInfo = New Telerik.WinControls.UI.RadLabel()
        Me.lblScoreRed_GJ = New Telerik.WinControls.UI.RadLabel()
        Me.lblScoreBlue_GJ = New Telerik.WinControls.UI.RadLabel()
        Me.lblScoreRed_Total = New Telerik.WinControls.UI.RadLabel()
        Me.lblScoreBlue_Total = New Telerik.WinControls.UI.RadLabel()
        Me.lblScoreRed_GR = New Telerik.WinControls.UI.RadLabel()
        Me.lblScoreBlue_GR = New Telerik.WinControls.UI.RadLabel()
        Me.lblScoreRed_R1 = New Telerik.WinControls.UI.RadLabel()
        Me.lblScoreBlue_R1 = New Telerik.WinControls.UI.RadLabel()
        Me.lblNameRed = New Telerik.WinControls.UI.RadLabel()
        Me.lblCourt1_R1 = New Telerik.WinControls.UI.RadLabel()
        Me.lblNameBlue = New Telerik.WinControls.UI.RadLabel()
        Me.lblCourt1_GR = New Telerik.WinControls.UI.RadLabel()
        Me.lblCourt1_Total = New Telerik.WinControls.UI.RadLabel()
        Me.lblCourt1_GJ = New Telerik.WinControls.UI.RadLabel()
        Me.lblMatchIDCourt = New Telerik.WinControls.UI.RadLabel()
        CType(Me.RadPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadPanel1.SuspendLayout()
        CType(Me.lblIsoRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIsoBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlagRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlagBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoundtime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblScoreRed_GJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblScoreBlue_GJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblScoreRed_Total, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblScoreBlue_Total, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblScoreRed_GR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblScoreBlue_GR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblScoreRed_R1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblScoreBlue_R1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNameRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCourt1_R1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNameBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCourt1_GR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCourt1_Total, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCourt1_GJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMatchIDCourt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadPanel1
        '
        Me.RadPanel1.BackgroundImage = CType(resources.GetObject("RadPanel1.BackgroundImage"), System.Drawing.Image)
        Me.RadPanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RadPanel1.Controls.Add(Me.lblIsoRed)
        Me.RadPanel1.Controls.Add(Me.lblIsoBlue)
        Me.RadPanel1.Controls.Add(Me.FlagRed)
        Me.RadPanel1.Controls.Add(Me.FlagBlue)
        Me.RadPanel1.Controls.Add(Me.lblRoundtime)
        Me.RadPanel1.Controls.Add(Me.lblInfo)
        Me.RadPanel1.Controls.Add(Me.lblScoreRed_GJ)
        Me.RadPanel1.Controls.Add(Me.lblScoreBlue_GJ)
        Me.RadPanel1.Controls.Add(Me.lblScoreRed_Total)
        Me.RadPanel1.Controls.Add(Me.lblScoreBlue_Total)
        Me.RadPanel1.Controls.Add(Me.lblScoreRed_GR)
        Me.RadPanel1.Controls.Add(Me.lblScoreBlue_GR)
        Me.RadPanel1.Controls.Add(Me.lblScoreRed_R1)
        Me.RadPanel1.Controls.Add(Me.lblScoreBlue_R1)
        Me.RadPanel1.Controls.Add(Me.lblNameRed)
        Me.RadPanel1.Controls.Add(Me.lblCourt1_R1)
        Me.RadPanel1.Controls.Add(Me.lblNameBlue)
        Me.RadPanel1.Controls.Add(Me.lblCourt1_GR)
        Me.RadPanel1.Controls.Add(Me.lblCourt1_Total)
        Me.RadPanel1.Controls.Add(Me.lblCourt1_GJ)
        Me.RadPanel1.Controls.Add(Me.lblMatchIDCourt)
        Me.RadPanel1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadPanel1.Location = New System.Drawing.Point(3, 3)
        Me.RadPanel1.Name = "RadPanel1"
        Me.RadPanel1.Size = New System.Drawing.Size(886, 157)
        Me.RadPanel1.TabIndex = 65
        CType(Me.RadPanel1.GetChildAt(0).GetChildAt(1), Telerik.WinControls.Primitives.BorderPrimitive).BoxStyle = Telerik.WinControls.BorderBoxStyle.FourBorders
        CType(Me.RadPanel1.GetChildAt(0).GetChildAt(1), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0.0!
        CType(Me.RadPanel1.GetChildAt(0).GetChildAt(1), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 0.0!
        CType(Me.RadPanel1.GetChildAt(0).GetChildAt(1), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 0.0!
        CType(Me.RadPanel1.GetChildAt(0).GetChildAt(1), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 0.0!
        CType(Me.RadPanel1.GetChildAt(0).GetChildAt(1), Telerik.WinControls.VisualElement).BackColor = System.Drawing.Color.Transparent
        CType(Me.RadPanel1.GetChildAt(0).GetChildAt(1), Telerik.WinControls.VisualElement).SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.Default
        '
        'lblIsoRed
        '
        Me.lblIsoRed.AutoSize = False
        Me.lblIsoRed.BackColor = System.Drawing.Color.Transparent
        Me.lblIsoRed.ForeColor = System.Drawing.Color.White
        Me.lblIsoRed.Location = New System.Drawing.Point(116, 134)
        Me.lblIsoRed.Name = "lblIsoRed"
        Me.lblIsoRed.Size = New System.Drawing.Size(46, 18)
        Me.lblIsoRed.TabIndex = 71
        Me.lblIsoRed.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIsoBlue
        '
        Me.lblIsoBlue.AutoSize = False
        Me.lblIsoBlue.BackColor = System.Drawing.Color.Transparent
        Me.lblIsoBlue.ForeColor = System.Drawing.Color.White
        Me.lblIsoBlue.Location = New System.Drawing.Point(116, 74)
        Me.lblIsoBlue.Name = "lblIsoBlue"
        Me.lblIsoBlue.Size = New System.Drawing.Size(50, 18)
        Me.lblIsoBlue.TabIndex = 70
        Me.lblIsoBlue.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlagRed
        '
        Me.FlagRed.BackColor = System.Drawing.Color.Transparent
        Me.FlagRed.Location = New System.Drawing.Point(116, 100)
        Me.FlagRed.Name = "FlagRed"
        Me.FlagRed.Size = New System.Drawing.Size(50, 30)
        Me.FlagRed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FlagRed.TabIndex = 69
        Me.FlagRed.TabStop = False
        '
        'FlagBlue
        '
        Me.FlagBlue.BackColor = System.Drawing.Color.Transparent
        Me.FlagBlue.Location = New System.Drawing.Point(116, 40)
        Me.FlagBlue.Name = "FlagBlue"
        Me.FlagBlue.Size = New System.Drawing.Size(50, 30)
        Me.FlagBlue.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FlagBlue.TabIndex = 68
        Me.FlagBlue.TabStop = False
        '
        'lblRoundtime
        '
        Me.lblRoundtime.AutoSize = False
        Me.lblRoundtime.BackColor = System.Drawing.Color.Transparent
        Me.lblRoundtime.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRoundtime.Location = New System.Drawing.Point(0, 0)
        Me.lblRoundtime.Name = "lblRoundtime"
        Me.lblRoundtime.Size = New System.Drawing.Size(115, 41)
        Me.lblRoundtime.TabIndex = 64
        Me.lblRoundtime.Text = "000"
        Me.lblRoundtime.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = False
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.ForeColor = System.Drawing.Color.White
        Me.lblInfo.Location = New System.Drawing.Point(136, 4)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(316, 30)
        Me.lblInfo.TabIndex = 67
        '
        'lblScoreRed_GJ
        '
        Me.lblScoreRed_GJ.AutoSize = False
        Me.lblScoreRed_GJ.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreRed_GJ.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScoreRed_GJ.ForeColor = System.Drawing.Color.White
        Me.lblScoreRed_GJ.Location = New System.Drawing.Point(811, 117)
        Me.lblScoreRed_GJ.Name = "lblScoreRed_GJ"
        Me.lblScoreRed_GJ.Size = New System.Drawing.Size(69, 24)
        Me.lblScoreRed_GJ.TabIndex = 65
        Me.lblScoreRed_GJ.Text = "0"
        Me.lblScoreRed_GJ.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreBlue_GJ
        '
        Me.lblScoreBlue_GJ.AutoSize = False
        Me.lblScoreBlue_GJ.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreBlue_GJ.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScoreBlue_GJ.ForeColor = System.Drawing.Color.White
        Me.lblScoreBlue_GJ.Location = New System.Drawing.Point(811, 59)
        Me.lblScoreBlue_GJ.Name = "lblScoreBlue_GJ"
        Me.lblScoreBlue_GJ.Size = New System.Drawing.Size(69, 24)
        Me.lblScoreBlue_GJ.TabIndex = 65
        Me.lblScoreBlue_GJ.Text = "0"
        Me.lblScoreBlue_GJ.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreRed_Total
        '
        Me.lblScoreRed_Total.AutoSize = False
        Me.lblScoreRed_Total.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreRed_Total.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScoreRed_Total.ForeColor = System.Drawing.Color.White
        Me.lblScoreRed_Total.Location = New System.Drawing.Point(715, 117)
        Me.lblScoreRed_Total.Name = "lblScoreRed_Total"
        Me.lblScoreRed_Total.Size = New System.Drawing.Size(98, 24)
        Me.lblScoreRed_Total.TabIndex = 65
        Me.lblScoreRed_Total.Text = "0"
        Me.lblScoreRed_Total.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreBlue_Total
        '
        Me.lblScoreBlue_Total.AutoSize = False
        Me.lblScoreBlue_Total.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreBlue_Total.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScoreBlue_Total.ForeColor = System.Drawing.Color.White
        Me.lblScoreBlue_Total.Location = New System.Drawing.Point(715, 59)
        Me.lblScoreBlue_Total.Name = "lblScoreBlue_Total"
        Me.lblScoreBlue_Total.Size = New System.Drawing.Size(98, 24)
        Me.lblScoreBlue_Total.TabIndex = 65
        Me.lblScoreBlue_Total.Text = "0"
        Me.lblScoreBlue_Total.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreRed_GR
        '
        Me.lblScoreRed_GR.AutoSize = False
        Me.lblScoreRed_GR.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreRed_GR.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScoreRed_GR.ForeColor = System.Drawing.Color.White
        Me.lblScoreRed_GR.Location = New System.Drawing.Point(585, 117)
        Me.lblScoreRed_GR.Name = "lblScoreRed_GR"
        Me.lblScoreRed_GR.Size = New System.Drawing.Size(124, 24)
        Me.lblScoreRed_GR.TabIndex = 65
        Me.lblScoreRed_GR.Text = "0"
        Me.lblScoreRed_GR.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreBlue_GR
        '
        Me.lblScoreBlue_GR.AutoSize = False
        Me.lblScoreBlue_GR.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreBlue_GR.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScoreBlue_GR.ForeColor = System.Drawing.Color.White
        Me.lblScoreBlue_GR.Location = New System.Drawing.Point(585, 59)
        Me.lblScoreBlue_GR.Name = "lblScoreBlue_GR"
        Me.lblScoreBlue_GR.Size = New System.Drawing.Size(124, 24)
        Me.lblScoreBlue_GR.TabIndex = 65
        Me.lblScoreBlue_GR.Text = "0"
        Me.lblScoreBlue_GR.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreRed_R1
        '
        Me.lblScoreRed_R1.AutoSize = False
        Me.lblScoreRed_R1.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreRed_R1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScoreRed_R1.ForeColor = System.Drawing.Color.White
        Me.lblScoreRed_R1.Location = New System.Drawing.Point(458, 117)
        Me.lblScoreRed_R1.Name = "lblScoreRed_R1"
        Me.lblScoreRed_R1.Size = New System.Drawing.Size(128, 24)
        Me.lblScoreRed_R1.TabIndex = 65
        Me.lblScoreRed_R1.Text = "0"
        Me.lblScoreRed_R1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreBlue_R1
        '
        Me.lblScoreBlue_R1.AutoSize = False
        Me.lblScoreBlue_R1.BackColor = System.Drawing.Color.Transparent
        Me.lblScoreBlue_R1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScoreBlue_R1.ForeColor = System.Drawing.Color.White
        Me.lblScoreBlue_R1.Location = New System.Drawing.Point(458, 59)
        Me.lblScoreBlue_R1.Name = "lblScoreBlue_R1"
        Me.lblScoreBlue_R1.Size = New System.Drawing.Size(128, 24)
        Me.lblScoreBlue_R1.TabIndex = 64
        Me.lblScoreBlue_R1.Text = "0"
        Me.lblScoreBlue_R1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNameRed
        '
        Me.lblNameRed.AutoSize = False
        Me.lblNameRed.BackColor = System.Drawing.Color.Transparent
        Me.lblNameRed.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNameRed.ForeColor = System.Drawing.Color.White
        Me.lblNameRed.Location = New System.Drawing.Point(173, 111)
        Me.lblNameRed.Name = "lblNameRed"
        Me.lblNameRed.Size = New System.Drawing.Size(279, 30)
        Me.lblNameRed.TabIndex = 63
        Me.lblNameRed.Text = "HONG"
        Me.lblNameRed.TextWrap = False
        '
        'lblCourt1_R1
        '
        Me.lblCourt1_R1.AutoSize = False
        Me.lblCourt1_R1.BackColor = System.Drawing.Color.Transparent
        Me.lblCourt1_R1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourt1_R1.ForeColor = System.Drawing.Color.White
        Me.lblCourt1_R1.Location = New System.Drawing.Point(458, 10)
        Me.lblCourt1_R1.Name = "lblCourt1_R1"
        Me.lblCourt1_R1.Size = New System.Drawing.Size(128, 24)
        Me.lblCourt1_R1.TabIndex = 26
        Me.lblCourt1_R1.Text = "R1"
        Me.lblCourt1_R1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNameBlue
        '
        Me.lblNameBlue.AutoSize = False
        Me.lblNameBlue.BackColor = System.Drawing.Color.Transparent
        Me.lblNameBlue.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNameBlue.ForeColor = System.Drawing.Color.White
        Me.lblNameBlue.Location = New System.Drawing.Point(173, 52)
        Me.lblNameBlue.Name = "lblNameBlue"
        Me.lblNameBlue.Size = New System.Drawing.Size(279, 30)
        Me.lblNameBlue.TabIndex = 62
        Me.lblNameBlue.Text = "CHUNG"
        Me.lblNameBlue.TextWrap = False
        '
        'lblCourt1_GR
        '
        Me.lblCourt1_GR.AutoSize = False
        Me.lblCourt1_GR.BackColor = System.Drawing.Color.Transparent
        Me.lblCourt1_GR.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourt1_GR.ForeColor = System.Drawing.Color.White
        Me.lblCourt1_GR.Location = New System.Drawing.Point(585, 10)
        Me.lblCourt1_GR.Name = "lblCourt1_GR"
        Me.lblCourt1_GR.Size = New System.Drawing.Size(124, 24)
        Me.lblCourt1_GR.TabIndex = 27
        Me.lblCourt1_GR.Text = "GR"
        Me.lblCourt1_GR.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCourt1_Total
        '
        Me.lblCourt1_Total.AutoSize = False
        Me.lblCourt1_Total.BackColor = System.Drawing.Color.Transparent
        Me.lblCourt1_Total.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourt1_Total.ForeColor = System.Drawing.Color.White
        Me.lblCourt1_Total.Location = New System.Drawing.Point(715, 10)
        Me.lblCourt1_Total.Name = "lblCourt1_Total"
        Me.lblCourt1_Total.Size = New System.Drawing.Size(98, 24)
        Me.lblCourt1_Total.TabIndex = 30
        Me.lblCourt1_Total.Text = "TOTAL"
        Me.lblCourt1_Total.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCourt1_GJ
        '
        Me.lblCourt1_GJ.AutoSize = False
        Me.lblCourt1_GJ.BackColor = System.Drawing.Color.Transparent
        Me.lblCourt1_GJ.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourt1_GJ.ForeColor = System.Drawing.Color.White
        Me.lblCourt1_GJ.Location = New System.Drawing.Point(811, 10)
        Me.lblCourt1_GJ.Name = "lblCourt1_GJ"
        Me.lblCourt1_GJ.Size = New System.Drawing.Size(69, 24)
        Me.lblCourt1_GJ.TabIndex = 31
        Me.lblCourt1_GJ.Text = "GJ"
        Me.lblCourt1_GJ.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMatchIDCourt
        '
        Me.lblMatchIDCourt.AutoSize = False
        Me.lblMatchIDCourt.BackColor = System.Drawing.Color.Transparent
        Me.lblMatchIDCourt.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMatchIDCourt.ForeColor = System.Drawing.Color.White
        Me.lblMatchIDCourt.Location = New System.Drawing.Point(0, 71)
        Me.lblMatchIDCourt.Name = "lblMatchIDCourt"
        Me.lblMatchIDCourt.Size = New System.Drawing.Size(115, 41)
        Me.lblMatchIDCourt.TabIndex = 32
        Me.lblMatchIDCourt.Text = "000"
        Me.lblMatchIDCourt.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlCourtFightPara
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RadPanel1)
        Me.Name = "pnlCourtFightPara"
        Me.Size = New System.Drawing.Size(886, 157)
        CType(Me.RadPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadPanel1.ResumeLayout(False)
        CType(Me.lblIsoRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIsoBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlagRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlagBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoundtime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblScoreRed_GJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblScoreBlue_GJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblScoreRed_Total, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblScoreBlue_Total, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblScoreRed_GR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblScoreBlue_GR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblScoreRed_R1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblScoreBlue_R1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNameRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCourt1_R1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNameBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCourt1_GR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCourt1_Total, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCourt1_GJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMatchIDCourt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblIsoRed As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblIsoBlue As Telerik.WinControls.UI.RadLabel
    Friend WithEvents FlagRed As PictureBox
    Friend WithEvents FlagBlue As PictureBox
    Friend WithEvents lblRoundtime As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblInfo As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblScoreRed_GJ As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblScoreBlue_GJ As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblScoreRed_Total As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblScoreBlue_Total As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblScoreRed_GR As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblScoreBlue_GR As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblScoreRed_R1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblScoreBlue_R1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblNameRed As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCourt1_R1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblNameBlue As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCourt1_GR As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCourt1_Total As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCourt1_GJ As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblMatchIDCourt As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadPanel1 As Telerik.WinControls.UI.RadPanel
End Class

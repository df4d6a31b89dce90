<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pnlNextMatch
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.RadPanel1 = New Telerik.WinControls.UI.RadPanel()
        Me.lblWeightclass3 = New Telerik.WinControls.UI.RadLabel()
        Me.lblRound3 = New Telerik.WinControls.UI.RadLabel()
        Me.lblWeightclass2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblRound2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblRedISO3 = New Telerik.WinControls.UI.RadLabel()
        Me.lblRedISO2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblRedISO1 = New Telerik.WinControls.UI.RadLabel()
        Me.lblBlueISO3 = New Telerik.WinControls.UI.RadLabel()
        Me.lblBlueISO2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblBlueISO1 = New Telerik.WinControls.UI.RadLabel()
        Me.lblWeightclass1 = New Telerik.WinControls.UI.RadLabel()
        Me.lblRound1 = New Telerik.WinControls.UI.RadLabel()
        Me.lblRedPlayer3 = New Telerik.WinControls.UI.RadLabel()
        Me.lblRedPlayer2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblRedPlayer1 = New Telerik.WinControls.UI.RadLabel()
        Me.lblBluePlayer3 = New Telerik.WinControls.UI.RadLabel()
        Me.lblBluePlayer2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblBluePlayer1 = New Telerik.WinControls.UI.RadLabel()
        Me.RedFlag3 = New System.Windows.Forms.PictureBox()
        Me.RedFlag2 = New System.Windows.Forms.PictureBox()
        Me.RedFlag1 = New System.Windows.Forms.PictureBox()
        Me.BlueFlag3 = New System.Windows.Forms.PictureBox()
        Me.BlueFlag2 = New System.Windows.Forms.PictureBox()
        Me.BlueFlag1 = New System.Windows.Forms.PictureBox()
        Me.lblMatchID3 = New Telerik.WinControls.UI.RadLabel()
        Me.lblMatchID2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblMatchID1 = New Telerik.WinControls.UI.RadLabel()
        CType(Me.RadPanel1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.RadPanel1.SuspendLayout
        CType(Me.lblWeightclass3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblRound3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblWeightclass2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblRound2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblRedISO3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblRedISO2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblRedISO1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblBlueISO3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblBlueISO2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblBlueISO1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblWeightclass1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblRound1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblRedPlayer3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblRedPlayer2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblRedPlayer1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblBluePlayer3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblBluePlayer2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblBluePlayer1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.RedFlag3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.RedFlag2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.RedFlag1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BlueFlag3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BlueFlag2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BlueFlag1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblMatchID3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblMatchID2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblMatchID1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'RadPanel1
        '
        Me.RadPanel1.BackgroundImage = My.Resources.Resources.BG_ComingUp
        Me.RadPanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RadPanel1.Controls.Add(Me.lblWeightclass3)
        Me.RadPanel1.Controls.Add(Me.lblRound3)
        Me.RadPanel1.Controls.Add(Me.lblWeightclass2)
        Me.RadPanel1.Controls.Add(Me.lblRound2)
        Me.RadPanel1.Controls.Add(Me.lblRedISO3)
        Me.RadPanel1.Controls.Add(Me.lblRedISO2)
        Me.RadPanel1.Controls.Add(Me.lblRedISO1)
        Me.RadPanel1.Controls.Add(Me.lblBlueISO3)
        Me.RadPanel1.Controls.Add(Me.lblBlueISO2)
        Me.RadPanel1.Controls.Add(Me.lblBlueISO1)
        Me.RadPanel1.Controls.Add(Me.lblWeightclass1)
        Me.RadPanel1.Controls.Add(Me.lblRound1)
        Me.RadPanel1.Controls.Add(Me.lblRedPlayer3)
        Me.RadPanel1.Controls.Add(Me.lblRedPlayer2)
        Me.RadPanel1.Controls.Add(Me.lblRedPlayer1)
        Me.RadPanel1.Controls.Add(Me.lblBluePlayer3)
        Me.RadPanel1.Controls.Add(Me.lblBluePlayer2)
        Me.RadPanel1.Controls.Add(Me.lblBluePlayer1)
        Me.RadPanel1.Controls.Add(Me.RedFlag3)
        Me.RadPanel1.Controls.Add(Me.RedFlag2)
        Me.RadPanel1.Controls.Add(Me.RedFlag1)
        Me.RadPanel1.Controls.Add(Me.BlueFlag3)
        Me.RadPanel1.Controls.Add(Me.BlueFlag2)
        Me.RadPanel1.Controls.Add(Me.BlueFlag1)
        Me.RadPanel1.Controls.Add(Me.lblMatchID3)
        Me.RadPanel1.Controls.Add(Me.lblMatchID2)
        Me.RadPanel1.Controls.Add(Me.lblMatchID1)
        Me.RadPanel1.Location = New System.Drawing.Point(3, 3)
        Me.RadPanel1.Name = "RadPanel1"
        Me.RadPanel1.Size = New System.Drawing.Size(886, 156)
        Me.RadPanel1.TabIndex = 1
        CType(Me.RadPanel1.GetChildAt(0).GetChildAt(1),Telerik.WinControls.Primitives.BorderPrimitive).BoxStyle = Telerik.WinControls.BorderBoxStyle.FourBorders
        CType(Me.RadPanel1.GetChildAt(0).GetChildAt(1),Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0!
        CType(Me.RadPanel1.GetChildAt(0).GetChildAt(1),Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 0!
        CType(Me.RadPanel1.GetChildAt(0).GetChildAt(1),Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 0!
        CType(Me.RadPanel1.GetChildAt(0).GetChildAt(1),Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 0!
        CType(Me.RadPanel1.GetChildAt(0).GetChildAt(1),Telerik.WinControls.Primitives.BorderPrimitive).BackColor = System.Drawing.Color.Transparent
        CType(Me.RadPanel1.GetChildAt(0).GetChildAt(1),Telerik.WinControls.Primitives.BorderPrimitive).SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.Default
        '
        'lblWeightclass3
        '
        Me.lblWeightclass3.AutoSize = false
        Me.lblWeightclass3.BackColor = System.Drawing.Color.Transparent
        Me.lblWeightclass3.ForeColor = System.Drawing.Color.White
        Me.lblWeightclass3.Location = New System.Drawing.Point(83,133)
        Me.lblWeightclass3.Name = "lblWeightclass3"
        Me.lblWeightclass3.Size = New System.Drawing.Size(90,18)
        Me.lblWeightclass3.TabIndex = 26
        Me.lblWeightclass3.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRound3
        '
        Me.lblRound3.AutoSize = false
        Me.lblRound3.BackColor = System.Drawing.Color.Transparent
        Me.lblRound3.ForeColor = System.Drawing.Color.White
        Me.lblRound3.Location = New System.Drawing.Point(83,110)
        Me.lblRound3.Name = "lblRound3"
        Me.lblRound3.Size = New System.Drawing.Size(90,18)
        Me.lblRound3.TabIndex = 25
        Me.lblRound3.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWeightclass2
        '
        Me.lblWeightclass2.AutoSize = false
        Me.lblWeightclass2.BackColor = System.Drawing.Color.Transparent
        Me.lblWeightclass2.ForeColor = System.Drawing.Color.White
        Me.lblWeightclass2.Location = New System.Drawing.Point(83,78)
        Me.lblWeightclass2.Name = "lblWeightclass2"
        Me.lblWeightclass2.Size = New System.Drawing.Size(90,18)
        Me.lblWeightclass2.TabIndex = 24
        Me.lblWeightclass2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRound2
        '
        Me.lblRound2.AutoSize = false
        Me.lblRound2.BackColor = System.Drawing.Color.Transparent
        Me.lblRound2.ForeColor = System.Drawing.Color.White
        Me.lblRound2.Location = New System.Drawing.Point(83,54)
        Me.lblRound2.Name = "lblRound2"
        Me.lblRound2.Size = New System.Drawing.Size(90,18)
        Me.lblRound2.TabIndex = 23
        Me.lblRound2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRedISO3
        '
        Me.lblRedISO3.AutoSize = false
        Me.lblRedISO3.BackColor = System.Drawing.Color.Transparent
        Me.lblRedISO3.ForeColor = System.Drawing.Color.White
        Me.lblRedISO3.Location = New System.Drawing.Point(836,134)
        Me.lblRedISO3.Name = "lblRedISO3"
        Me.lblRedISO3.ShowItemToolTips = false
        Me.lblRedISO3.Size = New System.Drawing.Size(50,14)
        Me.lblRedISO3.TabIndex = 22
        Me.lblRedISO3.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRedISO2
        '
        Me.lblRedISO2.AutoSize = false
        Me.lblRedISO2.BackColor = System.Drawing.Color.Transparent
        Me.lblRedISO2.ForeColor = System.Drawing.Color.White
        Me.lblRedISO2.Location = New System.Drawing.Point(836,81)
        Me.lblRedISO2.Name = "lblRedISO2"
        Me.lblRedISO2.ShowItemToolTips = false
        Me.lblRedISO2.Size = New System.Drawing.Size(50,14)
        Me.lblRedISO2.TabIndex = 21
        Me.lblRedISO2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRedISO1
        '
        Me.lblRedISO1.AutoSize = false
        Me.lblRedISO1.BackColor = System.Drawing.Color.Transparent
        Me.lblRedISO1.ForeColor = System.Drawing.Color.White
        Me.lblRedISO1.Location = New System.Drawing.Point(836,30)
        Me.lblRedISO1.Name = "lblRedISO1"
        Me.lblRedISO1.ShowItemToolTips = false
        Me.lblRedISO1.Size = New System.Drawing.Size(50,14)
        Me.lblRedISO1.TabIndex = 20
        Me.lblRedISO1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBlueISO3
        '
        Me.lblBlueISO3.AutoSize = false
        Me.lblBlueISO3.BackColor = System.Drawing.Color.Transparent
        Me.lblBlueISO3.ForeColor = System.Drawing.Color.White
        Me.lblBlueISO3.Location = New System.Drawing.Point(179,134)
        Me.lblBlueISO3.Name = "lblBlueISO3"
        Me.lblBlueISO3.ShowItemToolTips = false
        Me.lblBlueISO3.Size = New System.Drawing.Size(50,14)
        Me.lblBlueISO3.TabIndex = 19
        Me.lblBlueISO3.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBlueISO2
        '
        Me.lblBlueISO2.AutoSize = false
        Me.lblBlueISO2.BackColor = System.Drawing.Color.Transparent
        Me.lblBlueISO2.ForeColor = System.Drawing.Color.White
        Me.lblBlueISO2.Location = New System.Drawing.Point(179,81)
        Me.lblBlueISO2.Name = "lblBlueISO2"
        Me.lblBlueISO2.ShowItemToolTips = false
        Me.lblBlueISO2.Size = New System.Drawing.Size(50,14)
        Me.lblBlueISO2.TabIndex = 18
        Me.lblBlueISO2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBlueISO1
        '
        Me.lblBlueISO1.AutoSize = false
        Me.lblBlueISO1.BackColor = System.Drawing.Color.Transparent
        Me.lblBlueISO1.ForeColor = System.Drawing.Color.White
        Me.lblBlueISO1.Location = New System.Drawing.Point(179,30)
        Me.lblBlueISO1.Name = "lblBlueISO1"
        Me.lblBlueISO1.ShowItemToolTips = false
        Me.lblBlueISO1.Size = New System.Drawing.Size(50,14)
        Me.lblBlueISO1.TabIndex = 17
        Me.lblBlueISO1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWeightclass1
        '
        Me.lblWeightclass1.AutoSize = false
        Me.lblWeightclass1.BackColor = System.Drawing.Color.Transparent
        Me.lblWeightclass1.ForeColor = System.Drawing.Color.White
        Me.lblWeightclass1.Location = New System.Drawing.Point(83,28)
        Me.lblWeightclass1.Name = "lblWeightclass1"
        Me.lblWeightclass1.Size = New System.Drawing.Size(90,18)
        Me.lblWeightclass1.TabIndex = 16
        Me.lblWeightclass1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRound1
        '
        Me.lblRound1.AutoSize = false
        Me.lblRound1.BackColor = System.Drawing.Color.Transparent
        Me.lblRound1.ForeColor = System.Drawing.Color.White
        Me.lblRound1.Location = New System.Drawing.Point(83,4)
        Me.lblRound1.Name = "lblRound1"
        Me.lblRound1.Size = New System.Drawing.Size(90,18)
        Me.lblRound1.TabIndex = 15
        Me.lblRound1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRedPlayer3
        '
        Me.lblRedPlayer3.AutoSize = false
        Me.lblRedPlayer3.BackColor = System.Drawing.Color.Transparent
        Me.lblRedPlayer3.Font = New System.Drawing.Font("Segoe UI",14.25!)
        Me.lblRedPlayer3.ForeColor = System.Drawing.Color.White
        Me.lblRedPlayer3.Location = New System.Drawing.Point(552,118)
        Me.lblRedPlayer3.Name = "lblRedPlayer3"
        Me.lblRedPlayer3.Size = New System.Drawing.Size(258,25)
        Me.lblRedPlayer3.TabIndex = 14
        Me.lblRedPlayer3.TextWrap = false
        '
        'lblRedPlayer2
        '
        Me.lblRedPlayer2.AutoSize = false
        Me.lblRedPlayer2.BackColor = System.Drawing.Color.Transparent
        Me.lblRedPlayer2.Font = New System.Drawing.Font("Segoe UI",14.25!)
        Me.lblRedPlayer2.ForeColor = System.Drawing.Color.White
        Me.lblRedPlayer2.Location = New System.Drawing.Point(552,63)
        Me.lblRedPlayer2.Name = "lblRedPlayer2"
        Me.lblRedPlayer2.Size = New System.Drawing.Size(258,25)
        Me.lblRedPlayer2.TabIndex = 13
        Me.lblRedPlayer2.TextWrap = false
        '
        'lblRedPlayer1
        '
        Me.lblRedPlayer1.AutoSize = false
        Me.lblRedPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.lblRedPlayer1.Font = New System.Drawing.Font("Segoe UI",14.25!)
        Me.lblRedPlayer1.ForeColor = System.Drawing.Color.White
        Me.lblRedPlayer1.Location = New System.Drawing.Point(552,13)
        Me.lblRedPlayer1.Name = "lblRedPlayer1"
        Me.lblRedPlayer1.Size = New System.Drawing.Size(258,25)
        Me.lblRedPlayer1.TabIndex = 12
        Me.lblRedPlayer1.TextWrap = false
        '
        'lblBluePlayer3
        '
        Me.lblBluePlayer3.AutoSize = false
        Me.lblBluePlayer3.BackColor = System.Drawing.Color.Transparent
        Me.lblBluePlayer3.Font = New System.Drawing.Font("Segoe UI",14.25!)
        Me.lblBluePlayer3.ForeColor = System.Drawing.Color.White
        Me.lblBluePlayer3.Location = New System.Drawing.Point(248,118)
        Me.lblBluePlayer3.Name = "lblBluePlayer3"
        Me.lblBluePlayer3.Size = New System.Drawing.Size(258,25)
        Me.lblBluePlayer3.TabIndex = 11
        Me.lblBluePlayer3.TextWrap = false
        '
        'lblBluePlayer2
        '
        Me.lblBluePlayer2.AutoSize = false
        Me.lblBluePlayer2.BackColor = System.Drawing.Color.Transparent
        Me.lblBluePlayer2.Font = New System.Drawing.Font("Segoe UI",14.25!)
        Me.lblBluePlayer2.ForeColor = System.Drawing.Color.White
        Me.lblBluePlayer2.Location = New System.Drawing.Point(248,63)
        Me.lblBluePlayer2.Name = "lblBluePlayer2"
        Me.lblBluePlayer2.Size = New System.Drawing.Size(258,25)
        Me.lblBluePlayer2.TabIndex = 10
        Me.lblBluePlayer2.TextWrap = false
        '
        'lblBluePlayer1
        '
        Me.lblBluePlayer1.AutoSize = false
        Me.lblBluePlayer1.BackColor = System.Drawing.Color.Transparent
        Me.lblBluePlayer1.Font = New System.Drawing.Font("Segoe UI",14.25!)
        Me.lblBluePlayer1.ForeColor = System.Drawing.Color.White
        Me.lblBluePlayer1.Location = New System.Drawing.Point(248,13)
        Me.lblBluePlayer1.Name = "lblBluePlayer1"
        Me.lblBluePlayer1.Size = New System.Drawing.Size(258,25)
        Me.lblBluePlayer1.TabIndex = 9
        Me.lblBluePlayer1.TextWrap = false
        '
        'RedFlag3
        '
        Me.RedFlag3.BackColor = System.Drawing.Color.Transparent
        Me.RedFlag3.Location = New System.Drawing.Point(834,104)
        Me.RedFlag3.Name = "RedFlag3"
        Me.RedFlag3.Size = New System.Drawing.Size(50,30)
        Me.RedFlag3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RedFlag3.TabIndex = 8
        Me.RedFlag3.TabStop = false
        '
        'RedFlag2
        '
        Me.RedFlag2.BackColor = System.Drawing.Color.Transparent
        Me.RedFlag2.Location = New System.Drawing.Point(834,51)
        Me.RedFlag2.Name = "RedFlag2"
        Me.RedFlag2.Size = New System.Drawing.Size(50,30)
        Me.RedFlag2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RedFlag2.TabIndex = 7
        Me.RedFlag2.TabStop = false
        '
        'RedFlag1
        '
        Me.RedFlag1.BackColor = System.Drawing.Color.Transparent
        Me.RedFlag1.Location = New System.Drawing.Point(834,0)
        Me.RedFlag1.Name = "RedFlag1"
        Me.RedFlag1.Size = New System.Drawing.Size(50,30)
        Me.RedFlag1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RedFlag1.TabIndex = 6
        Me.RedFlag1.TabStop = false
        '
        'BlueFlag3
        '
        Me.BlueFlag3.BackColor = System.Drawing.Color.Transparent
        Me.BlueFlag3.Location = New System.Drawing.Point(179,104)
        Me.BlueFlag3.Name = "BlueFlag3"
        Me.BlueFlag3.Size = New System.Drawing.Size(50,30)
        Me.BlueFlag3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BlueFlag3.TabIndex = 5
        Me.BlueFlag3.TabStop = false
        '
        'BlueFlag2
        '
        Me.BlueFlag2.BackColor = System.Drawing.Color.Transparent
        Me.BlueFlag2.Location = New System.Drawing.Point(179,51)
        Me.BlueFlag2.Name = "BlueFlag2"
        Me.BlueFlag2.Size = New System.Drawing.Size(50,30)
        Me.BlueFlag2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BlueFlag2.TabIndex = 4
        Me.BlueFlag2.TabStop = false
        '
        'BlueFlag1
        '
        Me.BlueFlag1.BackColor = System.Drawing.Color.Transparent
        Me.BlueFlag1.Location = New System.Drawing.Point(179,0)
        Me.BlueFlag1.Name = "BlueFlag1"
        Me.BlueFlag1.Size = New System.Drawing.Size(50,30)
        Me.BlueFlag1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BlueFlag1.TabIndex = 3
        Me.BlueFlag1.TabStop = false
        '
        'lblMatchID3
        '
        Me.lblMatchID3.AutoSize = false
        Me.lblMatchID3.BackColor = System.Drawing.Color.Transparent
        Me.lblMatchID3.Font = New System.Drawing.Font("Verdana",15.75!,System.Drawing.FontStyle.Regular,System.Drawing.GraphicsUnit.Point,CType(0,Byte))
        Me.lblMatchID3.ForeColor = System.Drawing.Color.White
        Me.lblMatchID3.Location = New System.Drawing.Point(11,115)
        Me.lblMatchID3.Name = "lblMatchID3"
        Me.lblMatchID3.Size = New System.Drawing.Size(85,26)
        Me.lblMatchID3.TabIndex = 2
        '
        'lblMatchID2
        '
        Me.lblMatchID2.AutoSize = false
        Me.lblMatchID2.BackColor = System.Drawing.Color.Transparent
        Me.lblMatchID2.Font = New System.Drawing.Font("Verdana",15.75!,System.Drawing.FontStyle.Regular,System.Drawing.GraphicsUnit.Point,CType(0,Byte))
        Me.lblMatchID2.ForeColor = System.Drawing.Color.White
        Me.lblMatchID2.Location = New System.Drawing.Point(11,64)
        Me.lblMatchID2.Name = "lblMatchID2"
        Me.lblMatchID2.Size = New System.Drawing.Size(85,26)
        Me.lblMatchID2.TabIndex = 1
        '
        'lblMatchID1
        '
        Me.lblMatchID1.AutoSize = false
        Me.lblMatchID1.BackColor = System.Drawing.Color.Transparent
        Me.lblMatchID1.Font = New System.Drawing.Font("Verdana",15.75!,System.Drawing.FontStyle.Regular,System.Drawing.GraphicsUnit.Point,CType(0,Byte))
        Me.lblMatchID1.ForeColor = System.Drawing.Color.White
        Me.lblMatchID1.Location = New System.Drawing.Point(11,14)
        Me.lblMatchID1.Name = "lblMatchID1"
        Me.lblMatchID1.Size = New System.Drawing.Size(85,26)
        Me.lblMatchID1.TabIndex = 0
        '
        'pnlNextMatch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RadPanel1)
        Me.Name = "pnlNextMatch"
        Me.Size = New System.Drawing.Size(894, 165)
        CType(Me.RadPanel1,System.ComponentModel.ISupportInitialize).EndInit
        Me.RadPanel1.ResumeLayout(false)
        CType(Me.lblWeightclass3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblRound3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblWeightclass2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblRound2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblRedISO3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblRedISO2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblRedISO1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblBlueISO3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblBlueISO2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblBlueISO1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblWeightclass1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblRound1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblRedPlayer3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblRedPlayer2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblRedPlayer1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblBluePlayer3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblBluePlayer2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblBluePlayer1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.RedFlag3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.RedFlag2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.RedFlag1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BlueFlag3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BlueFlag2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BlueFlag1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblMatchID3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblMatchID2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblMatchID1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents RadPanel1 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents lblWeightclass3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblRound3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblWeightclass2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblRound2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblRedISO3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblRedISO2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblRedISO1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblBlueISO3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblBlueISO2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblBlueISO1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblWeightclass1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblRound1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblRedPlayer3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblRedPlayer2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblRedPlayer1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblBluePlayer3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblBluePlayer2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblBluePlayer1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RedFlag3 As PictureBox
    Friend WithEvents RedFlag2 As PictureBox
    Friend WithEvents RedFlag1 As PictureBox
    Friend WithEvents BlueFlag3 As PictureBox
    Friend WithEvents BlueFlag2 As PictureBox
    Friend WithEvents BlueFlag1 As PictureBox
    Friend WithEvents lblMatchID3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblMatchID2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblMatchID1 As Telerik.WinControls.UI.RadLabel
End Class

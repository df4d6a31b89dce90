<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TKW_Webserver
    Inherits Telerik.WinControls.UI.RadForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TKW_Webserver))
        Me.txtCommunication = New Telerik.WinControls.UI.RadTextBox()
        Me.txtPort = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.cmdClear = New Telerik.WinControls.UI.RadButton()
        Me.tmrText = New System.Windows.Forms.Timer(Me.components)
        Me.cmdStart = New Telerik.WinControls.UI.RadButton()
        Me.lblEventname = New Telerik.WinControls.UI.RadLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cmbCourts = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.cmdStop = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.cmbScrolling = New Telerik.WinControls.UI.RadDropDownList()
        Me.ToggleData = New Telerik.WinControls.UI.RadToggleSwitch()
        Me.cmdHide = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.tmrCleanCourt = New System.Windows.Forms.Timer(Me.components)
        Me.TelerikMetroTheme1 = New Telerik.WinControls.Themes.TelerikMetroTheme()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cntOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cntClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.cmbIP = New Telerik.WinControls.UI.RadDropDownList()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtRTDSPort1 = New Telerik.WinControls.UI.RadTextBox()
        Me.txtRTDSURL1 = New Telerik.WinControls.UI.RadTextBox()
        Me.RadButton4 = New Telerik.WinControls.UI.RadButton()
        Me.cmbTimeout = New Telerik.WinControls.UI.RadDropDownList()
        Me.lblQueue = New Telerik.WinControls.UI.RadLabel()
        Me.cmbNDI = New Telerik.WinControls.UI.RadDropDownList()
        Me.cmbCourtOffset = New Telerik.WinControls.UI.RadDropDownList()
        Me.cmbDisplayType = New Telerik.WinControls.UI.RadDropDownList()
        Me.cmbScalable = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel7 = New Telerik.WinControls.UI.RadLabel()
        Me.RadPageView1 = New Telerik.WinControls.UI.RadPageView()
        Me.Page1 = New Telerik.WinControls.UI.RadPageViewPage()
        Me.RadLabel13 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel12 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel11 = New Telerik.WinControls.UI.RadLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.RadLabel10 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel9 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel8 = New Telerik.WinControls.UI.RadLabel()
        Me.Page2 = New Telerik.WinControls.UI.RadPageViewPage()
        Me.lblHeader = New Telerik.WinControls.UI.RadLabel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblClosing = New Telerik.WinControls.UI.RadLabel()
        CType(Me.txtCommunication, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdClear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEventname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCourts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbScrolling, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdHide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRTDSPort1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRTDSURL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblQueue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNDI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCourtOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDisplayType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbScalable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadPageView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadPageView1.SuspendLayout()
        Me.Page1.SuspendLayout()
        CType(Me.RadLabel13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Page2.SuspendLayout()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblClosing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtCommunication
        '
        Me.txtCommunication.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCommunication.Location = New System.Drawing.Point(3, 33)
        Me.txtCommunication.Multiline = True
        Me.txtCommunication.Name = "txtCommunication"
        Me.txtCommunication.RootElement.StretchVertically = True
        Me.txtCommunication.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCommunication.Size = New System.Drawing.Size(861, 300)
        Me.txtCommunication.TabIndex = 0
        Me.txtCommunication.ThemeName = "TelerikMetro"
        '
        'txtPort
        '
        Me.txtPort.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPort.Location = New System.Drawing.Point(138, 48)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.ShowClearButton = True
        Me.txtPort.Size = New System.Drawing.Size(78, 24)
        Me.txtPort.TabIndex = 1
        Me.txtPort.ThemeName = "TelerikMetro"
        Me.ToolTip1.SetToolTip(Me.txtPort, "Port to listen on for the data being sent by the TP4webserver")
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(16, 50)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(29, 19)
        Me.RadLabel1.TabIndex = 2
        Me.RadLabel1.Text = "Port"
        Me.RadLabel1.ThemeName = "TelerikMetro"
        '
        'cmdClear
        '
        Me.cmdClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClear.Location = New System.Drawing.Point(733, 3)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(134, 24)
        Me.cmdClear.TabIndex = 5
        Me.cmdClear.Text = "Clear text"
        Me.cmdClear.ThemeName = "TelerikMetro"
        Me.ToolTip1.SetToolTip(Me.cmdClear, "Clear the below textbox contents")
        '
        'tmrText
        '
        Me.tmrText.Enabled = True
        '
        'cmdStart
        '
        Me.cmdStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdStart.Location = New System.Drawing.Point(583, 159)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(134, 24)
        Me.cmdStart.TabIndex = 6
        Me.cmdStart.Text = "Start RTDS"
        Me.cmdStart.ThemeName = "TelerikMetro"
        Me.ToolTip1.SetToolTip(Me.cmdStart, "Start the listener for the RTDS")
        '
        'lblEventname
        '
        Me.lblEventname.AutoSize = False
        Me.lblEventname.Font = New System.Drawing.Font("Segoe UI", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEventname.Location = New System.Drawing.Point(15, 77)
        Me.lblEventname.Name = "lblEventname"
        Me.lblEventname.Size = New System.Drawing.Size(702, 32)
        Me.lblEventname.TabIndex = 8
        Me.lblEventname.Text = "Eventname"
        Me.lblEventname.ThemeName = "TelerikMetro"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'cmbCourts
        '
        Me.cmbCourts.DropDownAnimationEnabled = True
        Me.cmbCourts.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCourts.Location = New System.Drawing.Point(137, 94)
        Me.cmbCourts.Name = "cmbCourts"
        Me.cmbCourts.Size = New System.Drawing.Size(79, 24)
        Me.cmbCourts.TabIndex = 9
        Me.cmbCourts.ThemeName = "TelerikMetro"
        Me.ToolTip1.SetToolTip(Me.cmbCourts, "Number of courts being used in the event")
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(16, 97)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(42, 19)
        Me.RadLabel2.TabIndex = 10
        Me.RadLabel2.Text = "Courts"
        Me.RadLabel2.ThemeName = "TelerikMetro"
        '
        'cmdStop
        '
        Me.cmdStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdStop.Enabled = False
        Me.cmdStop.Location = New System.Drawing.Point(732, 159)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Size = New System.Drawing.Size(134, 24)
        Me.cmdStop.TabIndex = 11
        Me.cmdStop.Text = "Stop RTDS"
        Me.cmdStop.ThemeName = "TelerikMetro"
        Me.ToolTip1.SetToolTip(Me.cmdStop, "Stop the listener for the RTDS")
        '
        'RadLabel3
        '
        Me.RadLabel3.Location = New System.Drawing.Point(16, 157)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(54, 19)
        Me.RadLabel3.TabIndex = 13
        Me.RadLabel3.Text = "Scrolling"
        Me.RadLabel3.ThemeName = "TelerikMetro"
        '
        'cmbScrolling
        '
        Me.cmbScrolling.DropDownAnimationEnabled = True
        Me.cmbScrolling.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbScrolling.Location = New System.Drawing.Point(138, 155)
        Me.cmbScrolling.Name = "cmbScrolling"
        Me.cmbScrolling.Size = New System.Drawing.Size(99, 24)
        Me.cmbScrolling.TabIndex = 12
        Me.cmbScrolling.ThemeName = "TelerikMetro"
        Me.ToolTip1.SetToolTip(Me.cmbScrolling, "Visual mode for the fights to be shown on the extended screen")
        '
        'ToggleData
        '
        Me.ToggleData.Location = New System.Drawing.Point(75, 159)
        Me.ToggleData.Name = "ToggleData"
        Me.ToggleData.OffText = "NO DATA"
        Me.ToggleData.OnText = "SHOW DATA"
        Me.ToggleData.Size = New System.Drawing.Size(99, 23)
        Me.ToggleData.TabIndex = 14
        Me.ToggleData.ThemeName = "TelerikMetro"
        Me.ToolTip1.SetToolTip(Me.ToggleData, "When enabled (to the right), show the communication ")
        Me.ToggleData.Value = False
        '
        'cmdHide
        '
        Me.cmdHide.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHide.Enabled = False
        Me.cmdHide.Location = New System.Drawing.Point(884, 159)
        Me.cmdHide.Name = "cmdHide"
        Me.cmdHide.Size = New System.Drawing.Size(134, 24)
        Me.cmdHide.TabIndex = 15
        Me.cmdHide.Text = "Hide RTDS"
        Me.cmdHide.ThemeName = "TelerikMetro"
        Me.ToolTip1.SetToolTip(Me.cmdHide, "Hide the RTDS")
        '
        'RadLabel4
        '
        Me.RadLabel4.Location = New System.Drawing.Point(20, 164)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Size = New System.Drawing.Size(38, 16)
        Me.RadLabel4.TabIndex = 16
        Me.RadLabel4.Text = "Traffic"
        Me.RadLabel4.ThemeName = "TelerikMetro"
        '
        'tmrCleanCourt
        '
        Me.tmrCleanCourt.Interval = 1000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cntOpen, Me.cntClose})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(133, 48)
        '
        'cntOpen
        '
        Me.cntOpen.Name = "cntOpen"
        Me.cntOpen.Size = New System.Drawing.Size(132, 22)
        Me.cntOpen.Text = "Open RTDS"
        '
        'cntClose
        '
        Me.cntClose.Name = "cntClose"
        Me.cntClose.Size = New System.Drawing.Size(132, 22)
        Me.cntClose.Text = "Close RTDS"
        '
        'RadLabel5
        '
        Me.RadLabel5.Location = New System.Drawing.Point(16, 23)
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.Size = New System.Drawing.Size(62, 19)
        Me.RadLabel5.TabIndex = 17
        Me.RadLabel5.Text = "IP address"
        Me.RadLabel5.ThemeName = "TelerikMetro"
        '
        'cmbIP
        '
        Me.cmbIP.DropDownAnimationEnabled = True
        Me.cmbIP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIP.Location = New System.Drawing.Point(138, 18)
        Me.cmbIP.Name = "cmbIP"
        Me.cmbIP.Size = New System.Drawing.Size(130, 24)
        Me.cmbIP.TabIndex = 18
        Me.cmbIP.ThemeName = "TelerikMetro"
        Me.ToolTip1.SetToolTip(Me.cmbIP, "The IP Address of this computer (sometimes the incorrect IP address is used when " &
        "more options available)")
        '
        'txtRTDSPort1
        '
        Me.txtRTDSPort1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRTDSPort1.Location = New System.Drawing.Point(433, 236)
        Me.txtRTDSPort1.Name = "txtRTDSPort1"
        Me.txtRTDSPort1.ShowClearButton = True
        Me.txtRTDSPort1.Size = New System.Drawing.Size(72, 24)
        Me.txtRTDSPort1.TabIndex = 66
        Me.txtRTDSPort1.ThemeName = "TelerikMetro"
        Me.ToolTip1.SetToolTip(Me.txtRTDSPort1, "Port to use for the communication (check firewall)")
        '
        'txtRTDSURL1
        '
        Me.txtRTDSURL1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRTDSURL1.Location = New System.Drawing.Point(138, 206)
        Me.txtRTDSURL1.Name = "txtRTDSURL1"
        Me.txtRTDSURL1.ShowClearButton = True
        Me.txtRTDSURL1.Size = New System.Drawing.Size(367, 24)
        Me.txtRTDSURL1.TabIndex = 64
        Me.txtRTDSURL1.ThemeName = "TelerikMetro"
        Me.ToolTip1.SetToolTip(Me.txtRTDSURL1, "URL of the computer where the RTDS is running")
        '
        'RadButton4
        '
        Me.RadButton4.Location = New System.Drawing.Point(509, 206)
        Me.RadButton4.Name = "RadButton4"
        Me.RadButton4.Size = New System.Drawing.Size(125, 24)
        Me.RadButton4.TabIndex = 67
        Me.RadButton4.Text = "Apply link-through"
        Me.RadButton4.ThemeName = "TelerikMetro"
        Me.ToolTip1.SetToolTip(Me.RadButton4, "Apply the new IP and port settings for the link-through")
        '
        'cmbTimeout
        '
        Me.cmbTimeout.DropDownAnimationEnabled = True
        Me.cmbTimeout.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTimeout.Location = New System.Drawing.Point(138, 236)
        Me.cmbTimeout.Name = "cmbTimeout"
        Me.cmbTimeout.Size = New System.Drawing.Size(99, 24)
        Me.cmbTimeout.TabIndex = 68
        Me.cmbTimeout.ThemeName = "TelerikMetro"
        Me.ToolTip1.SetToolTip(Me.cmbTimeout, "Timeout for the link-through connection to another RTDS")
        '
        'lblQueue
        '
        Me.lblQueue.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQueue.Location = New System.Drawing.Point(202, 159)
        Me.lblQueue.Name = "lblQueue"
        Me.lblQueue.Size = New System.Drawing.Size(77, 25)
        Me.lblQueue.TabIndex = 19
        Me.lblQueue.Text = "Queue: 0"
        Me.ToolTip1.SetToolTip(Me.lblQueue, "NUmber of messages waiting in the queue")
        '
        'cmbNDI
        '
        Me.cmbNDI.DropDownAnimationEnabled = True
        Me.cmbNDI.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNDI.Location = New System.Drawing.Point(137, 281)
        Me.cmbNDI.Name = "cmbNDI"
        Me.cmbNDI.Size = New System.Drawing.Size(79, 24)
        Me.cmbNDI.TabIndex = 71
        Me.cmbNDI.ThemeName = "TelerikMetro"
        Me.ToolTip1.SetToolTip(Me.cmbNDI, "Create an NDI source to be delivered to any NDI compatible receiving device")
        '
        'cmbCourtOffset
        '
        Me.cmbCourtOffset.DropDownAnimationEnabled = True
        Me.cmbCourtOffset.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCourtOffset.Location = New System.Drawing.Point(138, 125)
        Me.cmbCourtOffset.Name = "cmbCourtOffset"
        Me.cmbCourtOffset.Size = New System.Drawing.Size(79, 24)
        Me.cmbCourtOffset.TabIndex = 74
        Me.cmbCourtOffset.ThemeName = "TelerikMetro"
        Me.ToolTip1.SetToolTip(Me.cmbCourtOffset, "Skip this no. of courts")
        '
        'cmbDisplayType
        '
        Me.cmbDisplayType.DropDownAnimationEnabled = True
        Me.cmbDisplayType.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDisplayType.Location = New System.Drawing.Point(137, 332)
        Me.cmbDisplayType.Name = "cmbDisplayType"
        Me.cmbDisplayType.Size = New System.Drawing.Size(131, 24)
        Me.cmbDisplayType.TabIndex = 76
        Me.cmbDisplayType.ThemeName = "TelerikMetro"
        Me.ToolTip1.SetToolTip(Me.cmbDisplayType, "Select the type of display for the RTDS; either Conventional, Best of three or PAR" &
        "A")
        '
        'cmbScalable
        '
        Me.cmbScalable.DropDownAnimationEnabled = True
        Me.cmbScalable.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbScalable.Location = New System.Drawing.Point(138, 362)
        Me.cmbScalable.Name = "cmbScalable"
        Me.cmbScalable.Size = New System.Drawing.Size(367, 24)
        Me.cmbScalable.TabIndex = 78
        Me.cmbScalable.ThemeName = "TelerikMetro"
        Me.ToolTip1.SetToolTip(Me.cmbScalable, "Select the display output format for the RTDS (Windowed or Fullscreen (any displa" &
        "ysize)")
        '
        'RadLabel6
        '
        Me.RadLabel6.Location = New System.Drawing.Point(358, 238)
        Me.RadLabel6.Name = "RadLabel6"
        Me.RadLabel6.Size = New System.Drawing.Size(72, 19)
        Me.RadLabel6.TabIndex = 65
        Me.RadLabel6.Text = "RTDS 1 port"
        Me.RadLabel6.ThemeName = "TelerikMetro"
        '
        'RadLabel7
        '
        Me.RadLabel7.Location = New System.Drawing.Point(16, 209)
        Me.RadLabel7.Name = "RadLabel7"
        Me.RadLabel7.Size = New System.Drawing.Size(88, 19)
        Me.RadLabel7.TabIndex = 63
        Me.RadLabel7.Text = "Link next RTDS"
        Me.RadLabel7.ThemeName = "TelerikMetro"
        '
        'RadPageView1
        '
        Me.RadPageView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadPageView1.Controls.Add(Me.Page1)
        Me.RadPageView1.Controls.Add(Me.Page2)
        Me.RadPageView1.Location = New System.Drawing.Point(15, 201)
        Me.RadPageView1.Name = "RadPageView1"
        Me.RadPageView1.SelectedPage = Me.Page1
        Me.RadPageView1.Size = New System.Drawing.Size(1003, 441)
        Me.RadPageView1.TabIndex = 68
        Me.RadPageView1.ThemeName = "TelerikMetro"
        '
        'Page1
        '
        Me.Page1.Controls.Add(Me.cmbScalable)
        Me.Page1.Controls.Add(Me.RadLabel13)
        Me.Page1.Controls.Add(Me.cmbDisplayType)
        Me.Page1.Controls.Add(Me.RadLabel12)
        Me.Page1.Controls.Add(Me.cmbCourtOffset)
        Me.Page1.Controls.Add(Me.RadLabel11)
        Me.Page1.Controls.Add(Me.PictureBox1)
        Me.Page1.Controls.Add(Me.cmbNDI)
        Me.Page1.Controls.Add(Me.RadLabel10)
        Me.Page1.Controls.Add(Me.RadLabel9)
        Me.Page1.Controls.Add(Me.cmbTimeout)
        Me.Page1.Controls.Add(Me.RadLabel8)
        Me.Page1.Controls.Add(Me.txtPort)
        Me.Page1.Controls.Add(Me.RadButton4)
        Me.Page1.Controls.Add(Me.cmbCourts)
        Me.Page1.Controls.Add(Me.RadLabel2)
        Me.Page1.Controls.Add(Me.txtRTDSPort1)
        Me.Page1.Controls.Add(Me.cmbScrolling)
        Me.Page1.Controls.Add(Me.RadLabel6)
        Me.Page1.Controls.Add(Me.RadLabel7)
        Me.Page1.Controls.Add(Me.RadLabel3)
        Me.Page1.Controls.Add(Me.txtRTDSURL1)
        Me.Page1.Controls.Add(Me.RadLabel1)
        Me.Page1.Controls.Add(Me.RadLabel5)
        Me.Page1.Controls.Add(Me.cmbIP)
        Me.Page1.ItemSize = New System.Drawing.SizeF(56.0!, 25.0!)
        Me.Page1.Location = New System.Drawing.Point(5, 31)
        Me.Page1.Name = "Page1"
        Me.Page1.Size = New System.Drawing.Size(993, 405)
        Me.Page1.Text = "Settings"
        '
        'RadLabel13
        '
        Me.RadLabel13.Location = New System.Drawing.Point(16, 364)
        Me.RadLabel13.Name = "RadLabel13"
        Me.RadLabel13.Size = New System.Drawing.Size(92, 19)
        Me.RadLabel13.TabIndex = 79
        Me.RadLabel13.Text = "Scalable display"
        Me.RadLabel13.ThemeName = "TelerikMetro"
        '
        'RadLabel12
        '
        Me.RadLabel12.Location = New System.Drawing.Point(15, 334)
        Me.RadLabel12.Name = "RadLabel12"
        Me.RadLabel12.Size = New System.Drawing.Size(102, 19)
        Me.RadLabel12.TabIndex = 77
        Me.RadLabel12.Text = "RTDS Displaytype"
        Me.RadLabel12.ThemeName = "TelerikMetro"
        '
        'RadLabel11
        '
        Me.RadLabel11.Location = New System.Drawing.Point(17, 128)
        Me.RadLabel11.Name = "RadLabel11"
        Me.RadLabel11.Size = New System.Drawing.Size(71, 19)
        Me.RadLabel11.TabIndex = 75
        Me.RadLabel11.Text = "Court offset"
        Me.RadLabel11.ThemeName = "TelerikMetro"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(876, 351)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(114, 51)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 73
        Me.PictureBox1.TabStop = False
        '
        'RadLabel10
        '
        Me.RadLabel10.Location = New System.Drawing.Point(16, 284)
        Me.RadLabel10.Name = "RadLabel10"
        Me.RadLabel10.Size = New System.Drawing.Size(106, 19)
        Me.RadLabel10.TabIndex = 72
        Me.RadLabel10.Text = "Use as NDI source"
        Me.RadLabel10.ThemeName = "TelerikMetro"
        '
        'RadLabel9
        '
        Me.RadLabel9.Location = New System.Drawing.Point(243, 238)
        Me.RadLabel9.Name = "RadLabel9"
        Me.RadLabel9.Size = New System.Drawing.Size(25, 19)
        Me.RadLabel9.TabIndex = 70
        Me.RadLabel9.Text = "ms."
        Me.RadLabel9.ThemeName = "TelerikMetro"
        '
        'RadLabel8
        '
        Me.RadLabel8.Location = New System.Drawing.Point(16, 238)
        Me.RadLabel8.Name = "RadLabel8"
        Me.RadLabel8.Size = New System.Drawing.Size(94, 19)
        Me.RadLabel8.TabIndex = 69
        Me.RadLabel8.Text = "Comm time-out"
        Me.RadLabel8.ThemeName = "TelerikMetro"
        '
        'Page2
        '
        Me.Page2.Controls.Add(Me.txtCommunication)
        Me.Page2.Controls.Add(Me.cmdClear)
        Me.Page2.ItemSize = New System.Drawing.SizeF(99.0!, 25.0!)
        Me.Page2.Location = New System.Drawing.Point(5, 31)
        Me.Page2.Name = "Page2"
        Me.Page2.Size = New System.Drawing.Size(867, 336)
        Me.Page2.Text = "Communication"
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = False
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblHeader.Location = New System.Drawing.Point(15, 12)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(719, 59)
        Me.lblHeader.TabIndex = 69
        Me.lblHeader.Text = "ValreNia WT Realtime Display"
        Me.lblHeader.ThemeName = "Material"
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(769, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(251, 105)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 70
        Me.PictureBox2.TabStop = False
        '
        'lblClosing
        '
        Me.lblClosing.AutoSize = False
        Me.lblClosing.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClosing.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblClosing.Location = New System.Drawing.Point(583, 123)
        Me.lblClosing.Name = "lblClosing"
        Me.lblClosing.Size = New System.Drawing.Size(230, 30)
        Me.lblClosing.TabIndex = 71
        Me.lblClosing.Text = "CLOSING DOWN......"
        Me.lblClosing.Visible = False
        '
        'TKW_Webserver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1034, 654)
        Me.Controls.Add(Me.lblClosing)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.lblEventname)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.RadPageView1)
        Me.Controls.Add(Me.lblQueue)
        Me.Controls.Add(Me.RadLabel4)
        Me.Controls.Add(Me.cmdHide)
        Me.Controls.Add(Me.ToggleData)
        Me.Controls.Add(Me.cmdStop)
        Me.Controls.Add(Me.cmdStart)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1042, 659)
        Me.Name = "TKW_Webserver"
        Me.RootElement.ApplyShapeToControl = True
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WT Protocol Realtime Display"
        Me.ThemeName = "TelerikMetro"
        CType(Me.txtCommunication, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdClear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEventname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCourts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbScrolling, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdHide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRTDSPort1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRTDSURL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblQueue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNDI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCourtOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDisplayType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbScalable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadPageView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadPageView1.ResumeLayout(False)
        Me.Page1.ResumeLayout(False)
        Me.Page1.PerformLayout()
        CType(Me.RadLabel13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Page2.ResumeLayout(False)
        Me.Page2.PerformLayout()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblClosing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
   Friend WithEvents txtCommunication As Telerik.WinControls.UI.RadTextBox
   Friend WithEvents txtPort As Telerik.WinControls.UI.RadTextBox
   Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
   Friend WithEvents cmdClear As Telerik.WinControls.UI.RadButton
   Friend WithEvents tmrText As Timer
   Friend WithEvents cmdStart As Telerik.WinControls.UI.RadButton
   Friend WithEvents lblEventname As Telerik.WinControls.UI.RadLabel
   Friend WithEvents Timer1 As Timer
   Friend WithEvents cmbCourts As Telerik.WinControls.UI.RadDropDownList
   Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
   Friend WithEvents cmdStop As Telerik.WinControls.UI.RadButton
   Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
   Friend WithEvents cmbScrolling As Telerik.WinControls.UI.RadDropDownList
   Friend WithEvents ToggleData As Telerik.WinControls.UI.RadToggleSwitch
   Friend WithEvents cmdHide As Telerik.WinControls.UI.RadButton
   Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
   Friend WithEvents tmrCleanCourt As Timer
   Friend WithEvents TelerikMetroTheme1 As Telerik.WinControls.Themes.TelerikMetroTheme
   Friend WithEvents NotifyIcon1 As NotifyIcon
   Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
   Friend WithEvents cmbIP As Telerik.WinControls.UI.RadDropDownList
   Friend WithEvents ToolTip1 As ToolTip
   Friend WithEvents lblQueue As Telerik.WinControls.UI.RadLabel
   Friend WithEvents txtRTDSPort1 As Telerik.WinControls.UI.RadTextBox
   Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
   Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
   Friend WithEvents txtRTDSURL1 As Telerik.WinControls.UI.RadTextBox
   Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
   Friend WithEvents cntOpen As ToolStripMenuItem
   Friend WithEvents cntClose As ToolStripMenuItem
   Friend WithEvents RadButton4 As Telerik.WinControls.UI.RadButton
   Friend WithEvents RadPageView1 As Telerik.WinControls.UI.RadPageView
   Friend WithEvents Page1 As Telerik.WinControls.UI.RadPageViewPage
   Friend WithEvents Page2 As Telerik.WinControls.UI.RadPageViewPage
   Friend WithEvents RadLabel9 As Telerik.WinControls.UI.RadLabel
   Friend WithEvents cmbTimeout As Telerik.WinControls.UI.RadDropDownList
   Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
   Friend WithEvents cmbNDI As Telerik.WinControls.UI.RadDropDownList
   Friend WithEvents RadLabel10 As Telerik.WinControls.UI.RadLabel
   Friend WithEvents PictureBox1 As PictureBox
   Friend WithEvents cmbCourtOffset As Telerik.WinControls.UI.RadDropDownList
   Friend WithEvents RadLabel11 As Telerik.WinControls.UI.RadLabel
   Friend WithEvents lblHeader As Telerik.WinControls.UI.RadLabel
   Friend WithEvents PictureBox2 As PictureBox
   Friend WithEvents lblClosing As Telerik.WinControls.UI.RadLabel
   Friend WithEvents cmbDisplayType As Telerik.WinControls.UI.RadDropDownList
   Friend WithEvents RadLabel12 As Telerik.WinControls.UI.RadLabel
   Friend WithEvents cmbScalable As Telerik.WinControls.UI.RadDropDownList
   Friend WithEvents RadLabel13 As Telerik.WinControls.UI.RadLabel
End Class

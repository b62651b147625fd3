<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dvda
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dvda))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.WebLink = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BTN1 = New System.Windows.Forms.PictureBox
        Me.BTN2 = New System.Windows.Forms.PictureBox
        Me.DonateButton = New System.Windows.Forms.PictureBox
        Me.AboutWebLink = New System.Windows.Forms.Label
        Me.D1CB1 = New System.Windows.Forms.Label
        Me.LogLabel = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.D1CB2 = New System.Windows.Forms.Label
        Me.D2CB1 = New System.Windows.Forms.Label
        Me.D2CB2 = New System.Windows.Forms.Label
        Me.D3CB1 = New System.Windows.Forms.Label
        Me.D3CB2 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Log = New System.Windows.Forms.ListBox
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.Drive1 = New System.Windows.Forms.TabPage
        Me.D1G2 = New System.Windows.Forms.GroupBox
        Me.D1P2M2 = New System.Windows.Forms.Label
        Me.D1P2M3 = New System.Windows.Forms.Label
        Me.D1P2M1 = New System.Windows.Forms.Label
        Me.D1B1 = New System.Windows.Forms.Button
        Me.D1G1 = New System.Windows.Forms.GroupBox
        Me.D1P1M2 = New System.Windows.Forms.Label
        Me.D1P1M3 = New System.Windows.Forms.Label
        Me.D1P1M1 = New System.Windows.Forms.Label
        Me.D1B0 = New System.Windows.Forms.Button
        Me.D1PB = New System.Windows.Forms.PictureBox
        Me.Drive2 = New System.Windows.Forms.TabPage
        Me.D2G2 = New System.Windows.Forms.GroupBox
        Me.D2P2M2 = New System.Windows.Forms.Label
        Me.D2P2M3 = New System.Windows.Forms.Label
        Me.D2P2M1 = New System.Windows.Forms.Label
        Me.D2B1 = New System.Windows.Forms.Button
        Me.D2G1 = New System.Windows.Forms.GroupBox
        Me.D2P1M2 = New System.Windows.Forms.Label
        Me.D2P1M3 = New System.Windows.Forms.Label
        Me.D2P1M1 = New System.Windows.Forms.Label
        Me.D2B0 = New System.Windows.Forms.Button
        Me.D2PB = New System.Windows.Forms.PictureBox
        Me.Drive3 = New System.Windows.Forms.TabPage
        Me.D3G2 = New System.Windows.Forms.GroupBox
        Me.D3P2M2 = New System.Windows.Forms.Label
        Me.D3P2M3 = New System.Windows.Forms.Label
        Me.D3P2M1 = New System.Windows.Forms.Label
        Me.D3B1 = New System.Windows.Forms.Button
        Me.D3G1 = New System.Windows.Forms.GroupBox
        Me.D3P1M2 = New System.Windows.Forms.Label
        Me.D3P1M3 = New System.Windows.Forms.Label
        Me.D3P1M1 = New System.Windows.Forms.Label
        Me.D3B0 = New System.Windows.Forms.Button
        Me.D3PB = New System.Windows.Forms.PictureBox
        Me.ErrorTab = New System.Windows.Forms.TabPage
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.OptionsTab = New System.Windows.Forms.TabPage
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.AboutTab = New System.Windows.Forms.TabPage
        Me.Label5 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSPabout = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TSPdrive1 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMI1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMI1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSPdrive2 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMI2 = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMI2 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSPdrive3 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMI3 = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMI3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TSPopen = New System.Windows.Forms.ToolStripMenuItem
        Me.TSPexit = New System.Windows.Forms.ToolStripMenuItem
        Me.TitleSmile = New System.Windows.Forms.Label
        Me.TitleArea = New System.Windows.Forms.Label
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.BTN1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DonateButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.Drive1.SuspendLayout()
        Me.D1G2.SuspendLayout()
        Me.D1G1.SuspendLayout()
        CType(Me.D1PB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Drive2.SuspendLayout()
        Me.D2G2.SuspendLayout()
        Me.D2G1.SuspendLayout()
        CType(Me.D2PB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Drive3.SuspendLayout()
        Me.D3G2.SuspendLayout()
        Me.D3G1.SuspendLayout()
        CType(Me.D3PB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ErrorTab.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsTab.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AboutTab.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.ContextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(10, 241)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "(c) 2009"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label2.Location = New System.Drawing.Point(131, 241)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "All Rights Reserved."
        '
        'WebLink
        '
        Me.WebLink.AutoSize = True
        Me.WebLink.BackColor = System.Drawing.Color.Transparent
        Me.WebLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WebLink.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebLink.ForeColor = System.Drawing.Color.DodgerBlue
        Me.WebLink.Location = New System.Drawing.Point(59, 241)
        Me.WebLink.Name = "WebLink"
        Me.WebLink.Size = New System.Drawing.Size(0, 15)
        Me.WebLink.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.WebLink, "Visit lanvonex.com")
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 500
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Doctor Tray says:"
        '
        'BTN1
        '
        Me.BTN1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN1.Image = Global.Dvda.My.Resources.Resources.CloseBW20
        Me.BTN1.Location = New System.Drawing.Point(326, 93)
        Me.BTN1.Name = "BTN1"
        Me.BTN1.Size = New System.Drawing.Size(20, 20)
        Me.BTN1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.BTN1.TabIndex = 7
        Me.BTN1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BTN1, "Going already?")
        '
        'BTN2
        '
        Me.BTN2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN2.Image = Global.Dvda.My.Resources.Resources.MinimizeBW20
        Me.BTN2.Location = New System.Drawing.Point(326, 119)
        Me.BTN2.Name = "BTN2"
        Me.BTN2.Size = New System.Drawing.Size(20, 20)
        Me.BTN2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.BTN2.TabIndex = 8
        Me.BTN2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BTN2, "Click here to minimize DVDA to the system tray.")
        '
        'DonateButton
        '
        Me.DonateButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DonateButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DonateButton.Image = Global.Dvda.My.Resources.Resources.Donate110
        Me.DonateButton.Location = New System.Drawing.Point(143, 62)
        Me.DonateButton.Name = "DonateButton"
        Me.DonateButton.Size = New System.Drawing.Size(110, 39)
        Me.DonateButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.DonateButton.TabIndex = 9
        Me.DonateButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.DonateButton, "<3 Thanks! :)")
        '
        'AboutWebLink
        '
        Me.AboutWebLink.AutoSize = True
        Me.AboutWebLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AboutWebLink.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AboutWebLink.ForeColor = System.Drawing.Color.DimGray
        Me.AboutWebLink.Location = New System.Drawing.Point(190, 29)
        Me.AboutWebLink.Name = "AboutWebLink"
        Me.AboutWebLink.Size = New System.Drawing.Size(0, 19)
        Me.AboutWebLink.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.AboutWebLink, "Visit lanvonex.com")
        '
        'D1CB1
        '
        Me.D1CB1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D1CB1.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D1CB1.ForeColor = System.Drawing.Color.DimGray
        Me.D1CB1.Location = New System.Drawing.Point(23, 16)
        Me.D1CB1.MaximumSize = New System.Drawing.Size(60, 23)
        Me.D1CB1.Name = "D1CB1"
        Me.D1CB1.Size = New System.Drawing.Size(60, 23)
        Me.D1CB1.TabIndex = 6
        Me.D1CB1.Text = "F1"
        Me.D1CB1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.D1CB1, "Click here to set a new open hotkey for this drive.")
        '
        'LogLabel
        '
        Me.LogLabel.AutoSize = True
        Me.LogLabel.BackColor = System.Drawing.Color.White
        Me.LogLabel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogLabel.ForeColor = System.Drawing.Color.DimGray
        Me.LogLabel.Location = New System.Drawing.Point(264, 104)
        Me.LogLabel.Name = "LogLabel"
        Me.LogLabel.Size = New System.Drawing.Size(25, 15)
        Me.LogLabel.TabIndex = 9
        Me.LogLabel.Text = "Log"
        Me.ToolTip1.SetToolTip(Me.LogLabel, "This is just an uninteresting log.")
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.Color.DimGray
        Me.CheckBox1.Location = New System.Drawing.Point(52, 9)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(216, 17)
        Me.CheckBox1.TabIndex = 8
        Me.CheckBox1.Text = "Load DVDA minimized to the system tray"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Check this box if you want DVDA to start minimized.")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.Color.DimGray
        Me.CheckBox2.Location = New System.Drawing.Point(52, 29)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(92, 17)
        Me.CheckBox2.TabIndex = 14
        Me.CheckBox2.Text = "Always on top"
        Me.ToolTip1.SetToolTip(Me.CheckBox2, "Check this box if you want DVDA to remain " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on top of other windows.")
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.ForeColor = System.Drawing.Color.DimGray
        Me.CheckBox3.Location = New System.Drawing.Point(140, 29)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(128, 17)
        Me.CheckBox3.TabIndex = 15
        Me.CheckBox3.Text = "Remain in system tray"
        Me.ToolTip1.SetToolTip(Me.CheckBox3, "Check this box if you want the DVDA icon" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to remain on the system tray even when " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DVDA is " & _
                "not minimized (recommended)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'D1CB2
        '
        Me.D1CB2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D1CB2.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D1CB2.ForeColor = System.Drawing.Color.DimGray
        Me.D1CB2.Location = New System.Drawing.Point(23, 16)
        Me.D1CB2.MaximumSize = New System.Drawing.Size(60, 23)
        Me.D1CB2.Name = "D1CB2"
        Me.D1CB2.Size = New System.Drawing.Size(60, 23)
        Me.D1CB2.TabIndex = 10
        Me.D1CB2.Text = "F1"
        Me.D1CB2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.D1CB2, "Click here to set a new close hotkey for this drive.")
        '
        'D2CB1
        '
        Me.D2CB1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D2CB1.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D2CB1.ForeColor = System.Drawing.Color.DimGray
        Me.D2CB1.Location = New System.Drawing.Point(23, 16)
        Me.D2CB1.MaximumSize = New System.Drawing.Size(60, 23)
        Me.D2CB1.Name = "D2CB1"
        Me.D2CB1.Size = New System.Drawing.Size(60, 23)
        Me.D2CB1.TabIndex = 10
        Me.D2CB1.Text = "F1"
        Me.D2CB1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.D2CB1, "Click here to set a new open hotkey for this drive.")
        '
        'D2CB2
        '
        Me.D2CB2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D2CB2.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D2CB2.ForeColor = System.Drawing.Color.DimGray
        Me.D2CB2.Location = New System.Drawing.Point(23, 16)
        Me.D2CB2.MaximumSize = New System.Drawing.Size(60, 23)
        Me.D2CB2.Name = "D2CB2"
        Me.D2CB2.Size = New System.Drawing.Size(60, 23)
        Me.D2CB2.TabIndex = 14
        Me.D2CB2.Text = "F1"
        Me.D2CB2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.D2CB2, "Click here to set a new close hotkey for this drive.")
        '
        'D3CB1
        '
        Me.D3CB1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D3CB1.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D3CB1.ForeColor = System.Drawing.Color.DimGray
        Me.D3CB1.Location = New System.Drawing.Point(23, 16)
        Me.D3CB1.MaximumSize = New System.Drawing.Size(60, 23)
        Me.D3CB1.Name = "D3CB1"
        Me.D3CB1.Size = New System.Drawing.Size(60, 23)
        Me.D3CB1.TabIndex = 14
        Me.D3CB1.Text = "F1"
        Me.D3CB1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.D3CB1, "Click here to set a new open hotkey for this drive.")
        '
        'D3CB2
        '
        Me.D3CB2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D3CB2.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D3CB2.ForeColor = System.Drawing.Color.DimGray
        Me.D3CB2.Location = New System.Drawing.Point(23, 16)
        Me.D3CB2.MaximumSize = New System.Drawing.Size(60, 23)
        Me.D3CB2.Name = "D3CB2"
        Me.D3CB2.Size = New System.Drawing.Size(60, 23)
        Me.D3CB2.TabIndex = 18
        Me.D3CB2.Text = "F1"
        Me.D3CB2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.D3CB2, "Click here to set a new close hotkey for this drive.")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(241, 117)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 15)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Freeware"
        Me.ToolTip1.SetToolTip(Me.Label9, "Knock yourself out!")
        '
        'Log
        '
        Me.Log.BackColor = System.Drawing.Color.White
        Me.Log.Font = New System.Drawing.Font("Calibri", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Log.FormattingEnabled = True
        Me.Log.ItemHeight = 10
        Me.Log.Location = New System.Drawing.Point(3, 56)
        Me.Log.Name = "Log"
        Me.Log.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.Log.Size = New System.Drawing.Size(287, 64)
        Me.Log.TabIndex = 7
        Me.Log.TabStop = False
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.Drive1)
        Me.TabControl.Controls.Add(Me.Drive2)
        Me.TabControl.Controls.Add(Me.Drive3)
        Me.TabControl.Controls.Add(Me.ErrorTab)
        Me.TabControl.Controls.Add(Me.OptionsTab)
        Me.TabControl.Controls.Add(Me.AboutTab)
        Me.TabControl.Location = New System.Drawing.Point(12, 68)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(306, 158)
        Me.TabControl.TabIndex = 0
        Me.TabControl.TabStop = False
        Me.TabControl.Visible = False
        '
        'Drive1
        '
        Me.Drive1.Controls.Add(Me.D1G2)
        Me.Drive1.Controls.Add(Me.D1G1)
        Me.Drive1.Controls.Add(Me.D1PB)
        Me.Drive1.Location = New System.Drawing.Point(4, 22)
        Me.Drive1.Name = "Drive1"
        Me.Drive1.Size = New System.Drawing.Size(298, 132)
        Me.Drive1.TabIndex = 5
        Me.Drive1.Text = "Drive1"
        Me.Drive1.UseVisualStyleBackColor = True
        '
        'D1G2
        '
        Me.D1G2.Controls.Add(Me.D1P2M2)
        Me.D1G2.Controls.Add(Me.D1P2M3)
        Me.D1G2.Controls.Add(Me.D1P2M1)
        Me.D1G2.Controls.Add(Me.D1CB2)
        Me.D1G2.Controls.Add(Me.D1B1)
        Me.D1G2.ForeColor = System.Drawing.Color.DimGray
        Me.D1G2.Location = New System.Drawing.Point(109, 70)
        Me.D1G2.Name = "D1G2"
        Me.D1G2.Size = New System.Drawing.Size(175, 48)
        Me.D1G2.TabIndex = 10
        Me.D1G2.TabStop = False
        '
        'D1P2M2
        '
        Me.D1P2M2.Cursor = System.Windows.Forms.Cursors.Default
        Me.D1P2M2.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D1P2M2.ForeColor = System.Drawing.Color.DimGray
        Me.D1P2M2.Location = New System.Drawing.Point(4, 22)
        Me.D1P2M2.Name = "D1P2M2"
        Me.D1P2M2.Size = New System.Drawing.Size(22, 11)
        Me.D1P2M2.TabIndex = 13
        Me.D1P2M2.Text = "ctrl" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.D1P2M2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.D1P2M2, "CTRL")
        '
        'D1P2M3
        '
        Me.D1P2M3.Cursor = System.Windows.Forms.Cursors.Default
        Me.D1P2M3.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D1P2M3.ForeColor = System.Drawing.Color.DimGray
        Me.D1P2M3.Location = New System.Drawing.Point(4, 33)
        Me.D1P2M3.Name = "D1P2M3"
        Me.D1P2M3.Size = New System.Drawing.Size(22, 11)
        Me.D1P2M3.TabIndex = 12
        Me.D1P2M3.Text = "shift"
        Me.D1P2M3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.D1P2M3, "SHIFT")
        '
        'D1P2M1
        '
        Me.D1P2M1.Cursor = System.Windows.Forms.Cursors.Default
        Me.D1P2M1.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D1P2M1.ForeColor = System.Drawing.Color.DimGray
        Me.D1P2M1.Location = New System.Drawing.Point(4, 11)
        Me.D1P2M1.Name = "D1P2M1"
        Me.D1P2M1.Size = New System.Drawing.Size(22, 11)
        Me.D1P2M1.TabIndex = 11
        Me.D1P2M1.Text = "alt"
        Me.D1P2M1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.D1P2M1, "ALT")
        '
        'D1B1
        '
        Me.D1B1.BackColor = System.Drawing.Color.Transparent
        Me.D1B1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D1B1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.D1B1.Location = New System.Drawing.Point(86, 16)
        Me.D1B1.Name = "D1B1"
        Me.D1B1.Size = New System.Drawing.Size(77, 23)
        Me.D1B1.TabIndex = 0
        Me.D1B1.Text = "Close"
        Me.D1B1.UseVisualStyleBackColor = False
        '
        'D1G1
        '
        Me.D1G1.Controls.Add(Me.D1P1M2)
        Me.D1G1.Controls.Add(Me.D1P1M3)
        Me.D1G1.Controls.Add(Me.D1P1M1)
        Me.D1G1.Controls.Add(Me.D1CB1)
        Me.D1G1.Controls.Add(Me.D1B0)
        Me.D1G1.ForeColor = System.Drawing.Color.DimGray
        Me.D1G1.Location = New System.Drawing.Point(109, 18)
        Me.D1G1.Name = "D1G1"
        Me.D1G1.Size = New System.Drawing.Size(175, 48)
        Me.D1G1.TabIndex = 9
        Me.D1G1.TabStop = False
        '
        'D1P1M2
        '
        Me.D1P1M2.Cursor = System.Windows.Forms.Cursors.Default
        Me.D1P1M2.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D1P1M2.ForeColor = System.Drawing.Color.DimGray
        Me.D1P1M2.Location = New System.Drawing.Point(4, 22)
        Me.D1P1M2.Name = "D1P1M2"
        Me.D1P1M2.Size = New System.Drawing.Size(22, 11)
        Me.D1P1M2.TabIndex = 9
        Me.D1P1M2.Text = "ctrl" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.D1P1M2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.D1P1M2, "CTRL")
        '
        'D1P1M3
        '
        Me.D1P1M3.Cursor = System.Windows.Forms.Cursors.Default
        Me.D1P1M3.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D1P1M3.ForeColor = System.Drawing.Color.DimGray
        Me.D1P1M3.Location = New System.Drawing.Point(4, 33)
        Me.D1P1M3.Name = "D1P1M3"
        Me.D1P1M3.Size = New System.Drawing.Size(22, 11)
        Me.D1P1M3.TabIndex = 8
        Me.D1P1M3.Text = "shift"
        Me.D1P1M3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.D1P1M3, "SHIFT")
        '
        'D1P1M1
        '
        Me.D1P1M1.Cursor = System.Windows.Forms.Cursors.Default
        Me.D1P1M1.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D1P1M1.ForeColor = System.Drawing.Color.DimGray
        Me.D1P1M1.Location = New System.Drawing.Point(4, 11)
        Me.D1P1M1.Name = "D1P1M1"
        Me.D1P1M1.Size = New System.Drawing.Size(22, 11)
        Me.D1P1M1.TabIndex = 7
        Me.D1P1M1.Text = "alt"
        Me.D1P1M1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.D1P1M1, "ALT")
        '
        'D1B0
        '
        Me.D1B0.BackColor = System.Drawing.Color.Transparent
        Me.D1B0.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D1B0.ForeColor = System.Drawing.Color.DodgerBlue
        Me.D1B0.Location = New System.Drawing.Point(86, 16)
        Me.D1B0.Name = "D1B0"
        Me.D1B0.Size = New System.Drawing.Size(77, 23)
        Me.D1B0.TabIndex = 0
        Me.D1B0.Text = "Open"
        Me.D1B0.UseVisualStyleBackColor = False
        '
        'D1PB
        '
        Me.D1PB.Image = Global.Dvda.My.Resources.Resources.ControlIcon
        Me.D1PB.Location = New System.Drawing.Point(-4, 22)
        Me.D1PB.Name = "D1PB"
        Me.D1PB.Size = New System.Drawing.Size(107, 120)
        Me.D1PB.TabIndex = 5
        Me.D1PB.TabStop = False
        '
        'Drive2
        '
        Me.Drive2.Controls.Add(Me.D2G2)
        Me.Drive2.Controls.Add(Me.D2G1)
        Me.Drive2.Controls.Add(Me.D2PB)
        Me.Drive2.Location = New System.Drawing.Point(4, 22)
        Me.Drive2.Name = "Drive2"
        Me.Drive2.Size = New System.Drawing.Size(298, 132)
        Me.Drive2.TabIndex = 6
        Me.Drive2.Text = "Drive2"
        Me.Drive2.UseVisualStyleBackColor = True
        '
        'D2G2
        '
        Me.D2G2.Controls.Add(Me.D2P2M2)
        Me.D2G2.Controls.Add(Me.D2P2M3)
        Me.D2G2.Controls.Add(Me.D2P2M1)
        Me.D2G2.Controls.Add(Me.D2CB2)
        Me.D2G2.Controls.Add(Me.D2B1)
        Me.D2G2.ForeColor = System.Drawing.Color.DimGray
        Me.D2G2.Location = New System.Drawing.Point(109, 70)
        Me.D2G2.Name = "D2G2"
        Me.D2G2.Size = New System.Drawing.Size(175, 48)
        Me.D2G2.TabIndex = 14
        Me.D2G2.TabStop = False
        '
        'D2P2M2
        '
        Me.D2P2M2.Cursor = System.Windows.Forms.Cursors.Default
        Me.D2P2M2.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D2P2M2.ForeColor = System.Drawing.Color.DimGray
        Me.D2P2M2.Location = New System.Drawing.Point(4, 22)
        Me.D2P2M2.Name = "D2P2M2"
        Me.D2P2M2.Size = New System.Drawing.Size(22, 11)
        Me.D2P2M2.TabIndex = 17
        Me.D2P2M2.Text = "ctrl" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.D2P2M2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.D2P2M2, "CTRL")
        '
        'D2P2M3
        '
        Me.D2P2M3.Cursor = System.Windows.Forms.Cursors.Default
        Me.D2P2M3.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D2P2M3.ForeColor = System.Drawing.Color.DimGray
        Me.D2P2M3.Location = New System.Drawing.Point(4, 33)
        Me.D2P2M3.Name = "D2P2M3"
        Me.D2P2M3.Size = New System.Drawing.Size(22, 11)
        Me.D2P2M3.TabIndex = 16
        Me.D2P2M3.Text = "shift"
        Me.D2P2M3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.D2P2M3, "SHIFT")
        '
        'D2P2M1
        '
        Me.D2P2M1.Cursor = System.Windows.Forms.Cursors.Default
        Me.D2P2M1.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D2P2M1.ForeColor = System.Drawing.Color.DimGray
        Me.D2P2M1.Location = New System.Drawing.Point(4, 11)
        Me.D2P2M1.Name = "D2P2M1"
        Me.D2P2M1.Size = New System.Drawing.Size(22, 11)
        Me.D2P2M1.TabIndex = 15
        Me.D2P2M1.Text = "alt"
        Me.D2P2M1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.D2P2M1, "ALT")
        '
        'D2B1
        '
        Me.D2B1.BackColor = System.Drawing.Color.Transparent
        Me.D2B1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D2B1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.D2B1.Location = New System.Drawing.Point(86, 16)
        Me.D2B1.Name = "D2B1"
        Me.D2B1.Size = New System.Drawing.Size(77, 23)
        Me.D2B1.TabIndex = 0
        Me.D2B1.Text = "Close"
        Me.D2B1.UseVisualStyleBackColor = False
        '
        'D2G1
        '
        Me.D2G1.Controls.Add(Me.D2P1M2)
        Me.D2G1.Controls.Add(Me.D2P1M3)
        Me.D2G1.Controls.Add(Me.D2P1M1)
        Me.D2G1.Controls.Add(Me.D2CB1)
        Me.D2G1.Controls.Add(Me.D2B0)
        Me.D2G1.ForeColor = System.Drawing.Color.DimGray
        Me.D2G1.Location = New System.Drawing.Point(109, 18)
        Me.D2G1.Name = "D2G1"
        Me.D2G1.Size = New System.Drawing.Size(175, 48)
        Me.D2G1.TabIndex = 13
        Me.D2G1.TabStop = False
        '
        'D2P1M2
        '
        Me.D2P1M2.Cursor = System.Windows.Forms.Cursors.Default
        Me.D2P1M2.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D2P1M2.ForeColor = System.Drawing.Color.DimGray
        Me.D2P1M2.Location = New System.Drawing.Point(4, 22)
        Me.D2P1M2.Name = "D2P1M2"
        Me.D2P1M2.Size = New System.Drawing.Size(22, 11)
        Me.D2P1M2.TabIndex = 13
        Me.D2P1M2.Text = "ctrl" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.D2P1M2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.D2P1M2, "CTRL")
        '
        'D2P1M3
        '
        Me.D2P1M3.Cursor = System.Windows.Forms.Cursors.Default
        Me.D2P1M3.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D2P1M3.ForeColor = System.Drawing.Color.DimGray
        Me.D2P1M3.Location = New System.Drawing.Point(4, 33)
        Me.D2P1M3.Name = "D2P1M3"
        Me.D2P1M3.Size = New System.Drawing.Size(22, 11)
        Me.D2P1M3.TabIndex = 12
        Me.D2P1M3.Text = "shift"
        Me.D2P1M3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.D2P1M3, "SHIFT")
        '
        'D2P1M1
        '
        Me.D2P1M1.Cursor = System.Windows.Forms.Cursors.Default
        Me.D2P1M1.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D2P1M1.ForeColor = System.Drawing.Color.DimGray
        Me.D2P1M1.Location = New System.Drawing.Point(4, 11)
        Me.D2P1M1.Name = "D2P1M1"
        Me.D2P1M1.Size = New System.Drawing.Size(22, 11)
        Me.D2P1M1.TabIndex = 11
        Me.D2P1M1.Text = "alt"
        Me.D2P1M1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.D2P1M1, "ALT")
        '
        'D2B0
        '
        Me.D2B0.BackColor = System.Drawing.Color.Transparent
        Me.D2B0.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D2B0.ForeColor = System.Drawing.Color.DodgerBlue
        Me.D2B0.Location = New System.Drawing.Point(86, 16)
        Me.D2B0.Name = "D2B0"
        Me.D2B0.Size = New System.Drawing.Size(77, 23)
        Me.D2B0.TabIndex = 0
        Me.D2B0.Text = "Open"
        Me.D2B0.UseVisualStyleBackColor = False
        '
        'D2PB
        '
        Me.D2PB.Image = Global.Dvda.My.Resources.Resources.ControlIcon
        Me.D2PB.Location = New System.Drawing.Point(-4, 22)
        Me.D2PB.Name = "D2PB"
        Me.D2PB.Size = New System.Drawing.Size(107, 120)
        Me.D2PB.TabIndex = 12
        Me.D2PB.TabStop = False
        '
        'Drive3
        '
        Me.Drive3.Controls.Add(Me.D3G2)
        Me.Drive3.Controls.Add(Me.D3G1)
        Me.Drive3.Controls.Add(Me.D3PB)
        Me.Drive3.Location = New System.Drawing.Point(4, 22)
        Me.Drive3.Name = "Drive3"
        Me.Drive3.Size = New System.Drawing.Size(298, 132)
        Me.Drive3.TabIndex = 4
        Me.Drive3.Text = "Drive3"
        Me.Drive3.UseVisualStyleBackColor = True
        '
        'D3G2
        '
        Me.D3G2.Controls.Add(Me.D3P2M2)
        Me.D3G2.Controls.Add(Me.D3P2M3)
        Me.D3G2.Controls.Add(Me.D3P2M1)
        Me.D3G2.Controls.Add(Me.D3CB2)
        Me.D3G2.Controls.Add(Me.D3B1)
        Me.D3G2.ForeColor = System.Drawing.Color.DimGray
        Me.D3G2.Location = New System.Drawing.Point(109, 70)
        Me.D3G2.Name = "D3G2"
        Me.D3G2.Size = New System.Drawing.Size(175, 48)
        Me.D3G2.TabIndex = 16
        Me.D3G2.TabStop = False
        '
        'D3P2M2
        '
        Me.D3P2M2.Cursor = System.Windows.Forms.Cursors.Default
        Me.D3P2M2.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D3P2M2.ForeColor = System.Drawing.Color.DimGray
        Me.D3P2M2.Location = New System.Drawing.Point(4, 22)
        Me.D3P2M2.Name = "D3P2M2"
        Me.D3P2M2.Size = New System.Drawing.Size(22, 11)
        Me.D3P2M2.TabIndex = 21
        Me.D3P2M2.Text = "ctrl" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.D3P2M2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.D3P2M2, "CTRL")
        '
        'D3P2M3
        '
        Me.D3P2M3.Cursor = System.Windows.Forms.Cursors.Default
        Me.D3P2M3.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D3P2M3.ForeColor = System.Drawing.Color.DimGray
        Me.D3P2M3.Location = New System.Drawing.Point(4, 33)
        Me.D3P2M3.Name = "D3P2M3"
        Me.D3P2M3.Size = New System.Drawing.Size(22, 11)
        Me.D3P2M3.TabIndex = 20
        Me.D3P2M3.Text = "shift"
        Me.D3P2M3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.D3P2M3, "SHIFT")
        '
        'D3P2M1
        '
        Me.D3P2M1.Cursor = System.Windows.Forms.Cursors.Default
        Me.D3P2M1.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D3P2M1.ForeColor = System.Drawing.Color.DimGray
        Me.D3P2M1.Location = New System.Drawing.Point(4, 11)
        Me.D3P2M1.Name = "D3P2M1"
        Me.D3P2M1.Size = New System.Drawing.Size(22, 11)
        Me.D3P2M1.TabIndex = 19
        Me.D3P2M1.Text = "alt"
        Me.D3P2M1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.D3P2M1, "ALT")
        '
        'D3B1
        '
        Me.D3B1.BackColor = System.Drawing.Color.Transparent
        Me.D3B1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D3B1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.D3B1.Location = New System.Drawing.Point(86, 16)
        Me.D3B1.Name = "D3B1"
        Me.D3B1.Size = New System.Drawing.Size(77, 23)
        Me.D3B1.TabIndex = 0
        Me.D3B1.Text = "Close"
        Me.D3B1.UseVisualStyleBackColor = False
        '
        'D3G1
        '
        Me.D3G1.Controls.Add(Me.D3P1M2)
        Me.D3G1.Controls.Add(Me.D3P1M3)
        Me.D3G1.Controls.Add(Me.D3P1M1)
        Me.D3G1.Controls.Add(Me.D3CB1)
        Me.D3G1.Controls.Add(Me.D3B0)
        Me.D3G1.ForeColor = System.Drawing.Color.DimGray
        Me.D3G1.Location = New System.Drawing.Point(109, 18)
        Me.D3G1.Name = "D3G1"
        Me.D3G1.Size = New System.Drawing.Size(175, 48)
        Me.D3G1.TabIndex = 15
        Me.D3G1.TabStop = False
        '
        'D3P1M2
        '
        Me.D3P1M2.Cursor = System.Windows.Forms.Cursors.Default
        Me.D3P1M2.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D3P1M2.ForeColor = System.Drawing.Color.DimGray
        Me.D3P1M2.Location = New System.Drawing.Point(4, 22)
        Me.D3P1M2.Name = "D3P1M2"
        Me.D3P1M2.Size = New System.Drawing.Size(22, 11)
        Me.D3P1M2.TabIndex = 17
        Me.D3P1M2.Text = "ctrl" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.D3P1M2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.D3P1M2, "CTRL")
        '
        'D3P1M3
        '
        Me.D3P1M3.Cursor = System.Windows.Forms.Cursors.Default
        Me.D3P1M3.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D3P1M3.ForeColor = System.Drawing.Color.DimGray
        Me.D3P1M3.Location = New System.Drawing.Point(4, 33)
        Me.D3P1M3.Name = "D3P1M3"
        Me.D3P1M3.Size = New System.Drawing.Size(22, 11)
        Me.D3P1M3.TabIndex = 16
        Me.D3P1M3.Text = "shift"
        Me.D3P1M3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.D3P1M3, "SHIFT")
        '
        'D3P1M1
        '
        Me.D3P1M1.Cursor = System.Windows.Forms.Cursors.Default
        Me.D3P1M1.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D3P1M1.ForeColor = System.Drawing.Color.DimGray
        Me.D3P1M1.Location = New System.Drawing.Point(4, 11)
        Me.D3P1M1.Name = "D3P1M1"
        Me.D3P1M1.Size = New System.Drawing.Size(22, 11)
        Me.D3P1M1.TabIndex = 15
        Me.D3P1M1.Text = "alt"
        Me.D3P1M1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.D3P1M1, "ALT")
        '
        'D3B0
        '
        Me.D3B0.BackColor = System.Drawing.Color.Transparent
        Me.D3B0.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D3B0.ForeColor = System.Drawing.Color.DodgerBlue
        Me.D3B0.Location = New System.Drawing.Point(86, 16)
        Me.D3B0.Name = "D3B0"
        Me.D3B0.Size = New System.Drawing.Size(77, 23)
        Me.D3B0.TabIndex = 0
        Me.D3B0.Text = "Open"
        Me.D3B0.UseVisualStyleBackColor = False
        '
        'D3PB
        '
        Me.D3PB.Image = Global.Dvda.My.Resources.Resources.ControlIcon
        Me.D3PB.Location = New System.Drawing.Point(-4, 22)
        Me.D3PB.Name = "D3PB"
        Me.D3PB.Size = New System.Drawing.Size(107, 120)
        Me.D3PB.TabIndex = 12
        Me.D3PB.TabStop = False
        '
        'ErrorTab
        '
        Me.ErrorTab.Controls.Add(Me.PictureBox1)
        Me.ErrorTab.Controls.Add(Me.Label4)
        Me.ErrorTab.Controls.Add(Me.Label3)
        Me.ErrorTab.Location = New System.Drawing.Point(4, 22)
        Me.ErrorTab.Name = "ErrorTab"
        Me.ErrorTab.Size = New System.Drawing.Size(298, 132)
        Me.ErrorTab.TabIndex = 7
        Me.ErrorTab.Text = "No CD drive"
        Me.ErrorTab.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.Dvda.My.Resources.Resources.ErrorIcon
        Me.PictureBox1.Location = New System.Drawing.Point(5, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(68, 85)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(79, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 19)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Sorry.."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(79, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(203, 57)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "DVDA was unable to locate a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "compatible disc drive on your " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "system."
        '
        'OptionsTab
        '
        Me.OptionsTab.Controls.Add(Me.CheckBox3)
        Me.OptionsTab.Controls.Add(Me.CheckBox2)
        Me.OptionsTab.Controls.Add(Me.PictureBox4)
        Me.OptionsTab.Controls.Add(Me.LogLabel)
        Me.OptionsTab.Controls.Add(Me.CheckBox1)
        Me.OptionsTab.Controls.Add(Me.Log)
        Me.OptionsTab.Location = New System.Drawing.Point(4, 22)
        Me.OptionsTab.Name = "OptionsTab"
        Me.OptionsTab.Padding = New System.Windows.Forms.Padding(3)
        Me.OptionsTab.Size = New System.Drawing.Size(298, 132)
        Me.OptionsTab.TabIndex = 1
        Me.OptionsTab.Text = "Options"
        Me.OptionsTab.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = Global.Dvda.My.Resources.Resources.ControlIcon
        Me.PictureBox4.Location = New System.Drawing.Point(-1, 7)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(47, 44)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 13
        Me.PictureBox4.TabStop = False
        '
        'AboutTab
        '
        Me.AboutTab.Controls.Add(Me.Label9)
        Me.AboutTab.Controls.Add(Me.AboutWebLink)
        Me.AboutTab.Controls.Add(Me.DonateButton)
        Me.AboutTab.Controls.Add(Me.Label5)
        Me.AboutTab.Controls.Add(Me.PictureBox2)
        Me.AboutTab.Location = New System.Drawing.Point(4, 22)
        Me.AboutTab.Name = "AboutTab"
        Me.AboutTab.Size = New System.Drawing.Size(298, 132)
        Me.AboutTab.TabIndex = 8
        Me.AboutTab.Text = "About"
        Me.AboutTab.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(125, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 19)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "DVDA by"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.Dvda.My.Resources.Resources.Setup
        Me.PictureBox2.Location = New System.Drawing.Point(-3, 16)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(122, 120)
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.ComboBox3)
        Me.TabPage4.Controls.Add(Me.ComboBox4)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.Button5)
        Me.TabPage4.Controls.Add(Me.Button6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(296, 132)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Drive"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label6.Location = New System.Drawing.Point(20, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 15)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Close Hot-Key"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Location = New System.Drawing.Point(21, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 15)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Open Hot-Key"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12"})
        Me.ComboBox3.Location = New System.Drawing.Point(107, 85)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(65, 21)
        Me.ComboBox3.TabIndex = 5
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12"})
        Me.ComboBox4.Location = New System.Drawing.Point(107, 41)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(65, 21)
        Me.ComboBox4.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 19)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Disc Drive D"
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Button5.Location = New System.Drawing.Point(194, 85)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(77, 24)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "Close"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Button6.Location = New System.Drawing.Point(194, 41)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(77, 24)
        Me.Button6.TabIndex = 3
        Me.Button6.Text = "Open"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(296, 132)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Settings"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.ListBox1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(296, 132)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "Log"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(3, 6)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(287, 121)
        Me.ListBox1.TabIndex = 7
        '
        'NotifyIcon
        '
        Me.NotifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon.ContextMenuStrip = Me.ContextMenu
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "Doctor Tray (DVDA)"
        '
        'ContextMenu
        '
        Me.ContextMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ContextMenu.Font = New System.Drawing.Font("Calibri", 9.25!)
        Me.ContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSPabout, Me.ToolStripSeparator1, Me.TSPdrive1, Me.TSPdrive2, Me.TSPdrive3, Me.ToolStripSeparator2, Me.TSPopen, Me.TSPexit})
        Me.ContextMenu.Name = "ContextMenuStrip1"
        Me.ContextMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ContextMenu.ShowImageMargin = False
        Me.ContextMenu.ShowItemToolTips = False
        Me.ContextMenu.Size = New System.Drawing.Size(165, 148)
        Me.ContextMenu.Text = "DVDA"
        '
        'TSPabout
        '
        Me.TSPabout.Name = "TSPabout"
        Me.TSPabout.Size = New System.Drawing.Size(164, 22)
        Me.TSPabout.Text = "About Doctor Tray..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(161, 6)
        '
        'TSPdrive1
        '
        Me.TSPdrive1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMI1, Me.CloseToolStripMI1})
        Me.TSPdrive1.Name = "TSPdrive1"
        Me.TSPdrive1.Size = New System.Drawing.Size(164, 22)
        Me.TSPdrive1.Text = "Drive1"
        '
        'OpenToolStripMI1
        '
        Me.OpenToolStripMI1.Name = "OpenToolStripMI1"
        Me.OpenToolStripMI1.Size = New System.Drawing.Size(104, 22)
        Me.OpenToolStripMI1.Text = "Open"
        '
        'CloseToolStripMI1
        '
        Me.CloseToolStripMI1.Name = "CloseToolStripMI1"
        Me.CloseToolStripMI1.Size = New System.Drawing.Size(104, 22)
        Me.CloseToolStripMI1.Text = "Close"
        '
        'TSPdrive2
        '
        Me.TSPdrive2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMI2, Me.CloseToolStripMI2})
        Me.TSPdrive2.Name = "TSPdrive2"
        Me.TSPdrive2.Size = New System.Drawing.Size(164, 22)
        Me.TSPdrive2.Text = "Drive2"
        '
        'OpenToolStripMI2
        '
        Me.OpenToolStripMI2.Name = "OpenToolStripMI2"
        Me.OpenToolStripMI2.Size = New System.Drawing.Size(104, 22)
        Me.OpenToolStripMI2.Text = "Open"
        '
        'CloseToolStripMI2
        '
        Me.CloseToolStripMI2.Name = "CloseToolStripMI2"
        Me.CloseToolStripMI2.Size = New System.Drawing.Size(104, 22)
        Me.CloseToolStripMI2.Text = "Close"
        '
        'TSPdrive3
        '
        Me.TSPdrive3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMI3, Me.CloseToolStripMI3})
        Me.TSPdrive3.Name = "TSPdrive3"
        Me.TSPdrive3.Size = New System.Drawing.Size(164, 22)
        Me.TSPdrive3.Text = "Drive3"
        '
        'OpenToolStripMI3
        '
        Me.OpenToolStripMI3.Name = "OpenToolStripMI3"
        Me.OpenToolStripMI3.Size = New System.Drawing.Size(104, 22)
        Me.OpenToolStripMI3.Text = "Open"
        '
        'CloseToolStripMI3
        '
        Me.CloseToolStripMI3.Name = "CloseToolStripMI3"
        Me.CloseToolStripMI3.Size = New System.Drawing.Size(104, 22)
        Me.CloseToolStripMI3.Text = "Close"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(161, 6)
        '
        'TSPopen
        '
        Me.TSPopen.Font = New System.Drawing.Font("Calibri", 9.25!, System.Drawing.FontStyle.Bold)
        Me.TSPopen.Name = "TSPopen"
        Me.TSPopen.Size = New System.Drawing.Size(164, 22)
        Me.TSPopen.Text = "Minimize Doctor Tray"
        '
        'TSPexit
        '
        Me.TSPexit.Font = New System.Drawing.Font("Calibri", 9.25!)
        Me.TSPexit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TSPexit.ImageTransparentColor = System.Drawing.Color.White
        Me.TSPexit.Name = "TSPexit"
        Me.TSPexit.Size = New System.Drawing.Size(164, 22)
        Me.TSPexit.Text = "Exit"
        '
        'TitleSmile
        '
        Me.TitleSmile.AutoSize = True
        Me.TitleSmile.BackColor = System.Drawing.Color.Transparent
        Me.TitleSmile.Font = New System.Drawing.Font("Calibri", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleSmile.ForeColor = System.Drawing.Color.White
        Me.TitleSmile.Location = New System.Drawing.Point(190, 4)
        Me.TitleSmile.Name = "TitleSmile"
        Me.TitleSmile.Size = New System.Drawing.Size(45, 49)
        Me.TitleSmile.TabIndex = 9
        Me.TitleSmile.Text = ":)"
        Me.TitleSmile.Visible = False
        '
        'TitleArea
        '
        Me.TitleArea.AutoSize = True
        Me.TitleArea.BackColor = System.Drawing.Color.Transparent
        Me.TitleArea.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleArea.ForeColor = System.Drawing.Color.White
        Me.TitleArea.Location = New System.Drawing.Point(12, 17)
        Me.TitleArea.Name = "TitleArea"
        Me.TitleArea.Size = New System.Drawing.Size(174, 23)
        Me.TitleArea.TabIndex = 10
        Me.TitleArea.Text = "                                         "
        '
        'ToolTip2
        '
        Me.ToolTip2.AutoPopDelay = 5000
        Me.ToolTip2.InitialDelay = 500
        Me.ToolTip2.ReshowDelay = 500
        Me.ToolTip2.ShowAlways = True
        '
        'Dvda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(375, 260)
        Me.Controls.Add(Me.TitleArea)
        Me.Controls.Add(Me.TitleSmile)
        Me.Controls.Add(Me.BTN2)
        Me.Controls.Add(Me.BTN1)
        Me.Controls.Add(Me.WebLink)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabControl)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Dvda"
        Me.Opacity = 0.99
        Me.Text = "DVDA Deluxe v1.00"
        CType(Me.BTN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DonateButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.Drive1.ResumeLayout(False)
        Me.D1G2.ResumeLayout(False)
        Me.D1G1.ResumeLayout(False)
        CType(Me.D1PB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Drive2.ResumeLayout(False)
        Me.D2G2.ResumeLayout(False)
        Me.D2G1.ResumeLayout(False)
        CType(Me.D2PB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Drive3.ResumeLayout(False)
        Me.D3G2.ResumeLayout(False)
        Me.D3G1.ResumeLayout(False)
        CType(Me.D3PB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ErrorTab.ResumeLayout(False)
        Me.ErrorTab.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsTab.ResumeLayout(False)
        Me.OptionsTab.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AboutTab.ResumeLayout(False)
        Me.AboutTab.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.ContextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents WebLink As System.Windows.Forms.Label
    Friend WithEvents Log As System.Windows.Forms.ListBox
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents OptionsTab As System.Windows.Forms.TabPage
    Friend WithEvents Drive3 As System.Windows.Forms.TabPage
    Friend WithEvents Drive1 As System.Windows.Forms.TabPage
    Friend WithEvents Drive2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ErrorTab As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents D1B1 As System.Windows.Forms.Button
    Friend WithEvents D1B0 As System.Windows.Forms.Button
    Friend WithEvents D1PB As System.Windows.Forms.PictureBox
    Friend WithEvents D2B1 As System.Windows.Forms.Button
    Friend WithEvents D2B0 As System.Windows.Forms.Button
    Friend WithEvents D2PB As System.Windows.Forms.PictureBox
    Friend WithEvents D3B1 As System.Windows.Forms.Button
    Friend WithEvents D3B0 As System.Windows.Forms.Button
    Friend WithEvents D3PB As System.Windows.Forms.PictureBox
    Friend WithEvents BTN1 As System.Windows.Forms.PictureBox
    Friend WithEvents BTN2 As System.Windows.Forms.PictureBox
    Friend WithEvents AboutTab As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DonateButton As System.Windows.Forms.PictureBox
    Friend WithEvents AboutWebLink As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents LogLabel As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents D1G1 As System.Windows.Forms.GroupBox
    Friend WithEvents D1CB1 As System.Windows.Forms.Label
    Friend WithEvents D1G2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TitleSmile As System.Windows.Forms.Label
    Friend WithEvents TitleArea As System.Windows.Forms.Label
    Friend WithEvents ContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSPabout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSPopen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSPexit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSPdrive1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMI1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSPdrive2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMI2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMI2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSPdrive3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMI3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMI3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox

    Friend WithEvents D2G2 As System.Windows.Forms.GroupBox
    Friend WithEvents D2G1 As System.Windows.Forms.GroupBox
    Friend WithEvents D3G2 As System.Windows.Forms.GroupBox
    Friend WithEvents D3G1 As System.Windows.Forms.GroupBox
    Friend WithEvents OpenToolStripMI1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents D1P1M1 As System.Windows.Forms.Label
    Friend WithEvents D1P1M2 As System.Windows.Forms.Label
    Friend WithEvents D1P1M3 As System.Windows.Forms.Label
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents D1P2M2 As System.Windows.Forms.Label
    Friend WithEvents D1P2M3 As System.Windows.Forms.Label
    Friend WithEvents D1P2M1 As System.Windows.Forms.Label
    Friend WithEvents D1CB2 As System.Windows.Forms.Label
    Friend WithEvents D2P1M2 As System.Windows.Forms.Label
    Friend WithEvents D2P1M3 As System.Windows.Forms.Label
    Friend WithEvents D2P1M1 As System.Windows.Forms.Label
    Friend WithEvents D2CB1 As System.Windows.Forms.Label
    Friend WithEvents D2P2M2 As System.Windows.Forms.Label
    Friend WithEvents D2P2M3 As System.Windows.Forms.Label
    Friend WithEvents D2P2M1 As System.Windows.Forms.Label
    Friend WithEvents D2CB2 As System.Windows.Forms.Label
    Friend WithEvents D3P1M2 As System.Windows.Forms.Label
    Friend WithEvents D3P1M3 As System.Windows.Forms.Label
    Friend WithEvents D3P1M1 As System.Windows.Forms.Label
    Friend WithEvents D3CB1 As System.Windows.Forms.Label
    Friend WithEvents D3P2M2 As System.Windows.Forms.Label
    Friend WithEvents D3P2M3 As System.Windows.Forms.Label
    Friend WithEvents D3P2M1 As System.Windows.Forms.Label
    Friend WithEvents D3CB2 As System.Windows.Forms.Label

End Class

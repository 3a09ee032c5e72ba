<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.cms_Convert = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.StartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.TrimToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CropToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem_Rename = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer_Reg = New System.Windows.Forms.Timer(Me.components)
        Me.txtOutPath = New System.Windows.Forms.ComboBox
        Me.lblDestination = New System.Windows.Forms.Label
        Me.lblProfile = New System.Windows.Forms.Label
        Me.PB_Convert = New MG.Controls.BarLib.iBar
        Me.ListView_Convert = New GlacialComponents.Controls.GlacialList
        Me.ImageList_Checked = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStripStatus_UpdateInfo = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnterLicenseCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.SupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.lblConvert_Output = New System.Windows.Forms.Label
        Me.Panel_Player = New System.Windows.Forms.Panel
        Me.picAD = New System.Windows.Forms.PictureBox
        Me.VideoPlayer_Main = New VideoPlayer
        Me.lblTitle = New System.Windows.Forms.Label
        Me.picUpdate = New System.Windows.Forms.PictureBox
        Me.lblJobs = New System.Windows.Forms.Label
        Me.btnMin = New System.Windows.Forms.PictureBox
        Me.btnClose = New System.Windows.Forms.PictureBox
        Me.btnReg = New System.Windows.Forms.PictureBox
        Me.btnBuy = New System.Windows.Forms.PictureBox
        Me.btnBrowse = New System.Windows.Forms.PictureBox
        Me.btnPlay = New System.Windows.Forms.PictureBox
        Me.btnPause = New System.Windows.Forms.PictureBox
        Me.btnFull = New System.Windows.Forms.PictureBox
        Me.PictureBox_Started = New System.Windows.Forms.PictureBox
        Me.MacTrackBar1 = New XComponent.SliderBar.MACTrackBar
        Me.btnOpenFolder = New System.Windows.Forms.PictureBox
        Me.MyProfileRight1 = New myProfileRight
        Me.MyProfile1 = New myProfile
        Me.MyProfileShow1 = New myProfileShow
        Me.btnToolAdd = New UC_ToolButton
        Me.btnToolTrim = New UC_ToolButton
        Me.btnToolCrop = New UC_ToolButton
        Me.btnClear = New UC_ImageButton
        Me.btnDelete = New UC_ImageButton
        Me.btnSetting = New UC_Button
        Me.btnOpen = New UC_Button
        Me.btnConvert = New System.Windows.Forms.Panel
        Me.lblStartStop = New System.Windows.Forms.Label
        Me.PictureBoxAdd = New System.Windows.Forms.PictureBox
        Me.PictureBoxCrop = New System.Windows.Forms.PictureBox
        Me.PictureBoxTrim = New System.Windows.Forms.PictureBox
        Me.cms_Convert.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel_Player.SuspendLayout()
        CType(Me.picAD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnReg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBuy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBrowse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPause, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnFull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Started, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOpenFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.btnConvert.SuspendLayout()
        CType(Me.PictureBoxAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCrop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTrim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cms_Convert
        '
        Me.cms_Convert.Font = New System.Drawing.Font("Tahoma", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cms_Convert.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddFilesToolStripMenuItem, Me.ToolStripSeparator3, Me.StartToolStripMenuItem, Me.StopToolStripMenuItem, Me.PlayToolStripMenuItem, Me.ToolStripSeparator4, Me.TrimToolStripMenuItem, Me.CropToolStripMenuItem, Me.ToolStripSeparator5, Me.RemoveToolStripMenuItem, Me.ClearToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripMenuItem_Rename})
        Me.cms_Convert.Name = "cms_Convert"
        Me.cms_Convert.Size = New System.Drawing.Size(171, 248)
        '
        'AddFilesToolStripMenuItem
        '
        Me.AddFilesToolStripMenuItem.Name = "AddFilesToolStripMenuItem"
        Me.AddFilesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.AddFilesToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.AddFilesToolStripMenuItem.Text = "Add files"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(167, 6)
        '
        'StartToolStripMenuItem
        '
        Me.StartToolStripMenuItem.Name = "StartToolStripMenuItem"
        Me.StartToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.StartToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.StartToolStripMenuItem.Text = "Start Convert"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.StopToolStripMenuItem.Text = "Stop Convert"
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.PlayToolStripMenuItem.Text = "Play"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(167, 6)
        '
        'TrimToolStripMenuItem
        '
        Me.TrimToolStripMenuItem.Name = "TrimToolStripMenuItem"
        Me.TrimToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.TrimToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.TrimToolStripMenuItem.Text = "Trim..."
        '
        'CropToolStripMenuItem
        '
        Me.CropToolStripMenuItem.Name = "CropToolStripMenuItem"
        Me.CropToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.CropToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.CropToolStripMenuItem.Text = "Crop..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(167, 6)
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove Selected"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.ClearToolStripMenuItem.Text = "Clear All"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(167, 6)
        '
        'ToolStripMenuItem_Rename
        '
        Me.ToolStripMenuItem_Rename.Name = "ToolStripMenuItem_Rename"
        Me.ToolStripMenuItem_Rename.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.ToolStripMenuItem_Rename.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuItem_Rename.Text = "Rename..."
        '
        'Timer_Reg
        '
        Me.Timer_Reg.Interval = 2000
        '
        'txtOutPath
        '
        Me.txtOutPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.txtOutPath.DropDownHeight = 1
        Me.txtOutPath.DropDownWidth = 200
        Me.txtOutPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.txtOutPath.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.txtOutPath.FormattingEnabled = True
        Me.txtOutPath.IntegralHeight = False
        Me.txtOutPath.Location = New System.Drawing.Point(96, 479)
        Me.txtOutPath.Name = "txtOutPath"
        Me.txtOutPath.Size = New System.Drawing.Size(297, 21)
        Me.txtOutPath.TabIndex = 46
        '
        'lblDestination
        '
        Me.lblDestination.AutoSize = True
        Me.lblDestination.BackColor = System.Drawing.Color.Transparent
        Me.lblDestination.ForeColor = System.Drawing.Color.White
        Me.lblDestination.Location = New System.Drawing.Point(11, 482)
        Me.lblDestination.Name = "lblDestination"
        Me.lblDestination.Size = New System.Drawing.Size(70, 13)
        Me.lblDestination.TabIndex = 42
        Me.lblDestination.Text = "Output Path:"
        '
        'lblProfile
        '
        Me.lblProfile.AutoSize = True
        Me.lblProfile.BackColor = System.Drawing.Color.Transparent
        Me.lblProfile.ForeColor = System.Drawing.Color.White
        Me.lblProfile.Location = New System.Drawing.Point(11, 450)
        Me.lblProfile.Name = "lblProfile"
        Me.lblProfile.Size = New System.Drawing.Size(41, 13)
        Me.lblProfile.TabIndex = 41
        Me.lblProfile.Text = "Profile:"
        '
        'PB_Convert
        '
        Me.PB_Convert.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.PB_Convert.BarBackgroundDark = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.PB_Convert.BarBackgroundLight = System.Drawing.Color.WhiteSmoke
        Me.PB_Convert.BarBorderColor = System.Drawing.Color.DarkGray
        Me.PB_Convert.BarBorderWidth = 1.25!
        Me.PB_Convert.BarDark = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_Convert.BarFillProcent = 0.0!
        Me.PB_Convert.BarLight = System.Drawing.Color.ForestGreen
        Me.PB_Convert.BarMirrorOpacity = 0.0!
        Me.PB_Convert.BarType = CType(0, MG.Controls.BarLib.BarType)
        Me.PB_Convert.Location = New System.Drawing.Point(8, 375)
        Me.PB_Convert.Margin = New System.Windows.Forms.Padding(0)
        Me.PB_Convert.Name = "PB_Convert"
        Me.PB_Convert.Size = New System.Drawing.Size(545, 33)
        Me.PB_Convert.StepInterval = 100
        Me.PB_Convert.StepSize = 0.0!
        Me.PB_Convert.TabIndex = 50
        '
        'ListView_Convert
        '
        Me.ListView_Convert.AllowColumnResize = True
        Me.ListView_Convert.AllowDrop = True
        Me.ListView_Convert.AllowMultiselect = True
        Me.ListView_Convert.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.ListView_Convert.AlternatingColors = False
        Me.ListView_Convert.AutoHeight = True
        Me.ListView_Convert.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ListView_Convert.BackgroundStretchToFit = True
        Me.ListView_Convert.ContextMenuStrip = Me.cms_Convert
        Me.ListView_Convert.ControlStyle = CType(2, GlacialComponents.Controls.GLControlStyles)
        Me.ListView_Convert.FullRowSelect = True
        Me.ListView_Convert.GridColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.ListView_Convert.GridLines = CType(0, GlacialComponents.Controls.GLGridLines)
        Me.ListView_Convert.GridLineStyle = CType(2, GlacialComponents.Controls.GLGridLineStyles)
        Me.ListView_Convert.GridTypes = CType(0, GlacialComponents.Controls.GLGridTypes)
        Me.ListView_Convert.HeaderHeight = 22
        Me.ListView_Convert.HeaderVisible = True
        Me.ListView_Convert.HeaderWordWrap = False
        Me.ListView_Convert.HotColumnTracking = False
        Me.ListView_Convert.HotItemTracking = False
        Me.ListView_Convert.HotTrackingColor = System.Drawing.Color.LightGray
        Me.ListView_Convert.HoverEvents = False
        Me.ListView_Convert.HoverTime = 1
        Me.ListView_Convert.ImageList = Me.ImageList_Checked
        Me.ListView_Convert.ItemHeight = 18
        Me.ListView_Convert.ItemWordWrap = False
        Me.ListView_Convert.Location = New System.Drawing.Point(8, 96)
        Me.ListView_Convert.Margin = New System.Windows.Forms.Padding(0)
        Me.ListView_Convert.Name = "ListView_Convert"
        Me.ListView_Convert.Selectable = True
        Me.ListView_Convert.SelectedTextColor = System.Drawing.Color.White
        Me.ListView_Convert.SelectionColor = System.Drawing.Color.LightSteelBlue
        Me.ListView_Convert.ShowBorder = True
        Me.ListView_Convert.ShowFocusRect = False
        Me.ListView_Convert.Size = New System.Drawing.Size(545, 279)
        Me.ListView_Convert.SortType = CType(1, GlacialComponents.Controls.SortTypes)
        Me.ListView_Convert.SuperFlatHeaderColor = System.Drawing.Color.White
        Me.ListView_Convert.TabIndex = 51
        Me.ListView_Convert.Text = "GlacialList1"
        '
        'ImageList_Checked
        '
        Me.ImageList_Checked.ImageStream = CType(resources.GetObject("ImageList_Checked.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Checked.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_Checked.Images.SetKeyName(0, "checked.png")
        Me.ImageList_Checked.Images.SetKeyName(1, "unchecked.png")
        '
        'ToolStripStatus_UpdateInfo
        '
        Me.ToolStripStatus_UpdateInfo.AutoSize = True
        Me.ToolStripStatus_UpdateInfo.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatus_UpdateInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToolStripStatus_UpdateInfo.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ToolStripStatus_UpdateInfo.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.ToolStripStatus_UpdateInfo.Location = New System.Drawing.Point(518, 531)
        Me.ToolStripStatus_UpdateInfo.Name = "ToolStripStatus_UpdateInfo"
        Me.ToolStripStatus_UpdateInfo.Size = New System.Drawing.Size(41, 13)
        Me.ToolStripStatus_UpdateInfo.TabIndex = 52
        Me.ToolStripStatus_UpdateInfo.Text = "update"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.MenuStrip1.Location = New System.Drawing.Point(605, 4)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(110, 22)
        Me.MenuStrip1.TabIndex = 53
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LanguageToolStripMenuItem, Me.PreferencesToolStripMenuItem})
        Me.OptionsToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(4, Byte), Integer))
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 18)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        Me.LanguageToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.LanguageToolStripMenuItem.Text = "Language"
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.PreferencesToolStripMenuItem.Text = "Preferences"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnterLicenseCodeToolStripMenuItem, Me.ToolStripMenuItem6, Me.ToolStripMenuItem5, Me.ToolStripMenuItem7, Me.SupportToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(4, Byte), Integer))
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(43, 18)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'EnterLicenseCodeToolStripMenuItem
        '
        Me.EnterLicenseCodeToolStripMenuItem.Name = "EnterLicenseCodeToolStripMenuItem"
        Me.EnterLicenseCodeToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.EnterLicenseCodeToolStripMenuItem.Text = "Enter License Code..."
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripMenuItem6.Text = "Home Page..."
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(189, 6)
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripMenuItem7.Text = "Update..."
        '
        'SupportToolStripMenuItem
        '
        Me.SupportToolStripMenuItem.Name = "SupportToolStripMenuItem"
        Me.SupportToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.SupportToolStripMenuItem.Text = "Support"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.AboutToolStripMenuItem.Text = "About..."
        '
        'lblConvert_Output
        '
        Me.lblConvert_Output.AutoSize = True
        Me.lblConvert_Output.BackColor = System.Drawing.Color.Transparent
        Me.lblConvert_Output.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblConvert_Output.Location = New System.Drawing.Point(80, 531)
        Me.lblConvert_Output.Name = "lblConvert_Output"
        Me.lblConvert_Output.Size = New System.Drawing.Size(38, 13)
        Me.lblConvert_Output.TabIndex = 54
        Me.lblConvert_Output.Text = "Ready"
        '
        'Panel_Player
        '
        Me.Panel_Player.BackColor = System.Drawing.Color.Black
        Me.Panel_Player.Controls.Add(Me.picAD)
        Me.Panel_Player.Controls.Add(Me.VideoPlayer_Main)
        Me.Panel_Player.Location = New System.Drawing.Point(562, 129)
        Me.Panel_Player.Name = "Panel_Player"
        Me.Panel_Player.Size = New System.Drawing.Size(237, 179)
        Me.Panel_Player.TabIndex = 55
        '
        'picAD
        '
        Me.picAD.Image = My.Resources.Resources.AD
        Me.picAD.Location = New System.Drawing.Point(0, 0)
        Me.picAD.Name = "picAD"
        Me.picAD.Size = New System.Drawing.Size(240, 181)
        Me.picAD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAD.TabIndex = 1
        Me.picAD.TabStop = False
        '
        'VideoPlayer_Main
        '
        Me.VideoPlayer_Main.BackColor = System.Drawing.Color.Black
        Me.VideoPlayer_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VideoPlayer_Main.Font = New System.Drawing.Font("Tahoma", 8.5!)
        Me.VideoPlayer_Main.Location = New System.Drawing.Point(0, 0)
        Me.VideoPlayer_Main.Name = "VideoPlayer_Main"
        Me.VideoPlayer_Main.Size = New System.Drawing.Size(237, 179)
        Me.VideoPlayer_Main.TabIndex = 0
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(562, 105)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(237, 13)
        Me.lblTitle.TabIndex = 56
        Me.lblTitle.Text = "Title:"
        '
        'picUpdate
        '
        Me.picUpdate.BackColor = System.Drawing.Color.Transparent
        Me.picUpdate.Location = New System.Drawing.Point(775, 492)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.Size = New System.Drawing.Size(16, 16)
        Me.picUpdate.TabIndex = 57
        Me.picUpdate.TabStop = False
        '
        'lblJobs
        '
        Me.lblJobs.AutoSize = True
        Me.lblJobs.BackColor = System.Drawing.Color.Transparent
        Me.lblJobs.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblJobs.Location = New System.Drawing.Point(9, 531)
        Me.lblJobs.Name = "lblJobs"
        Me.lblJobs.Size = New System.Drawing.Size(29, 13)
        Me.lblJobs.TabIndex = 58
        Me.lblJobs.Text = "Jobs"
        '
        'btnMin
        '
        Me.btnMin.BackColor = System.Drawing.Color.Transparent
        Me.btnMin.Image = My.Resources.Resources.btn_Min_Normal
        Me.btnMin.Location = New System.Drawing.Point(734, 9)
        Me.btnMin.Name = "btnMin"
        Me.btnMin.Size = New System.Drawing.Size(19, 10)
        Me.btnMin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnMin.TabIndex = 67
        Me.btnMin.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.Image = My.Resources.Resources.btn_Close_Normal
        Me.btnClose.Location = New System.Drawing.Point(768, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(17, 16)
        Me.btnClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnClose.TabIndex = 68
        Me.btnClose.TabStop = False
        '
        'btnReg
        '
        Me.btnReg.BackColor = System.Drawing.Color.Transparent
        Me.btnReg.Image = My.Resources.Resources.btn_reg_Normal
        Me.btnReg.Location = New System.Drawing.Point(700, 44)
        Me.btnReg.Name = "btnReg"
        Me.btnReg.Size = New System.Drawing.Size(31, 32)
        Me.btnReg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnReg.TabIndex = 69
        Me.btnReg.TabStop = False
        '
        'btnBuy
        '
        Me.btnBuy.BackColor = System.Drawing.Color.Transparent
        Me.btnBuy.Image = My.Resources.Resources.btn_buy_Normal
        Me.btnBuy.Location = New System.Drawing.Point(742, 44)
        Me.btnBuy.Name = "btnBuy"
        Me.btnBuy.Size = New System.Drawing.Size(32, 28)
        Me.btnBuy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnBuy.TabIndex = 70
        Me.btnBuy.TabStop = False
        '
        'btnBrowse
        '
        Me.btnBrowse.BackColor = System.Drawing.Color.Transparent
        Me.btnBrowse.Image = My.Resources.Resources.btn_browse_Normal
        Me.btnBrowse.Location = New System.Drawing.Point(374, 480)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(19, 19)
        Me.btnBrowse.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnBrowse.TabIndex = 72
        Me.btnBrowse.TabStop = False
        '
        'btnPlay
        '
        Me.btnPlay.BackColor = System.Drawing.Color.Transparent
        Me.btnPlay.Enabled = False
        Me.btnPlay.Image = My.Resources.Resources.btn_play_Normal
        Me.btnPlay.Location = New System.Drawing.Point(590, 350)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(74, 35)
        Me.btnPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnPlay.TabIndex = 75
        Me.btnPlay.TabStop = False
        '
        'btnPause
        '
        Me.btnPause.BackColor = System.Drawing.Color.Transparent
        Me.btnPause.Enabled = False
        Me.btnPause.Image = My.Resources.Resources.btn_stop_Normal
        Me.btnPause.Location = New System.Drawing.Point(693, 350)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(74, 35)
        Me.btnPause.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnPause.TabIndex = 76
        Me.btnPause.TabStop = False
        '
        'btnFull
        '
        Me.btnFull.BackColor = System.Drawing.Color.Transparent
        Me.btnFull.Enabled = False
        Me.btnFull.Image = My.Resources.Resources.btn_full_Normal
        Me.btnFull.Location = New System.Drawing.Point(641, 391)
        Me.btnFull.Name = "btnFull"
        Me.btnFull.Size = New System.Drawing.Size(23, 20)
        Me.btnFull.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnFull.TabIndex = 77
        Me.btnFull.TabStop = False
        '
        'PictureBox_Started
        '
        Me.PictureBox_Started.ContextMenuStrip = Me.cms_Convert
        Me.PictureBox_Started.Image = My.Resources.Resources.startpage
        Me.PictureBox_Started.Location = New System.Drawing.Point(8, 96)
        Me.PictureBox_Started.Name = "PictureBox_Started"
        Me.PictureBox_Started.Size = New System.Drawing.Size(545, 296)
        Me.PictureBox_Started.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_Started.TabIndex = 78
        Me.PictureBox_Started.TabStop = False
        '
        'MacTrackBar1
        '
        Me.MacTrackBar1.BackColor = System.Drawing.Color.Transparent
        Me.MacTrackBar1.BorderColor = System.Drawing.Color.Transparent
        Me.MacTrackBar1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MacTrackBar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.MacTrackBar1.IndentHeight = 6
        Me.MacTrackBar1.Location = New System.Drawing.Point(554, 315)
        Me.MacTrackBar1.Maximum = 100
        Me.MacTrackBar1.Minimum = 0
        Me.MacTrackBar1.Name = "MacTrackBar1"
        Me.MacTrackBar1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.MacTrackBar1.Size = New System.Drawing.Size(253, 28)
        Me.MacTrackBar1.TabIndex = 81
        Me.MacTrackBar1.TextTickStyle = System.Windows.Forms.TickStyle.None
        Me.MacTrackBar1.TickColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MacTrackBar1.TickHeight = 2
        Me.MacTrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.MacTrackBar1.TrackerColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.MacTrackBar1.TrackerSize = New System.Drawing.Size(8, 16)
        Me.MacTrackBar1.TrackLineColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.MacTrackBar1.TrackLineHeight = 5
        Me.MacTrackBar1.Value = 0
        '
        'btnOpenFolder
        '
        Me.btnOpenFolder.BackColor = System.Drawing.Color.Transparent
        Me.btnOpenFolder.Enabled = False
        Me.btnOpenFolder.Image = My.Resources.Resources.floder1
        Me.btnOpenFolder.Location = New System.Drawing.Point(683, 391)
        Me.btnOpenFolder.Name = "btnOpenFolder"
        Me.btnOpenFolder.Size = New System.Drawing.Size(22, 20)
        Me.btnOpenFolder.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnOpenFolder.TabIndex = 82
        Me.btnOpenFolder.TabStop = False
        '
        'MyProfileRight1
        '
        Me.MyProfileRight1.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.MyProfileRight1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.MyProfileRight1.Format = FormatCat.Null
        Me.MyProfileRight1.Location = New System.Drawing.Point(256, 94)
        Me.MyProfileRight1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyProfileRight1.Name = "MyProfileRight1"
        Me.MyProfileRight1.Size = New System.Drawing.Size(315, 352)
        Me.MyProfileRight1.TabIndex = 84
        Me.MyProfileRight1.Tag = "315, 478"
        Me.MyProfileRight1.Visible = False
        '
        'MyProfile1
        '
        Me.MyProfile1.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.MyProfile1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.MyProfile1.Location = New System.Drawing.Point(95, 94)
        Me.MyProfile1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyProfile1.Name = "MyProfile1"
        Me.MyProfile1.Size = New System.Drawing.Size(162, 352)
        Me.MyProfile1.TabIndex = 83
        Me.MyProfile1.Visible = False
        '
        'MyProfileShow1
        '
        Me.MyProfileShow1.BackColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.MyProfileShow1.BackgroundImage = CType(resources.GetObject("MyProfileShow1.BackgroundImage"), System.Drawing.Image)
        Me.MyProfileShow1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.MyProfileShow1.Format = FormatCat.iPod
        Me.MyProfileShow1.Index = 36
        Me.MyProfileShow1.Location = New System.Drawing.Point(95, 446)
        Me.MyProfileShow1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyProfileShow1.Name = "MyProfileShow1"
        Me.MyProfileShow1.Size = New System.Drawing.Size(300, 23)
        Me.MyProfileShow1.TabIndex = 85
        Me.MyProfileShow1.Title = "Advance Media Video(*.amv)"
        '
        'btnToolAdd
        '
        Me.btnToolAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnToolAdd.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnToolAdd.ImageDown = My.Resources.Resources.Tool_add_Down1
        Me.btnToolAdd.ImageEnter = My.Resources.Resources.Tool_add_Hover1
        Me.btnToolAdd.ImageNormal = My.Resources.Resources.Tool_add_Normal
        Me.btnToolAdd.Location = New System.Drawing.Point(13, 36)
        Me.btnToolAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnToolAdd.Name = "btnToolAdd"
        Me.btnToolAdd.Size = New System.Drawing.Size(92, 42)
        Me.btnToolAdd.TabIndex = 86
        Me.btnToolAdd.Title = "Add"
        '
        'btnToolTrim
        '
        Me.btnToolTrim.BackColor = System.Drawing.Color.Transparent
        Me.btnToolTrim.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnToolTrim.ImageDown = My.Resources.Resources.Tool_Trim_Down
        Me.btnToolTrim.ImageEnter = My.Resources.Resources.Tool_Trim_Hover
        Me.btnToolTrim.ImageNormal = My.Resources.Resources.Tool_Trim_Normal
        Me.btnToolTrim.Location = New System.Drawing.Point(192, 36)
        Me.btnToolTrim.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnToolTrim.Name = "btnToolTrim"
        Me.btnToolTrim.Size = New System.Drawing.Size(95, 42)
        Me.btnToolTrim.TabIndex = 87
        Me.btnToolTrim.Title = "Trim"
        '
        'btnToolCrop
        '
        Me.btnToolCrop.BackColor = System.Drawing.Color.Transparent
        Me.btnToolCrop.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnToolCrop.ImageDown = My.Resources.Resources.Tool_Crop_Down
        Me.btnToolCrop.ImageEnter = My.Resources.Resources.Tool_Crop_Hover
        Me.btnToolCrop.ImageNormal = My.Resources.Resources.Tool_Crop_Normal
        Me.btnToolCrop.Location = New System.Drawing.Point(327, 36)
        Me.btnToolCrop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnToolCrop.Name = "btnToolCrop"
        Me.btnToolCrop.Size = New System.Drawing.Size(99, 42)
        Me.btnToolCrop.TabIndex = 88
        Me.btnToolCrop.Title = "Crop"
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.Transparent
        Me.btnClear.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnClear.ImageDown = My.Resources.Resources.btn_clear
        Me.btnClear.ImageEnter = My.Resources.Resources.btn_clear
        Me.btnClear.ImageNormal = My.Resources.Resources.btn_clear
        Me.btnClear.Location = New System.Drawing.Point(183, 399)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(90, 16)
        Me.btnClear.TabIndex = 89
        Me.btnClear.Title = "Clear"
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.Transparent
        Me.btnDelete.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnDelete.ImageDown = My.Resources.Resources.btn_delete
        Me.btnDelete.ImageEnter = My.Resources.Resources.btn_delete
        Me.btnDelete.ImageNormal = My.Resources.Resources.btn_delete
        Me.btnDelete.Location = New System.Drawing.Point(280, 400)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(90, 16)
        Me.btnDelete.TabIndex = 90
        Me.btnDelete.Title = "Delete"
        '
        'btnSetting
        '
        Me.btnSetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.btnSetting.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnSetting.Location = New System.Drawing.Point(406, 445)
        Me.btnSetting.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Size = New System.Drawing.Size(70, 23)
        Me.btnSetting.TabIndex = 91
        Me.btnSetting.Title = "Setting"
        '
        'btnOpen
        '
        Me.btnOpen.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.btnOpen.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnOpen.Location = New System.Drawing.Point(406, 479)
        Me.btnOpen.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(70, 23)
        Me.btnOpen.TabIndex = 92
        Me.btnOpen.Title = "Open"
        '
        'btnConvert
        '
        Me.btnConvert.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.btnConvert.BackgroundImage = My.Resources.Resources.btn_Convert_Normal
        Me.btnConvert.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConvert.Controls.Add(Me.lblStartStop)
        Me.btnConvert.Location = New System.Drawing.Point(542, 438)
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Size = New System.Drawing.Size(234, 65)
        Me.btnConvert.TabIndex = 95
        Me.btnConvert.Tag = "Stop"
        '
        'lblStartStop
        '
        Me.lblStartStop.AutoEllipsis = True
        Me.lblStartStop.BackColor = System.Drawing.Color.Transparent
        Me.lblStartStop.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblStartStop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.lblStartStop.Location = New System.Drawing.Point(63, 18)
        Me.lblStartStop.Name = "lblStartStop"
        Me.lblStartStop.Size = New System.Drawing.Size(148, 26)
        Me.lblStartStop.TabIndex = 0
        Me.lblStartStop.Text = "Convert"
        Me.lblStartStop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxAdd
        '
        Me.PictureBoxAdd.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxAdd.Image = My.Resources.Resources.tool_line
        Me.PictureBoxAdd.Location = New System.Drawing.Point(159, 29)
        Me.PictureBoxAdd.Name = "PictureBoxAdd"
        Me.PictureBoxAdd.Size = New System.Drawing.Size(3, 54)
        Me.PictureBoxAdd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxAdd.TabIndex = 96
        Me.PictureBoxAdd.TabStop = False
        '
        'PictureBoxCrop
        '
        Me.PictureBoxCrop.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxCrop.Image = My.Resources.Resources.tool_line
        Me.PictureBoxCrop.Location = New System.Drawing.Point(473, 29)
        Me.PictureBoxCrop.Name = "PictureBoxCrop"
        Me.PictureBoxCrop.Size = New System.Drawing.Size(3, 54)
        Me.PictureBoxCrop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxCrop.TabIndex = 97
        Me.PictureBoxCrop.TabStop = False
        '
        'PictureBoxTrim
        '
        Me.PictureBoxTrim.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxTrim.Image = My.Resources.Resources.tool_line
        Me.PictureBoxTrim.Location = New System.Drawing.Point(304, 29)
        Me.PictureBoxTrim.Name = "PictureBoxTrim"
        Me.PictureBoxTrim.Size = New System.Drawing.Size(3, 54)
        Me.PictureBoxTrim.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxTrim.TabIndex = 98
        Me.PictureBoxTrim.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.bg
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(812, 551)
        Me.Controls.Add(Me.PictureBoxTrim)
        Me.Controls.Add(Me.PictureBoxCrop)
        Me.Controls.Add(Me.PictureBoxAdd)
        Me.Controls.Add(Me.MyProfileRight1)
        Me.Controls.Add(Me.btnConvert)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.btnSetting)
        Me.Controls.Add(Me.MyProfile1)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnToolCrop)
        Me.Controls.Add(Me.btnToolTrim)
        Me.Controls.Add(Me.btnToolAdd)
        Me.Controls.Add(Me.btnOpenFolder)
        Me.Controls.Add(Me.MacTrackBar1)
        Me.Controls.Add(Me.MyProfileShow1)
        Me.Controls.Add(Me.btnPause)
        Me.Controls.Add(Me.btnPlay)
        Me.Controls.Add(Me.btnFull)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.txtOutPath)
        Me.Controls.Add(Me.btnBuy)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnReg)
        Me.Controls.Add(Me.PictureBox_Started)
        Me.Controls.Add(Me.btnMin)
        Me.Controls.Add(Me.lblJobs)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.Panel_Player)
        Me.Controls.Add(Me.picUpdate)
        Me.Controls.Add(Me.lblConvert_Output)
        Me.Controls.Add(Me.ToolStripStatus_UpdateInfo)
        Me.Controls.Add(Me.lblDestination)
        Me.Controls.Add(Me.lblProfile)
        Me.Controls.Add(Me.ListView_Convert)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PB_Convert)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Video Converter Studio"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.cms_Convert.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel_Player.ResumeLayout(False)
        Me.Panel_Player.PerformLayout()
        CType(Me.picAD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnReg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBuy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBrowse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPause, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnFull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Started, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOpenFolder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.btnConvert.ResumeLayout(False)
        CType(Me.PictureBoxAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCrop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTrim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cms_Convert As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TrimToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CropToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_Rename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_Reg As System.Windows.Forms.Timer
    Friend WithEvents txtOutPath As System.Windows.Forms.ComboBox
    Friend WithEvents lblDestination As System.Windows.Forms.Label
    Friend WithEvents lblProfile As System.Windows.Forms.Label
    Friend WithEvents PB_Convert As MG.Controls.BarLib.iBar
    Friend WithEvents ListView_Convert As GlacialComponents.Controls.GlacialList
    Friend WithEvents ToolStripStatus_UpdateInfo As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents lblConvert_Output As System.Windows.Forms.Label
    Friend WithEvents ImageList_Checked As System.Windows.Forms.ImageList
    Friend WithEvents Panel_Player As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents picUpdate As System.Windows.Forms.PictureBox
    Friend WithEvents lblJobs As System.Windows.Forms.Label
    Friend WithEvents btnMin As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents btnReg As System.Windows.Forms.PictureBox
    Friend WithEvents btnBuy As System.Windows.Forms.PictureBox
    Friend WithEvents btnBrowse As System.Windows.Forms.PictureBox
    Friend WithEvents btnPlay As System.Windows.Forms.PictureBox
    Friend WithEvents btnPause As System.Windows.Forms.PictureBox
    Friend WithEvents btnFull As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Started As System.Windows.Forms.PictureBox
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnterLicenseCodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picAD As System.Windows.Forms.PictureBox
    Friend WithEvents MacTrackBar1 As XComponent.SliderBar.MACTrackBar
    Friend WithEvents VideoPlayer_Main As VideoPlayer
    Friend WithEvents btnOpenFolder As System.Windows.Forms.PictureBox
    Friend WithEvents MyProfile1 As myProfile
    Friend WithEvents MyProfileRight1 As myProfileRight
    Friend WithEvents MyProfileShow1 As myProfileShow
    Friend WithEvents btnToolAdd As UC_ToolButton
    Friend WithEvents btnToolTrim As UC_ToolButton
    Friend WithEvents btnToolCrop As UC_ToolButton
    Friend WithEvents btnClear As UC_ImageButton
    Friend WithEvents btnDelete As UC_ImageButton
    Friend WithEvents btnSetting As UC_Button
    Friend WithEvents btnOpen As UC_Button
    Friend WithEvents btnConvert As System.Windows.Forms.Panel
    Friend WithEvents lblStartStop As System.Windows.Forms.Label
    Friend WithEvents PictureBoxAdd As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxCrop As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTrim As System.Windows.Forms.PictureBox
End Class

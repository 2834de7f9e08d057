Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
    Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
    Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ClearLogFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.RobotLogToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
    Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.QuickSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.DisablePropnetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ChangeBackgroudnColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuOptionsHideWaterFall = New System.Windows.Forms.ToolStripMenuItem()
    Me.ParagraphMarkersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuEnableRobot = New System.Windows.Forms.ToolStripMenuItem()
    Me.ShowLevelMetersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ActionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.LurkerModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.SwitchToTXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.SwitchToRXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.AbortTXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuTXPropNetID = New System.Windows.Forms.ToolStripMenuItem()
    Me.TXIdleTonesTuneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.SendCWIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuLockTX = New System.Windows.Forms.ToolStripMenuItem()
    Me.SendCatchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ClearAllBuffersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ClearRXBufferToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ClearTXBufferToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.TimeTestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.UtilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.SelfidToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.RobotTestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.CRCCheckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.GoogleMapUtilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.PropnetMapsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.PropNETWebSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.CatchesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.FragmentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.LiveXCacheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.LivexOutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.SocketErrorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.RobotLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.SplashToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.SummaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.PerformanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.PSK31ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.QPSK31USBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.QPSK31LSBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.PSK63ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.QPSK63USBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.QPSK63LSBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.UsersGuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.Panel7 = New System.Windows.Forms.Panel()
    Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
    Me.edcallsign = New System.Windows.Forms.TextBox()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.edname = New System.Windows.Forms.TextBox()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.edrstsnt = New System.Windows.Forms.TextBox()
    Me.edrstrcvd = New System.Windows.Forms.TextBox()
    Me.btnLog = New System.Windows.Forms.Button()
    Me.edqth = New System.Windows.Forms.TextBox()
    Me.edcomments = New System.Windows.Forms.TextBox()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.cboBand = New System.Windows.Forms.ComboBox()
    Me.Panel3 = New System.Windows.Forms.Panel()
    Me.RxBuf = New System.Windows.Forms.TextBox()
    Me.Panel4 = New System.Windows.Forms.Panel()
    Me.TXBuf = New TextBoxLines.TextBoxEx()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.smeter9 = New System.Windows.Forms.Panel()
    Me.PictureBox1 = New System.Windows.Forms.PictureBox()
    Me.RadioButton3 = New System.Windows.Forms.RadioButton()
    Me.RadioButton2 = New System.Windows.Forms.RadioButton()
    Me.RadioButton1 = New System.Windows.Forms.RadioButton()
    Me.btnMacro0 = New System.Windows.Forms.Button()
    Me.btnMacro1 = New System.Windows.Forms.Button()
    Me.btnMacro2 = New System.Windows.Forms.Button()
    Me.btnMacro3 = New System.Windows.Forms.Button()
    Me.btnMacro4 = New System.Windows.Forms.Button()
    Me.btnMacro5 = New System.Windows.Forms.Button()
    Me.btnMacro6 = New System.Windows.Forms.Button()
    Me.btnMacro7 = New System.Windows.Forms.Button()
    Me.btnMacro8 = New System.Windows.Forms.Button()
    Me.btnMacro9 = New System.Windows.Forms.Button()
    Me.btnClear = New System.Windows.Forms.Button()
    Me.layout2 = New System.Windows.Forms.TableLayoutPanel()
    Me.freq8 = New System.Windows.Forms.Label()
    Me.freq7 = New System.Windows.Forms.Label()
    Me.freq6 = New System.Windows.Forms.Label()
    Me.freq5 = New System.Windows.Forms.Label()
    Me.freq4 = New System.Windows.Forms.Label()
    Me.freq3 = New System.Windows.Forms.Label()
    Me.freq2 = New System.Windows.Forms.Label()
    Me.freq1 = New System.Windows.Forms.Label()
    Me.catch0 = New System.Windows.Forms.Label()
    Me.catch1 = New System.Windows.Forms.Label()
    Me.catch2 = New System.Windows.Forms.Label()
    Me.catch3 = New System.Windows.Forms.Label()
    Me.catch4 = New System.Windows.Forms.Label()
    Me.catch5 = New System.Windows.Forms.Label()
    Me.catch6 = New System.Windows.Forms.Label()
    Me.catch7 = New System.Windows.Forms.Label()
    Me.catch8 = New System.Windows.Forms.Label()
    Me.freq0 = New System.Windows.Forms.Label()
    Me.smeter0 = New System.Windows.Forms.Panel()
    Me.smeter1 = New System.Windows.Forms.Panel()
    Me.smeter2 = New System.Windows.Forms.Panel()
    Me.smeter5 = New System.Windows.Forms.Panel()
    Me.smeter4 = New System.Windows.Forms.Panel()
    Me.smeter3 = New System.Windows.Forms.Panel()
    Me.smeter6 = New System.Windows.Forms.Panel()
    Me.smeter7 = New System.Windows.Forms.Panel()
    Me.smeter8 = New System.Windows.Forms.Panel()
    Me.RxBuf0 = New System.Windows.Forms.TextBox()
    Me.RxBuf1 = New System.Windows.Forms.TextBox()
    Me.RxBuf2 = New System.Windows.Forms.TextBox()
    Me.RxBuf3 = New System.Windows.Forms.TextBox()
    Me.RxBuf4 = New System.Windows.Forms.TextBox()
    Me.RxBuf5 = New System.Windows.Forms.TextBox()
    Me.RxBuf6 = New System.Windows.Forms.TextBox()
    Me.RxBuf7 = New System.Windows.Forms.TextBox()
    Me.RxBuf8 = New System.Windows.Forms.TextBox()
    Me.pnlDisplay = New System.Windows.Forms.Panel()
    Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
    Me.scalebox = New System.Windows.Forms.PictureBox()
    Me.waterfall = New System.Windows.Forms.PictureBox()
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
    Me.pnpStatus = New System.Windows.Forms.Label()
    Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
    Me.btnTX = New System.Windows.Forms.Button()
    Me.btnRX = New System.Windows.Forms.Button()
    Me.pnlServer1 = New System.Windows.Forms.Panel()
    Me.lblServer = New System.Windows.Forms.Label()
    Me.lblMode = New System.Windows.Forms.Label()
    Me.cboRadioModes = New System.Windows.Forms.ComboBox()
    Me.lblfreq = New System.Windows.Forms.Label()
    Me.edfreq = New System.Windows.Forms.TextBox()
    Me.cbCatEnable = New System.Windows.Forms.CheckBox()
    Me.btnOutputGain = New System.Windows.Forms.Button()
    Me.btnInputGain = New System.Windows.Forms.Button()
    Me.btnID = New System.Windows.Forms.Button()
    Me.btnQSO = New System.Windows.Forms.Button()
    Me.btnRobot = New System.Windows.Forms.Button()
    Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
    Me.lblDateTime = New System.Windows.Forms.Label()
    Me.lblRobotStatus = New System.Windows.Forms.Label()
    Me.lblStatusIMD = New System.Windows.Forms.Label()
    Me.lblVersion = New System.Windows.Forms.Label()
    Me.lblStatus = New System.Windows.Forms.Label()
    Me.lblRadioModel = New System.Windows.Forms.Label()
    Me.lblTimeToTX = New System.Windows.Forms.Label()
    Me.stlblVersion = New System.Windows.Forms.Label()
    Me.stlbMessage = New System.Windows.Forms.Label()
    Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
    Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
    Me.tmrFirstRun = New System.Windows.Forms.Timer(Me.components)
    Me.wftimer = New System.Windows.Forms.Timer(Me.components)
    Me.Timer_SigLvel = New System.Windows.Forms.Timer(Me.components)
    Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
    Me.MenuStrip1.SuspendLayout()
    Me.Panel2.SuspendLayout()
    Me.Panel7.SuspendLayout()
    Me.TableLayoutPanel2.SuspendLayout()
    Me.Panel3.SuspendLayout()
    Me.Panel4.SuspendLayout()
    Me.Panel1.SuspendLayout()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.layout2.SuspendLayout()
    Me.pnlDisplay.SuspendLayout()
    Me.TableLayoutPanel5.SuspendLayout()
    CType(Me.scalebox, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.waterfall, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TableLayoutPanel1.SuspendLayout()
    Me.TableLayoutPanel3.SuspendLayout()
    Me.pnlServer1.SuspendLayout()
    Me.TableLayoutPanel4.SuspendLayout()
    Me.ContextMenuStrip1.SuspendLayout()
    Me.SuspendLayout()
    '
    'MenuStrip1
    '
    Me.MenuStrip1.AllowMerge = False
    Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
    Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.ActionsToolStripMenuItem, Me.UtilityToolStripMenuItem, Me.ViewToolStripMenuItem, Me.ModeToolStripMenuItem, Me.HelpToolStripMenuItem})
    Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
    Me.MenuStrip1.Name = "MenuStrip1"
    Me.MenuStrip1.Size = New System.Drawing.Size(953, 24)
    Me.MenuStrip1.TabIndex = 0
    Me.MenuStrip1.Text = "MenuStrip1"
    '
    'FileToolStripMenuItem
    '
    Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearLogFileToolStripMenuItem, Me.ExportToolStripMenuItem, Me.ExitToolStripMenuItem})
    Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
    Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
    Me.FileToolStripMenuItem.Text = "&File"
    '
    'ClearLogFileToolStripMenuItem
    '
    Me.ClearLogFileToolStripMenuItem.Image = CType(resources.GetObject("ClearLogFileToolStripMenuItem.Image"), System.Drawing.Image)
    Me.ClearLogFileToolStripMenuItem.Name = "ClearLogFileToolStripMenuItem"
    Me.ClearLogFileToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
    Me.ClearLogFileToolStripMenuItem.Text = "Clear Log File"
    '
    'ExportToolStripMenuItem
    '
    Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RobotLogToolStripMenuItem1})
    Me.ExportToolStripMenuItem.Image = CType(resources.GetObject("ExportToolStripMenuItem.Image"), System.Drawing.Image)
    Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
    Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
    Me.ExportToolStripMenuItem.Text = "Export"
    '
    'RobotLogToolStripMenuItem1
    '
    Me.RobotLogToolStripMenuItem1.Image = CType(resources.GetObject("RobotLogToolStripMenuItem1.Image"), System.Drawing.Image)
    Me.RobotLogToolStripMenuItem1.Name = "RobotLogToolStripMenuItem1"
    Me.RobotLogToolStripMenuItem1.Size = New System.Drawing.Size(179, 22)
    Me.RobotLogToolStripMenuItem1.Text = "Robot Log (as ADIF)"
    '
    'ExitToolStripMenuItem
    '
    Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
    Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
    Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
    Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
    Me.ExitToolStripMenuItem.Text = "&Exit"
    '
    'OptionsToolStripMenuItem
    '
    Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuickSetupToolStripMenuItem, Me.DisablePropnetToolStripMenuItem, Me.ChangeBackgroudnColorToolStripMenuItem, Me.mnuOptionsHideWaterFall, Me.ParagraphMarkersToolStripMenuItem, Me.mnuEnableRobot, Me.ShowLevelMetersToolStripMenuItem})
    Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
    Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
    Me.OptionsToolStripMenuItem.Text = "&Options"
    '
    'QuickSetupToolStripMenuItem
    '
    Me.QuickSetupToolStripMenuItem.Image = CType(resources.GetObject("QuickSetupToolStripMenuItem.Image"), System.Drawing.Image)
    Me.QuickSetupToolStripMenuItem.Name = "QuickSetupToolStripMenuItem"
    Me.QuickSetupToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
    Me.QuickSetupToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
    Me.QuickSetupToolStripMenuItem.Text = "&Setup"
    '
    'DisablePropnetToolStripMenuItem
    '
    Me.DisablePropnetToolStripMenuItem.Image = CType(resources.GetObject("DisablePropnetToolStripMenuItem.Image"), System.Drawing.Image)
    Me.DisablePropnetToolStripMenuItem.Name = "DisablePropnetToolStripMenuItem"
    Me.DisablePropnetToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
    Me.DisablePropnetToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
    Me.DisablePropnetToolStripMenuItem.Text = "Enable &QSO Mode"
    '
    'ChangeBackgroudnColorToolStripMenuItem
    '
    Me.ChangeBackgroudnColorToolStripMenuItem.Image = CType(resources.GetObject("ChangeBackgroudnColorToolStripMenuItem.Image"), System.Drawing.Image)
    Me.ChangeBackgroudnColorToolStripMenuItem.Name = "ChangeBackgroudnColorToolStripMenuItem"
    Me.ChangeBackgroudnColorToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
    Me.ChangeBackgroudnColorToolStripMenuItem.Text = "Change Background Color"
    '
    'mnuOptionsHideWaterFall
    '
    Me.mnuOptionsHideWaterFall.Image = CType(resources.GetObject("mnuOptionsHideWaterFall.Image"), System.Drawing.Image)
    Me.mnuOptionsHideWaterFall.Name = "mnuOptionsHideWaterFall"
    Me.mnuOptionsHideWaterFall.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
    Me.mnuOptionsHideWaterFall.Size = New System.Drawing.Size(214, 22)
    Me.mnuOptionsHideWaterFall.Text = "Hide Waterfall"
    '
    'ParagraphMarkersToolStripMenuItem
    '
    Me.ParagraphMarkersToolStripMenuItem.Image = CType(resources.GetObject("ParagraphMarkersToolStripMenuItem.Image"), System.Drawing.Image)
    Me.ParagraphMarkersToolStripMenuItem.Name = "ParagraphMarkersToolStripMenuItem"
    Me.ParagraphMarkersToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
    Me.ParagraphMarkersToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
    Me.ParagraphMarkersToolStripMenuItem.Text = "Paragraph Markers"
    '
    'mnuEnableRobot
    '
    Me.mnuEnableRobot.CheckOnClick = True
    Me.mnuEnableRobot.Image = CType(resources.GetObject("mnuEnableRobot.Image"), System.Drawing.Image)
    Me.mnuEnableRobot.Name = "mnuEnableRobot"
    Me.mnuEnableRobot.ShortcutKeys = System.Windows.Forms.Keys.F9
    Me.mnuEnableRobot.Size = New System.Drawing.Size(214, 22)
    Me.mnuEnableRobot.Text = "Toggle Robot"
    '
    'ShowLevelMetersToolStripMenuItem
    '
    Me.ShowLevelMetersToolStripMenuItem.Checked = True
    Me.ShowLevelMetersToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
    Me.ShowLevelMetersToolStripMenuItem.Name = "ShowLevelMetersToolStripMenuItem"
    Me.ShowLevelMetersToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
    Me.ShowLevelMetersToolStripMenuItem.Text = "Show Level Meters"
    '
    'ActionsToolStripMenuItem
    '
    Me.ActionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LurkerModeToolStripMenuItem, Me.SwitchToTXToolStripMenuItem, Me.SwitchToRXToolStripMenuItem, Me.AbortTXToolStripMenuItem, Me.mnuTXPropNetID, Me.TXIdleTonesTuneToolStripMenuItem, Me.SendCWIDToolStripMenuItem, Me.mnuLockTX, Me.SendCatchToolStripMenuItem, Me.ClearAllBuffersToolStripMenuItem, Me.ClearRXBufferToolStripMenuItem, Me.ClearTXBufferToolStripMenuItem, Me.TimeTestToolStripMenuItem})
    Me.ActionsToolStripMenuItem.Name = "ActionsToolStripMenuItem"
    Me.ActionsToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
    Me.ActionsToolStripMenuItem.Text = "&Actions"
    '
    'LurkerModeToolStripMenuItem
    '
    Me.LurkerModeToolStripMenuItem.CheckOnClick = True
    Me.LurkerModeToolStripMenuItem.Image = CType(resources.GetObject("LurkerModeToolStripMenuItem.Image"), System.Drawing.Image)
    Me.LurkerModeToolStripMenuItem.Name = "LurkerModeToolStripMenuItem"
    Me.LurkerModeToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
    Me.LurkerModeToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
    Me.LurkerModeToolStripMenuItem.Text = "RX Only Mode"
    '
    'SwitchToTXToolStripMenuItem
    '
    Me.SwitchToTXToolStripMenuItem.Image = CType(resources.GetObject("SwitchToTXToolStripMenuItem.Image"), System.Drawing.Image)
    Me.SwitchToTXToolStripMenuItem.Name = "SwitchToTXToolStripMenuItem"
    Me.SwitchToTXToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
    Me.SwitchToTXToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
    Me.SwitchToTXToolStripMenuItem.Text = "Switch to &TX"
    '
    'SwitchToRXToolStripMenuItem
    '
    Me.SwitchToRXToolStripMenuItem.Image = CType(resources.GetObject("SwitchToRXToolStripMenuItem.Image"), System.Drawing.Image)
    Me.SwitchToRXToolStripMenuItem.Name = "SwitchToRXToolStripMenuItem"
    Me.SwitchToRXToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
    Me.SwitchToRXToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
    Me.SwitchToRXToolStripMenuItem.Text = "Switch to &RX"
    '
    'AbortTXToolStripMenuItem
    '
    Me.AbortTXToolStripMenuItem.Image = CType(resources.GetObject("AbortTXToolStripMenuItem.Image"), System.Drawing.Image)
    Me.AbortTXToolStripMenuItem.Name = "AbortTXToolStripMenuItem"
    Me.AbortTXToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
    Me.AbortTXToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
    Me.AbortTXToolStripMenuItem.Text = "&Abort TX"
    '
    'mnuTXPropNetID
    '
    Me.mnuTXPropNetID.Image = CType(resources.GetObject("mnuTXPropNetID.Image"), System.Drawing.Image)
    Me.mnuTXPropNetID.Name = "mnuTXPropNetID"
    Me.mnuTXPropNetID.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
    Me.mnuTXPropNetID.Size = New System.Drawing.Size(223, 22)
    Me.mnuTXPropNetID.Text = "TX &Propnet ID"
    '
    'TXIdleTonesTuneToolStripMenuItem
    '
    Me.TXIdleTonesTuneToolStripMenuItem.Image = CType(resources.GetObject("TXIdleTonesTuneToolStripMenuItem.Image"), System.Drawing.Image)
    Me.TXIdleTonesTuneToolStripMenuItem.Name = "TXIdleTonesTuneToolStripMenuItem"
    Me.TXIdleTonesTuneToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys)
    Me.TXIdleTonesTuneToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
    Me.TXIdleTonesTuneToolStripMenuItem.Text = "TX &Idle Tones/Tune"
    '
    'SendCWIDToolStripMenuItem
    '
    Me.SendCWIDToolStripMenuItem.Image = CType(resources.GetObject("SendCWIDToolStripMenuItem.Image"), System.Drawing.Image)
    Me.SendCWIDToolStripMenuItem.Name = "SendCWIDToolStripMenuItem"
    Me.SendCWIDToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
    Me.SendCWIDToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
    Me.SendCWIDToolStripMenuItem.Text = "Send &CW ID"
    '
    'mnuLockTX
    '
    Me.mnuLockTX.Checked = True
    Me.mnuLockTX.CheckState = System.Windows.Forms.CheckState.Checked
    Me.mnuLockTX.Name = "mnuLockTX"
    Me.mnuLockTX.Size = New System.Drawing.Size(223, 22)
    Me.mnuLockTX.Text = "&Lock TX/RX Frequency"
    Me.mnuLockTX.Visible = False
    '
    'SendCatchToolStripMenuItem
    '
    Me.SendCatchToolStripMenuItem.Image = CType(resources.GetObject("SendCatchToolStripMenuItem.Image"), System.Drawing.Image)
    Me.SendCatchToolStripMenuItem.Name = "SendCatchToolStripMenuItem"
    Me.SendCatchToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F7
    Me.SendCatchToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
    Me.SendCatchToolStripMenuItem.Text = "Send Catch (&Manual)"
    '
    'ClearAllBuffersToolStripMenuItem
    '
    Me.ClearAllBuffersToolStripMenuItem.Image = CType(resources.GetObject("ClearAllBuffersToolStripMenuItem.Image"), System.Drawing.Image)
    Me.ClearAllBuffersToolStripMenuItem.Name = "ClearAllBuffersToolStripMenuItem"
    Me.ClearAllBuffersToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
    Me.ClearAllBuffersToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
    Me.ClearAllBuffersToolStripMenuItem.Text = "Clear All &Buffers"
    '
    'ClearRXBufferToolStripMenuItem
    '
    Me.ClearRXBufferToolStripMenuItem.Name = "ClearRXBufferToolStripMenuItem"
    Me.ClearRXBufferToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
    Me.ClearRXBufferToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
    Me.ClearRXBufferToolStripMenuItem.Text = "Clear RX Buffer"
    Me.ClearRXBufferToolStripMenuItem.Visible = False
    '
    'ClearTXBufferToolStripMenuItem
    '
    Me.ClearTXBufferToolStripMenuItem.Name = "ClearTXBufferToolStripMenuItem"
    Me.ClearTXBufferToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
    Me.ClearTXBufferToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
    Me.ClearTXBufferToolStripMenuItem.Text = "Clear TX Buffer"
    Me.ClearTXBufferToolStripMenuItem.Visible = False
    '
    'TimeTestToolStripMenuItem
    '
    Me.TimeTestToolStripMenuItem.Name = "TimeTestToolStripMenuItem"
    Me.TimeTestToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
    Me.TimeTestToolStripMenuItem.Text = "time test"
    Me.TimeTestToolStripMenuItem.Visible = False
    '
    'UtilityToolStripMenuItem
    '
    Me.UtilityToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelfidToolStripMenuItem, Me.RobotTestToolStripMenuItem, Me.CRCCheckToolStripMenuItem, Me.GoogleMapUtilityToolStripMenuItem})
    Me.UtilityToolStripMenuItem.Name = "UtilityToolStripMenuItem"
    Me.UtilityToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
    Me.UtilityToolStripMenuItem.Text = "Utility"
    '
    'SelfidToolStripMenuItem
    '
    Me.SelfidToolStripMenuItem.Image = CType(resources.GetObject("SelfidToolStripMenuItem.Image"), System.Drawing.Image)
    Me.SelfidToolStripMenuItem.Name = "SelfidToolStripMenuItem"
    Me.SelfidToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
    Me.SelfidToolStripMenuItem.Text = "selfid"
    '
    'RobotTestToolStripMenuItem
    '
    Me.RobotTestToolStripMenuItem.Image = CType(resources.GetObject("RobotTestToolStripMenuItem.Image"), System.Drawing.Image)
    Me.RobotTestToolStripMenuItem.Name = "RobotTestToolStripMenuItem"
    Me.RobotTestToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
    Me.RobotTestToolStripMenuItem.Text = "Robot Test"
    '
    'CRCCheckToolStripMenuItem
    '
    Me.CRCCheckToolStripMenuItem.Image = CType(resources.GetObject("CRCCheckToolStripMenuItem.Image"), System.Drawing.Image)
    Me.CRCCheckToolStripMenuItem.Name = "CRCCheckToolStripMenuItem"
    Me.CRCCheckToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
    Me.CRCCheckToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
    Me.CRCCheckToolStripMenuItem.Text = "&CRC Check"
    '
    'GoogleMapUtilityToolStripMenuItem
    '
    Me.GoogleMapUtilityToolStripMenuItem.Image = CType(resources.GetObject("GoogleMapUtilityToolStripMenuItem.Image"), System.Drawing.Image)
    Me.GoogleMapUtilityToolStripMenuItem.Name = "GoogleMapUtilityToolStripMenuItem"
    Me.GoogleMapUtilityToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
    Me.GoogleMapUtilityToolStripMenuItem.Text = "Grid-6 to Map"
    '
    'ViewToolStripMenuItem
    '
    Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PropnetMapsToolStripMenuItem, Me.PropNETWebSiteToolStripMenuItem, Me.CatchesToolStripMenuItem, Me.FragmentsToolStripMenuItem, Me.LiveXCacheToolStripMenuItem, Me.LivexOutputToolStripMenuItem, Me.SocketErrorsToolStripMenuItem, Me.RobotLogToolStripMenuItem, Me.SplashToolStripMenuItem, Me.SummaryToolStripMenuItem, Me.TestToolStripMenuItem, Me.PerformanceToolStripMenuItem})
    Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
    Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
    Me.ViewToolStripMenuItem.Text = "View"
    '
    'PropnetMapsToolStripMenuItem
    '
    Me.PropnetMapsToolStripMenuItem.Image = CType(resources.GetObject("PropnetMapsToolStripMenuItem.Image"), System.Drawing.Image)
    Me.PropnetMapsToolStripMenuItem.Name = "PropnetMapsToolStripMenuItem"
    Me.PropnetMapsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
    Me.PropnetMapsToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
    Me.PropnetMapsToolStripMenuItem.Text = "PropNET Web &Map"
    '
    'PropNETWebSiteToolStripMenuItem
    '
    Me.PropNETWebSiteToolStripMenuItem.Image = CType(resources.GetObject("PropNETWebSiteToolStripMenuItem.Image"), System.Drawing.Image)
    Me.PropNETWebSiteToolStripMenuItem.Name = "PropNETWebSiteToolStripMenuItem"
    Me.PropNETWebSiteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
    Me.PropNETWebSiteToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
    Me.PropNETWebSiteToolStripMenuItem.Text = "PropNET &Web Site"
    '
    'CatchesToolStripMenuItem
    '
    Me.CatchesToolStripMenuItem.Image = CType(resources.GetObject("CatchesToolStripMenuItem.Image"), System.Drawing.Image)
    Me.CatchesToolStripMenuItem.Name = "CatchesToolStripMenuItem"
    Me.CatchesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
    Me.CatchesToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
    Me.CatchesToolStripMenuItem.Text = "My CRC &Catches"
    '
    'FragmentsToolStripMenuItem
    '
    Me.FragmentsToolStripMenuItem.Image = CType(resources.GetObject("FragmentsToolStripMenuItem.Image"), System.Drawing.Image)
    Me.FragmentsToolStripMenuItem.Name = "FragmentsToolStripMenuItem"
    Me.FragmentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
    Me.FragmentsToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
    Me.FragmentsToolStripMenuItem.Text = "My Non-CRC &Fragments"
    '
    'LiveXCacheToolStripMenuItem
    '
    Me.LiveXCacheToolStripMenuItem.Image = CType(resources.GetObject("LiveXCacheToolStripMenuItem.Image"), System.Drawing.Image)
    Me.LiveXCacheToolStripMenuItem.Name = "LiveXCacheToolStripMenuItem"
    Me.LiveXCacheToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
    Me.LiveXCacheToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
    Me.LiveXCacheToolStripMenuItem.Text = "My &LiveX cache"
    '
    'LivexOutputToolStripMenuItem
    '
    Me.LivexOutputToolStripMenuItem.Enabled = False
    Me.LivexOutputToolStripMenuItem.Image = CType(resources.GetObject("LivexOutputToolStripMenuItem.Image"), System.Drawing.Image)
    Me.LivexOutputToolStripMenuItem.Name = "LivexOutputToolStripMenuItem"
    Me.LivexOutputToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
    Me.LivexOutputToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
    Me.LivexOutputToolStripMenuItem.Text = "&Output from LiveX"
    '
    'SocketErrorsToolStripMenuItem
    '
    Me.SocketErrorsToolStripMenuItem.Image = CType(resources.GetObject("SocketErrorsToolStripMenuItem.Image"), System.Drawing.Image)
    Me.SocketErrorsToolStripMenuItem.Name = "SocketErrorsToolStripMenuItem"
    Me.SocketErrorsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
    Me.SocketErrorsToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
    Me.SocketErrorsToolStripMenuItem.Text = "My Socket &Errors"
    '
    'RobotLogToolStripMenuItem
    '
    Me.RobotLogToolStripMenuItem.Image = CType(resources.GetObject("RobotLogToolStripMenuItem.Image"), System.Drawing.Image)
    Me.RobotLogToolStripMenuItem.Name = "RobotLogToolStripMenuItem"
    Me.RobotLogToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys)
    Me.RobotLogToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
    Me.RobotLogToolStripMenuItem.Text = "Robot Log"
    '
    'SplashToolStripMenuItem
    '
    Me.SplashToolStripMenuItem.Name = "SplashToolStripMenuItem"
    Me.SplashToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
    Me.SplashToolStripMenuItem.Text = "splash"
    Me.SplashToolStripMenuItem.Visible = False
    '
    'SummaryToolStripMenuItem
    '
    Me.SummaryToolStripMenuItem.Name = "SummaryToolStripMenuItem"
    Me.SummaryToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
    Me.SummaryToolStripMenuItem.Text = "Summary"
    Me.SummaryToolStripMenuItem.Visible = False
    '
    'TestToolStripMenuItem
    '
    Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
    Me.TestToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
    Me.TestToolStripMenuItem.Text = "test"
    Me.TestToolStripMenuItem.Visible = False
    '
    'PerformanceToolStripMenuItem
    '
    Me.PerformanceToolStripMenuItem.Name = "PerformanceToolStripMenuItem"
    Me.PerformanceToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
    Me.PerformanceToolStripMenuItem.Text = "Performance"
    Me.PerformanceToolStripMenuItem.Visible = False
    '
    'ModeToolStripMenuItem
    '
    Me.ModeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PSK31ToolStripMenuItem, Me.QPSK31USBToolStripMenuItem, Me.QPSK31LSBToolStripMenuItem, Me.PSK63ToolStripMenuItem, Me.QPSK63USBToolStripMenuItem, Me.QPSK63LSBToolStripMenuItem})
    Me.ModeToolStripMenuItem.Name = "ModeToolStripMenuItem"
    Me.ModeToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
    Me.ModeToolStripMenuItem.Text = "&Mode"
    Me.ModeToolStripMenuItem.Visible = False
    '
    'PSK31ToolStripMenuItem
    '
    Me.PSK31ToolStripMenuItem.Checked = True
    Me.PSK31ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
    Me.PSK31ToolStripMenuItem.Name = "PSK31ToolStripMenuItem"
    Me.PSK31ToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
    Me.PSK31ToolStripMenuItem.Tag = "0"
    Me.PSK31ToolStripMenuItem.Text = "PSK&31"
    '
    'QPSK31USBToolStripMenuItem
    '
    Me.QPSK31USBToolStripMenuItem.Name = "QPSK31USBToolStripMenuItem"
    Me.QPSK31USBToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
    Me.QPSK31USBToolStripMenuItem.Tag = "1"
    Me.QPSK31USBToolStripMenuItem.Text = "&QPSK31 USB"
    '
    'QPSK31LSBToolStripMenuItem
    '
    Me.QPSK31LSBToolStripMenuItem.Name = "QPSK31LSBToolStripMenuItem"
    Me.QPSK31LSBToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
    Me.QPSK31LSBToolStripMenuItem.Tag = "2"
    Me.QPSK31LSBToolStripMenuItem.Text = "QPSK31 &LSB"
    '
    'PSK63ToolStripMenuItem
    '
    Me.PSK63ToolStripMenuItem.Name = "PSK63ToolStripMenuItem"
    Me.PSK63ToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
    Me.PSK63ToolStripMenuItem.Tag = "8"
    Me.PSK63ToolStripMenuItem.Text = "PSK&63"
    '
    'QPSK63USBToolStripMenuItem
    '
    Me.QPSK63USBToolStripMenuItem.Name = "QPSK63USBToolStripMenuItem"
    Me.QPSK63USBToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
    Me.QPSK63USBToolStripMenuItem.Tag = "9"
    Me.QPSK63USBToolStripMenuItem.Text = "QPSK63 &USB"
    '
    'QPSK63LSBToolStripMenuItem
    '
    Me.QPSK63LSBToolStripMenuItem.Name = "QPSK63LSBToolStripMenuItem"
    Me.QPSK63LSBToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
    Me.QPSK63LSBToolStripMenuItem.Tag = "10"
    Me.QPSK63LSBToolStripMenuItem.Text = "Q&PSK63 LSB"
    '
    'HelpToolStripMenuItem
    '
    Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UsersGuideToolStripMenuItem, Me.AboutToolStripMenuItem})
    Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
    Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
    Me.HelpToolStripMenuItem.Text = "&Help"
    '
    'UsersGuideToolStripMenuItem
    '
    Me.UsersGuideToolStripMenuItem.Image = CType(resources.GetObject("UsersGuideToolStripMenuItem.Image"), System.Drawing.Image)
    Me.UsersGuideToolStripMenuItem.Name = "UsersGuideToolStripMenuItem"
    Me.UsersGuideToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F10
    Me.UsersGuideToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
    Me.UsersGuideToolStripMenuItem.Text = "Users Guide"
    '
    'AboutToolStripMenuItem
    '
    Me.AboutToolStripMenuItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
    Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
    Me.AboutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F10), System.Windows.Forms.Keys)
    Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
    Me.AboutToolStripMenuItem.Text = "About..."
    '
    'Timer1
    '
    Me.Timer1.Enabled = True
    Me.Timer1.Interval = 128
    '
    'Panel2
    '
    Me.Panel2.BackColor = System.Drawing.Color.Transparent
    Me.Panel2.Controls.Add(Me.Panel7)
    Me.Panel2.Controls.Add(Me.layout2)
    Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel2.Location = New System.Drawing.Point(3, 16)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(947, 421)
    Me.Panel2.TabIndex = 4
    '
    'Panel7
    '
    Me.Panel7.BackColor = System.Drawing.Color.Transparent
    Me.Panel7.Controls.Add(Me.TableLayoutPanel2)
    Me.Panel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Panel7.Location = New System.Drawing.Point(40, 30)
    Me.Panel7.Name = "Panel7"
    Me.Panel7.Size = New System.Drawing.Size(200, 200)
    Me.Panel7.TabIndex = 5
    Me.Panel7.Visible = False
    '
    'TableLayoutPanel2
    '
    Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
    Me.TableLayoutPanel2.ColumnCount = 14
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel2.Controls.Add(Me.edcallsign, 0, 1)
    Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.Label4, 1, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.edname, 1, 1)
    Me.TableLayoutPanel2.Controls.Add(Me.Label5, 2, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.Label6, 3, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.edrstsnt, 2, 1)
    Me.TableLayoutPanel2.Controls.Add(Me.edrstrcvd, 3, 1)
    Me.TableLayoutPanel2.Controls.Add(Me.btnLog, 12, 1)
    Me.TableLayoutPanel2.Controls.Add(Me.edqth, 5, 1)
    Me.TableLayoutPanel2.Controls.Add(Me.edcomments, 6, 1)
    Me.TableLayoutPanel2.Controls.Add(Me.Label7, 5, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.Label8, 7, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.Label9, 4, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.cboBand, 4, 1)
    Me.TableLayoutPanel2.Controls.Add(Me.Panel3, 0, 2)
    Me.TableLayoutPanel2.Controls.Add(Me.Panel4, 0, 3)
    Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 4)
    Me.TableLayoutPanel2.Controls.Add(Me.btnClear, 13, 1)
    Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
    Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(1)
    Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
    Me.TableLayoutPanel2.RowCount = 6
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
    Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 200)
    Me.TableLayoutPanel2.TabIndex = 0
    '
    'edcallsign
    '
    Me.edcallsign.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.edcallsign.Dock = System.Windows.Forms.DockStyle.Top
    Me.edcallsign.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.edcallsign.Location = New System.Drawing.Point(3, 16)
    Me.edcallsign.Name = "edcallsign"
    Me.edcallsign.Size = New System.Drawing.Size(60, 20)
    Me.edcallsign.TabIndex = 0
    '
    'Label3
    '
    Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(3, 0)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(51, 13)
    Me.Label3.TabIndex = 14
    Me.Label3.Text = "Callsign"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
    '
    'Label4
    '
    Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label4.AutoSize = True
    Me.Label4.Location = New System.Drawing.Point(69, 0)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(39, 13)
    Me.Label4.TabIndex = 15
    Me.Label4.Text = "Name"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
    '
    'edname
    '
    Me.edname.Dock = System.Windows.Forms.DockStyle.Top
    Me.edname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.edname.Location = New System.Drawing.Point(69, 16)
    Me.edname.Name = "edname"
    Me.edname.Size = New System.Drawing.Size(75, 20)
    Me.edname.TabIndex = 1
    '
    'Label5
    '
    Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(150, 0)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(49, 13)
    Me.Label5.TabIndex = 17
    Me.Label5.Text = "Rst Snt"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
    '
    'Label6
    '
    Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label6.AutoSize = True
    Me.Label6.Location = New System.Drawing.Point(205, 0)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(53, 13)
    Me.Label6.TabIndex = 18
    Me.Label6.Text = "Rst Rcv"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
    '
    'edrstsnt
    '
    Me.edrstsnt.Dock = System.Windows.Forms.DockStyle.Top
    Me.edrstsnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.edrstsnt.Location = New System.Drawing.Point(150, 16)
    Me.edrstsnt.Name = "edrstsnt"
    Me.edrstsnt.Size = New System.Drawing.Size(49, 20)
    Me.edrstsnt.TabIndex = 2
    '
    'edrstrcvd
    '
    Me.edrstrcvd.Dock = System.Windows.Forms.DockStyle.Top
    Me.edrstrcvd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.edrstrcvd.Location = New System.Drawing.Point(205, 16)
    Me.edrstrcvd.Name = "edrstrcvd"
    Me.edrstrcvd.Size = New System.Drawing.Size(53, 20)
    Me.edrstrcvd.TabIndex = 3
    '
    'btnLog
    '
    Me.btnLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnLog.Location = New System.Drawing.Point(58, 16)
    Me.btnLog.Name = "btnLog"
    Me.btnLog.Size = New System.Drawing.Size(64, 21)
    Me.btnLog.TabIndex = 8
    Me.btnLog.Text = "Log QSO"
    Me.btnLog.UseVisualStyleBackColor = True
    '
    'edqth
    '
    Me.edqth.Dock = System.Windows.Forms.DockStyle.Top
    Me.edqth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.edqth.Location = New System.Drawing.Point(330, 16)
    Me.edqth.Name = "edqth"
    Me.edqth.Size = New System.Drawing.Size(130, 20)
    Me.edqth.TabIndex = 5
    '
    'edcomments
    '
    Me.TableLayoutPanel2.SetColumnSpan(Me.edcomments, 6)
    Me.edcomments.Dock = System.Windows.Forms.DockStyle.Fill
    Me.edcomments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.edcomments.Location = New System.Drawing.Point(466, 16)
    Me.edcomments.Name = "edcomments"
    Me.edcomments.Size = New System.Drawing.Size(1, 20)
    Me.edcomments.TabIndex = 6
    '
    'Label7
    '
    Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label7.AutoSize = True
    Me.Label7.Location = New System.Drawing.Point(330, 0)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(33, 13)
    Me.Label7.TabIndex = 25
    Me.Label7.Text = "QTH"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
    '
    'Label8
    '
    Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label8.AutoSize = True
    Me.TableLayoutPanel2.SetColumnSpan(Me.Label8, 2)
    Me.Label8.Location = New System.Drawing.Point(466, 0)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(1, 13)
    Me.Label8.TabIndex = 26
    Me.Label8.Text = "Comments"
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
    '
    'Label9
    '
    Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label9.AutoSize = True
    Me.Label9.Location = New System.Drawing.Point(264, 0)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(36, 13)
    Me.Label9.TabIndex = 27
    Me.Label9.Text = "Band"
    '
    'cboBand
    '
    Me.cboBand.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cboBand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cboBand.FormattingEnabled = True
    Me.cboBand.Items.AddRange(New Object() {"160M", "80M", "40M", "30M", "20M", "17M", "15M", "12M", "10M", "6M", "2M", "70cm", "23cm"})
    Me.cboBand.Location = New System.Drawing.Point(264, 16)
    Me.cboBand.Name = "cboBand"
    Me.cboBand.Size = New System.Drawing.Size(60, 21)
    Me.cboBand.TabIndex = 4
    '
    'Panel3
    '
    Me.TableLayoutPanel2.SetColumnSpan(Me.Panel3, 14)
    Me.Panel3.Controls.Add(Me.RxBuf)
    Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel3.Location = New System.Drawing.Point(3, 43)
    Me.Panel3.Name = "Panel3"
    Me.Panel3.Size = New System.Drawing.Size(194, 61)
    Me.Panel3.TabIndex = 32
    '
    'RxBuf
    '
    Me.RxBuf.Dock = System.Windows.Forms.DockStyle.Fill
    Me.RxBuf.Location = New System.Drawing.Point(0, 0)
    Me.RxBuf.Multiline = True
    Me.RxBuf.Name = "RxBuf"
    Me.RxBuf.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.RxBuf.Size = New System.Drawing.Size(194, 61)
    Me.RxBuf.TabIndex = 0
    Me.RxBuf.WordWrap = False
    '
    'Panel4
    '
    Me.TableLayoutPanel2.SetColumnSpan(Me.Panel4, 14)
    Me.Panel4.Controls.Add(Me.TXBuf)
    Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel4.Location = New System.Drawing.Point(3, 110)
    Me.Panel4.Name = "Panel4"
    Me.Panel4.Size = New System.Drawing.Size(194, 30)
    Me.Panel4.TabIndex = 33
    '
    'TXBuf
    '
    Me.TXBuf.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TXBuf.Location = New System.Drawing.Point(0, 0)
    Me.TXBuf.Multiline = True
    Me.TXBuf.Name = "TXBuf"
    Me.TXBuf.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.TXBuf.Size = New System.Drawing.Size(194, 30)
    Me.TXBuf.TabIndex = 0
    '
    'Panel1
    '
    Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.TableLayoutPanel2.SetColumnSpan(Me.Panel1, 14)
    Me.Panel1.Controls.Add(Me.smeter9)
    Me.Panel1.Controls.Add(Me.PictureBox1)
    Me.Panel1.Controls.Add(Me.RadioButton3)
    Me.Panel1.Controls.Add(Me.RadioButton2)
    Me.Panel1.Controls.Add(Me.RadioButton1)
    Me.Panel1.Controls.Add(Me.btnMacro0)
    Me.Panel1.Controls.Add(Me.btnMacro1)
    Me.Panel1.Controls.Add(Me.btnMacro2)
    Me.Panel1.Controls.Add(Me.btnMacro3)
    Me.Panel1.Controls.Add(Me.btnMacro4)
    Me.Panel1.Controls.Add(Me.btnMacro5)
    Me.Panel1.Controls.Add(Me.btnMacro6)
    Me.Panel1.Controls.Add(Me.btnMacro7)
    Me.Panel1.Controls.Add(Me.btnMacro8)
    Me.Panel1.Controls.Add(Me.btnMacro9)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel1.Location = New System.Drawing.Point(0, 143)
    Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
    Me.Panel1.Name = "Panel1"
    Me.TableLayoutPanel2.SetRowSpan(Me.Panel1, 2)
    Me.Panel1.Size = New System.Drawing.Size(200, 57)
    Me.Panel1.TabIndex = 34
    '
    'smeter9
    '
    Me.smeter9.BackColor = System.Drawing.Color.Black
    Me.smeter9.Dock = System.Windows.Forms.DockStyle.Left
    Me.smeter9.Location = New System.Drawing.Point(0, 0)
    Me.smeter9.Name = "smeter9"
    Me.smeter9.Size = New System.Drawing.Size(20, 53)
    Me.smeter9.TabIndex = 50
    Me.smeter9.Tag = "0"
    '
    'PictureBox1
    '
    Me.PictureBox1.Location = New System.Drawing.Point(447, 1)
    Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(51, 51)
    Me.PictureBox1.TabIndex = 49
    Me.PictureBox1.TabStop = False
    '
    'RadioButton3
    '
    Me.RadioButton3.AutoSize = True
    Me.RadioButton3.Location = New System.Drawing.Point(409, 34)
    Me.RadioButton3.Name = "RadioButton3"
    Me.RadioButton3.Size = New System.Drawing.Size(32, 17)
    Me.RadioButton3.TabIndex = 47
    Me.RadioButton3.Text = "3"
    Me.ToolTip1.SetToolTip(Me.RadioButton3, "Selects Macro Bank 3")
    Me.RadioButton3.UseVisualStyleBackColor = True
    '
    'RadioButton2
    '
    Me.RadioButton2.AutoSize = True
    Me.RadioButton2.Location = New System.Drawing.Point(409, 18)
    Me.RadioButton2.Name = "RadioButton2"
    Me.RadioButton2.Size = New System.Drawing.Size(32, 17)
    Me.RadioButton2.TabIndex = 46
    Me.RadioButton2.Text = "2"
    Me.ToolTip1.SetToolTip(Me.RadioButton2, "Selects Macro Bank 2")
    Me.RadioButton2.UseVisualStyleBackColor = True
    '
    'RadioButton1
    '
    Me.RadioButton1.AutoSize = True
    Me.RadioButton1.Checked = True
    Me.RadioButton1.Location = New System.Drawing.Point(409, 1)
    Me.RadioButton1.Name = "RadioButton1"
    Me.RadioButton1.Size = New System.Drawing.Size(32, 17)
    Me.RadioButton1.TabIndex = 45
    Me.RadioButton1.TabStop = True
    Me.RadioButton1.Text = "1"
    Me.ToolTip1.SetToolTip(Me.RadioButton1, "Selects Macro Bank 1")
    Me.RadioButton1.UseVisualStyleBackColor = True
    '
    'btnMacro0
    '
    Me.btnMacro0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnMacro0.Location = New System.Drawing.Point(29, 3)
    Me.btnMacro0.Margin = New System.Windows.Forms.Padding(1)
    Me.btnMacro0.Name = "btnMacro0"
    Me.btnMacro0.Size = New System.Drawing.Size(74, 24)
    Me.btnMacro0.TabIndex = 36
    Me.btnMacro0.TabStop = False
    Me.btnMacro0.Tag = "0"
    Me.btnMacro0.Text = "Button1"
    Me.ToolTip1.SetToolTip(Me.btnMacro0, "Right click to edit")
    Me.btnMacro0.UseVisualStyleBackColor = True
    '
    'btnMacro1
    '
    Me.btnMacro1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnMacro1.Location = New System.Drawing.Point(105, 3)
    Me.btnMacro1.Margin = New System.Windows.Forms.Padding(1)
    Me.btnMacro1.Name = "btnMacro1"
    Me.btnMacro1.Size = New System.Drawing.Size(74, 24)
    Me.btnMacro1.TabIndex = 37
    Me.btnMacro1.TabStop = False
    Me.btnMacro1.Tag = "1"
    Me.btnMacro1.Text = "Button2"
    Me.ToolTip1.SetToolTip(Me.btnMacro1, "Right click to edit")
    Me.btnMacro1.UseVisualStyleBackColor = True
    '
    'btnMacro2
    '
    Me.btnMacro2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnMacro2.Location = New System.Drawing.Point(181, 3)
    Me.btnMacro2.Margin = New System.Windows.Forms.Padding(1)
    Me.btnMacro2.Name = "btnMacro2"
    Me.btnMacro2.Size = New System.Drawing.Size(74, 24)
    Me.btnMacro2.TabIndex = 38
    Me.btnMacro2.TabStop = False
    Me.btnMacro2.Tag = "2"
    Me.btnMacro2.Text = "Button3"
    Me.ToolTip1.SetToolTip(Me.btnMacro2, "Right click to edit")
    Me.btnMacro2.UseVisualStyleBackColor = True
    '
    'btnMacro3
    '
    Me.btnMacro3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnMacro3.Location = New System.Drawing.Point(256, 3)
    Me.btnMacro3.Margin = New System.Windows.Forms.Padding(1)
    Me.btnMacro3.Name = "btnMacro3"
    Me.btnMacro3.Size = New System.Drawing.Size(74, 24)
    Me.btnMacro3.TabIndex = 35
    Me.btnMacro3.TabStop = False
    Me.btnMacro3.Tag = "3"
    Me.btnMacro3.Text = "Button4"
    Me.ToolTip1.SetToolTip(Me.btnMacro3, "Right click to edit")
    Me.btnMacro3.UseVisualStyleBackColor = True
    '
    'btnMacro4
    '
    Me.btnMacro4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnMacro4.Location = New System.Drawing.Point(331, 3)
    Me.btnMacro4.Margin = New System.Windows.Forms.Padding(1)
    Me.btnMacro4.Name = "btnMacro4"
    Me.btnMacro4.Size = New System.Drawing.Size(74, 24)
    Me.btnMacro4.TabIndex = 39
    Me.btnMacro4.TabStop = False
    Me.btnMacro4.Tag = "4"
    Me.btnMacro4.Text = "Button5"
    Me.ToolTip1.SetToolTip(Me.btnMacro4, "Right click to edit")
    Me.btnMacro4.UseVisualStyleBackColor = True
    '
    'btnMacro5
    '
    Me.btnMacro5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnMacro5.Location = New System.Drawing.Point(29, 28)
    Me.btnMacro5.Margin = New System.Windows.Forms.Padding(1)
    Me.btnMacro5.Name = "btnMacro5"
    Me.btnMacro5.Size = New System.Drawing.Size(74, 24)
    Me.btnMacro5.TabIndex = 40
    Me.btnMacro5.TabStop = False
    Me.btnMacro5.Tag = "5"
    Me.btnMacro5.Text = "Button6"
    Me.ToolTip1.SetToolTip(Me.btnMacro5, "Right click to edit")
    Me.btnMacro5.UseVisualStyleBackColor = True
    '
    'btnMacro6
    '
    Me.btnMacro6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnMacro6.Location = New System.Drawing.Point(105, 28)
    Me.btnMacro6.Margin = New System.Windows.Forms.Padding(1)
    Me.btnMacro6.Name = "btnMacro6"
    Me.btnMacro6.Size = New System.Drawing.Size(74, 24)
    Me.btnMacro6.TabIndex = 41
    Me.btnMacro6.TabStop = False
    Me.btnMacro6.Tag = "6"
    Me.btnMacro6.Text = "Button7"
    Me.ToolTip1.SetToolTip(Me.btnMacro6, "Right click to edit")
    Me.btnMacro6.UseVisualStyleBackColor = True
    '
    'btnMacro7
    '
    Me.btnMacro7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnMacro7.Location = New System.Drawing.Point(181, 28)
    Me.btnMacro7.Margin = New System.Windows.Forms.Padding(1)
    Me.btnMacro7.Name = "btnMacro7"
    Me.btnMacro7.Size = New System.Drawing.Size(74, 24)
    Me.btnMacro7.TabIndex = 42
    Me.btnMacro7.TabStop = False
    Me.btnMacro7.Tag = "7"
    Me.btnMacro7.Text = "Button8"
    Me.ToolTip1.SetToolTip(Me.btnMacro7, "Right click to edit")
    Me.btnMacro7.UseVisualStyleBackColor = True
    '
    'btnMacro8
    '
    Me.btnMacro8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnMacro8.Location = New System.Drawing.Point(257, 28)
    Me.btnMacro8.Margin = New System.Windows.Forms.Padding(1)
    Me.btnMacro8.Name = "btnMacro8"
    Me.btnMacro8.Size = New System.Drawing.Size(74, 24)
    Me.btnMacro8.TabIndex = 43
    Me.btnMacro8.TabStop = False
    Me.btnMacro8.Tag = "8"
    Me.btnMacro8.Text = "Button9"
    Me.ToolTip1.SetToolTip(Me.btnMacro8, "Right click to edit")
    Me.btnMacro8.UseVisualStyleBackColor = True
    '
    'btnMacro9
    '
    Me.btnMacro9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnMacro9.Location = New System.Drawing.Point(333, 28)
    Me.btnMacro9.Margin = New System.Windows.Forms.Padding(1)
    Me.btnMacro9.Name = "btnMacro9"
    Me.btnMacro9.Size = New System.Drawing.Size(74, 24)
    Me.btnMacro9.TabIndex = 44
    Me.btnMacro9.TabStop = False
    Me.btnMacro9.Tag = "9"
    Me.btnMacro9.Text = "Button10"
    Me.ToolTip1.SetToolTip(Me.btnMacro9, "Right click to edit")
    Me.btnMacro9.UseVisualStyleBackColor = True
    '
    'btnClear
    '
    Me.btnClear.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.btnClear.Location = New System.Drawing.Point(128, 16)
    Me.btnClear.Name = "btnClear"
    Me.btnClear.Size = New System.Drawing.Size(69, 21)
    Me.btnClear.TabIndex = 7
    Me.btnClear.Text = "Clear"
    Me.btnClear.UseVisualStyleBackColor = True
    '
    'layout2
    '
    Me.layout2.BackColor = System.Drawing.SystemColors.Control
    Me.layout2.ColumnCount = 9
    Me.layout2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
    Me.layout2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
    Me.layout2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
    Me.layout2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
    Me.layout2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
    Me.layout2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
    Me.layout2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
    Me.layout2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
    Me.layout2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
    Me.layout2.Controls.Add(Me.freq8, 6, 4)
    Me.layout2.Controls.Add(Me.freq7, 3, 4)
    Me.layout2.Controls.Add(Me.freq6, 0, 4)
    Me.layout2.Controls.Add(Me.freq5, 6, 2)
    Me.layout2.Controls.Add(Me.freq4, 3, 2)
    Me.layout2.Controls.Add(Me.freq3, 0, 2)
    Me.layout2.Controls.Add(Me.freq2, 6, 0)
    Me.layout2.Controls.Add(Me.freq1, 3, 0)
    Me.layout2.Controls.Add(Me.catch0, 2, 0)
    Me.layout2.Controls.Add(Me.catch1, 5, 0)
    Me.layout2.Controls.Add(Me.catch2, 8, 0)
    Me.layout2.Controls.Add(Me.catch3, 2, 2)
    Me.layout2.Controls.Add(Me.catch4, 5, 2)
    Me.layout2.Controls.Add(Me.catch5, 8, 2)
    Me.layout2.Controls.Add(Me.catch6, 2, 4)
    Me.layout2.Controls.Add(Me.catch7, 5, 4)
    Me.layout2.Controls.Add(Me.catch8, 8, 4)
    Me.layout2.Controls.Add(Me.freq0, 0, 0)
    Me.layout2.Controls.Add(Me.smeter0, 0, 1)
    Me.layout2.Controls.Add(Me.smeter1, 3, 1)
    Me.layout2.Controls.Add(Me.smeter2, 6, 1)
    Me.layout2.Controls.Add(Me.smeter5, 6, 3)
    Me.layout2.Controls.Add(Me.smeter4, 3, 3)
    Me.layout2.Controls.Add(Me.smeter3, 0, 3)
    Me.layout2.Controls.Add(Me.smeter6, 0, 5)
    Me.layout2.Controls.Add(Me.smeter7, 3, 5)
    Me.layout2.Controls.Add(Me.smeter8, 6, 5)
    Me.layout2.Controls.Add(Me.RxBuf0, 1, 1)
    Me.layout2.Controls.Add(Me.RxBuf1, 4, 1)
    Me.layout2.Controls.Add(Me.RxBuf2, 7, 1)
    Me.layout2.Controls.Add(Me.RxBuf3, 1, 3)
    Me.layout2.Controls.Add(Me.RxBuf4, 4, 3)
    Me.layout2.Controls.Add(Me.RxBuf5, 7, 3)
    Me.layout2.Controls.Add(Me.RxBuf6, 1, 5)
    Me.layout2.Controls.Add(Me.RxBuf7, 4, 5)
    Me.layout2.Controls.Add(Me.RxBuf8, 7, 5)
    Me.layout2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.layout2.Location = New System.Drawing.Point(0, 0)
    Me.layout2.Margin = New System.Windows.Forms.Padding(0)
    Me.layout2.Name = "layout2"
    Me.layout2.RowCount = 6
    Me.layout2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
    Me.layout2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
    Me.layout2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
    Me.layout2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
    Me.layout2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
    Me.layout2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
    Me.layout2.Size = New System.Drawing.Size(947, 421)
    Me.layout2.TabIndex = 0
    '
    'freq8
    '
    Me.freq8.BackColor = System.Drawing.Color.Black
    Me.layout2.SetColumnSpan(Me.freq8, 2)
    Me.freq8.Dock = System.Windows.Forms.DockStyle.Fill
    Me.freq8.ForeColor = System.Drawing.Color.Yellow
    Me.freq8.Location = New System.Drawing.Point(631, 281)
    Me.freq8.Margin = New System.Windows.Forms.Padding(1)
    Me.freq8.Name = "freq8"
    Me.freq8.Size = New System.Drawing.Size(38, 15)
    Me.freq8.TabIndex = 35
    '
    'freq7
    '
    Me.freq7.BackColor = System.Drawing.Color.Black
    Me.layout2.SetColumnSpan(Me.freq7, 2)
    Me.freq7.Dock = System.Windows.Forms.DockStyle.Fill
    Me.freq7.ForeColor = System.Drawing.Color.Yellow
    Me.freq7.Location = New System.Drawing.Point(316, 281)
    Me.freq7.Margin = New System.Windows.Forms.Padding(1)
    Me.freq7.Name = "freq7"
    Me.freq7.Size = New System.Drawing.Size(38, 15)
    Me.freq7.TabIndex = 34
    '
    'freq6
    '
    Me.freq6.BackColor = System.Drawing.Color.Black
    Me.layout2.SetColumnSpan(Me.freq6, 2)
    Me.freq6.Dock = System.Windows.Forms.DockStyle.Fill
    Me.freq6.ForeColor = System.Drawing.Color.Yellow
    Me.freq6.Location = New System.Drawing.Point(1, 281)
    Me.freq6.Margin = New System.Windows.Forms.Padding(1)
    Me.freq6.Name = "freq6"
    Me.freq6.Size = New System.Drawing.Size(38, 15)
    Me.freq6.TabIndex = 33
    '
    'freq5
    '
    Me.freq5.BackColor = System.Drawing.Color.Black
    Me.layout2.SetColumnSpan(Me.freq5, 2)
    Me.freq5.Dock = System.Windows.Forms.DockStyle.Fill
    Me.freq5.ForeColor = System.Drawing.Color.Yellow
    Me.freq5.Location = New System.Drawing.Point(631, 141)
    Me.freq5.Margin = New System.Windows.Forms.Padding(1)
    Me.freq5.Name = "freq5"
    Me.freq5.Size = New System.Drawing.Size(38, 15)
    Me.freq5.TabIndex = 32
    '
    'freq4
    '
    Me.freq4.BackColor = System.Drawing.Color.Black
    Me.layout2.SetColumnSpan(Me.freq4, 2)
    Me.freq4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.freq4.ForeColor = System.Drawing.Color.Yellow
    Me.freq4.Location = New System.Drawing.Point(316, 141)
    Me.freq4.Margin = New System.Windows.Forms.Padding(1)
    Me.freq4.Name = "freq4"
    Me.freq4.Size = New System.Drawing.Size(38, 15)
    Me.freq4.TabIndex = 31
    '
    'freq3
    '
    Me.freq3.BackColor = System.Drawing.Color.Black
    Me.layout2.SetColumnSpan(Me.freq3, 2)
    Me.freq3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.freq3.ForeColor = System.Drawing.Color.Yellow
    Me.freq3.Location = New System.Drawing.Point(1, 141)
    Me.freq3.Margin = New System.Windows.Forms.Padding(1)
    Me.freq3.Name = "freq3"
    Me.freq3.Size = New System.Drawing.Size(38, 15)
    Me.freq3.TabIndex = 30
    '
    'freq2
    '
    Me.freq2.BackColor = System.Drawing.Color.Black
    Me.layout2.SetColumnSpan(Me.freq2, 2)
    Me.freq2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.freq2.ForeColor = System.Drawing.Color.Yellow
    Me.freq2.Location = New System.Drawing.Point(631, 1)
    Me.freq2.Margin = New System.Windows.Forms.Padding(1)
    Me.freq2.Name = "freq2"
    Me.freq2.Size = New System.Drawing.Size(38, 15)
    Me.freq2.TabIndex = 29
    '
    'freq1
    '
    Me.freq1.BackColor = System.Drawing.Color.Black
    Me.layout2.SetColumnSpan(Me.freq1, 2)
    Me.freq1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.freq1.ForeColor = System.Drawing.Color.Yellow
    Me.freq1.Location = New System.Drawing.Point(316, 1)
    Me.freq1.Margin = New System.Windows.Forms.Padding(1)
    Me.freq1.Name = "freq1"
    Me.freq1.Size = New System.Drawing.Size(38, 15)
    Me.freq1.TabIndex = 28
    '
    'catch0
    '
    Me.catch0.AutoSize = True
    Me.catch0.BackColor = System.Drawing.Color.Black
    Me.catch0.Dock = System.Windows.Forms.DockStyle.Fill
    Me.catch0.ForeColor = System.Drawing.Color.White
    Me.catch0.Location = New System.Drawing.Point(41, 1)
    Me.catch0.Margin = New System.Windows.Forms.Padding(1)
    Me.catch0.Name = "catch0"
    Me.catch0.Size = New System.Drawing.Size(273, 15)
    Me.catch0.TabIndex = 0
    '
    'catch1
    '
    Me.catch1.AutoSize = True
    Me.catch1.BackColor = System.Drawing.Color.Black
    Me.catch1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.catch1.ForeColor = System.Drawing.Color.White
    Me.catch1.Location = New System.Drawing.Point(356, 1)
    Me.catch1.Margin = New System.Windows.Forms.Padding(1)
    Me.catch1.Name = "catch1"
    Me.catch1.Size = New System.Drawing.Size(273, 15)
    Me.catch1.TabIndex = 1
    '
    'catch2
    '
    Me.catch2.AutoSize = True
    Me.catch2.BackColor = System.Drawing.Color.Black
    Me.catch2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.catch2.ForeColor = System.Drawing.Color.White
    Me.catch2.Location = New System.Drawing.Point(671, 1)
    Me.catch2.Margin = New System.Windows.Forms.Padding(1)
    Me.catch2.Name = "catch2"
    Me.catch2.Size = New System.Drawing.Size(275, 15)
    Me.catch2.TabIndex = 2
    '
    'catch3
    '
    Me.catch3.AutoSize = True
    Me.catch3.BackColor = System.Drawing.Color.Black
    Me.catch3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.catch3.ForeColor = System.Drawing.Color.White
    Me.catch3.Location = New System.Drawing.Point(41, 141)
    Me.catch3.Margin = New System.Windows.Forms.Padding(1)
    Me.catch3.Name = "catch3"
    Me.catch3.Size = New System.Drawing.Size(273, 15)
    Me.catch3.TabIndex = 3
    '
    'catch4
    '
    Me.catch4.AutoSize = True
    Me.catch4.BackColor = System.Drawing.Color.Black
    Me.catch4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.catch4.ForeColor = System.Drawing.Color.White
    Me.catch4.Location = New System.Drawing.Point(356, 141)
    Me.catch4.Margin = New System.Windows.Forms.Padding(1)
    Me.catch4.Name = "catch4"
    Me.catch4.Size = New System.Drawing.Size(273, 15)
    Me.catch4.TabIndex = 4
    '
    'catch5
    '
    Me.catch5.AutoSize = True
    Me.catch5.BackColor = System.Drawing.Color.Black
    Me.catch5.Dock = System.Windows.Forms.DockStyle.Fill
    Me.catch5.ForeColor = System.Drawing.Color.White
    Me.catch5.Location = New System.Drawing.Point(670, 140)
    Me.catch5.Margin = New System.Windows.Forms.Padding(0)
    Me.catch5.Name = "catch5"
    Me.catch5.Size = New System.Drawing.Size(277, 17)
    Me.catch5.TabIndex = 5
    '
    'catch6
    '
    Me.catch6.AutoSize = True
    Me.catch6.BackColor = System.Drawing.Color.Black
    Me.catch6.Dock = System.Windows.Forms.DockStyle.Fill
    Me.catch6.ForeColor = System.Drawing.Color.White
    Me.catch6.Location = New System.Drawing.Point(41, 281)
    Me.catch6.Margin = New System.Windows.Forms.Padding(1)
    Me.catch6.Name = "catch6"
    Me.catch6.Size = New System.Drawing.Size(273, 15)
    Me.catch6.TabIndex = 6
    '
    'catch7
    '
    Me.catch7.AutoSize = True
    Me.catch7.BackColor = System.Drawing.Color.Black
    Me.catch7.Dock = System.Windows.Forms.DockStyle.Fill
    Me.catch7.ForeColor = System.Drawing.Color.White
    Me.catch7.Location = New System.Drawing.Point(355, 280)
    Me.catch7.Margin = New System.Windows.Forms.Padding(0)
    Me.catch7.Name = "catch7"
    Me.catch7.Size = New System.Drawing.Size(275, 17)
    Me.catch7.TabIndex = 7
    '
    'catch8
    '
    Me.catch8.AutoSize = True
    Me.catch8.BackColor = System.Drawing.Color.Black
    Me.catch8.Dock = System.Windows.Forms.DockStyle.Fill
    Me.catch8.ForeColor = System.Drawing.Color.White
    Me.catch8.Location = New System.Drawing.Point(671, 281)
    Me.catch8.Margin = New System.Windows.Forms.Padding(1)
    Me.catch8.Name = "catch8"
    Me.catch8.Size = New System.Drawing.Size(275, 15)
    Me.catch8.TabIndex = 8
    '
    'freq0
    '
    Me.freq0.BackColor = System.Drawing.Color.Black
    Me.layout2.SetColumnSpan(Me.freq0, 2)
    Me.freq0.Dock = System.Windows.Forms.DockStyle.Fill
    Me.freq0.ForeColor = System.Drawing.Color.Yellow
    Me.freq0.Location = New System.Drawing.Point(1, 1)
    Me.freq0.Margin = New System.Windows.Forms.Padding(1)
    Me.freq0.Name = "freq0"
    Me.freq0.Size = New System.Drawing.Size(38, 15)
    Me.freq0.TabIndex = 27
    '
    'smeter0
    '
    Me.smeter0.BackColor = System.Drawing.Color.Black
    Me.smeter0.Dock = System.Windows.Forms.DockStyle.Fill
    Me.smeter0.Location = New System.Drawing.Point(0, 17)
    Me.smeter0.Margin = New System.Windows.Forms.Padding(0)
    Me.smeter0.Name = "smeter0"
    Me.smeter0.Size = New System.Drawing.Size(10, 123)
    Me.smeter0.TabIndex = 54
    Me.smeter0.Tag = "0"
    '
    'smeter1
    '
    Me.smeter1.BackColor = System.Drawing.Color.Black
    Me.smeter1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.smeter1.Location = New System.Drawing.Point(315, 17)
    Me.smeter1.Margin = New System.Windows.Forms.Padding(0)
    Me.smeter1.Name = "smeter1"
    Me.smeter1.Size = New System.Drawing.Size(10, 123)
    Me.smeter1.TabIndex = 55
    Me.smeter1.Tag = "1"
    '
    'smeter2
    '
    Me.smeter2.BackColor = System.Drawing.Color.Black
    Me.smeter2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.smeter2.Location = New System.Drawing.Point(630, 17)
    Me.smeter2.Margin = New System.Windows.Forms.Padding(0)
    Me.smeter2.Name = "smeter2"
    Me.smeter2.Size = New System.Drawing.Size(10, 123)
    Me.smeter2.TabIndex = 56
    Me.smeter2.Tag = "2"
    '
    'smeter5
    '
    Me.smeter5.BackColor = System.Drawing.Color.Black
    Me.smeter5.Dock = System.Windows.Forms.DockStyle.Fill
    Me.smeter5.Location = New System.Drawing.Point(630, 157)
    Me.smeter5.Margin = New System.Windows.Forms.Padding(0)
    Me.smeter5.Name = "smeter5"
    Me.smeter5.Size = New System.Drawing.Size(10, 123)
    Me.smeter5.TabIndex = 57
    Me.smeter5.Tag = "5"
    '
    'smeter4
    '
    Me.smeter4.BackColor = System.Drawing.Color.Black
    Me.smeter4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.smeter4.Location = New System.Drawing.Point(315, 157)
    Me.smeter4.Margin = New System.Windows.Forms.Padding(0)
    Me.smeter4.Name = "smeter4"
    Me.smeter4.Size = New System.Drawing.Size(10, 123)
    Me.smeter4.TabIndex = 58
    Me.smeter4.Tag = "4"
    '
    'smeter3
    '
    Me.smeter3.BackColor = System.Drawing.Color.Black
    Me.smeter3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.smeter3.Location = New System.Drawing.Point(0, 157)
    Me.smeter3.Margin = New System.Windows.Forms.Padding(0)
    Me.smeter3.Name = "smeter3"
    Me.smeter3.Size = New System.Drawing.Size(10, 123)
    Me.smeter3.TabIndex = 59
    Me.smeter3.Tag = "3"
    '
    'smeter6
    '
    Me.smeter6.BackColor = System.Drawing.Color.Black
    Me.smeter6.Dock = System.Windows.Forms.DockStyle.Fill
    Me.smeter6.Location = New System.Drawing.Point(0, 297)
    Me.smeter6.Margin = New System.Windows.Forms.Padding(0)
    Me.smeter6.Name = "smeter6"
    Me.smeter6.Size = New System.Drawing.Size(10, 124)
    Me.smeter6.TabIndex = 60
    Me.smeter6.Tag = "6"
    '
    'smeter7
    '
    Me.smeter7.BackColor = System.Drawing.Color.Black
    Me.smeter7.Dock = System.Windows.Forms.DockStyle.Fill
    Me.smeter7.Location = New System.Drawing.Point(315, 297)
    Me.smeter7.Margin = New System.Windows.Forms.Padding(0)
    Me.smeter7.Name = "smeter7"
    Me.smeter7.Size = New System.Drawing.Size(10, 124)
    Me.smeter7.TabIndex = 61
    Me.smeter7.Tag = "7"
    '
    'smeter8
    '
    Me.smeter8.BackColor = System.Drawing.Color.Black
    Me.smeter8.Dock = System.Windows.Forms.DockStyle.Fill
    Me.smeter8.Location = New System.Drawing.Point(630, 297)
    Me.smeter8.Margin = New System.Windows.Forms.Padding(0)
    Me.smeter8.Name = "smeter8"
    Me.smeter8.Size = New System.Drawing.Size(10, 124)
    Me.smeter8.TabIndex = 62
    Me.smeter8.Tag = "8"
    '
    'RxBuf0
    '
    Me.layout2.SetColumnSpan(Me.RxBuf0, 2)
    Me.RxBuf0.Dock = System.Windows.Forms.DockStyle.Fill
    Me.RxBuf0.Location = New System.Drawing.Point(13, 20)
    Me.RxBuf0.Multiline = True
    Me.RxBuf0.Name = "RxBuf0"
    Me.RxBuf0.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.RxBuf0.Size = New System.Drawing.Size(299, 117)
    Me.RxBuf0.TabIndex = 63
    Me.RxBuf0.WordWrap = False
    '
    'RxBuf1
    '
    Me.layout2.SetColumnSpan(Me.RxBuf1, 2)
    Me.RxBuf1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.RxBuf1.Location = New System.Drawing.Point(328, 20)
    Me.RxBuf1.Multiline = True
    Me.RxBuf1.Name = "RxBuf1"
    Me.RxBuf1.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.RxBuf1.Size = New System.Drawing.Size(299, 117)
    Me.RxBuf1.TabIndex = 64
    Me.RxBuf1.WordWrap = False
    '
    'RxBuf2
    '
    Me.layout2.SetColumnSpan(Me.RxBuf2, 2)
    Me.RxBuf2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.RxBuf2.Location = New System.Drawing.Point(643, 20)
    Me.RxBuf2.Multiline = True
    Me.RxBuf2.Name = "RxBuf2"
    Me.RxBuf2.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.RxBuf2.Size = New System.Drawing.Size(301, 117)
    Me.RxBuf2.TabIndex = 65
    Me.RxBuf2.WordWrap = False
    '
    'RxBuf3
    '
    Me.layout2.SetColumnSpan(Me.RxBuf3, 2)
    Me.RxBuf3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.RxBuf3.Location = New System.Drawing.Point(13, 160)
    Me.RxBuf3.Multiline = True
    Me.RxBuf3.Name = "RxBuf3"
    Me.RxBuf3.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.RxBuf3.Size = New System.Drawing.Size(299, 117)
    Me.RxBuf3.TabIndex = 66
    Me.RxBuf3.WordWrap = False
    '
    'RxBuf4
    '
    Me.layout2.SetColumnSpan(Me.RxBuf4, 2)
    Me.RxBuf4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.RxBuf4.Location = New System.Drawing.Point(328, 160)
    Me.RxBuf4.Multiline = True
    Me.RxBuf4.Name = "RxBuf4"
    Me.RxBuf4.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.RxBuf4.Size = New System.Drawing.Size(299, 117)
    Me.RxBuf4.TabIndex = 67
    Me.RxBuf4.WordWrap = False
    '
    'RxBuf5
    '
    Me.layout2.SetColumnSpan(Me.RxBuf5, 2)
    Me.RxBuf5.Dock = System.Windows.Forms.DockStyle.Fill
    Me.RxBuf5.Location = New System.Drawing.Point(643, 160)
    Me.RxBuf5.Multiline = True
    Me.RxBuf5.Name = "RxBuf5"
    Me.RxBuf5.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.RxBuf5.Size = New System.Drawing.Size(301, 117)
    Me.RxBuf5.TabIndex = 68
    Me.RxBuf5.WordWrap = False
    '
    'RxBuf6
    '
    Me.layout2.SetColumnSpan(Me.RxBuf6, 2)
    Me.RxBuf6.Dock = System.Windows.Forms.DockStyle.Fill
    Me.RxBuf6.Location = New System.Drawing.Point(13, 300)
    Me.RxBuf6.Multiline = True
    Me.RxBuf6.Name = "RxBuf6"
    Me.RxBuf6.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.RxBuf6.Size = New System.Drawing.Size(299, 118)
    Me.RxBuf6.TabIndex = 69
    Me.RxBuf6.WordWrap = False
    '
    'RxBuf7
    '
    Me.layout2.SetColumnSpan(Me.RxBuf7, 2)
    Me.RxBuf7.Dock = System.Windows.Forms.DockStyle.Fill
    Me.RxBuf7.Location = New System.Drawing.Point(328, 300)
    Me.RxBuf7.Multiline = True
    Me.RxBuf7.Name = "RxBuf7"
    Me.RxBuf7.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.RxBuf7.Size = New System.Drawing.Size(299, 118)
    Me.RxBuf7.TabIndex = 70
    Me.RxBuf7.WordWrap = False
    '
    'RxBuf8
    '
    Me.layout2.SetColumnSpan(Me.RxBuf8, 2)
    Me.RxBuf8.Dock = System.Windows.Forms.DockStyle.Fill
    Me.RxBuf8.Location = New System.Drawing.Point(643, 300)
    Me.RxBuf8.Multiline = True
    Me.RxBuf8.Name = "RxBuf8"
    Me.RxBuf8.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.RxBuf8.Size = New System.Drawing.Size(301, 118)
    Me.RxBuf8.TabIndex = 71
    Me.RxBuf8.WordWrap = False
    '
    'pnlDisplay
    '
    Me.pnlDisplay.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.pnlDisplay.BackColor = System.Drawing.Color.Transparent
    Me.pnlDisplay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.pnlDisplay.Controls.Add(Me.TableLayoutPanel5)
    Me.pnlDisplay.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pnlDisplay.Location = New System.Drawing.Point(0, 474)
    Me.pnlDisplay.Margin = New System.Windows.Forms.Padding(0)
    Me.pnlDisplay.Name = "pnlDisplay"
    Me.pnlDisplay.Size = New System.Drawing.Size(953, 99)
    Me.pnlDisplay.TabIndex = 3
    '
    'TableLayoutPanel5
    '
    Me.TableLayoutPanel5.AutoSize = True
    Me.TableLayoutPanel5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.TableLayoutPanel5.BackColor = System.Drawing.Color.Black
    Me.TableLayoutPanel5.ColumnCount = 1
    Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel5.Controls.Add(Me.scalebox, 0, 0)
    Me.TableLayoutPanel5.Controls.Add(Me.waterfall, 0, 1)
    Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
    Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
    Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
    Me.TableLayoutPanel5.RowCount = 2
    Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
    Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 61.0!))
    Me.TableLayoutPanel5.Size = New System.Drawing.Size(949, 95)
    Me.TableLayoutPanel5.TabIndex = 4
    '
    'scalebox
    '
    Me.scalebox.Dock = System.Windows.Forms.DockStyle.Fill
    Me.scalebox.Location = New System.Drawing.Point(0, 0)
    Me.scalebox.Margin = New System.Windows.Forms.Padding(0)
    Me.scalebox.Name = "scalebox"
    Me.scalebox.Size = New System.Drawing.Size(949, 34)
    Me.scalebox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
    Me.scalebox.TabIndex = 0
    Me.scalebox.TabStop = False
    '
    'waterfall
    '
    Me.waterfall.Dock = System.Windows.Forms.DockStyle.Fill
    Me.waterfall.Location = New System.Drawing.Point(0, 34)
    Me.waterfall.Margin = New System.Windows.Forms.Padding(0)
    Me.waterfall.Name = "waterfall"
    Me.waterfall.Size = New System.Drawing.Size(949, 61)
    Me.waterfall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
    Me.waterfall.TabIndex = 1
    Me.waterfall.TabStop = False
    Me.ToolTip1.SetToolTip(Me.waterfall, "Right click to toggle between waterfall and spectrum" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Shift-left click for notch")
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.AutoSize = True
    Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
    Me.TableLayoutPanel1.ColumnCount = 1
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.pnpStatus, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.pnlDisplay, 0, 3)
    Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 2)
    Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 0, 4)
    Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 24)
    Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 5
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(953, 593)
    Me.TableLayoutPanel1.TabIndex = 3
    '
    'pnpStatus
    '
    Me.pnpStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.pnpStatus.AutoSize = True
    Me.pnpStatus.BackColor = System.Drawing.Color.Transparent
    Me.pnpStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.pnpStatus.ForeColor = System.Drawing.Color.Blue
    Me.pnpStatus.Location = New System.Drawing.Point(3, 0)
    Me.pnpStatus.Name = "pnpStatus"
    Me.pnpStatus.Size = New System.Drawing.Size(947, 13)
    Me.pnpStatus.TabIndex = 7
    Me.pnpStatus.Text = "Label1"
    '
    'TableLayoutPanel3
    '
    Me.TableLayoutPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TableLayoutPanel3.AutoSize = True
    Me.TableLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
    Me.TableLayoutPanel3.ColumnCount = 15
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.TableLayoutPanel3.Controls.Add(Me.btnTX, 8, 0)
    Me.TableLayoutPanel3.Controls.Add(Me.btnRX, 9, 0)
    Me.TableLayoutPanel3.Controls.Add(Me.pnlServer1, 10, 0)
    Me.TableLayoutPanel3.Controls.Add(Me.lblMode, 4, 0)
    Me.TableLayoutPanel3.Controls.Add(Me.cboRadioModes, 3, 0)
    Me.TableLayoutPanel3.Controls.Add(Me.lblfreq, 2, 0)
    Me.TableLayoutPanel3.Controls.Add(Me.edfreq, 1, 0)
    Me.TableLayoutPanel3.Controls.Add(Me.cbCatEnable, 0, 0)
    Me.TableLayoutPanel3.Controls.Add(Me.btnOutputGain, 14, 0)
    Me.TableLayoutPanel3.Controls.Add(Me.btnInputGain, 13, 0)
    Me.TableLayoutPanel3.Controls.Add(Me.btnID, 7, 0)
    Me.TableLayoutPanel3.Controls.Add(Me.btnQSO, 6, 0)
    Me.TableLayoutPanel3.Controls.Add(Me.btnRobot, 5, 0)
    Me.TableLayoutPanel3.Location = New System.Drawing.Point(1, 441)
    Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(1)
    Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
    Me.TableLayoutPanel3.RowCount = 2
    Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
    Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.TableLayoutPanel3.Size = New System.Drawing.Size(951, 32)
    Me.TableLayoutPanel3.TabIndex = 6
    '
    'btnTX
    '
    Me.btnTX.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.btnTX.AutoSize = True
    Me.btnTX.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.btnTX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnTX.Location = New System.Drawing.Point(571, 4)
    Me.btnTX.Name = "btnTX"
    Me.btnTX.Size = New System.Drawing.Size(59, 23)
    Me.btnTX.TabIndex = 26
    Me.btnTX.Text = "TX (F5)"
    Me.ToolTip1.SetToolTip(Me.btnTX, "Toggle TX")
    Me.btnTX.UseVisualStyleBackColor = True
    '
    'btnRX
    '
    Me.btnRX.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.btnRX.AutoSize = True
    Me.btnRX.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.btnRX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnRX.Location = New System.Drawing.Point(636, 4)
    Me.btnRX.Name = "btnRX"
    Me.btnRX.Size = New System.Drawing.Size(60, 23)
    Me.btnRX.TabIndex = 25
    Me.btnRX.Text = "RX (F6)"
    Me.ToolTip1.SetToolTip(Me.btnRX, "Toggle RX")
    Me.btnRX.UseVisualStyleBackColor = True
    '
    'pnlServer1
    '
    Me.pnlServer1.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.pnlServer1.AutoSize = True
    Me.pnlServer1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.pnlServer1.BackColor = System.Drawing.Color.LightGray
    Me.TableLayoutPanel3.SetColumnSpan(Me.pnlServer1, 3)
    Me.pnlServer1.Controls.Add(Me.lblServer)
    Me.pnlServer1.Location = New System.Drawing.Point(702, 9)
    Me.pnlServer1.Name = "pnlServer1"
    Me.pnlServer1.Size = New System.Drawing.Size(88, 14)
    Me.pnlServer1.TabIndex = 24
    Me.ToolTip1.SetToolTip(Me.pnlServer1, "Primary Server Status")
    '
    'lblServer
    '
    Me.lblServer.AutoSize = True
    Me.lblServer.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lblServer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblServer.Location = New System.Drawing.Point(0, 0)
    Me.lblServer.Name = "lblServer"
    Me.lblServer.Size = New System.Drawing.Size(88, 14)
    Me.lblServer.TabIndex = 0
    Me.lblServer.Text = "Not Connected"
    Me.lblServer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblMode
    '
    Me.lblMode.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.lblMode.AutoSize = True
    Me.lblMode.BackColor = System.Drawing.Color.Transparent
    Me.lblMode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblMode.ForeColor = System.Drawing.Color.Blue
    Me.lblMode.Location = New System.Drawing.Point(254, 9)
    Me.lblMode.Name = "lblMode"
    Me.lblMode.Size = New System.Drawing.Size(39, 13)
    Me.lblMode.TabIndex = 16
    Me.lblMode.Text = "mode"
    Me.lblMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.ToolTip1.SetToolTip(Me.lblMode, "Double click to select a new radio mode")
    Me.lblMode.Visible = False
    '
    'cboRadioModes
    '
    Me.cboRadioModes.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.cboRadioModes.FormattingEnabled = True
    Me.cboRadioModes.Location = New System.Drawing.Point(170, 5)
    Me.cboRadioModes.Name = "cboRadioModes"
    Me.cboRadioModes.Size = New System.Drawing.Size(78, 21)
    Me.cboRadioModes.TabIndex = 15
    Me.cboRadioModes.Visible = False
    '
    'lblfreq
    '
    Me.lblfreq.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.lblfreq.AutoSize = True
    Me.lblfreq.BackColor = System.Drawing.Color.Transparent
    Me.lblfreq.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblfreq.ForeColor = System.Drawing.Color.Blue
    Me.lblfreq.Location = New System.Drawing.Point(134, 9)
    Me.lblfreq.Name = "lblfreq"
    Me.lblfreq.Size = New System.Drawing.Size(30, 13)
    Me.lblfreq.TabIndex = 14
    Me.lblfreq.Text = "freq"
    Me.lblfreq.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.ToolTip1.SetToolTip(Me.lblfreq, "Double click to enter a new frequency in Mhz")
    Me.lblfreq.Visible = False
    '
    'edfreq
    '
    Me.edfreq.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.edfreq.Location = New System.Drawing.Point(68, 6)
    Me.edfreq.Name = "edfreq"
    Me.edfreq.Size = New System.Drawing.Size(60, 20)
    Me.edfreq.TabIndex = 13
    Me.edfreq.Visible = False
    '
    'cbCatEnable
    '
    Me.cbCatEnable.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.cbCatEnable.AutoCheck = False
    Me.cbCatEnable.AutoSize = True
    Me.cbCatEnable.BackColor = System.Drawing.Color.Transparent
    Me.cbCatEnable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbCatEnable.ForeColor = System.Drawing.Color.Blue
    Me.cbCatEnable.Location = New System.Drawing.Point(3, 7)
    Me.cbCatEnable.Name = "cbCatEnable"
    Me.cbCatEnable.Size = New System.Drawing.Size(59, 17)
    Me.cbCatEnable.TabIndex = 10
    Me.cbCatEnable.Text = "Radio"
    Me.cbCatEnable.TextAlign = System.Drawing.ContentAlignment.BottomLeft
    Me.ToolTip1.SetToolTip(Me.cbCatEnable, "Click to Enable Rig Control")
    Me.cbCatEnable.UseVisualStyleBackColor = False
    '
    'btnOutputGain
    '
    Me.btnOutputGain.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.btnOutputGain.AutoSize = True
    Me.btnOutputGain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.btnOutputGain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnOutputGain.Location = New System.Drawing.Point(871, 4)
    Me.btnOutputGain.Name = "btnOutputGain"
    Me.btnOutputGain.Size = New System.Drawing.Size(77, 23)
    Me.btnOutputGain.TabIndex = 18
    Me.btnOutputGain.Text = "Output Mixer"
    Me.ToolTip1.SetToolTip(Me.btnOutputGain, "Open mixer to adjust output gain")
    Me.btnOutputGain.UseVisualStyleBackColor = True
    '
    'btnInputGain
    '
    Me.btnInputGain.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.btnInputGain.AutoSize = True
    Me.btnInputGain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.btnInputGain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnInputGain.Location = New System.Drawing.Point(796, 4)
    Me.btnInputGain.Name = "btnInputGain"
    Me.btnInputGain.Size = New System.Drawing.Size(69, 23)
    Me.btnInputGain.TabIndex = 19
    Me.btnInputGain.Text = "Input Mixer"
    Me.ToolTip1.SetToolTip(Me.btnInputGain, "Open mixer to adjust input gain")
    Me.btnInputGain.UseVisualStyleBackColor = True
    '
    'btnID
    '
    Me.btnID.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.btnID.AutoSize = True
    Me.btnID.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.btnID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnID.Location = New System.Drawing.Point(486, 4)
    Me.btnID.Name = "btnID"
    Me.btnID.Size = New System.Drawing.Size(79, 23)
    Me.btnID.TabIndex = 27
    Me.btnID.Text = "ID (Ctrl-F5)"
    Me.ToolTip1.SetToolTip(Me.btnID, "Send PropNET ID")
    Me.btnID.UseVisualStyleBackColor = True
    '
    'btnQSO
    '
    Me.btnQSO.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.btnQSO.AutoSize = True
    Me.btnQSO.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.btnQSO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnQSO.Location = New System.Drawing.Point(376, 4)
    Me.btnQSO.Name = "btnQSO"
    Me.btnQSO.Size = New System.Drawing.Size(104, 23)
    Me.btnQSO.TabIndex = 28
    Me.btnQSO.Text = "QSO Mode (F4)"
    Me.ToolTip1.SetToolTip(Me.btnQSO, "Toggle QSO/ID mode")
    Me.btnQSO.UseVisualStyleBackColor = True
    '
    'btnRobot
    '
    Me.btnRobot.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.btnRobot.AutoSize = True
    Me.btnRobot.BackColor = System.Drawing.Color.Transparent
    Me.btnRobot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnRobot.ForeColor = System.Drawing.Color.Black
    Me.btnRobot.Location = New System.Drawing.Point(296, 4)
    Me.btnRobot.Margin = New System.Windows.Forms.Padding(0)
    Me.btnRobot.Name = "btnRobot"
    Me.btnRobot.Size = New System.Drawing.Size(77, 23)
    Me.btnRobot.TabIndex = 29
    Me.btnRobot.Text = "Robot (F9)"
    Me.ToolTip1.SetToolTip(Me.btnRobot, "Toggle Robot On/Off")
    Me.btnRobot.UseVisualStyleBackColor = False
    '
    'TableLayoutPanel4
    '
    Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetDouble
    Me.TableLayoutPanel4.ColumnCount = 9
    Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 144.0!))
    Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
    Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
    Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
    Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
    Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
    Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
    Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 115.0!))
    Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel4.Controls.Add(Me.lblDateTime, 0, 0)
    Me.TableLayoutPanel4.Controls.Add(Me.lblRobotStatus, 1, 0)
    Me.TableLayoutPanel4.Controls.Add(Me.lblStatusIMD, 2, 0)
    Me.TableLayoutPanel4.Controls.Add(Me.lblVersion, 3, 0)
    Me.TableLayoutPanel4.Controls.Add(Me.lblStatus, 4, 0)
    Me.TableLayoutPanel4.Controls.Add(Me.lblRadioModel, 5, 0)
    Me.TableLayoutPanel4.Controls.Add(Me.lblTimeToTX, 6, 0)
    Me.TableLayoutPanel4.Controls.Add(Me.stlblVersion, 7, 0)
    Me.TableLayoutPanel4.Controls.Add(Me.stlbMessage, 8, 0)
    Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 573)
    Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
    Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
    Me.TableLayoutPanel4.RowCount = 1
    Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel4.Size = New System.Drawing.Size(953, 20)
    Me.TableLayoutPanel4.TabIndex = 8
    '
    'lblDateTime
    '
    Me.lblDateTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblDateTime.AutoSize = True
    Me.lblDateTime.Location = New System.Drawing.Point(6, 3)
    Me.lblDateTime.Name = "lblDateTime"
    Me.lblDateTime.Size = New System.Drawing.Size(138, 13)
    Me.lblDateTime.TabIndex = 0
    Me.lblDateTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblRobotStatus
    '
    Me.lblRobotStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblRobotStatus.AutoSize = True
    Me.lblRobotStatus.Location = New System.Drawing.Point(153, 3)
    Me.lblRobotStatus.Name = "lblRobotStatus"
    Me.lblRobotStatus.Size = New System.Drawing.Size(64, 13)
    Me.lblRobotStatus.TabIndex = 1
    Me.lblRobotStatus.Text = "Robot Log"
    Me.lblRobotStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblStatusIMD
    '
    Me.lblStatusIMD.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblStatusIMD.AutoSize = True
    Me.lblStatusIMD.Location = New System.Drawing.Point(226, 3)
    Me.lblStatusIMD.Name = "lblStatusIMD"
    Me.lblStatusIMD.Size = New System.Drawing.Size(44, 13)
    Me.lblStatusIMD.TabIndex = 2
    Me.lblStatusIMD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblVersion
    '
    Me.lblVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblVersion.AutoSize = True
    Me.lblVersion.Location = New System.Drawing.Point(279, 3)
    Me.lblVersion.Name = "lblVersion"
    Me.lblVersion.Size = New System.Drawing.Size(124, 13)
    Me.lblVersion.TabIndex = 3
    Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblStatus
    '
    Me.lblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblStatus.AutoSize = True
    Me.lblStatus.Location = New System.Drawing.Point(412, 3)
    Me.lblStatus.Name = "lblStatus"
    Me.lblStatus.Size = New System.Drawing.Size(194, 13)
    Me.lblStatus.TabIndex = 4
    Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblRadioModel
    '
    Me.lblRadioModel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblRadioModel.AutoSize = True
    Me.lblRadioModel.Location = New System.Drawing.Point(615, 3)
    Me.lblRadioModel.Name = "lblRadioModel"
    Me.lblRadioModel.Size = New System.Drawing.Size(54, 13)
    Me.lblRadioModel.TabIndex = 5
    Me.lblRadioModel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblTimeToTX
    '
    Me.lblTimeToTX.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblTimeToTX.AutoSize = True
    Me.lblTimeToTX.Location = New System.Drawing.Point(678, 3)
    Me.lblTimeToTX.Name = "lblTimeToTX"
    Me.lblTimeToTX.Size = New System.Drawing.Size(34, 13)
    Me.lblTimeToTX.TabIndex = 6
    Me.lblTimeToTX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'stlblVersion
    '
    Me.stlblVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.stlblVersion.AutoSize = True
    Me.stlblVersion.Location = New System.Drawing.Point(721, 3)
    Me.stlblVersion.Name = "stlblVersion"
    Me.stlblVersion.Size = New System.Drawing.Size(109, 13)
    Me.stlblVersion.TabIndex = 7
    Me.stlblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'stlbMessage
    '
    Me.stlbMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.stlbMessage.AutoSize = True
    Me.stlbMessage.Location = New System.Drawing.Point(839, 3)
    Me.stlbMessage.Name = "stlbMessage"
    Me.stlbMessage.Size = New System.Drawing.Size(108, 14)
    Me.stlbMessage.TabIndex = 8
    Me.stlbMessage.Text = "Bravimex Software Solutions"
    Me.stlbMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Timer2
    '
    Me.Timer2.Enabled = True
    Me.Timer2.Interval = 1000
    '
    'ContextMenuStrip1
    '
    Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
    Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
    Me.ContextMenuStrip1.Size = New System.Drawing.Size(114, 48)
    '
    'ToolStripMenuItem1
    '
    Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
    Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
    Me.ToolStripMenuItem1.Size = New System.Drawing.Size(113, 22)
    Me.ToolStripMenuItem1.Text = "Restore"
    '
    'ToolStripMenuItem2
    '
    Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
    Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
    Me.ToolStripMenuItem2.Size = New System.Drawing.Size(113, 22)
    Me.ToolStripMenuItem2.Text = "Close"
    '
    'tmrFirstRun
    '
    Me.tmrFirstRun.Interval = 30000
    '
    'wftimer
    '
    Me.wftimer.Interval = 256
    '
    'Timer_SigLvel
    '
    Me.Timer_SigLvel.Interval = 389
    '
    'NotifyIcon1
    '
    Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
    Me.NotifyIcon1.Text = "NotifyIcon1"
    Me.NotifyIcon1.Visible = True
    '
    'Main
    '
    Me.AccessibleDescription = "PropNet Client Application"
    Me.AccessibleName = "PNP Application"
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.LightGoldenrodYellow
    Me.ClientSize = New System.Drawing.Size(953, 617)
    Me.Controls.Add(Me.TableLayoutPanel1)
    Me.Controls.Add(Me.MenuStrip1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MainMenuStrip = Me.MenuStrip1
    Me.Name = "Main"
    Me.ShowInTaskbar = False
    Me.Text = "PNP"
    Me.MenuStrip1.ResumeLayout(False)
    Me.MenuStrip1.PerformLayout()
    Me.Panel2.ResumeLayout(False)
    Me.Panel7.ResumeLayout(False)
    Me.TableLayoutPanel2.ResumeLayout(False)
    Me.TableLayoutPanel2.PerformLayout()
    Me.Panel3.ResumeLayout(False)
    Me.Panel3.PerformLayout()
    Me.Panel4.ResumeLayout(False)
    Me.Panel4.PerformLayout()
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.layout2.ResumeLayout(False)
    Me.layout2.PerformLayout()
    Me.pnlDisplay.ResumeLayout(False)
    Me.pnlDisplay.PerformLayout()
    Me.TableLayoutPanel5.ResumeLayout(False)
    Me.TableLayoutPanel5.PerformLayout()
    CType(Me.scalebox, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.waterfall, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.TableLayoutPanel1.PerformLayout()
    Me.TableLayoutPanel3.ResumeLayout(False)
    Me.TableLayoutPanel3.PerformLayout()
    Me.pnlServer1.ResumeLayout(False)
    Me.pnlServer1.PerformLayout()
    Me.TableLayoutPanel4.ResumeLayout(False)
    Me.TableLayoutPanel4.PerformLayout()
    Me.ContextMenuStrip1.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
End Class

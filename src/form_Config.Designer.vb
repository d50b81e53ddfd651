<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Config
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(form_Config))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tab_Prefs = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cbox_includeFree = New System.Windows.Forms.CheckBox
        Me.cbox_includeTentative = New System.Windows.Forms.CheckBox
        Me.cbox_alertNoMore = New System.Windows.Forms.CheckBox
        Me.cbox_redForDuration = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.combo_YellowMinutes = New System.Windows.Forms.ComboBox
        Me.combo_RedMinutes = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.combo_popupLoc = New System.Windows.Forms.ComboBox
        Me.cbox_displayPopup = New System.Windows.Forms.CheckBox
        Me.cbox_displayNote = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbox_displayExternal = New System.Windows.Forms.CheckBox
        Me.tab_Device = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.combo_customBaud = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.tbox_custom_AllClear = New System.Windows.Forms.TextBox
        Me.tbox_custom_YellowAlert = New System.Windows.Forms.TextBox
        Me.tbox_custom_RedAlert = New System.Windows.Forms.TextBox
        Me.tbox_custom_DayClear = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.combo_CustomPort = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.combo_BBChannel = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.combo_BBBaud = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.combo_BBPort = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.combo_BBElecType = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.combo_AmbBrightness = New System.Windows.Forms.ComboBox
        Me.cbox_OverTheAir = New System.Windows.Forms.CheckBox
        Me.ambType_Beacon = New System.Windows.Forms.RadioButton
        Me.ambType_Orb = New System.Windows.Forms.RadioButton
        Me.tbox_orbInfo_copywrite = New System.Windows.Forms.TextBox
        Me.tbox_orbInfo_pager = New System.Windows.Forms.TextBox
        Me.tbox_orbInfo_serialnum = New System.Windows.Forms.TextBox
        Me.tbox_orbInfo_vid = New System.Windows.Forms.TextBox
        Me.tbox_orbInfo_pid = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.combo_AmbPort = New System.Windows.Forms.ComboBox
        Me.btn_orbCheck = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.combo_deviceType = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.tab_Version = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_UpdateStatus = New System.Windows.Forms.Label
        Me.lbl_NewVersion = New System.Windows.Forms.Label
        Me.lbl_LastChecked = New System.Windows.Forms.Label
        Me.lbl_CurrentVersion = New System.Windows.Forms.Label
        Me.lbl_VersionCheck = New System.Windows.Forms.Label
        Me.btn_VersionCheck = New System.Windows.Forms.Button
        Me.cbox_VersionCheck = New System.Windows.Forms.CheckBox
        Me.tab_About = New System.Windows.Forms.TabPage
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lbl_Title = New System.Windows.Forms.Label
        Me.lbl_Copyright = New System.Windows.Forms.Label
        Me.lbl_Version = New System.Windows.Forms.Label
        Me.tbox_Description = New System.Windows.Forms.TextBox
        Me.btn_OK = New System.Windows.Forms.Button
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.timer_FadeOut = New System.Windows.Forms.Timer(Me.components)
        Me.timer_FadeIn = New System.Windows.Forms.Timer(Me.components)
        Me.tmrReadCommPort = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.tab_Prefs.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tab_Device.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tab_Version.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tab_About.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tab_Prefs)
        Me.TabControl1.Controls.Add(Me.tab_Device)
        Me.TabControl1.Controls.Add(Me.tab_Version)
        Me.TabControl1.Controls.Add(Me.tab_About)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(576, 480)
        Me.TabControl1.TabIndex = 0
        '
        'tab_Prefs
        '
        Me.tab_Prefs.Controls.Add(Me.GroupBox5)
        Me.tab_Prefs.Controls.Add(Me.GroupBox3)
        Me.tab_Prefs.Controls.Add(Me.GroupBox2)
        Me.tab_Prefs.Location = New System.Drawing.Point(4, 22)
        Me.tab_Prefs.Name = "tab_Prefs"
        Me.tab_Prefs.Size = New System.Drawing.Size(568, 454)
        Me.tab_Prefs.TabIndex = 1
        Me.tab_Prefs.Text = "Preferences"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cbox_includeFree)
        Me.GroupBox5.Controls.Add(Me.cbox_includeTentative)
        Me.GroupBox5.Controls.Add(Me.cbox_alertNoMore)
        Me.GroupBox5.Controls.Add(Me.cbox_redForDuration)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.combo_YellowMinutes)
        Me.GroupBox5.Controls.Add(Me.combo_RedMinutes)
        Me.GroupBox5.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(536, 176)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Alerts"
        '
        'cbox_includeFree
        '
        Me.cbox_includeFree.Checked = True
        Me.cbox_includeFree.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbox_includeFree.Location = New System.Drawing.Point(16, 144)
        Me.cbox_includeFree.Name = "cbox_includeFree"
        Me.cbox_includeFree.Size = New System.Drawing.Size(488, 24)
        Me.cbox_includeFree.TabIndex = 8
        Me.cbox_includeFree.Text = "Include meetings set to ""Free"" in Outlook"
        '
        'cbox_includeTentative
        '
        Me.cbox_includeTentative.Checked = True
        Me.cbox_includeTentative.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbox_includeTentative.Location = New System.Drawing.Point(16, 120)
        Me.cbox_includeTentative.Name = "cbox_includeTentative"
        Me.cbox_includeTentative.Size = New System.Drawing.Size(488, 24)
        Me.cbox_includeTentative.TabIndex = 7
        Me.cbox_includeTentative.Text = "Include meetings set to ""Tentative"" in Outlook"
        '
        'cbox_alertNoMore
        '
        Me.cbox_alertNoMore.Checked = True
        Me.cbox_alertNoMore.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbox_alertNoMore.Location = New System.Drawing.Point(16, 96)
        Me.cbox_alertNoMore.Name = "cbox_alertNoMore"
        Me.cbox_alertNoMore.Size = New System.Drawing.Size(488, 24)
        Me.cbox_alertNoMore.TabIndex = 5
        Me.cbox_alertNoMore.Text = "Special indicator when there are no meetings left for the day"
        '
        'cbox_redForDuration
        '
        Me.cbox_redForDuration.Location = New System.Drawing.Point(16, 72)
        Me.cbox_redForDuration.Name = "cbox_redForDuration"
        Me.cbox_redForDuration.Size = New System.Drawing.Size(488, 24)
        Me.cbox_redForDuration.TabIndex = 4
        Me.cbox_redForDuration.Text = "Stay red for the duration of the meeting"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(192, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Minutes before meeting to go yellow"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(190, 23)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Minutes before meeting to go red"
        '
        'combo_YellowMinutes
        '
        Me.combo_YellowMinutes.Items.AddRange(New Object() {"60", "45", "30", "15", "10", "5"})
        Me.combo_YellowMinutes.Location = New System.Drawing.Point(216, 24)
        Me.combo_YellowMinutes.Name = "combo_YellowMinutes"
        Me.combo_YellowMinutes.Size = New System.Drawing.Size(121, 21)
        Me.combo_YellowMinutes.TabIndex = 2
        '
        'combo_RedMinutes
        '
        Me.combo_RedMinutes.Items.AddRange(New Object() {"45", "30", "15", "10", "5", "1"})
        Me.combo_RedMinutes.Location = New System.Drawing.Point(216, 48)
        Me.combo_RedMinutes.Name = "combo_RedMinutes"
        Me.combo_RedMinutes.Size = New System.Drawing.Size(121, 21)
        Me.combo_RedMinutes.TabIndex = 3
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.combo_popupLoc)
        Me.GroupBox3.Controls.Add(Me.cbox_displayPopup)
        Me.GroupBox3.Controls.Add(Me.cbox_displayNote)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 200)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(536, 104)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "On Screen Display"
        '
        'combo_popupLoc
        '
        Me.combo_popupLoc.Enabled = False
        Me.combo_popupLoc.Items.AddRange(New Object() {"Lower left  (Main Screen)", "Upper left  (Main Screen)", "Lower right  (Main Screen)", "Upper right  (Main Screen)", "Center (Main Screen)"})
        Me.combo_popupLoc.Location = New System.Drawing.Point(32, 72)
        Me.combo_popupLoc.Name = "combo_popupLoc"
        Me.combo_popupLoc.Size = New System.Drawing.Size(152, 21)
        Me.combo_popupLoc.TabIndex = 7
        '
        'cbox_displayPopup
        '
        Me.cbox_displayPopup.Location = New System.Drawing.Point(16, 48)
        Me.cbox_displayPopup.Name = "cbox_displayPopup"
        Me.cbox_displayPopup.Size = New System.Drawing.Size(376, 24)
        Me.cbox_displayPopup.TabIndex = 6
        Me.cbox_displayPopup.Text = "Display brief popup on screen when state changes"
        '
        'cbox_displayNote
        '
        Me.cbox_displayNote.Checked = True
        Me.cbox_displayNote.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbox_displayNote.Location = New System.Drawing.Point(16, 24)
        Me.cbox_displayNote.Name = "cbox_displayNote"
        Me.cbox_displayNote.Size = New System.Drawing.Size(376, 24)
        Me.cbox_displayNote.TabIndex = 5
        Me.cbox_displayNote.Text = "Use Notification Area icon as indicator"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbox_displayExternal)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 312)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(536, 72)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ambient Device"
        '
        'cbox_displayExternal
        '
        Me.cbox_displayExternal.Location = New System.Drawing.Point(16, 24)
        Me.cbox_displayExternal.Name = "cbox_displayExternal"
        Me.cbox_displayExternal.Size = New System.Drawing.Size(488, 24)
        Me.cbox_displayExternal.TabIndex = 4
        Me.cbox_displayExternal.Text = "Control an external ambient device  (See Device Setup tab)"
        '
        'tab_Device
        '
        Me.tab_Device.Controls.Add(Me.GroupBox7)
        Me.tab_Device.Controls.Add(Me.GroupBox6)
        Me.tab_Device.Controls.Add(Me.GroupBox1)
        Me.tab_Device.Controls.Add(Me.combo_deviceType)
        Me.tab_Device.Controls.Add(Me.Label7)
        Me.tab_Device.Location = New System.Drawing.Point(4, 22)
        Me.tab_Device.Name = "tab_Device"
        Me.tab_Device.Size = New System.Drawing.Size(568, 454)
        Me.tab_Device.TabIndex = 4
        Me.tab_Device.Text = "Device Setup"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.combo_customBaud)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.tbox_custom_AllClear)
        Me.GroupBox7.Controls.Add(Me.tbox_custom_YellowAlert)
        Me.GroupBox7.Controls.Add(Me.tbox_custom_RedAlert)
        Me.GroupBox7.Controls.Add(Me.tbox_custom_DayClear)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.combo_CustomPort)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Location = New System.Drawing.Point(16, 296)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(536, 152)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Custom Interface Setup"
        '
        'combo_customBaud
        '
        Me.combo_customBaud.Items.AddRange(New Object() {"2400", "4800", "9600", "19200", "115200"})
        Me.combo_customBaud.Location = New System.Drawing.Point(296, 24)
        Me.combo_customBaud.Name = "combo_customBaud"
        Me.combo_customBaud.Size = New System.Drawing.Size(121, 21)
        Me.combo_customBaud.TabIndex = 27
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(248, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 23)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "Baud:"
        '
        'tbox_custom_AllClear
        '
        Me.tbox_custom_AllClear.Location = New System.Drawing.Point(200, 48)
        Me.tbox_custom_AllClear.Name = "tbox_custom_AllClear"
        Me.tbox_custom_AllClear.Size = New System.Drawing.Size(320, 20)
        Me.tbox_custom_AllClear.TabIndex = 25
        Me.tbox_custom_AllClear.Text = ""
        '
        'tbox_custom_YellowAlert
        '
        Me.tbox_custom_YellowAlert.Location = New System.Drawing.Point(200, 72)
        Me.tbox_custom_YellowAlert.Name = "tbox_custom_YellowAlert"
        Me.tbox_custom_YellowAlert.Size = New System.Drawing.Size(320, 20)
        Me.tbox_custom_YellowAlert.TabIndex = 24
        Me.tbox_custom_YellowAlert.Text = ""
        '
        'tbox_custom_RedAlert
        '
        Me.tbox_custom_RedAlert.Location = New System.Drawing.Point(200, 96)
        Me.tbox_custom_RedAlert.Name = "tbox_custom_RedAlert"
        Me.tbox_custom_RedAlert.Size = New System.Drawing.Size(320, 20)
        Me.tbox_custom_RedAlert.TabIndex = 23
        Me.tbox_custom_RedAlert.Text = ""
        '
        'tbox_custom_DayClear
        '
        Me.tbox_custom_DayClear.Location = New System.Drawing.Point(200, 120)
        Me.tbox_custom_DayClear.Name = "tbox_custom_DayClear"
        Me.tbox_custom_DayClear.Size = New System.Drawing.Size(320, 20)
        Me.tbox_custom_DayClear.TabIndex = 22
        Me.tbox_custom_DayClear.Text = ""
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(16, 120)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(184, 23)
        Me.Label20.TabIndex = 21
        Me.Label20.Text = "Transmit for 'All Clear, Rest of Day':"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(16, 96)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(184, 23)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "Transmit for 'Red Alert':"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(16, 72)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(144, 23)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "Transmit for 'Yellow Alert':"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(16, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(144, 23)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "Transmit for 'All Clear':"
        '
        'combo_CustomPort
        '
        Me.combo_CustomPort.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.combo_CustomPort.Location = New System.Drawing.Point(112, 24)
        Me.combo_CustomPort.Name = "combo_CustomPort"
        Me.combo_CustomPort.Size = New System.Drawing.Size(121, 21)
        Me.combo_CustomPort.TabIndex = 17
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 23)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Serial Port:"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.combo_BBChannel)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.combo_BBBaud)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.combo_BBPort)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.combo_BBElecType)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Location = New System.Drawing.Point(16, 216)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(536, 72)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "B&&B Electronics Device Setup"
        '
        'combo_BBChannel
        '
        Me.combo_BBChannel.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.combo_BBChannel.Location = New System.Drawing.Point(120, 40)
        Me.combo_BBChannel.Name = "combo_BBChannel"
        Me.combo_BBChannel.Size = New System.Drawing.Size(121, 21)
        Me.combo_BBChannel.TabIndex = 31
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(16, 40)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 30
        Me.Label23.Text = "Channel:"
        '
        'combo_BBBaud
        '
        Me.combo_BBBaud.Items.AddRange(New Object() {"2400", "4800", "9600", "19200", "115200"})
        Me.combo_BBBaud.Location = New System.Drawing.Point(376, 40)
        Me.combo_BBBaud.Name = "combo_BBBaud"
        Me.combo_BBBaud.Size = New System.Drawing.Size(121, 21)
        Me.combo_BBBaud.TabIndex = 29
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(320, 40)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 23)
        Me.Label22.TabIndex = 28
        Me.Label22.Text = "Baud:"
        '
        'combo_BBPort
        '
        Me.combo_BBPort.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.combo_BBPort.Location = New System.Drawing.Point(376, 16)
        Me.combo_BBPort.Name = "combo_BBPort"
        Me.combo_BBPort.Size = New System.Drawing.Size(121, 21)
        Me.combo_BBPort.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(296, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 23)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Serial Port:"
        '
        'combo_BBElecType
        '
        Me.combo_BBElecType.Items.AddRange(New Object() {"Digital 4x4", "Digital 8x16", "Analog 2x0"})
        Me.combo_BBElecType.Location = New System.Drawing.Point(120, 16)
        Me.combo_BBElecType.Name = "combo_BBElecType"
        Me.combo_BBElecType.Size = New System.Drawing.Size(121, 21)
        Me.combo_BBElecType.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Device model:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.combo_AmbBrightness)
        Me.GroupBox1.Controls.Add(Me.cbox_OverTheAir)
        Me.GroupBox1.Controls.Add(Me.ambType_Beacon)
        Me.GroupBox1.Controls.Add(Me.ambType_Orb)
        Me.GroupBox1.Controls.Add(Me.tbox_orbInfo_copywrite)
        Me.GroupBox1.Controls.Add(Me.tbox_orbInfo_pager)
        Me.GroupBox1.Controls.Add(Me.tbox_orbInfo_serialnum)
        Me.GroupBox1.Controls.Add(Me.tbox_orbInfo_vid)
        Me.GroupBox1.Controls.Add(Me.tbox_orbInfo_pid)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.combo_AmbPort)
        Me.GroupBox1.Controls.Add(Me.btn_orbCheck)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(536, 160)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ambient Device Setup"
        '
        'combo_AmbBrightness
        '
        Me.combo_AmbBrightness.Items.AddRange(New Object() {"Dim", "Medium", "Bright"})
        Me.combo_AmbBrightness.Location = New System.Drawing.Point(360, 80)
        Me.combo_AmbBrightness.Name = "combo_AmbBrightness"
        Me.combo_AmbBrightness.Size = New System.Drawing.Size(144, 21)
        Me.combo_AmbBrightness.TabIndex = 17
        '
        'cbox_OverTheAir
        '
        Me.cbox_OverTheAir.Location = New System.Drawing.Point(272, 16)
        Me.cbox_OverTheAir.Name = "cbox_OverTheAir"
        Me.cbox_OverTheAir.Size = New System.Drawing.Size(144, 24)
        Me.cbox_OverTheAir.TabIndex = 14
        Me.cbox_OverTheAir.Text = "Connect ""over the air"""
        '
        'ambType_Beacon
        '
        Me.ambType_Beacon.Location = New System.Drawing.Point(128, 16)
        Me.ambType_Beacon.Name = "ambType_Beacon"
        Me.ambType_Beacon.Size = New System.Drawing.Size(136, 24)
        Me.ambType_Beacon.TabIndex = 13
        Me.ambType_Beacon.Text = "Ambient Beacon"
        '
        'ambType_Orb
        '
        Me.ambType_Orb.Checked = True
        Me.ambType_Orb.Location = New System.Drawing.Point(16, 16)
        Me.ambType_Orb.Name = "ambType_Orb"
        Me.ambType_Orb.TabIndex = 12
        Me.ambType_Orb.TabStop = True
        Me.ambType_Orb.Text = "Ambient Orb"
        '
        'tbox_orbInfo_copywrite
        '
        Me.tbox_orbInfo_copywrite.Location = New System.Drawing.Point(360, 128)
        Me.tbox_orbInfo_copywrite.Name = "tbox_orbInfo_copywrite"
        Me.tbox_orbInfo_copywrite.ReadOnly = True
        Me.tbox_orbInfo_copywrite.Size = New System.Drawing.Size(144, 20)
        Me.tbox_orbInfo_copywrite.TabIndex = 11
        Me.tbox_orbInfo_copywrite.Text = ""
        '
        'tbox_orbInfo_pager
        '
        Me.tbox_orbInfo_pager.Location = New System.Drawing.Point(360, 104)
        Me.tbox_orbInfo_pager.Name = "tbox_orbInfo_pager"
        Me.tbox_orbInfo_pager.ReadOnly = True
        Me.tbox_orbInfo_pager.Size = New System.Drawing.Size(144, 20)
        Me.tbox_orbInfo_pager.TabIndex = 10
        Me.tbox_orbInfo_pager.Text = ""
        '
        'tbox_orbInfo_serialnum
        '
        Me.tbox_orbInfo_serialnum.Location = New System.Drawing.Point(96, 80)
        Me.tbox_orbInfo_serialnum.Name = "tbox_orbInfo_serialnum"
        Me.tbox_orbInfo_serialnum.ReadOnly = True
        Me.tbox_orbInfo_serialnum.Size = New System.Drawing.Size(144, 20)
        Me.tbox_orbInfo_serialnum.TabIndex = 8
        Me.tbox_orbInfo_serialnum.Text = ""
        '
        'tbox_orbInfo_vid
        '
        Me.tbox_orbInfo_vid.Location = New System.Drawing.Point(96, 128)
        Me.tbox_orbInfo_vid.Name = "tbox_orbInfo_vid"
        Me.tbox_orbInfo_vid.ReadOnly = True
        Me.tbox_orbInfo_vid.Size = New System.Drawing.Size(144, 20)
        Me.tbox_orbInfo_vid.TabIndex = 7
        Me.tbox_orbInfo_vid.Text = ""
        '
        'tbox_orbInfo_pid
        '
        Me.tbox_orbInfo_pid.Location = New System.Drawing.Point(96, 104)
        Me.tbox_orbInfo_pid.Name = "tbox_orbInfo_pid"
        Me.tbox_orbInfo_pid.ReadOnly = True
        Me.tbox_orbInfo_pid.Size = New System.Drawing.Size(144, 20)
        Me.tbox_orbInfo_pid.TabIndex = 6
        Me.tbox_orbInfo_pid.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(256, 128)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "Device Copywrite:"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(256, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Pager Data:"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(256, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 23)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Current Brightness:"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 23)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Serial Number:"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 23)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Version ID:"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Product ID:"
        '
        'combo_AmbPort
        '
        Me.combo_AmbPort.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.combo_AmbPort.Location = New System.Drawing.Point(96, 48)
        Me.combo_AmbPort.Name = "combo_AmbPort"
        Me.combo_AmbPort.Size = New System.Drawing.Size(121, 21)
        Me.combo_AmbPort.TabIndex = 15
        '
        'btn_orbCheck
        '
        Me.btn_orbCheck.Location = New System.Drawing.Point(224, 48)
        Me.btn_orbCheck.Name = "btn_orbCheck"
        Me.btn_orbCheck.TabIndex = 5
        Me.btn_orbCheck.Text = "Check Port"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Serial Port:"
        '
        'combo_deviceType
        '
        Me.combo_deviceType.Enabled = False
        Me.combo_deviceType.Items.AddRange(New Object() {"Ambient Devices brand device", "B&B Electronics DAQ module", "Custom Interface"})
        Me.combo_deviceType.Location = New System.Drawing.Point(112, 16)
        Me.combo_deviceType.Name = "combo_deviceType"
        Me.combo_deviceType.Size = New System.Drawing.Size(184, 21)
        Me.combo_deviceType.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 23)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Device Type:"
        '
        'tab_Version
        '
        Me.tab_Version.Controls.Add(Me.GroupBox4)
        Me.tab_Version.Location = New System.Drawing.Point(4, 22)
        Me.tab_Version.Name = "tab_Version"
        Me.tab_Version.Size = New System.Drawing.Size(568, 454)
        Me.tab_Version.TabIndex = 3
        Me.tab_Version.Text = "Version Control"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.lbl_UpdateStatus)
        Me.GroupBox4.Controls.Add(Me.lbl_NewVersion)
        Me.GroupBox4.Controls.Add(Me.lbl_LastChecked)
        Me.GroupBox4.Controls.Add(Me.lbl_CurrentVersion)
        Me.GroupBox4.Controls.Add(Me.lbl_VersionCheck)
        Me.GroupBox4.Controls.Add(Me.btn_VersionCheck)
        Me.GroupBox4.Controls.Add(Me.cbox_VersionCheck)
        Me.GroupBox4.Location = New System.Drawing.Point(24, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(512, 208)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Version Control"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Last Checked:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Newest Version:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Your Version:"
        '
        'lbl_UpdateStatus
        '
        Me.lbl_UpdateStatus.Location = New System.Drawing.Point(320, 56)
        Me.lbl_UpdateStatus.Name = "lbl_UpdateStatus"
        Me.lbl_UpdateStatus.Size = New System.Drawing.Size(176, 72)
        Me.lbl_UpdateStatus.TabIndex = 6
        '
        'lbl_NewVersion
        '
        Me.lbl_NewVersion.Location = New System.Drawing.Point(104, 80)
        Me.lbl_NewVersion.Name = "lbl_NewVersion"
        Me.lbl_NewVersion.Size = New System.Drawing.Size(184, 23)
        Me.lbl_NewVersion.TabIndex = 5
        '
        'lbl_LastChecked
        '
        Me.lbl_LastChecked.Location = New System.Drawing.Point(104, 104)
        Me.lbl_LastChecked.Name = "lbl_LastChecked"
        Me.lbl_LastChecked.Size = New System.Drawing.Size(184, 23)
        Me.lbl_LastChecked.TabIndex = 4
        '
        'lbl_CurrentVersion
        '
        Me.lbl_CurrentVersion.Location = New System.Drawing.Point(104, 56)
        Me.lbl_CurrentVersion.Name = "lbl_CurrentVersion"
        Me.lbl_CurrentVersion.Size = New System.Drawing.Size(184, 23)
        Me.lbl_CurrentVersion.TabIndex = 3
        '
        'lbl_VersionCheck
        '
        Me.lbl_VersionCheck.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_VersionCheck.Location = New System.Drawing.Point(16, 136)
        Me.lbl_VersionCheck.Name = "lbl_VersionCheck"
        Me.lbl_VersionCheck.Size = New System.Drawing.Size(480, 56)
        Me.lbl_VersionCheck.TabIndex = 2
        Me.lbl_VersionCheck.Text = "This is done without sending any data to Zalrora Technologies. A small file will be downloaded to your computer containing current version numbers. If your software is out of date you will be able to load the website to download a new installer."
        '
        'btn_VersionCheck
        '
        Me.btn_VersionCheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_VersionCheck.Location = New System.Drawing.Point(320, 24)
        Me.btn_VersionCheck.Name = "btn_VersionCheck"
        Me.btn_VersionCheck.Size = New System.Drawing.Size(176, 23)
        Me.btn_VersionCheck.TabIndex = 0
        Me.btn_VersionCheck.Text = "Check for New Version"
        '
        'cbox_VersionCheck
        '
        Me.cbox_VersionCheck.Checked = True
        Me.cbox_VersionCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbox_VersionCheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbox_VersionCheck.Location = New System.Drawing.Point(16, 24)
        Me.cbox_VersionCheck.Name = "cbox_VersionCheck"
        Me.cbox_VersionCheck.Size = New System.Drawing.Size(160, 24)
        Me.cbox_VersionCheck.TabIndex = 1
        Me.cbox_VersionCheck.Text = "Check Automatically"
        '
        'tab_About
        '
        Me.tab_About.BackColor = System.Drawing.Color.Black
        Me.tab_About.Controls.Add(Me.PictureBox1)
        Me.tab_About.Controls.Add(Me.lbl_Title)
        Me.tab_About.Controls.Add(Me.lbl_Copyright)
        Me.tab_About.Controls.Add(Me.lbl_Version)
        Me.tab_About.Controls.Add(Me.tbox_Description)
        Me.tab_About.ForeColor = System.Drawing.Color.Magenta
        Me.tab_About.Location = New System.Drawing.Point(4, 22)
        Me.tab_About.Name = "tab_About"
        Me.tab_About.Size = New System.Drawing.Size(568, 454)
        Me.tab_About.TabIndex = 2
        Me.tab_About.Text = "About..."
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(120, 56)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 97)
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'lbl_Title
        '
        Me.lbl_Title.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Title.ForeColor = System.Drawing.Color.Lime
        Me.lbl_Title.Location = New System.Drawing.Point(248, 64)
        Me.lbl_Title.Name = "lbl_Title"
        Me.lbl_Title.Size = New System.Drawing.Size(176, 32)
        Me.lbl_Title.TabIndex = 9
        '
        'lbl_Copyright
        '
        Me.lbl_Copyright.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Copyright.ForeColor = System.Drawing.Color.Lime
        Me.lbl_Copyright.Location = New System.Drawing.Point(120, 376)
        Me.lbl_Copyright.Name = "lbl_Copyright"
        Me.lbl_Copyright.Size = New System.Drawing.Size(304, 23)
        Me.lbl_Copyright.TabIndex = 13
        '
        'lbl_Version
        '
        Me.lbl_Version.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Version.ForeColor = System.Drawing.Color.Lime
        Me.lbl_Version.Location = New System.Drawing.Point(248, 104)
        Me.lbl_Version.Name = "lbl_Version"
        Me.lbl_Version.Size = New System.Drawing.Size(176, 23)
        Me.lbl_Version.TabIndex = 12
        '
        'tbox_Description
        '
        Me.tbox_Description.AcceptsReturn = True
        Me.tbox_Description.BackColor = System.Drawing.Color.Black
        Me.tbox_Description.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.tbox_Description.ForeColor = System.Drawing.Color.Lime
        Me.tbox_Description.Location = New System.Drawing.Point(120, 168)
        Me.tbox_Description.Multiline = True
        Me.tbox_Description.Name = "tbox_Description"
        Me.tbox_Description.ReadOnly = True
        Me.tbox_Description.Size = New System.Drawing.Size(304, 200)
        Me.tbox_Description.TabIndex = 11
        Me.tbox_Description.Text = ""
        '
        'btn_OK
        '
        Me.btn_OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btn_OK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_OK.Location = New System.Drawing.Point(504, 496)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.TabIndex = 13
        Me.btn_OK.Text = "Save"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Cancel.Location = New System.Drawing.Point(424, 496)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.TabIndex = 14
        Me.btn_Cancel.Text = "Cancel"
        '
        'timer_FadeOut
        '
        Me.timer_FadeOut.Interval = 10
        '
        'timer_FadeIn
        '
        Me.timer_FadeIn.Interval = 16
        '
        'form_Config
        '
        Me.AcceptButton = Me.btn_OK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(600, 526)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.btn_OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_Config"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Ambient Schedule Configuration"
        Me.TabControl1.ResumeLayout(False)
        Me.tab_Prefs.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.tab_Device.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.tab_Version.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.tab_About.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents lbl_Copyright As System.Windows.Forms.Label
    Friend WithEvents timer_FadeOut As System.Windows.Forms.Timer
    Friend WithEvents timer_FadeIn As System.Windows.Forms.Timer
    Friend WithEvents lbl_Version As System.Windows.Forms.Label
    Friend WithEvents tbox_Description As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Title As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_UpdateStatus As System.Windows.Forms.Label
    Friend WithEvents lbl_NewVersion As System.Windows.Forms.Label
    Friend WithEvents lbl_LastChecked As System.Windows.Forms.Label
    Friend WithEvents lbl_CurrentVersion As System.Windows.Forms.Label
    Friend WithEvents lbl_VersionCheck As System.Windows.Forms.Label
    Friend WithEvents btn_VersionCheck As System.Windows.Forms.Button
    Friend WithEvents cbox_VersionCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents combo_RedMinutes As System.Windows.Forms.ComboBox
    Friend WithEvents combo_YellowMinutes As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents combo_deviceType As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tbox_orbInfo_pid As System.Windows.Forms.TextBox
    Friend WithEvents tbox_orbInfo_vid As System.Windows.Forms.TextBox
    Friend WithEvents tbox_orbInfo_serialnum As System.Windows.Forms.TextBox
    Friend WithEvents tbox_orbInfo_pager As System.Windows.Forms.TextBox
    Friend WithEvents tbox_orbInfo_copywrite As System.Windows.Forms.TextBox
    Friend WithEvents btn_orbCheck As System.Windows.Forms.Button
    Friend WithEvents tmrReadCommPort As System.Windows.Forms.Timer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cbox_displayPopup As System.Windows.Forms.CheckBox
    Friend WithEvents combo_popupLoc As System.Windows.Forms.ComboBox
    Friend WithEvents tab_Prefs As System.Windows.Forms.TabPage
    Friend WithEvents tab_Version As System.Windows.Forms.TabPage
    Friend WithEvents tab_About As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cbox_redForDuration As System.Windows.Forms.CheckBox
    Friend WithEvents cbox_alertNoMore As System.Windows.Forms.CheckBox
    Friend WithEvents cbox_includeTentative As System.Windows.Forms.CheckBox
    Friend WithEvents cbox_includeFree As System.Windows.Forms.CheckBox
    Friend WithEvents cbox_displayNote As System.Windows.Forms.CheckBox
    Friend WithEvents cbox_displayExternal As System.Windows.Forms.CheckBox
    Friend WithEvents tab_Device As System.Windows.Forms.TabPage
    Friend WithEvents ambType_Orb As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents ambType_Beacon As System.Windows.Forms.RadioButton
    Friend WithEvents cbox_OverTheAir As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents combo_BBElecType As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents combo_BBPort As System.Windows.Forms.ComboBox
    Friend WithEvents combo_AmbPort As System.Windows.Forms.ComboBox
    Friend WithEvents combo_CustomPort As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tbox_custom_DayClear As System.Windows.Forms.TextBox
    Friend WithEvents tbox_custom_RedAlert As System.Windows.Forms.TextBox
    Friend WithEvents tbox_custom_YellowAlert As System.Windows.Forms.TextBox
    Friend WithEvents tbox_custom_AllClear As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents combo_customBaud As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents combo_BBBaud As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents combo_BBChannel As System.Windows.Forms.ComboBox
    Friend WithEvents combo_AmbBrightness As System.Windows.Forms.ComboBox
End Class

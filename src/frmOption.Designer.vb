Partial Class frmOption
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkWisdom As System.Windows.Forms.CheckBox
    Friend WithEvents chkGeneral As System.Windows.Forms.CheckBox
    Friend WithEvents chkEducation As System.Windows.Forms.CheckBox
    Friend WithEvents chkMotivation As System.Windows.Forms.CheckBox
    Friend WithEvents radRandom As System.Windows.Forms.RadioButton
    Friend WithEvents radSequential As System.Windows.Forms.RadioButton
    Friend WithEvents chkTimer As System.Windows.Forms.CheckBox
    Friend WithEvents txtTimer As System.Windows.Forms.TextBox
    Friend WithEvents chkDisplay As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabModule As System.Windows.Forms.TabPage
    Friend WithEvents tabSettings As System.Windows.Forms.TabPage
    Friend WithEvents tabDisplay As System.Windows.Forms.TabPage
    Friend WithEvents tabAbout As System.Windows.Forms.TabPage
    Friend WithEvents radChange As System.Windows.Forms.RadioButton
    Friend WithEvents radWindisplay As System.Windows.Forms.RadioButton
    Friend WithEvents chkLove As System.Windows.Forms.CheckBox
    Friend WithEvents chkReligion As System.Windows.Forms.CheckBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblDatabase As System.Windows.Forms.Label
    Friend WithEvents lblQuotes As System.Windows.Forms.Label
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents radBottomRight As System.Windows.Forms.RadioButton
    Friend WithEvents radBottomLeft As System.Windows.Forms.RadioButton
    Friend WithEvents radTopRight As System.Windows.Forms.RadioButton
    Friend WithEvents radCenter As System.Windows.Forms.RadioButton
    Friend WithEvents radTopLeft As System.Windows.Forms.RadioButton
    Friend WithEvents btnFree As System.Windows.Forms.Button
    Friend WithEvents chkInvest As System.Windows.Forms.CheckBox
    Friend WithEvents lblLicense As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkLife As System.Windows.Forms.CheckBox
    Friend WithEvents chkPolitic As System.Windows.Forms.CheckBox
    Friend WithEvents txtCredits As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabLog As System.Windows.Forms.TabPage
    Friend WithEvents chkLog As System.Windows.Forms.CheckBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
    Friend WithEvents btnUnlockLog As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkTaskbar As System.Windows.Forms.CheckBox
    Friend WithEvents txtNotifyTimer As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkHumour As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOption))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.radRandom = New System.Windows.Forms.RadioButton()
        Me.radSequential = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnSelectAll = New System.Windows.Forms.Button()
        Me.chkGeneral = New System.Windows.Forms.CheckBox()
        Me.chkEducation = New System.Windows.Forms.CheckBox()
        Me.chkLove = New System.Windows.Forms.CheckBox()
        Me.chkReligion = New System.Windows.Forms.CheckBox()
        Me.chkMotivation = New System.Windows.Forms.CheckBox()
        Me.chkWisdom = New System.Windows.Forms.CheckBox()
        Me.chkInvest = New System.Windows.Forms.CheckBox()
        Me.chkLife = New System.Windows.Forms.CheckBox()
        Me.chkPolitic = New System.Windows.Forms.CheckBox()
        Me.chkHumour = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.radWindisplay = New System.Windows.Forms.RadioButton()
        Me.chkTimer = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtTimer = New System.Windows.Forms.TextBox()
        Me.radChange = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.radTopLeft = New System.Windows.Forms.RadioButton()
        Me.radBottomRight = New System.Windows.Forms.RadioButton()
        Me.radBottomLeft = New System.Windows.Forms.RadioButton()
        Me.radTopRight = New System.Windows.Forms.RadioButton()
        Me.radCenter = New System.Windows.Forms.RadioButton()
        Me.btnFree = New System.Windows.Forms.Button()
        Me.chkDisplay = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabModule = New System.Windows.Forms.TabPage()
        Me.tabSettings = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkTaskbar = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNotifyTimer = New System.Windows.Forms.TextBox()
        Me.tabDisplay = New System.Windows.Forms.TabPage()
        Me.TabLog = New System.Windows.Forms.TabPage()
        Me.chkLog = New System.Windows.Forms.CheckBox()
        Me.btnUnlockLog = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.txtLog = New System.Windows.Forms.TextBox()
        Me.tabAbout = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.txtCredits = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblLicense = New System.Windows.Forms.Label()
        Me.lblQuotes = New System.Windows.Forms.Label()
        Me.lblDatabase = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabModule.SuspendLayout()
        Me.tabSettings.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.tabDisplay.SuspendLayout()
        Me.TabLog.SuspendLayout()
        Me.tabAbout.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(8, 320)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(136, 32)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK, Update all changes"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(224, 320)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(136, 32)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "CANCEL, No Change"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radRandom)
        Me.GroupBox1.Controls.Add(Me.radSequential)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 65)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Quote Selection Method"
        '
        'radRandom
        '
        Me.radRandom.Location = New System.Drawing.Point(16, 40)
        Me.radRandom.Name = "radRandom"
        Me.radRandom.Size = New System.Drawing.Size(120, 24)
        Me.radRandom.TabIndex = 1
        Me.radRandom.Text = "Random Selection"
        '
        'radSequential
        '
        Me.radSequential.Location = New System.Drawing.Point(16, 16)
        Me.radSequential.Name = "radSequential"
        Me.radSequential.Size = New System.Drawing.Size(168, 24)
        Me.radSequential.TabIndex = 0
        Me.radSequential.Text = "Sequential from last display"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.SkyBlue
        Me.GroupBox2.Controls.Add(Me.btnSelectAll)
        Me.GroupBox2.Controls.Add(Me.chkGeneral)
        Me.GroupBox2.Controls.Add(Me.chkEducation)
        Me.GroupBox2.Controls.Add(Me.chkLove)
        Me.GroupBox2.Controls.Add(Me.chkReligion)
        Me.GroupBox2.Controls.Add(Me.chkMotivation)
        Me.GroupBox2.Controls.Add(Me.chkWisdom)
        Me.GroupBox2.Controls.Add(Me.chkInvest)
        Me.GroupBox2.Controls.Add(Me.chkLife)
        Me.GroupBox2.Controls.Add(Me.chkPolitic)
        Me.GroupBox2.Controls.Add(Me.chkHumour)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(368, 264)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Quote Category Selection"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Location = New System.Drawing.Point(8, 16)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(128, 23)
        Me.btnSelectAll.TabIndex = 9
        Me.btnSelectAll.Text = "Select All Modules"
        '
        'chkGeneral
        '
        Me.chkGeneral.Location = New System.Drawing.Point(8, 40)
        Me.chkGeneral.Name = "chkGeneral"
        Me.chkGeneral.Size = New System.Drawing.Size(120, 24)
        Me.chkGeneral.TabIndex = 8
        Me.chkGeneral.Text = "General"
        '
        'chkEducation
        '
        Me.chkEducation.Location = New System.Drawing.Point(8, 104)
        Me.chkEducation.Name = "chkEducation"
        Me.chkEducation.Size = New System.Drawing.Size(136, 16)
        Me.chkEducation.TabIndex = 6
        Me.chkEducation.Text = "Education/Knowledge"
        '
        'chkLove
        '
        Me.chkLove.Location = New System.Drawing.Point(8, 120)
        Me.chkLove.Name = "chkLove"
        Me.chkLove.Size = New System.Drawing.Size(168, 24)
        Me.chkLove.TabIndex = 4
        Me.chkLove.Text = "Love/Friendship/Happiness"
        '
        'chkReligion
        '
        Me.chkReligion.Location = New System.Drawing.Point(8, 143)
        Me.chkReligion.Name = "chkReligion"
        Me.chkReligion.Size = New System.Drawing.Size(208, 19)
        Me.chkReligion.TabIndex = 3
        Me.chkReligion.Text = "Religion/God/Spiritual/Belief/Morality"
        '
        'chkMotivation
        '
        Me.chkMotivation.Location = New System.Drawing.Point(8, 80)
        Me.chkMotivation.Name = "chkMotivation"
        Me.chkMotivation.Size = New System.Drawing.Size(144, 24)
        Me.chkMotivation.TabIndex = 2
        Me.chkMotivation.Text = "Motivational/Confidence"
        '
        'chkWisdom
        '
        Me.chkWisdom.Location = New System.Drawing.Point(8, 64)
        Me.chkWisdom.Name = "chkWisdom"
        Me.chkWisdom.Size = New System.Drawing.Size(104, 16)
        Me.chkWisdom.TabIndex = 1
        Me.chkWisdom.Text = "Wisdom"
        '
        'chkInvest
        '
        Me.chkInvest.Location = New System.Drawing.Point(8, 160)
        Me.chkInvest.Name = "chkInvest"
        Me.chkInvest.Size = New System.Drawing.Size(248, 24)
        Me.chkInvest.TabIndex = 3
        Me.chkInvest.Text = "Business/Investment/Finance/Money/Wealth"
        '
        'chkLife
        '
        Me.chkLife.Location = New System.Drawing.Point(8, 184)
        Me.chkLife.Name = "chkLife"
        Me.chkLife.Size = New System.Drawing.Size(112, 16)
        Me.chkLife.TabIndex = 3
        Me.chkLife.Text = "Life/Death/Age"
        '
        'chkPolitic
        '
        Me.chkPolitic.Location = New System.Drawing.Point(8, 201)
        Me.chkPolitic.Name = "chkPolitic"
        Me.chkPolitic.Size = New System.Drawing.Size(160, 24)
        Me.chkPolitic.TabIndex = 3
        Me.chkPolitic.Text = "Government/Politics/Laws"
        '
        'chkHumour
        '
        Me.chkHumour.Location = New System.Drawing.Point(9, 224)
        Me.chkHumour.Name = "chkHumour"
        Me.chkHumour.Size = New System.Drawing.Size(64, 16)
        Me.chkHumour.TabIndex = 3
        Me.chkHumour.Text = "Humour"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.radWindisplay)
        Me.GroupBox3.Controls.Add(Me.chkTimer)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.txtTimer)
        Me.GroupBox3.Controls.Add(Me.radChange)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 79)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(256, 96)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Timer Setting"
        '
        'radWindisplay
        '
        Me.radWindisplay.Location = New System.Drawing.Point(16, 64)
        Me.radWindisplay.Name = "radWindisplay"
        Me.radWindisplay.Size = New System.Drawing.Size(232, 24)
        Me.radWindisplay.TabIndex = 6
        Me.radWindisplay.Text = "Quote window only display for ..."
        '
        'chkTimer
        '
        Me.chkTimer.Location = New System.Drawing.Point(16, 16)
        Me.chkTimer.Name = "chkTimer"
        Me.chkTimer.Size = New System.Drawing.Size(104, 24)
        Me.chkTimer.TabIndex = 3
        Me.chkTimer.Text = "Enable Timer"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(160, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Seconds"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTimer
        '
        Me.txtTimer.Enabled = False
        Me.txtTimer.Location = New System.Drawing.Point(120, 16)
        Me.txtTimer.Name = "txtTimer"
        Me.txtTimer.Size = New System.Drawing.Size(40, 20)
        Me.txtTimer.TabIndex = 0
        Me.txtTimer.Text = "60"
        Me.txtTimer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'radChange
        '
        Me.radChange.Location = New System.Drawing.Point(16, 40)
        Me.radChange.Name = "radChange"
        Me.radChange.Size = New System.Drawing.Size(232, 24)
        Me.radChange.TabIndex = 5
        Me.radChange.Text = "Change Quote every ..."
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.radTopLeft)
        Me.GroupBox4.Controls.Add(Me.radBottomRight)
        Me.GroupBox4.Controls.Add(Me.radBottomLeft)
        Me.GroupBox4.Controls.Add(Me.radTopRight)
        Me.GroupBox4.Controls.Add(Me.radCenter)
        Me.GroupBox4.Controls.Add(Me.btnFree)
        Me.GroupBox4.Location = New System.Drawing.Point(24, 40)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(328, 104)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Windows Position (Choose one only)"
        '
        'radTopLeft
        '
        Me.radTopLeft.Location = New System.Drawing.Point(208, 40)
        Me.radTopLeft.Name = "radTopLeft"
        Me.radTopLeft.Size = New System.Drawing.Size(72, 24)
        Me.radTopLeft.TabIndex = 6
        Me.radTopLeft.Text = "Top Left"
        '
        'radBottomRight
        '
        Me.radBottomRight.Location = New System.Drawing.Point(104, 64)
        Me.radBottomRight.Name = "radBottomRight"
        Me.radBottomRight.Size = New System.Drawing.Size(88, 24)
        Me.radBottomRight.TabIndex = 5
        Me.radBottomRight.Text = "Bottom Right"
        '
        'radBottomLeft
        '
        Me.radBottomLeft.Location = New System.Drawing.Point(16, 64)
        Me.radBottomLeft.Name = "radBottomLeft"
        Me.radBottomLeft.Size = New System.Drawing.Size(80, 24)
        Me.radBottomLeft.TabIndex = 4
        Me.radBottomLeft.Text = "Bottom Left"
        '
        'radTopRight
        '
        Me.radTopRight.Location = New System.Drawing.Point(104, 40)
        Me.radTopRight.Name = "radTopRight"
        Me.radTopRight.Size = New System.Drawing.Size(80, 24)
        Me.radTopRight.TabIndex = 3
        Me.radTopRight.Text = "Top Right"
        '
        'radCenter
        '
        Me.radCenter.Location = New System.Drawing.Point(16, 40)
        Me.radCenter.Name = "radCenter"
        Me.radCenter.Size = New System.Drawing.Size(72, 24)
        Me.radCenter.TabIndex = 2
        Me.radCenter.Text = "Center"
        '
        'btnFree
        '
        Me.btnFree.Location = New System.Drawing.Point(16, 16)
        Me.btnFree.Name = "btnFree"
        Me.btnFree.Size = New System.Drawing.Size(160, 23)
        Me.btnFree.TabIndex = 6
        Me.btnFree.Text = "Free Float"
        '
        'chkDisplay
        '
        Me.chkDisplay.Location = New System.Drawing.Point(24, 16)
        Me.chkDisplay.Name = "chkDisplay"
        Me.chkDisplay.Size = New System.Drawing.Size(128, 24)
        Me.chkDisplay.TabIndex = 0
        Me.chkDisplay.Text = "Display Window Title"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabModule)
        Me.TabControl1.Controls.Add(Me.tabSettings)
        Me.TabControl1.Controls.Add(Me.tabDisplay)
        Me.TabControl1.Controls.Add(Me.TabLog)
        Me.TabControl1.Controls.Add(Me.tabAbout)
        Me.TabControl1.Location = New System.Drawing.Point(0, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(392, 304)
        Me.TabControl1.TabIndex = 6
        '
        'tabModule
        '
        Me.tabModule.Controls.Add(Me.GroupBox2)
        Me.tabModule.Location = New System.Drawing.Point(4, 22)
        Me.tabModule.Name = "tabModule"
        Me.tabModule.Size = New System.Drawing.Size(384, 278)
        Me.tabModule.TabIndex = 0
        Me.tabModule.Text = "Categories"
        Me.tabModule.UseVisualStyleBackColor = True
        '
        'tabSettings
        '
        Me.tabSettings.Controls.Add(Me.GroupBox5)
        Me.tabSettings.Controls.Add(Me.GroupBox1)
        Me.tabSettings.Controls.Add(Me.GroupBox3)
        Me.tabSettings.Location = New System.Drawing.Point(4, 22)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Size = New System.Drawing.Size(384, 278)
        Me.tabSettings.TabIndex = 1
        Me.tabSettings.Text = "Settings"
        Me.tabSettings.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.chkTaskbar)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.txtNotifyTimer)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 181)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(365, 77)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Task Bar Icon"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(243, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Upon Changes in Quote, Notify Icon to display for "
        '
        'chkTaskbar
        '
        Me.chkTaskbar.AutoSize = True
        Me.chkTaskbar.Location = New System.Drawing.Point(16, 19)
        Me.chkTaskbar.Name = "chkTaskbar"
        Me.chkTaskbar.Size = New System.Drawing.Size(159, 17)
        Me.chkTaskbar.TabIndex = 0
        Me.chkTaskbar.Text = "Enable Minimise to Taskbar "
        Me.chkTaskbar.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(308, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 18)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Seconds"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotifyTimer
        '
        Me.txtNotifyTimer.Enabled = False
        Me.txtNotifyTimer.Location = New System.Drawing.Point(262, 45)
        Me.txtNotifyTimer.Name = "txtNotifyTimer"
        Me.txtNotifyTimer.Size = New System.Drawing.Size(40, 20)
        Me.txtNotifyTimer.TabIndex = 0
        Me.txtNotifyTimer.Text = "20"
        Me.txtNotifyTimer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tabDisplay
        '
        Me.tabDisplay.Controls.Add(Me.GroupBox4)
        Me.tabDisplay.Controls.Add(Me.chkDisplay)
        Me.tabDisplay.Location = New System.Drawing.Point(4, 22)
        Me.tabDisplay.Name = "tabDisplay"
        Me.tabDisplay.Size = New System.Drawing.Size(384, 278)
        Me.tabDisplay.TabIndex = 2
        Me.tabDisplay.Text = "Display"
        Me.tabDisplay.UseVisualStyleBackColor = True
        '
        'TabLog
        '
        Me.TabLog.Controls.Add(Me.chkLog)
        Me.TabLog.Controls.Add(Me.btnUnlockLog)
        Me.TabLog.Controls.Add(Me.btnClear)
        Me.TabLog.Controls.Add(Me.txtLog)
        Me.TabLog.Location = New System.Drawing.Point(4, 22)
        Me.TabLog.Name = "TabLog"
        Me.TabLog.Padding = New System.Windows.Forms.Padding(3)
        Me.TabLog.Size = New System.Drawing.Size(384, 278)
        Me.TabLog.TabIndex = 4
        Me.TabLog.Text = "Log"
        Me.TabLog.UseVisualStyleBackColor = True
        '
        'chkLog
        '
        Me.chkLog.AutoSize = True
        Me.chkLog.Checked = True
        Me.chkLog.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLog.Location = New System.Drawing.Point(8, 16)
        Me.chkLog.Name = "chkLog"
        Me.chkLog.Size = New System.Drawing.Size(217, 17)
        Me.chkLog.TabIndex = 8
        Me.chkLog.Text = "Enable Log update for Quotes Displayed"
        Me.chkLog.UseVisualStyleBackColor = True
        '
        'btnUnlockLog
        '
        Me.btnUnlockLog.Location = New System.Drawing.Point(234, 6)
        Me.btnUnlockLog.Name = "btnUnlockLog"
        Me.btnUnlockLog.Size = New System.Drawing.Size(73, 35)
        Me.btnUnlockLog.TabIndex = 7
        Me.btnUnlockLog.Text = "Edit Log"
        Me.btnUnlockLog.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(313, 6)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(65, 35)
        Me.btnClear.TabIndex = 7
        Me.btnClear.Text = "Clear Log"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'txtLog
        '
        Me.txtLog.Location = New System.Drawing.Point(8, 47)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ReadOnly = True
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLog.Size = New System.Drawing.Size(370, 225)
        Me.txtLog.TabIndex = 0
        '
        'tabAbout
        '
        Me.tabAbout.Controls.Add(Me.Label7)
        Me.tabAbout.Controls.Add(Me.Label4)
        Me.tabAbout.Controls.Add(Me.LinkLabel1)
        Me.tabAbout.Controls.Add(Me.txtCredits)
        Me.tabAbout.Controls.Add(Me.PictureBox1)
        Me.tabAbout.Controls.Add(Me.Label1)
        Me.tabAbout.Controls.Add(Me.lblLicense)
        Me.tabAbout.Controls.Add(Me.lblQuotes)
        Me.tabAbout.Controls.Add(Me.lblDatabase)
        Me.tabAbout.Controls.Add(Me.lblTitle)
        Me.tabAbout.Controls.Add(Me.Label6)
        Me.tabAbout.Controls.Add(Me.Label3)
        Me.tabAbout.Controls.Add(Me.PictureBox2)
        Me.tabAbout.Controls.Add(Me.Label5)
        Me.tabAbout.Location = New System.Drawing.Point(4, 22)
        Me.tabAbout.Name = "tabAbout"
        Me.tabAbout.Size = New System.Drawing.Size(384, 278)
        Me.tabAbout.TabIndex = 3
        Me.tabAbout.Text = "About"
        Me.tabAbout.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(21, 124)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "2010/2011"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(221, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "by J. Doe"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(87, 124)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(134, 13)
        Me.LinkLabel1.TabIndex = 8
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.quote-maker.example"
        '
        'txtCredits
        '
        Me.txtCredits.Location = New System.Drawing.Point(126, 191)
        Me.txtCredits.Multiline = True
        Me.txtCredits.Name = "txtCredits"
        Me.txtCredits.ReadOnly = True
        Me.txtCredits.Size = New System.Drawing.Size(230, 72)
        Me.txtCredits.TabIndex = 7
        Me.txtCredits.Text = "1. WikiQuote: http://en.wikiquote.org/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. WikiPedia: http://en.wikipedia.org/"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(40, 39)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(80, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 23)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Database Version:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLicense
        '
        Me.lblLicense.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLicense.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicense.Location = New System.Drawing.Point(134, 165)
        Me.lblLicense.Name = "lblLicense"
        Me.lblLicense.Size = New System.Drawing.Size(194, 23)
        Me.lblLicense.TabIndex = 4
        Me.lblLicense.Text = "FREEWARE"
        Me.lblLicense.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQuotes
        '
        Me.lblQuotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblQuotes.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuotes.Location = New System.Drawing.Point(224, 86)
        Me.lblQuotes.Name = "lblQuotes"
        Me.lblQuotes.Size = New System.Drawing.Size(143, 24)
        Me.lblQuotes.TabIndex = 3
        Me.lblQuotes.Text = "lblQuotes"
        Me.lblQuotes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDatabase
        '
        Me.lblDatabase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDatabase.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatabase.Location = New System.Drawing.Point(224, 48)
        Me.lblDatabase.Name = "lblDatabase"
        Me.lblDatabase.Size = New System.Drawing.Size(143, 24)
        Me.lblDatabase.TabIndex = 1
        Me.lblDatabase.Text = "lblDatabase"
        Me.lblDatabase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Cyan
        Me.lblTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Blue
        Me.lblTitle.Location = New System.Drawing.Point(40, 12)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(316, 24)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "lblTitle"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 206)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 42)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Special Credits:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(80, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Total Quotes:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(42, 77)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 150)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 47)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "This software is registered to:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmOption
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Aqua
        Me.ClientSize = New System.Drawing.Size(400, 365)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Intelligent-Quote Options "
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tabModule.ResumeLayout(False)
        Me.tabSettings.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.tabDisplay.ResumeLayout(False)
        Me.TabLog.ResumeLayout(False)
        Me.TabLog.PerformLayout()
        Me.tabAbout.ResumeLayout(False)
        Me.tabAbout.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Class frmMain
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

    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents ctxmnuNotifyIcon As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuShowWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuShowQuote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbl As System.Windows.Forms.Label
    Friend WithEvents mnuShowCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPauseTimer As System.Windows.Forms.ToolStripMenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents txtQuote As System.Windows.Forms.TextBox
    Friend WithEvents btnExtend As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtAuthor As System.Windows.Forms.TextBox
    Friend WithEvents btnOption As System.Windows.Forms.Button
    Friend WithEvents txtAbout As System.Windows.Forms.TextBox
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblModule As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.txtQuote = New System.Windows.Forms.TextBox()
        Me.btnExtend = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnOption = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.txtAuthor = New System.Windows.Forms.TextBox()
        Me.txtAbout = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.txtRemark = New System.Windows.Forms.TextBox()
        Me.lblModule = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ctxmnuNotifyIcon = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuShowWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuShowCurrent = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuShowQuote = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPauseTimer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbl = New System.Windows.Forms.Label()
        Me.ctxmnuNotifyIcon.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtQuote
        '
        Me.txtQuote.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtQuote.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuote.Location = New System.Drawing.Point(3, 8)
        Me.txtQuote.MaxLength = 65535
        Me.txtQuote.Multiline = True
        Me.txtQuote.Name = "txtQuote"
        Me.txtQuote.ReadOnly = True
        Me.txtQuote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtQuote.Size = New System.Drawing.Size(330, 96)
        Me.txtQuote.TabIndex = 0
        '
        'btnExtend
        '
        Me.btnExtend.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnExtend.Image = CType(resources.GetObject("btnExtend.Image"), System.Drawing.Image)
        Me.btnExtend.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExtend.Location = New System.Drawing.Point(334, 56)
        Me.btnExtend.Name = "btnExtend"
        Me.btnExtend.Size = New System.Drawing.Size(32, 24)
        Me.btnExtend.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.btnExtend, "Toggle Quote Window Display")
        Me.btnExtend.UseVisualStyleBackColor = False
        '
        'btnOption
        '
        Me.btnOption.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnOption.Image = CType(resources.GetObject("btnOption.Image"), System.Drawing.Image)
        Me.btnOption.Location = New System.Drawing.Point(334, 32)
        Me.btnOption.Name = "btnOption"
        Me.btnOption.Size = New System.Drawing.Size(32, 23)
        Me.btnOption.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.btnOption, "Options / Settings")
        Me.btnOption.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
        Me.btnNext.Location = New System.Drawing.Point(334, 80)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(32, 24)
        Me.btnNext.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.btnNext, "Display Next Quote")
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(334, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(32, 23)
        Me.btnClose.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnClose, "Completely Exit the program")
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'txtAuthor
        '
        Me.txtAuthor.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAuthor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAuthor.Location = New System.Drawing.Point(5, 120)
        Me.txtAuthor.Name = "txtAuthor"
        Me.txtAuthor.ReadOnly = True
        Me.txtAuthor.Size = New System.Drawing.Size(328, 21)
        Me.txtAuthor.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtAuthor, "Author of the Quote")
        '
        'txtAbout
        '
        Me.txtAbout.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAbout.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAbout.Location = New System.Drawing.Point(6, 144)
        Me.txtAbout.Multiline = True
        Me.txtAbout.Name = "txtAbout"
        Me.txtAbout.ReadOnly = True
        Me.txtAbout.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAbout.Size = New System.Drawing.Size(360, 80)
        Me.txtAbout.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.txtAbout, "Brief remark on the Author of the Quote")
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.Black
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.Location = New System.Drawing.Point(334, 120)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(32, 24)
        Me.btnSearch.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.btnSearch, "Search Quote Database")
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'txtRemark
        '
        Me.txtRemark.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRemark.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemark.Location = New System.Drawing.Point(48, 224)
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.ReadOnly = True
        Me.txtRemark.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRemark.Size = New System.Drawing.Size(318, 32)
        Me.txtRemark.TabIndex = 8
        '
        'lblModule
        '
        Me.lblModule.AutoSize = True
        Me.lblModule.ForeColor = System.Drawing.Color.White
        Me.lblModule.Location = New System.Drawing.Point(8, 240)
        Me.lblModule.Name = "lblModule"
        Me.lblModule.Size = New System.Drawing.Size(42, 13)
        Me.lblModule.TabIndex = 10
        Me.lblModule.Text = "Module"
        Me.lblModule.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblModule.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 6000
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(328, 240)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(32, 20)
        Me.TextBox1.TabIndex = 13
        Me.TextBox1.Visible = False
        '
        'NotifyIcon
        '
        Me.NotifyIcon.ContextMenuStrip = Me.ctxmnuNotifyIcon
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "Double click on icon to show window"
        '
        'ctxmnuNotifyIcon
        '
        Me.ctxmnuNotifyIcon.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuShowWindow, Me.mnuShowCurrent, Me.mnuShowQuote, Me.mnuSettings, Me.mnuPauseTimer, Me.mnuExit})
        Me.ctxmnuNotifyIcon.Name = "ctxmnuNotifyIcon"
        Me.ctxmnuNotifyIcon.Size = New System.Drawing.Size(175, 136)
        '
        'mnuShowWindow
        '
        Me.mnuShowWindow.Image = CType(resources.GetObject("mnuShowWindow.Image"), System.Drawing.Image)
        Me.mnuShowWindow.Name = "mnuShowWindow"
        Me.mnuShowWindow.Size = New System.Drawing.Size(174, 22)
        Me.mnuShowWindow.Text = "Show Quote Window"
        '
        'mnuShowCurrent
        '
        Me.mnuShowCurrent.Image = CType(resources.GetObject("mnuShowCurrent.Image"), System.Drawing.Image)
        Me.mnuShowCurrent.Name = "mnuShowCurrent"
        Me.mnuShowCurrent.Size = New System.Drawing.Size(174, 22)
        Me.mnuShowCurrent.Text = "Show Current Quote"
        '
        'mnuShowQuote
        '
        Me.mnuShowQuote.Image = CType(resources.GetObject("mnuShowQuote.Image"), System.Drawing.Image)
        Me.mnuShowQuote.Name = "mnuShowQuote"
        Me.mnuShowQuote.Size = New System.Drawing.Size(174, 22)
        Me.mnuShowQuote.Text = "Show Next Quote"
        '
        'mnuSettings
        '
        Me.mnuSettings.Image = CType(resources.GetObject("mnuSettings.Image"), System.Drawing.Image)
        Me.mnuSettings.Name = "mnuSettings"
        Me.mnuSettings.Size = New System.Drawing.Size(174, 22)
        Me.mnuSettings.Text = "Settings"
        '
        'mnuPauseTimer
        '
        Me.mnuPauseTimer.Image = CType(resources.GetObject("mnuPauseTimer.Image"), System.Drawing.Image)
        Me.mnuPauseTimer.Name = "mnuPauseTimer"
        Me.mnuPauseTimer.Size = New System.Drawing.Size(174, 22)
        Me.mnuPauseTimer.Text = "Pause Timer"
        '
        'mnuExit
        '
        Me.mnuExit.Image = CType(resources.GetObject("mnuExit.Image"), System.Drawing.Image)
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(174, 22)
        Me.mnuExit.Text = "Exit IntelliQuote"
        '
        'lbl
        '
        Me.lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl.Location = New System.Drawing.Point(-6, 221)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(56, 24)
        Me.lbl.TabIndex = 7
        Me.lbl.Text = "Remark"
        Me.lbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Blue
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(370, 263)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.lblModule)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.txtRemark)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.txtAbout)
        Me.Controls.Add(Me.txtAuthor)
        Me.Controls.Add(Me.lbl)
        Me.Controls.Add(Me.txtQuote)
        Me.Controls.Add(Me.btnExtend)
        Me.Controls.Add(Me.btnOption)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "TorriVo Quote"
        Me.ctxmnuNotifyIcon.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

Partial Public Class frmActivate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtRegister As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblActivate As System.Windows.Forms.Label
    Friend WithEvents btnActivate As System.Windows.Forms.Button
    Friend WithEvents lblDisplay As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblDisplay = New System.Windows.Forms.Label
        Me.txtRegister = New System.Windows.Forms.TextBox
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.lblActivate = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnActivate = New System.Windows.Forms.Button
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Blue
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(528, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Current copy of program requires a ONE TIME VALID activation !!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDisplay
        '
        Me.lblDisplay.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDisplay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisplay.Location = New System.Drawing.Point(24, 56)
        Me.lblDisplay.Name = "lblDisplay"
        Me.lblDisplay.Size = New System.Drawing.Size(504, 56)
        Me.lblDisplay.TabIndex = 1
        '
        'txtRegister
        '
        Me.txtRegister.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegister.Location = New System.Drawing.Point(216, 128)
        Me.txtRegister.Name = "txtRegister"
        Me.txtRegister.Size = New System.Drawing.Size(312, 26)
        Me.txtRegister.TabIndex = 2
        Me.txtRegister.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtRegister, "Enter the name here (As provided by email). Please note it is Case Sensitive.")
        Me.txtRegister.Visible = False
        '
        'txtCode
        '
        Me.txtCode.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode.Location = New System.Drawing.Point(216, 168)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(312, 26)
        Me.txtCode.TabIndex = 3
        Me.txtCode.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtCode, "Enter the Activation Code here")
        Me.txtCode.Visible = False
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(8, 128)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(200, 23)
        Me.lblName.TabIndex = 4
        Me.lblName.Text = "License Holder Name:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblName.Visible = False
        '
        'lblActivate
        '
        Me.lblActivate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActivate.Location = New System.Drawing.Point(32, 168)
        Me.lblActivate.Name = "lblActivate"
        Me.lblActivate.Size = New System.Drawing.Size(168, 23)
        Me.lblActivate.TabIndex = 5
        Me.lblActivate.Text = "Activation Code:"
        Me.lblActivate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblActivate.Visible = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnOK.Location = New System.Drawing.Point(48, 216)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(160, 32)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK, CONTINUE!"
        Me.btnOK.Visible = False
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(360, 216)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(176, 32)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "EXIT INTELLIQUOTE"
        '
        'btnActivate
        '
        Me.btnActivate.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnActivate.Location = New System.Drawing.Point(192, 120)
        Me.btnActivate.Name = "btnActivate"
        Me.btnActivate.Size = New System.Drawing.Size(200, 56)
        Me.btnActivate.TabIndex = 8
        Me.btnActivate.Text = "OK, I WOULD LIKE TO ENTER THE ACTIVATION KEY NOW."
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(160, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(192, 23)
        Me.LinkLabel1.TabIndex = 9
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.softvendor.example"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmActivate
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(576, 273)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.btnActivate)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblActivate)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.txtRegister)
        Me.Controls.Add(Me.lblDisplay)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmActivate"
        Me.Text = "INTELLIQUOTE"
        Me.ResumeLayout(False)

    End Sub

End Class

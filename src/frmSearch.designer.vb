<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearch
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearch))
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.lvSearch = New System.Windows.Forms.ListView
        Me.Category = New System.Windows.Forms.ColumnHeader
        Me.ID = New System.Windows.Forms.ColumnHeader
        Me.Quote = New System.Windows.Forms.ColumnHeader
        Me.AuthorID = New System.Windows.Forms.ColumnHeader
        Me.Remark = New System.Windows.Forms.ColumnHeader
        Me.txtQuote = New System.Windows.Forms.TextBox
        Me.txtAuthor = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblRecord = New System.Windows.Forms.Label
        Me.txtAuthorID = New System.Windows.Forms.TextBox
        Me.cboAuthor = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.picAuthor = New System.Windows.Forms.PictureBox
        Me.txtAuthor2 = New System.Windows.Forms.TextBox
        CType(Me.picAuthor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Lime
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(569, 48)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(64, 32)
        Me.btnOK.TabIndex = 5
        Me.btnOK.TabStop = False
        Me.btnOK.Text = "EXIT"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.PaleGreen
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(341, 225)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(334, 23)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "About Author ..."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Keyword:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.Gainsboro
        Me.txtSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(72, 8)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(104, 21)
        Me.txtSearch.TabIndex = 0
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.Lime
        Me.btnSearch.Location = New System.Drawing.Point(184, 8)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 1
        Me.btnSearch.Text = "SEARCH"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'lvSearch
        '
        Me.lvSearch.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvSearch.BackColor = System.Drawing.Color.PaleGreen
        Me.lvSearch.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Category, Me.ID, Me.Quote, Me.AuthorID, Me.Remark})
        Me.lvSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvSearch.FullRowSelect = True
        Me.lvSearch.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvSearch.HideSelection = False
        Me.lvSearch.LabelEdit = True
        Me.lvSearch.Location = New System.Drawing.Point(11, 100)
        Me.lvSearch.MultiSelect = False
        Me.lvSearch.Name = "lvSearch"
        Me.lvSearch.Size = New System.Drawing.Size(664, 122)
        Me.lvSearch.TabIndex = 2
        Me.lvSearch.UseCompatibleStateImageBehavior = False
        Me.lvSearch.View = System.Windows.Forms.View.Details
        '
        'Category
        '
        Me.Category.Text = "Category"
        Me.Category.Width = 74
        '
        'ID
        '
        Me.ID.Text = "ID"
        Me.ID.Width = 48
        '
        'Quote
        '
        Me.Quote.Text = "Quote"
        Me.Quote.Width = 432
        '
        'AuthorID
        '
        Me.AuthorID.Text = "AuthorID"
        Me.AuthorID.Width = 67
        '
        'Remark
        '
        Me.Remark.Text = "Remark"
        '
        'txtQuote
        '
        Me.txtQuote.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtQuote.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuote.Location = New System.Drawing.Point(11, 249)
        Me.txtQuote.MaxLength = 65535
        Me.txtQuote.Multiline = True
        Me.txtQuote.Name = "txtQuote"
        Me.txtQuote.ReadOnly = True
        Me.txtQuote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtQuote.Size = New System.Drawing.Size(324, 89)
        Me.txtQuote.TabIndex = 3
        '
        'txtAuthor
        '
        Me.txtAuthor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAuthor.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAuthor.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAuthor.Location = New System.Drawing.Point(341, 268)
        Me.txtAuthor.Multiline = True
        Me.txtAuthor.Name = "txtAuthor"
        Me.txtAuthor.ReadOnly = True
        Me.txtAuthor.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAuthor.Size = New System.Drawing.Size(334, 296)
        Me.txtAuthor.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.PaleGreen
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 225)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(324, 23)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Current Quote selected"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRecord
        '
        Me.lblRecord.AutoSize = True
        Me.lblRecord.BackColor = System.Drawing.Color.Transparent
        Me.lblRecord.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecord.Location = New System.Drawing.Point(16, 75)
        Me.lblRecord.Name = "lblRecord"
        Me.lblRecord.Size = New System.Drawing.Size(0, 17)
        Me.lblRecord.TabIndex = 11
        Me.lblRecord.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAuthorID
        '
        Me.txtAuthorID.Location = New System.Drawing.Point(510, 8)
        Me.txtAuthorID.Name = "txtAuthorID"
        Me.txtAuthorID.Size = New System.Drawing.Size(56, 20)
        Me.txtAuthorID.TabIndex = 13
        Me.txtAuthorID.Visible = False
        '
        'cboAuthor
        '
        Me.cboAuthor.BackColor = System.Drawing.Color.Gainsboro
        Me.cboAuthor.Location = New System.Drawing.Point(72, 32)
        Me.cboAuthor.MaxDropDownItems = 20
        Me.cboAuthor.Name = "cboAuthor"
        Me.cboAuthor.Size = New System.Drawing.Size(216, 21)
        Me.cboAuthor.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Author:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(320, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(184, 64)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Enter your search criteria(s) on the left. Leaving blank on a particular field means search all under that particular field."
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(8, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 23)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Category:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCategory
        '
        Me.cboCategory.BackColor = System.Drawing.Color.Gainsboro
        Me.cboCategory.Items.AddRange(New Object() {"General", "Wisdom", "Motivational/Confidence", "Educational/Knowledge", "Love/Friendship/Happiness", "Religion/God/Spiritual/Belief/Morality", "Business/Investment/Finance/Money/Wealth", "Life/Death/Age", "Government/Politics/Laws", "Humour"})
        Me.cboCategory.Location = New System.Drawing.Point(72, 56)
        Me.cboCategory.MaxDropDownItems = 10
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(216, 21)
        Me.cboCategory.TabIndex = 14
        '
        'picAuthor
        '
        Me.picAuthor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picAuthor.Location = New System.Drawing.Point(12, 338)
        Me.picAuthor.Name = "picAuthor"
        Me.picAuthor.Size = New System.Drawing.Size(323, 226)
        Me.picAuthor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picAuthor.TabIndex = 16
        Me.picAuthor.TabStop = False
        '
        'txtAuthor2
        '
        Me.txtAuthor2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAuthor2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAuthor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAuthor2.Location = New System.Drawing.Point(341, 249)
        Me.txtAuthor2.Name = "txtAuthor2"
        Me.txtAuthor2.ReadOnly = True
        Me.txtAuthor2.Size = New System.Drawing.Size(334, 24)
        Me.txtAuthor2.TabIndex = 17
        '
        'frmSearch
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Chartreuse
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(687, 564)
        Me.Controls.Add(Me.txtAuthor2)
        Me.Controls.Add(Me.picAuthor)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboAuthor)
        Me.Controls.Add(Me.txtAuthorID)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.txtQuote)
        Me.Controls.Add(Me.txtAuthor)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.lblRecord)
        Me.Controls.Add(Me.lvSearch)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cboCategory)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSearch"
        Me.Text = "TorriVo Quote - Search Database"
        CType(Me.picAuthor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblRecord As System.Windows.Forms.Label
    Friend WithEvents lvSearch As System.Windows.Forms.ListView
    Friend WithEvents txtAuthor As System.Windows.Forms.TextBox
    Friend WithEvents txtQuote As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAuthorID As System.Windows.Forms.TextBox
    Friend WithEvents ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents Quote As System.Windows.Forms.ColumnHeader
    Friend WithEvents AuthorID As System.Windows.Forms.ColumnHeader
    Friend WithEvents Category As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboAuthor As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents picAuthor As System.Windows.Forms.PictureBox
    Friend WithEvents txtAuthor2 As System.Windows.Forms.TextBox
    Friend WithEvents Remark As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
End Class

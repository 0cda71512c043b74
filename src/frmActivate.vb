' Activation dialog that first shows where to get a key, then, once the license terms dialog has
' been viewed, reveals the name and code fields. Accepted input goes into the shared pstrRegister
' and pstrLicense variables before the form disposes itself, while the exit button sets pblnExit
' instead.
Option Strict Off
Option Explicit On
Public Class frmActivate

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The blank check runs first so an empty field gets its own message; only when both are
        ' filled is the five-character minimum tested, so a four-letter name fails there.
        If txtRegister.Text = "" OrElse txtCode.Text = "" Then
            MsgBox("Please enter a valid Name and Activation Code at the same time.", MsgBoxStyle.OkOnly, "Opps...Error!")
        ElseIf txtRegister.TextLength < 5 OrElse txtCode.TextLength < 5 Then
            MsgBox("Either Name or Activation code is invalid.", MsgBoxStyle.OkOnly, "Opps...Error!")
        Else
            ' Both values are copied to the shared variables before Dispose, which is how they
            ' leave this form.
            pstrRegister = txtRegister.Text
            pstrLicense = txtCode.Text
            Me.Dispose()
        End If
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' This marks that the user quit without entering a code; the register and license
        ' variables are left unchanged.
        pblnExit = True
        Me.Dispose()
    End Sub

    Private Sub frmActivate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblDisplay.Text = "You can get the activation key from the web www.softvendor.example (click on link above)" & vbCrLf
        lblDisplay.Text = lblDisplay.Text & "If you already purchased the key (license), click on the green button below to continue..."
        Me.Text = pstrVersion
    End Sub

    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        Dim frmTerms As New frmLicense

        ' Modal, so the entry fields stay hidden until the terms dialog is closed.
        frmTerms.ShowDialog()
        btnActivate.Visible = False
        lblDisplay.Text = "Please key in the License Holder Name and Activation Code below. You can get the code from the Email sent from www.softvendor.example." & vbCrLf
        lblDisplay.Text = lblDisplay.Text & "Tips: You can use Copy(Ctrl-C) and Paste(Ctrl-V) the name and password from the email to avoid typing errors."
        btnOK.Visible = True
        lblName.Visible = True
        lblActivate.Visible = True
        txtRegister.Visible = True
        txtCode.Visible = True
        txtRegister.Focus()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        OpenURL("http://www.softvendor.example")
    End Sub
    'Procedure to open a URL in the default browser

    Private Sub OpenURL(ByVal URL As String)
        Call System.Diagnostics.Process.Start("xdg-open", URL)
    End Sub

End Class

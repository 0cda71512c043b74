' License-terms dialog that loads an RTF file from the application folder into its rich text box
' when it opens and closes on its button.
Option Strict Off
Option Explicit On
Public Class frmLicense

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmLicense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabulateInfo("\txt\license.rtf")
    End Sub

    Public Sub TabulateInfo(ByVal strfilename As String)
        Dim strFullPath As String

        rtxtDisplay.Clear()

        ' The name is appended directly to BaseDirectory, so it must carry its own leading
        ' separator.
        strFullPath = System.AppDomain.CurrentDomain.BaseDirectory() & strfilename

        rtxtDisplay.LoadFile(strFullPath, RichTextBoxStreamType.RichText)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class

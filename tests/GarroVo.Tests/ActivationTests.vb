''' <summary>
''' Tests of the activation at start. The dialogs that ACTIVATEREGISTER opens are answered through
''' Drive. The tests check that CHK.DAT holds the register name and code only in encrypted form,
''' that READREGISTER reads them back, and that CHKREGISTER leaves pblnValid false for a wrong code.
''' Each test gets a new instance from xUnit, so the constructor's Reset runs first: it deletes
''' CHK.DAT and restores the settings, the log and the database. The path that ends the program with
''' End runs in a child process through RunChild, so the test run itself goes on.
''' </summary>
Public Class ActivationTests
    Public Sub New()
        Reset()
    End Sub

    ''' <summary>
    ''' The activation window as the start shows it: the terms first, then each name and code in
    ''' turn, until one is taken. Returns the messages shown.
    ''' </summary>
    Private Shared Function Activate(ByVal ParamArray astrEntries() As String) As List(Of String)
        Dim frmQuote As New frmMain
        Return Drive(AddressOf frmQuote.ACTIVATEREGISTER,
            Sub(frmDialog)
                ' Drive hands each modal dialog over once, so this handler runs once for the terms
                ' window and once for the activation window; Button1 accepts the terms.
                If TypeOf frmDialog Is frmLicense Then
                    Assert.Contains("terms and conditions", CType(frmDialog, frmLicense).rtxtDisplay.Text)
                    CType(frmDialog, frmLicense).Button1.PerformClick()
                    Exit Sub
                End If
                Dim frmGetLic As frmActivate = CType(frmDialog, frmActivate)
                ' After btnActivate the entries go in as name and code pairs, so astrEntries needs
                ' an even length, or intEntry + 1 runs past its end; six entries give three tries
                ' of OK.
                frmGetLic.btnActivate.PerformClick()
                For intEntry As Integer = 0 To astrEntries.Length - 1 Step 2
                    frmGetLic.txtRegister.Text = astrEntries(intEntry)
                    frmGetLic.txtCode.Text = astrEntries(intEntry + 1)
                    frmGetLic.btnOK.PerformClick()
                Next
            End Sub)
    End Function

    <Fact>
    Public Sub ActivationRefusesEmptyAndShortEntriesAndStoresValidOnesEncrypted()
        ' The first try has an empty code and the second a code that is refused, and each gives
        ' one message; the third pair is taken and gives none, so exactly two messages come back.
        Dim lstMessages As List(Of String) = Activate("Ann Lee", "", "Joe", "98765", "Ann Lee", "98765")
        Assert.Equal({"Please enter a valid Name and Activation Code at the same time.",
                      "Either Name or Activation code is invalid."}, lstMessages)
        ' The file is read as raw bytes, so neither value may appear in it as plain text;
        ' READREGISTER can only get them back by decrypting with crypt.
        Dim strStored As String = Text.Encoding.UTF8.GetString(File.ReadAllBytes("CHK.DAT"))
        Assert.DoesNotContain("Ann Lee", strStored)
        Assert.DoesNotContain("98765", strStored)

        ' Clearing the globals first means the asserts below prove that READREGISTER decrypted the
        ' file, not that the values were left over from activation.
        pstrRegister = "" : pstrLicense = ""
        READREGISTER()
        Assert.Equal("Ann Lee", pstrRegister)
        Assert.Equal("98765", pstrLicense)
    End Sub

    <Fact>
    Public Sub CheckRefusesAWrongCodeAndUnregistered()
        Dim frmQuote As New frmMain
        ' pblnValid is cleared by hand so that a true left over from another test cannot hide a
        ' failed check.
        pblnValid = False
        pstrRegister = "Ann Lee" : pstrLicense = "12345"
        frmQuote.CHKREGISTER()
        Assert.False(pblnValid)
        ' After Reset there is no CHK.DAT, so READREGISTER sets the licence to Unregistered and
        ' returns early; that licence must fail the check too.
        READREGISTER()
        Assert.Equal("Unregistered", pstrLicense)
        frmQuote.CHKREGISTER()
        Assert.False(pblnValid)
    End Sub

    <Fact>
    Public Sub WebLinksHandTheirAddressesToTheDesktopOpener()
        Dim strBrowser As String = Path.GetFullPath("browser.sh")
        Dim strOpened As String = Path.GetFullPath("opened.txt")
        File.Delete(strOpened)
        ' The script named by BROWSER appends each address it is given to opened.txt, one per
        ' line, so the file records which addresses the links open and in what order.
        File.WriteAllText(strBrowser, "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & strOpened & """" & vbLf)
        Process.Start("chmod", "+x """ & strBrowser & """").WaitForExit()
        Environment.SetEnvironmentVariable("BROWSER", strBrowser)
        ' OnLinkClicked is protected, so it is reached through reflection; invoking it raises
        ' LinkClicked as a click would, with the label's first link.
        Dim objClick As Reflection.MethodInfo = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Using frmGetLic As New frmActivate, frmSettings As New frmOption
            objClick.Invoke(frmGetLic.LinkLabel1, {New LinkLabelLinkClickedEventArgs(frmGetLic.LinkLabel1.Links(0))})
            ' The opener runs in another process, so WaitFor polls, for five seconds at most,
            ' until the first line exists before the second link is clicked; this keeps the two
            ' lines in order.
            WaitFor(Function() File.Exists(strOpened))
            objClick.Invoke(frmSettings.LinkLabel1, {New LinkLabelLinkClickedEventArgs(frmSettings.LinkLabel1.Links(0))})
            WaitFor(Function() File.ReadAllLines(strOpened).Length = 2)
        End Using
        Assert.Equal({"http://www.softvendor.example", "http://www.quote-maker.example"}, File.ReadAllLines(strOpened))
    End Sub

    <Fact>
    Public Sub ExitButtonEndsTheProgram()
        ' Exit code 0 is what the test expects from End; 1 means Child.Main went on past
        ' ACTIVATEREGISTER, and -1 means the child was still running after 30 seconds.
        Assert.Equal(0, RunChild("exit", 30))
    End Sub
End Class

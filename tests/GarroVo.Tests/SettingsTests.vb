''' <summary>
''' Tests of the settings dialog and of what the main window does with the settings. frmOption opens
''' from the main window's settings button through Drive and is answered inside the handler. The
''' test then checks the globals, the timer, the window's border and place, and what a new main
''' window reads back from Settings.txt. Reset's arguments replace lines of the default settings by
''' their label, so each test states only what it changes. Paths that end the program with End run
''' in a child process through RunChild, and screen size globals are set by hand wherever a window
''' position is worked out.
''' </summary>
Public Class SettingsTests
    Implements IDisposable

    Private mfrmQuote As frmMain

    Public Sub Dispose() Implements IDisposable.Dispose
        If mfrmQuote IsNot Nothing Then mfrmQuote.Dispose()
    End Sub

    ''' <summary>
    ''' The main window's settings button, the dialog handed to answer.
    ''' </summary>
    Private Function Options(ByVal answer As Action(Of frmOption)) As List(Of String)
        ' PerformClick opens the dialog modally, so this call returns only after the dialog
        ' closes. Meanwhile Drive's watcher hands the dialog to answer and collects any message
        ' boxes into the returned list.
        Return Drive(AddressOf mfrmQuote.btnOption.PerformClick, Sub(frmDialog) answer(CType(frmDialog, frmOption)))
    End Function

    <Fact>
    Public Sub DialogShowsTheSettingsAndOKAppliesAndSavesThem()
        ' The timer is on at 45 seconds with Wisdom off; the dialog must show these values, and
        ' its labels must show the version, the database version and a five-digit quote count.
        Reset("Wisdom,0", "Timer,1", "Time,45")
        mfrmQuote = ShowMain()
        Options(Sub(frmSettings)
                    Assert.Equal(CheckState.Unchecked, frmSettings.chkWisdom.CheckState)
                    Assert.Equal(CheckState.Checked, frmSettings.chkHumour.CheckState)
                    Assert.Equal("45", frmSettings.txtTimer.Text)
                    Assert.True(frmSettings.radChange.Checked)
                    Assert.Equal(pstrVersion, frmSettings.lblTitle.Text)
                    Assert.Equal("DB 2026.12", frmSettings.lblDatabase.Text)
                    Assert.Equal("00031", frmSettings.lblQuotes.Text)
                    ' One setting of each kind is changed before OK: General off, random order, a
                    ' 20 second timer, the taskbar option, a notify time of 7, the window title
                    ' off, the top-left place and the log on.
                    frmSettings.chkGeneral.CheckState = CheckState.Unchecked
                    frmSettings.radRandom.Checked = True
                    frmSettings.txtTimer.Text = "20"
                    frmSettings.chkTaskbar.CheckState = CheckState.Checked
                    frmSettings.txtNotifyTimer.Text = "7"
                    frmSettings.chkDisplay.CheckState = CheckState.Unchecked
                    frmSettings.radTopLeft.Checked = True
                    frmSettings.chkLog.CheckState = CheckState.Checked
                    frmSettings.btnOK.PerformClick()
                End Sub)
        ' The timer is kept in milliseconds: 20 × 1000 = 20000.
        Assert.Equal(20000, mfrmQuote.Timer1.Interval)
        Assert.True(mfrmQuote.Timer1.Enabled)
        ' With chkDisplay cleared (pblnWintitle false below) the window has no border, and
        ' top-left places it at 0,0.
        Assert.Equal(FormBorderStyle.None, mfrmQuote.FormBorderStyle)
        Assert.Equal(New Drawing.Point(0, 0), mfrmQuote.Location)
        ' With General off, the current category must move off 1.
        Assert.NotEqual(1, pintCurModule)
        mfrmQuote.Dispose()

        ' A new window reads the saved file. pablnModule has 11 entries: index 0 stays false,
        ' General (1) and Wisdom (2) are off, and 3 to 10 are on.
        mfrmQuote = ShowMain()
        Assert.Equal({False, False, False, True, True, True, True, True, True, True, True}, pablnModule)
        ' Random is stored as method 2 and the top-left place as window state 5.
        Assert.Equal({2, 20, 1, 7, 5}, {pintQuoteMethod, pintTimer, pintTimertype, pintNotifyTimer, pintWinState})
        Assert.Equal({True, True, False, True}, {pblnTimer, pblnNotify, pblnWintitle, pblnUpdateLog})
    End Sub

    <Fact>
    Public Sub RefusedOKKeepsTheDialogOpenAndTheSettingsAsTheyWere()
        Reset()
        mfrmQuote = ShowMain()
        Dim lstMessages As List(Of String) = Options(
            Sub(frmSettings)
                ' Each bad timer value, first text and then zero, must be refused with a message;
                ' the dialog stays open and pblnTimer keeps its old value.
                frmSettings.chkTimer.CheckState = CheckState.Checked
                For Each strTimer As String In {"abc", "0"}
                    frmSettings.txtTimer.Text = strTimer
                    frmSettings.btnOK.PerformClick()
                    Assert.True(frmSettings.Visible)
                    Assert.False(pblnTimer)
                Next
                frmSettings.txtTimer.Text = "5"
                ' With every category cleared, OK is refused as well; pablnModule(1) still being
                ' true shows that nothing was applied.
                For Each chkCategory As CheckBox In frmSettings.GroupBox2.Controls.OfType(Of CheckBox)()
                    chkCategory.CheckState = CheckState.Unchecked
                Next
                frmSettings.btnOK.PerformClick()
                Assert.True(frmSettings.Visible)
                Assert.True(pablnModule(1))
                Assert.False(pblnTimer)
                ' With only Humour checked, OK goes through and the current category moves to 10,
                ' the only one enabled.
                frmSettings.chkHumour.CheckState = CheckState.Checked
                frmSettings.btnOK.PerformClick()
            End Sub)
        ' One message per refused OK, in the order of the tries.
        Assert.Equal({"The timer must be in numeric value.", "The timer setting must not be 0!!",
                      "You need to select at least one category of quote to display!"}, lstMessages)
        Assert.Equal(5, pintTimer)
        Assert.Equal(10, pintCurModule)
        Assert.StartsWith("My houseplants", mfrmQuote.txtQuote.Text)
    End Sub

    <Fact>
    Public Sub CancelLeavesTheSettingsAndSelectAllChecksEveryCategory()
        ' Select All must check all ten category boxes, yet Cancel must keep Wisdom (2) off and
        ' leave the running timer on.
        Reset("Wisdom,0", "Timer,1", "Time,9")
        mfrmQuote = ShowMain()
        Options(Sub(frmSettings)
                    frmSettings.btnSelectAll.PerformClick()
                    Assert.Equal(10, frmSettings.GroupBox2.Controls.OfType(Of CheckBox)().Count(Function(chk) chk.Checked))
                    frmSettings.btnCancel.PerformClick()
                End Sub)
        Assert.False(pablnModule(2))
        Assert.True(mfrmQuote.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub LogIsAppendedEditedAndCleared()
        ' With Log,1 each quote shown is appended to ViewHist.txt: one at start and one after
        ' next, so both quotes' author tags appear.
        Reset("Log,1")
        mfrmQuote = ShowMain()
        mfrmQuote.btnNext.PerformClick()
        Dim strLog As String = File.ReadAllText("ViewHist.txt")
        Assert.Contains("[ Mara Ellison ]", strLog)
        Assert.Contains("[ Tomas Brandt ]", strLog)
        Options(Sub(frmSettings)
                    Assert.Contains("[ Tomas Brandt ]", frmSettings.txtLog.Text)
                    frmSettings.TabControl1.SelectedTab = frmSettings.TabLog
                    ' The log box is read-only until it is unlocked; OK then writes the edited
                    ' text back to ViewHist.txt.
                    frmSettings.btnUnlockLog.PerformClick()
                    Assert.False(frmSettings.txtLog.ReadOnly)
                    frmSettings.txtLog.Text = "my own note"
                    frmSettings.btnOK.PerformClick()
                End Sub)
        Assert.StartsWith("my own note", File.ReadAllText("ViewHist.txt"))

        ' Shown with Show rather than ShowDialog, the dialog is not modal, so Drive only closes
        ' the message box that the clear button shows.
        Dim frmSettings2 As New frmOption
        frmSettings2.Show()
        frmSettings2.TabControl1.SelectedTab = frmSettings2.TabLog
        Assert.Equal({"All Logs for the Quotes displayed previously have been cleared."}, Drive(AddressOf frmSettings2.btnClear.PerformClick))
        Assert.Equal("", frmSettings2.txtLog.Text)
        Assert.Equal("", File.ReadAllText("ViewHist.txt"))
        frmSettings2.Dispose()
    End Sub

    <Fact>
    Public Sub TimerChangesTheQuoteAndPausesAndResumes()
        ' With a one second timer, WaitFor polls for up to five seconds for the quote to change.
        Reset("Timer,1", "Time,1")
        mfrmQuote = ShowMain()
        Dim strFirst As String = mfrmQuote.txtQuote.Text
        WaitFor(Function() mfrmQuote.txtQuote.Text <> strFirst)
        Assert.NotEqual(strFirst, mfrmQuote.txtQuote.Text)

        ' The menu item toggles: each click flips Timer1 and sets its text to the action a next
        ' click would take.
        mfrmQuote.mnuPauseTimer.PerformClick()
        Assert.Equal("Resume Timer", mfrmQuote.mnuPauseTimer.Text)
        Assert.False(mfrmQuote.Timer1.Enabled)
        mfrmQuote.mnuPauseTimer.PerformClick()
        Assert.Equal("Pause Timer", mfrmQuote.mnuPauseTimer.Text)
        Assert.True(mfrmQuote.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub TimerOfTheSecondTypeEndsTheProgram()
        ' TimerType,2 makes the timer end the program, so the window runs in a child process; exit
        ' code 0 is what the test expects from End.
        Reset("Timer,1", "Time,1", "TimerType,2")
        Assert.Equal(0, RunChild("run", 30))
    End Sub

    <Fact>
    Public Sub CloseButtonSavesTheSettingsThatTheNextStartReads()
        Reset()
        ' The child clicks extend, next and close, and close ends it. A window started here
        ' afterwards must read back the extended state and the quote that next showed, as the
        ' close saved them.
        Assert.Equal(0, RunChild("close", 30))
        mfrmQuote = ShowMain()
        Assert.True(pblnExtend)
        Assert.StartsWith("Kindness costs nothing", mfrmQuote.txtQuote.Text)
    End Sub

    <Fact>
    Public Sub TrayHidesTheWindowAndShowsQuotesInBalloons()
        ' With the notify icon on, minimizing hides the window and shows the tray icon; the show
        ' quote menu item then puts the quote into the balloon text.
        Reset("NotifyIcon,1", "NotifyTimer,3")
        mfrmQuote = ShowMain()
        mfrmQuote.WindowState = FormWindowState.Minimized
        WaitFor(Function() Not mfrmQuote.Visible)
        Assert.False(mfrmQuote.Visible)
        Assert.True(mfrmQuote.NotifyIcon.Visible)
        mfrmQuote.mnuShowQuote.PerformClick()
        Assert.StartsWith("The kettle", mfrmQuote.NotifyIcon.BalloonTipText)

        mfrmQuote.mnuShowWindow.PerformClick()
        Assert.True(mfrmQuote.Visible)
        Assert.False(mfrmQuote.NotifyIcon.Visible)
        ' With the tray in use, closing only hides the window: it is not disposed, and the icon
        ' comes back.
        mfrmQuote.Close()
        WaitFor(Function() Not mfrmQuote.Visible)
        Assert.False(mfrmQuote.IsDisposed)
        Assert.False(mfrmQuote.Visible)
        Assert.True(mfrmQuote.NotifyIcon.Visible)
    End Sub

    <Fact>
    Public Sub CornerPositionFollowsTheScreenAndTheExtendedWindowAndFreeFloatStays()
        Reset()
        ' A fixed screen size lets the corner place be worked out: the bottom edge is kept 30
        ' pixels above the screen's. 610 + 128 = 738 = 768 - 30 for the normal window, and 458 +
        ' 280 = 738 for the extended one, while x stays 646.
        pintScreenW = 1024
        pintScreenH = 768
        mfrmQuote = ShowMain()
        Options(Sub(frmSettings)
                    frmSettings.radBottomRight.Checked = True
                    frmSettings.btnOK.PerformClick()
                End Sub)
        Assert.Equal(New Drawing.Point(646, 610), mfrmQuote.Location)
        mfrmQuote.btnExtend.PerformClick()
        Assert.Equal(280, mfrmQuote.Height)
        Assert.Equal(New Drawing.Point(646, 458), mfrmQuote.Location)

        ' The window is moved by hand, then Free float is chosen. Free float clears the corner
        ' option and stores state 0, so OK leaves the window where it was placed.
        mfrmQuote.Location = New Drawing.Point(100, 50)
        Options(Sub(frmSettings)
                    frmSettings.TabControl1.SelectedTab = frmSettings.tabDisplay
                    frmSettings.btnFree.PerformClick()
                    Assert.False(frmSettings.radBottomRight.Checked)
                    frmSettings.btnOK.PerformClick()
                End Sub)
        Assert.Equal(0, pintWinState)
        Assert.Equal(New Drawing.Point(100, 50), mfrmQuote.Location)
    End Sub
End Class

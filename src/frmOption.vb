Partial Public Class frmOption
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Set by PROCESSOPTION to True when at least one category box is checked.
    ''' </summary>
    Private mblnModule As Boolean ' support if a module is checked or not
    ''' <summary>
    ''' Set by PROCESSOPTION when a timer field fails validation; btnOK_Click then stops without
    ''' checking modules or writing the log.
    ''' </summary>
    Private mblnError As Boolean
    ''' <summary>
    ''' The settings as the dialog found them, put back by RESTORESETTINGS when OK is refused.
    ''' </summary>
    Private mablnModule() As Boolean = CType(pablnModule.Clone(), Boolean())
    Private mablnSetting() As Boolean = {pblnTimer, pblnNotify, pblnWintitle, pblnUpdateLog}
    Private maintSetting() As Integer = {pintQuoteMethod, pintTimer, pintTimertype, pintNotifyTimer, pintWinState}

    ''' <summary>
    ''' pablnModule entries 1 to 10 map to the category boxes in the same order PROCESSOPTION writes
    ''' them back.
    ''' </summary>
    Private Sub frmOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' load the checked box on the module with every settings
        If pablnModule(1) = True Then
            chkGeneral.CheckState = CheckState.Checked
        Else
            chkGeneral.CheckState = CheckState.Unchecked
        End If

        If pablnModule(2) = True Then
            chkWisdom.CheckState = CheckState.Checked
        Else
            chkWisdom.CheckState = CheckState.Unchecked
        End If

        If pablnModule(3) = True Then
            chkMotivation.CheckState = CheckState.Checked
        Else
            chkMotivation.CheckState = CheckState.Unchecked
        End If

        If pablnModule(4) = True Then
            chkEducation.CheckState = CheckState.Checked
        Else
            chkEducation.CheckState = CheckState.Unchecked
        End If

        If pablnModule(5) = True Then
            chkLove.CheckState = CheckState.Checked
        Else
            chkLove.CheckState = CheckState.Unchecked
        End If

        If pablnModule(6) = True Then
            chkReligion.CheckState = CheckState.Checked
        Else
            chkReligion.CheckState = CheckState.Unchecked
        End If

        If pablnModule(7) = True Then
            chkInvest.CheckState = CheckState.Checked
        Else
            chkInvest.CheckState = CheckState.Unchecked
        End If

        If pablnModule(8) = True Then
            chkLife.CheckState = CheckState.Checked
        Else
            chkLife.CheckState = CheckState.Unchecked
        End If

        If pablnModule(9) = True Then
            chkPolitic.CheckState = CheckState.Checked
        Else
            chkPolitic.CheckState = CheckState.Unchecked
        End If

        If pablnModule(10) = True Then
            chkHumour.CheckState = CheckState.Checked
        Else
            chkHumour.CheckState = CheckState.Unchecked
        End If

        ' load the quote selection method
        If pintQuoteMethod = 1 Then
            radSequential.Checked = True
            radRandom.Checked = False
        Else
            radSequential.Checked = False
            radRandom.Checked = True
        End If

        ' this section load all the timer settings
        If pblnTimer = True Then
            chkTimer.CheckState = CheckState.Checked ' timer check on
            txtTimer.Enabled = True ' enable the timer check
            txtTimer.Text = pintTimer
            radChange.Enabled = True
            radWindisplay.Enabled = True
            ' These captions are built once from the saved pintTimer and do not follow later edits
            ' to txtTimer.
            radChange.Text = "Change quote every " & pintTimer & " seconds"
            radWindisplay.Text = "Display the window for only " & pintTimer & " seconds"
            ' Setting chkTimer above fires chkTimer_CheckedChanged, which forces radChange on, so
            ' the saved timer type has to be applied after it.
            If pintTimertype = 1 Then
                radChange.Checked = True
                radWindisplay.Checked = False
            Else
                radChange.Checked = False
                radWindisplay.Checked = True
            End If
        Else
            chkTimer.CheckState = CheckState.Unchecked
            txtTimer.Enabled = False
            radChange.Enabled = False
            radWindisplay.Enabled = False
        End If

        ' this section load all the task bar icon notification settings
        If pblnNotify = True Then
            chkTaskbar.CheckState = CheckState.Checked ' notification timer check on
            txtNotifyTimer.Enabled = True ' enable the timer check
            txtNotifyTimer.Text = pintNotifyTimer

        Else
            chkTaskbar.CheckState = CheckState.Unchecked
            txtNotifyTimer.Enabled = False
            txtNotifyTimer.Text = pintNotifyTimer
        End If
        ' this section load all the windows position

        If pblnWintitle = True Then ' window title display is checked
            chkDisplay.CheckState = CheckState.Checked
        Else
            chkDisplay.CheckState = CheckState.Unchecked
        End If

        ' Codes must match PROCESSOPTION. 0 is free float and leaves every position radio
        ' unchecked; any value outside 0 to 5 does the same.
        Select Case pintWinState ' window location selection

            Case 0
            Case 1
                radCenter.Checked = True
            Case 2
                radBottomLeft.Checked = True
            Case 3
                radTopRight.Checked = True
            Case 4
                radBottomRight.Checked = True
            Case 5
                radTopLeft.Checked = True
        End Select
        ' the following lines for LOAD screen contents
        'A. HEADER : ABOUT
        lblTitle.Text = pstrVersion 'the version of this intelligent quote

        lblDatabase.Text = pstrDatabaseVer ' the version of the intelligent quote database
        'update the totalquotes
        Select Case pintTotalData ' normalise the total data from complex to xxxx 4-digit

            ' Pads to five characters, not four: 45 gives "00045", 250 gives "00250", 1000 gives
            ' "01000". Totals below 10 or above 99999 match no case and lblQuotes keeps its
            ' designer text.
            Case 10 To 99
                lblQuotes.Text = "000" & pintTotalData
            Case 100 To 999
                lblQuotes.Text = "00" & pintTotalData
            Case 1000 To 9999
                lblQuotes.Text = "0" & pintTotalData
            Case 10000 To 99999
                lblQuotes.Text = pintTotalData
        End Select

        lblLicense.Text = "FREEWARE"
        ' update the log
        If pblnUpdateLog = False Then
            chkLog.CheckState = CheckState.Unchecked
        Else
            chkLog.CheckState = CheckState.Checked
        End If
        ' read the log file ViewHist.txt into the log textbox
        Dim objread As IO.StreamReader
        Dim strtemp As String = ""
        ' Relative path, resolved against the current working directory; a missing file makes the
        ' constructor throw FileNotFoundException here, inside Load.
        objread = New IO.StreamReader("ViewHist.txt")
        strtemp = objread.ReadLine() ' read the first paragraph
        Do Until strtemp Is Nothing ' until the end of file
            ' Keeps the textbox within 32767 characters; only the incoming line is counted, not
            ' the vbCrLf appended after it. With 32700 characters shown, an 80-character line
            ' stops the read and every later line stays out of txtLog.
            If Len(txtLog.Text) + Len(strtemp) > 32767 Then
                MsgBox("The log file has exceeded the maximum length of 32767 character. Please clear some of it!")
                strtemp &= vbCrLf & objread.ReadToEnd() ' the lines left out, kept for btnOK to write back
                Exit Do
            Else
                txtLog.Text &= strtemp & vbCrLf
                strtemp = objread.ReadLine()
            End If
        Loop
        objread.Close()

        ' Holds Nothing when the whole file was read, or the lines that did not fit when the loop
        ' stopped early.
        pstrLog = strtemp

    End Sub

    ' follow are the function s that are frequently used
    Public Sub SELECTALL() ' this sub is to check all the selection (used for select all )

        chkGeneral.CheckState = CheckState.Checked
        chkWisdom.CheckState = CheckState.Checked
        chkMotivation.CheckState = CheckState.Checked
        chkEducation.CheckState = CheckState.Checked
        chkLove.CheckState = CheckState.Checked
        chkReligion.CheckState = CheckState.Checked
        chkInvest.CheckState = CheckState.Checked
        chkLife.CheckState = CheckState.Checked
        chkPolitic.CheckState = CheckState.Checked
        chkHumour.CheckState = CheckState.Checked

    End Sub

    Public Sub ENABLEALL() ' this sub is to enable all the selection

        chkGeneral.Enabled = True
        chkWisdom.Enabled = True
        chkMotivation.Enabled = True
        chkEducation.Enabled = True
        chkLove.Enabled = True
        chkReligion.Enabled = True
        chkInvest.Enabled = True
        chkLife.Enabled = True
        chkPolitic.Enabled = True
        chkHumour.Enabled = True

    End Sub

    ' follow are the click generated subs

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' close this form
        Me.Dispose()

    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' the codes under this sub is a heavy work which is to process all the options changes

        PROCESSOPTION()

        ' PROCESSOPTION writes each setting into the globals as it goes, so a refusal puts back
        ' the settings the dialog found; the dialog stays open for a correction.
        If mblnError = True Then
            RESTORESETTINGS()
            Exit Sub
        End If

        If mblnModule = False Then ' mblnModule = false means no module is selected

            MsgBox("You need to select at least one category of quote to display!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Attention!")
            RESTORESETTINGS()

        Else ' mblnModule = true means at least one module is selected

            ' the following code is to handle the a checking of current pintModule
            pblnChange = False

            ' PROCESSOPTION must run first so pablnModule holds the new selections. The loop picks
            ' the lowest-numbered selected module, e.g. 3 when only Motivation and Love are
            ' checked, and it ends because mblnModule being True means one of entries 1 to 10 is
            ' True.
            If pablnModule(pintCurModule) = False Then ' the current Module is not selected so change to next available selected Module

                pintCurModule = 0

                pblnChange = True ' this is to tell the ChangeQuote to proceed as this variable become true

                Do
                    pintCurModule = pintCurModule + 1
                Loop Until pablnModule(pintCurModule) = True

            End If

            ' ReadOnly is only cleared by btnUnlockLog. The file is replaced with the textbox
            ' contents, followed by the lines that were not loaded because of the 32767 limit.
            If txtLog.ReadOnly = False Then ' only write if the file is change by the user
                My.Computer.FileSystem.WriteAllText("ViewHist.txt", txtLog.Text & pstrLog, False)
            End If

            ' Set here, not on the button, so that a refused OK leaves the dialog open.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Dispose() ' close this form

        End If

    End Sub

    Private Sub RESTORESETTINGS()
        mablnModule.CopyTo(pablnModule, 0)
        pblnTimer = mablnSetting(0)
        pblnNotify = mablnSetting(1)
        pblnWintitle = mablnSetting(2)
        pblnUpdateLog = mablnSetting(3)
        pintQuoteMethod = maintSetting(0)
        pintTimer = maintSetting(1)
        pintTimertype = maintSetting(2)
        pintNotifyTimer = maintSetting(3)
        pintWinState = maintSetting(4)
    End Sub

    ''' <summary>
    ''' Returns at the first invalid timer field, leaving the display, position and log settings
    ''' from before the dialog unchanged.
    ''' </summary>
    Public Sub PROCESSOPTION() ' the code to processing the handling of the option selection

        mblnError = False
        mblnModule = False

        If chkGeneral.CheckState = CheckState.Checked Then ' General module
            pablnModule(1) = True
            mblnModule = True
        Else
            pablnModule(1) = False
        End If

        If chkWisdom.CheckState = CheckState.Checked Then ' wisdom module
            pablnModule(2) = True
            mblnModule = True
        Else
            pablnModule(2) = False
        End If

        If chkMotivation.CheckState = CheckState.Checked Then ' motivation module
            pablnModule(3) = True
            mblnModule = True
        Else
            pablnModule(3) = False
        End If

        If chkEducation.CheckState = CheckState.Checked Then ' education module
            pablnModule(4) = True
            mblnModule = True
        Else
            pablnModule(4) = False
        End If

        If chkLove.CheckState = CheckState.Checked Then ' Love section
            pablnModule(5) = True
            mblnModule = True
        Else
            pablnModule(5) = False
        End If

        If chkReligion.CheckState = CheckState.Checked Then ' Religion section
            pablnModule(6) = True
            mblnModule = True
        Else
            pablnModule(6) = False
        End If

        If chkInvest.CheckState = CheckState.Checked Then ' invest section
            pablnModule(7) = True
            mblnModule = True
        Else
            pablnModule(7) = False
        End If

        If chkLife.CheckState = CheckState.Checked Then ' life section
            pablnModule(8) = True
            mblnModule = True
        Else
            pablnModule(8) = False
        End If

        If chkPolitic.CheckState = CheckState.Checked Then ' politic section
            pablnModule(9) = True
            mblnModule = True
        Else
            pablnModule(9) = False
        End If

        If chkHumour.CheckState = CheckState.Checked Then ' humour section
            pablnModule(10) = True
            mblnModule = True
        Else
            pablnModule(10) = False
        End If

        ' this section handle the quote selection method
        If radSequential.Checked = True Then
            ' Load treats any value other than 1 as random.
            pintQuoteMethod = 1 ' sequential
        Else
            pintQuoteMethod = 2 ' random
        End If

        ' this is to handle the timer settings
        Dim intTempBucket As Integer = 0

        If chkTimer.CheckState = CheckState.Checked Then ' the timer is enabled
            pblnTimer = True
            ' IsNumeric accepts decimals, which CInt rounds to even: "12.5" gives 12, "12.7" gives
            ' 13. More seconds than the timer's Integer milliseconds hold are refused as well.
            If IsNumeric(txtTimer.Text) = True AndAlso Math.Abs(CDbl(txtTimer.Text)) <= Integer.MaxValue \ 1000 Then ' check if is numeric
                intTempBucket = CInt(txtTimer.Text)
                If intTempBucket < 0 Then ' if negative, negate
                    intTempBucket = intTempBucket * (-1)
                End If
                pintTimer = intTempBucket

                If radChange.Checked = True Then
                    ' 1 means change the quote, 2 means display the window only; Load treats any
                    ' value other than 1 as display-only.
                    pintTimertype = 1
                Else
                    pintTimertype = 2
                End If
            Else ' pop up message according to type
                MsgBox("The timer must be in numeric value.")
                txtTimer.Focus() ' back to timer and focus it
                mblnError = True
                Exit Sub
            End If

            ' Checked after negation and rounding, so "0", "-0" and "0.4" all end up here, with
            ' pintTimer already set to 0.
            If pintTimer = 0 Then
                MsgBox("The timer setting must not be 0!!")
                txtTimer.Focus() ' back to timer and focus it
                mblnError = True
                Exit Sub
            End If
        Else
            pblnTimer = False
        End If

        ' this is to handle the Notify settings
        If chkTaskbar.CheckState = CheckState.Checked Then ' the timer is enabled
            pblnNotify = True
            intTempBucket = 0
            If IsNumeric(txtNotifyTimer.Text) = True AndAlso Math.Abs(CDbl(txtNotifyTimer.Text)) <= Integer.MaxValue \ 1000 Then ' check if is numeric
                intTempBucket = CInt(txtNotifyTimer.Text)
                If intTempBucket < 0 Then ' if negative, negate
                    intTempBucket = intTempBucket * (-1)
                End If
                pintNotifyTimer = intTempBucket

            Else ' pop up message according to type
                MsgBox("The timer must be in numeric value.")
                txtNotifyTimer.Focus() ' back to timer and focus it
                mblnError = True
                Exit Sub
            End If

            ' Same rule as the change timer: "-20" is stored as 20, "0.3" rounds to 0 and is
            ' rejected.
            If pintNotifyTimer = 0 Then
                MsgBox("The timer setting must not be 0!!")
                txtNotifyTimer.Focus() ' back to timer and focus it
                mblnError = True
                Exit Sub
            End If
        Else
            pblnNotify = False
        End If


        If chkDisplay.CheckState = CheckState.Checked Then ' display windows title
            pblnWintitle = True
        Else
            pblnWintitle = False
        End If

        ' Starts at 0 so that no checked radio, as after btnFree, saves as free float. The radios
        ' share GroupBox4, so at most one of the checks below matches.
        pintWinState = 0
        ' radio . pintWinState is used to show the windows form location
        If radCenter.Checked = True Then
            pintWinState = 1
        End If

        If radBottomLeft.Checked = True Then
            pintWinState = 2
        End If

        If radTopRight.Checked = True Then
            pintWinState = 3
        End If

        If radBottomRight.Checked = True Then
            pintWinState = 4
        End If

        If radTopLeft.Checked = True Then
            pintWinState = 5
        End If


        If chkLog.Checked = True Then
            pblnUpdateLog = True
        Else
            pblnUpdateLog = False

        End If ' the end of option processing

    End Sub


    Private Sub radSequential_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radSequential.Click
        radSequential.Checked = True
        radRandom.Checked = False
    End Sub

    Private Sub radRandom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radRandom.Click
        radRandom.Checked = True
        radSequential.Checked = False
    End Sub


    Private Sub chkTimer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTimer.CheckedChanged

        If chkTimer.CheckState = CheckState.Checked Then
            txtTimer.Enabled = True
            radChange.Enabled = True
            radChange.Checked = True
            radWindisplay.Enabled = True
            ' Each toggle resets the text to the saved pintTimer, dropping any unsaved value typed
            ' in. Checking also forces radChange on.
            txtTimer.Text = pintTimer
        Else
            txtTimer.Text = pintTimer
            radChange.Enabled = False
            radWindisplay.Enabled = False
            txtTimer.Enabled = False
        End If

    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        Call SELECTALL()

    End Sub

    Private Sub btnFree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFree.Click
        ' Clearing every radio is how free float is chosen; PROCESSOPTION then stores 0.
        radCenter.Checked = False
        radBottomLeft.Checked = False
        radTopRight.Checked = False
        radBottomRight.Checked = False
        radTopLeft.Checked = False
    End Sub

    Private Sub btnUnlockLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnlockLog.Click
        txtLog.ReadOnly = False
        btnUnlockLog.Visible = False
        ' Puts the caret at the start of the log with nothing selected before focusing it.
        txtLog.SelectionStart = 0
        txtLog.SelectionLength = 0
        txtLog.Focus()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Takes effect on the file at once and is not undone by Cancel.
        My.Computer.FileSystem.WriteAllText("ViewHist.txt", "", False)
        MsgBox("All Logs for the Quotes displayed previously have been cleared.")
        txtLog.Text = "" ' clear the log textbox
        pstrLog = ""
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("xdg-open", "http://www.quote-maker.example") ' go to the site
    End Sub

    ''' <summary>
    ''' Only enables the box; its text keeps the value loaded from pintNotifyTimer.
    ''' </summary>
    Private Sub chkTaskbar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTaskbar.CheckedChanged
        If chkTaskbar.CheckState = CheckState.Checked Then
            txtNotifyTimer.Enabled = True

        Else
            txtNotifyTimer.Enabled = False

        End If
    End Sub
End Class

Imports System.IO
''' <summary>
''' Main quote window. It keeps one open database connection, knows which of the ten module tables
''' is current and which quote ID is shown, and moves through quotes in sequence or at random.
''' Settings.txt is read at startup and written back on exit, so the next run resumes where this one
''' stopped.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' The one connection that every query in the form uses. Load opens it and btnClose_Click and
    ''' the Closed handler close it, so no query may run before Load or after close.
    ''' </summary>
    Private mCN As New ADODB.Connection
    ''' <summary>
    ''' Path prefix for the database file. INITIALDATA sets it to an empty string, so QUOTE.MDB is
    ''' opened relative to the working directory.
    ''' </summary>
    Private mstrPath As String
    ''' <summary>
    ''' Slots 1 to 10 hold table names and slot 0 is never used. A module number indexes both this
    ''' array and pablnModule, so the two must stay in the same order.
    ''' </summary>
    Private mastrModule(10) As String
    ''' <summary>
    ''' INITIALDATA sets this to 10, and it must be set before LOADSETTINGS, because it bounds the
    ''' loop that reads the module lines.
    ''' </summary>
    Private mintTotalModule As Integer
    ''' <summary>
    ''' Row count of the current module table. DISPLAYNEXT compares mintID against it to know when a
    ''' sequence has reached the end of a module.
    ''' </summary>
    Private mintTotalrecord As Integer
    Private mstrSQL As String
    ''' <summary>
    ''' ID of the quote shown now. Sequential mode adds 1 before it queries, so a value of 0 means
    ''' the next quote shown is ID 1. Its value is saved in Settings.txt as the "mintID" line.
    ''' </summary>
    Private mintID As Integer = 1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Sends the window to the tray when it is minimized and the notify option is on. The
    ''' NotifyIcon.Visible test stops a second hide while it is already in the tray.
    ''' </summary>
    Private Sub frmMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            ' Not while the window comes back from the tray: under Mono, Show raises Resize
            ' while the window is still minimized.
            If pblnNotify AndAlso NotifyIcon.Visible = False Then
                Me.WindowState = FormWindowState.Minimized
                Me.Hide()
                NotifyIcon.Visible = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' With the notify option on, closing only hides the window to the tray and cancels the close.
    ''' Otherwise the icon is removed and disposed before the form goes, and the Closed handler then
    ''' saves the settings.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If pblnNotify Then
            Me.WindowState = FormWindowState.Minimized
            Me.Hide()
            e.Cancel = True
            NotifyIcon.Visible = True

        Else
            NotifyIcon.Visible = False
            NotifyIcon.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Brings the window back from the tray. Hiding the icon again lets a later minimize send it
    ''' back to the tray through frmMain_Resize.
    ''' </summary>
    Private Sub NotifyIcon_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon.MouseDoubleClick
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        NotifyIcon.Visible = False
    End Sub


    ''' <summary>
    ''' Startup order matters. First the single-copy check runs, then INITIALDATA reads settings and
    ''' picks the module, then the database opens, then the form counts all quotes, loads the
    ''' current module and reads the version, fills the form, and finally hands over to DISPLAYNEXT.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ***************************** TO CHECK THE PROGRAM IS RUNNING *************************
        If Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1 Then

            Application.Exit()
            MsgBox("Pleast click this program time only. Don't not click many times!! You have to wait for a while for first run of the progtam.")
            Exit Sub

        End If

        ' Must come before mCN.Open and the queries, because it fills mstrPath and mastrModule and
        ' sets pintCurModule.
        INITIALDATA()

        ' ****************************OPEN DATABASE *****************
        mCN.Open("Provider = MICROSOFT.JET.OLEDB.4.0;data Source=" & mstrPath & "QUOTE.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;")
        '
        '************************************ ASSIGN HOME DATAL **********************************************
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        ' Joins all ten module tables. UNION drops duplicate rows, so pintTotalData counts the
        ' distinct rows across all modules.
        mstrSQL = "select * from " & mastrModule(1)
        mstrSQL = mstrSQL & " UNION SELECT * FROM " & mastrModule(2)
        mstrSQL = mstrSQL & " UNION SELECT * FROM " & mastrModule(3)
        mstrSQL = mstrSQL & " UNION SELECT * FROM " & mastrModule(4)
        mstrSQL = mstrSQL & " UNION SELECT * FROM " & mastrModule(5)
        mstrSQL = mstrSQL & " UNION SELECT * FROM " & mastrModule(6)
        mstrSQL = mstrSQL & " UNION SELECT * FROM " & mastrModule(7)
        mstrSQL = mstrSQL & " UNION SELECT * FROM " & mastrModule(8)
        mstrSQL = mstrSQL & " UNION SELECT * FROM " & mastrModule(9)
        mstrSQL = mstrSQL & " UNION SELECT * FROM " & mastrModule(10)
        ' In ADO, cursor type 3 is a static cursor and lock type 4 is batch optimistic. A static
        ' cursor is what makes RecordCount return a real count rather than -1, and every query in
        ' the form relies on it.
        rs.Open(mstrSQL, mCN, 3, 4)
        pintTotalData = rs.RecordCount

        '************************************ ASSIGN HOME DATA **********************************************
        Dim rs2 As ADODB.Recordset = New ADODB.Recordset
        ' Loads the whole current module table in ID order. Its count becomes mintTotalrecord, and
        ' its first row fills the form.
        mstrSQL = "select * from " & mastrModule(pintCurModule) & " ORDER BY ID"
        rs2.Open(mstrSQL, mCN, 3, 4)
        mintTotalrecord = rs2.RecordCount

        Dim rs3 As ADODB.Recordset = New ADODB.Recordset
        ' Reads the Version field of the first row in 98Info and adds it to the title after
        ' pstrVersion.
        mstrSQL = "select * from 98Info"
        rs3.Open(mstrSQL, mCN, 3, 4)
        Me.Text = pstrVersion
        pstrDatabaseVer = rs3.Fields("Version").Value
        Me.Text = Me.Text & " (" & pstrDatabaseVer & ")"

        ' Label example: module 1 with 50 rows, mintID 1 and 500 rows in all gives "Current
        ' Module:01GENERAL > 1/50 (WHOLE DATABASE=500)AuID=" followed by the author ID.
        lblModule.Text = "Current Module:" & mastrModule(pintCurModule) & " > " & mintID & "/" & mintTotalrecord & " (WHOLE DATABASE=" & pintTotalData & ")" & "AuID=" & rs2.Fields("AuthorId").Value
        ' RESET FORM DATA
        txtQuote.Text = rs2.Fields("Quote1").Value
        ' Holds the raw author ID only for a moment. SHOWAUTHOR uses it as the lookup key and then
        ' replaces it with the author's name.
        txtAuthor.Text = rs2.Fields("AuthorID").Value
        txtAbout.Text = ""
        ' & "" turns a Null remark into empty text.
        txtRemark.Text = rs2.Fields("Remark").Value & ""
        ' Must run before the next line, so the bracket after the quote shows the looked-up name
        ' rather than the ID.
        SHOWAUTHOR()
        txtQuote.Text = txtQuote.Text & vbCrLf & "[ " & txtAuthor.Text & " ]"
        txtQuote.SelectionLength = 0

        ' Replaces the row shown above straight away with the next quote, chosen by the current
        ' method.
        DISPLAYNEXT()

    End Sub

    ''' <summary>
    ''' Builds the expected license key from pstrRegister. Each character code is multiplied by a
    ''' weight picked by its range, and the products are summed. The key is the text of length × 6
    ''' followed by the sum. Example: "AB" gives 65×169992 + 66×169992 = 22268952, and a length of 2
    ''' gives 12, so the key is "1222268952".
    ''' </summary>
    Public Sub CHKREGISTER()

        Dim i As Integer
        Dim intLen As Integer
        intLen = pstrRegister.Length
        Dim intASCII As Long
        Dim lngTotal As Long
        Dim strCalcFKey As String

        For i = 1 To intLen
            ' Compares single characters as strings. Uppercase A to P use one weight and Q to S
            ' another, and every other character, including lowercase letters and digits, falls to
            ' Case Else.
            Select Case Mid(pstrRegister, i, 1)
                Case "A" To "P"
                    intASCII = Asc(Mid(pstrRegister, i, 1)) * 169992
                    lngTotal = lngTotal + intASCII
                Case "Q" To "S"
                    intASCII = Asc(Mid(pstrRegister, i, 1)) * 385923
                    lngTotal = lngTotal + intASCII
                Case Else
                    intASCII = Asc(Mid(pstrRegister, i, 1)) * 953154
                    lngTotal = lngTotal + intASCII
            End Select
            ' Rebuilt on every pass, so only the value left after the last character is compared.
            strCalcFKey = pstrRegister.Length * 6 & lngTotal
        Next i
        ' A match sets pblnValid to True, but a mismatch does not clear it. The literal license
        ' "Unregistered" is the one value here that forces it to False.
        If strCalcFKey = pstrLicense Then
            pblnValid = True
        End If
        If pstrLicense = "Unregistered" Then
            pblnValid = False
        End If

    End Sub
    ''' <summary>
    ''' Shows the activation dialog. If it sets pblnExit the program ends at once; otherwise the ID
    ''' and license are written as two lines to a temp file, the crypt object turns that file into
    ''' CHK.DAT in the application folder, and the temp file is deleted.
    ''' </summary>
    Public Sub ACTIVATEREGISTER()

        Dim frmGetLic As New frmActivate

        frmGetLic.ShowDialog()



        If pblnExit Then
            End
        End If


        ' TextBox1 is the holding place for the text to encrypt: the register ID, a line break,
        ' then the license.
        TextBox1.Text = pstrRegister & vbCrLf ' **********ID
        TextBox1.Text = TextBox1.Text & pstrLicense  ' CHANGE TO TEXTBOX FROM FORM 

        '' ENCRYPT
        Dim s1 As System.Text.StringBuilder
        ' The crypt object is built with the "encrypt" mode string. Its filetoopen must name the
        ' same temp file that is written below.
        Dim c As New crypt("encrypt")

        c.filetoopen = IO.Path.Combine(IO.Path.GetTempPath(), "temp355")
        c.filetosave = System.AppDomain.CurrentDomain.BaseDirectory & "\CHK.DAT"
        c.password = "CRYPT_PASSWORD_PLACEHOLDER"
        Dim value As String = TextBox1.Text

        If value.Length < 1 Then
            MsgBox("Nothing in hidden textbox to encrypt.")
            Exit Sub

        End If
        Dim filename As String = IO.Path.Combine(IO.Path.GetTempPath(), "temp355")
        ' FileMode.Create truncates any earlier temp355, and FileShare.None keeps other processes
        ' out while it is written.
        Dim fs As FileStream = New FileStream(filename, FileMode.Create, FileAccess.Write, FileShare.None)
        Dim writer As StreamWriter = New StreamWriter(fs)


        writer.WriteLine(value)

        ' Closing the writer first flushes the text to disk, which must happen before cryptIt
        ' reads the file.
        writer.Close()
        fs.Close()


        '' ACTION OF ENCRPTION
        s1 = c.cryptIt()

        Dim fi As FileInfo = New FileInfo(IO.Path.Combine(IO.Path.GetTempPath(), "temp355"))

        ' Deletes the plain-text temp file after encryption, leaving only CHK.DAT.
        fi.Delete()



    End Sub

    ''' <summary>
    ''' Sets the module table names and defaults, lets LOADSETTINGS override them, and then applies
    ''' the result: timer, window position, border and height.
    ''' </summary>
    Public Sub INITIALDATA()

        ' ***************************************************************
        ' *************** LIST OF MODULE *************
        ' ****************************************************************
        mstrPath = ""
        mintTotalModule = 10
        ' These table names must stay in the same order as the module lines in Settings.txt (Gen
        ' through Humour), because slot i is tied to line i.
        mastrModule(1) = "01GENERAL"
        mastrModule(2) = "02WISDOM"
        mastrModule(3) = "03MOTIVATION"
        mastrModule(4) = "04EDUCATION"
        mastrModule(5) = "05LOVEFRIEND"
        mastrModule(6) = "06RELIGION"
        mastrModule(7) = "07INVESTMENT"
        mastrModule(8) = "08LIFE"
        mastrModule(9) = "09POLITICS"
        mastrModule(10) = "10HUMOUR"

        ' ************************************************ SETUP DEFAULT MODULE TO GENERAL ************************************
        pintCurModule = 1

        ' May overwrite pintCurModule, mintID and every flag used below with the values saved last
        ' time.
        LOADSETTINGS() ' FETCH LASTEST SETTING CHANGE

        ' If the saved module is switched off, this finds the lowest-numbered module that is on.
        ' Setting mintID to 0 makes the sequence start at that module's first row.
        If pablnModule(pintCurModule) = False Then ' CURRENT MODULE IS NOT REQUESTED

            pintCurModule = 0
            Do
                pintCurModule = pintCurModule + 1
                mintID = 0
            Loop While pablnModule(pintCurModule) = False

        End If

        If pblnTimer Then ' TIMER
            ' TIMER 1 ENABLE = TRUE
            Timer1.Enabled = True
            ' The setting is in seconds and Interval is in milliseconds, so 30 becomes 30000.
            Timer1.Interval = pintTimer * 1000
            Timer1.Start()

        End If

        ' A WinState of 0 leaves the window where it is.
        If pintWinState <> 0 Then

            Call WINSTATE() ' SET UP WINDOW STATE

        End If
        ' With no title bar the window has no border at all, which is why every height below is 20
        ' pixels smaller without a title.
        If pblnWintitle = False Then
            Me.FormBorderStyle = FormBorderStyle.None
        Else
            Me.FormBorderStyle = FormBorderStyle.FixedSingle
        End If

        ' Extended height shows the author details and remark and compact height shows only the
        ' quote. TOGGLEDISPLAY uses the same four numbers.
        If pblnExtend = True Then
            If pblnWintitle Then
                Me.Height = 280

            Else
                Me.Height = 260
            End If
        Else
            If pblnWintitle Then
                Me.Height = 136

            Else
                Me.Height = 116

            End If

        End If

    End Sub
    ''' <summary>
    ''' Reads Settings.txt from the working directory, one value per line in a fixed order: ten
    ''' module flags, quote method, timer on, timer seconds, timer type, notify icon, notify
    ''' seconds, title bar, window state, extend, current module, mintID and log. UPDATESETTINGS
    ''' writes the lines in this same order.
    ''' </summary>
    Public Sub LOADSETTINGS()
        Dim i As Integer
        Dim Location, Assigned As Integer
        Dim SettingPath As String
        Dim objReader As IO.StreamReader

        SettingPath = "Settings.txt"
        Try
            objReader = IO.File.OpenText(SettingPath)
            Dim strRead As String

            For i = 1 To mintTotalModule

                strRead = objReader.ReadLine() ' *********************** START WITH GENERAL
                ' Only the text after the first comma is used, so the label before it is ignored.
                ' For example, "Wisdom,1" gives Location 6 and the value "1". With no comma,
                ' IndexOf gives -1 and the whole line is parsed.
                Location = strRead.IndexOf(",")
                ' A non-numeric value makes CInt throw, and a missing line makes ReadLine return
                ' Nothing. Either case jumps to the Catch, so values read so far stay and the rest
                ' keep their earlier values.
                Assigned = CInt(strRead.Substring(Location + 1))
                If Assigned = 1 Then
                    pablnModule(i) = True
                Else
                    pablnModule(i) = False
                End If

            Next
            strRead = objReader.ReadLine() ' *********************** QUOTEMETHODE
            Location = strRead.IndexOf(",")
            Assigned = CInt(strRead.Substring(Location + 1))
            pintQuoteMethod = Assigned


            strRead = objReader.ReadLine() ' *********************** TIMER ON/OFF
            Location = strRead.IndexOf(",")
            Assigned = CInt(strRead.Substring(Location + 1))
            If Assigned = 1 Then
                pblnTimer = True
            Else
                pblnTimer = False
            End If

            strRead = objReader.ReadLine() ' *********************** TIMER
            Location = strRead.IndexOf(",")
            Assigned = CInt(strRead.Substring(Location + 1))
            pintTimer = Assigned

            strRead = objReader.ReadLine() ' *********************** TIMERTYPE
            Location = strRead.IndexOf(",")
            Assigned = CInt(strRead.Substring(Location + 1))
            pintTimertype = Assigned


            strRead = objReader.ReadLine() ' ***********************NOTIFY ICON
            Location = strRead.IndexOf(",")
            Assigned = CInt(strRead.Substring(Location + 1))
            If Assigned = 1 Then
                pblnNotify = True
            Else
                pblnNotify = False
            End If

            strRead = objReader.ReadLine() ' ***********************NOTIFY TIMER
            Location = strRead.IndexOf(",")
            Assigned = CInt(strRead.Substring(Location + 1))
            pintNotifyTimer = Assigned

            strRead = objReader.ReadLine() ' WINTITLE
            Location = strRead.IndexOf(",")
            Assigned = CInt(strRead.Substring(Location + 1))
            If Assigned = 1 Then
                pblnWintitle = True
            Else
                pblnWintitle = False

            End If


            strRead = objReader.ReadLine() ' WINSTATE
            Location = strRead.IndexOf(",")
            Assigned = CInt(strRead.Substring(Location + 1))
            pintWinState = Assigned




            strRead = objReader.ReadLine() ' EXTEND
            Location = strRead.IndexOf(",")
            Assigned = CInt(strRead.Substring(Location + 1))
            If Assigned = 1 Then
                pblnExtend = True
            Else
                pblnExtend = False
            End If

            strRead = objReader.ReadLine() ' CURMOD
            Location = strRead.IndexOf(",")
            Assigned = CInt(strRead.Substring(Location + 1))
            ' Replaces the default module 1 that INITIALDATA set just before the call.
            pintCurModule = Assigned

            strRead = objReader.ReadLine() ' mintID
            Location = strRead.IndexOf(",")
            Assigned = CInt(strRead.Substring(Location + 1))
            mintID = Assigned

            strRead = objReader.ReadLine() ' LOG
            Location = strRead.IndexOf(",")
            Assigned = CInt(strRead.Substring(Location + 1))
            If Assigned = 1 Then
                pblnUpdateLog = True
            Else
                pblnUpdateLog = False

            End If


            objReader.Close()

        Catch SettingsError As Exception
            ' After an error the reader is closed if it was opened and the message is shown.
            ' Startup then goes on with whatever values were set.
            If objReader IsNot Nothing Then objReader.Close()
            MessageBox.Show(SettingsError.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' The Next button and the tray menu's show-quote item both advance to the next quote.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click, mnuShowQuote.Click
        DISPLAYNEXT()
    End Sub
    ''' <summary>
    ''' Picks the next module and ID by pintQuoteMethod, loads that row, fills the form, then
    ''' optionally logs it and shows it as a tray balloon.
    ''' </summary>
    Public Sub DISPLAYNEXT()

        Dim logtext As String

        Select Case pintQuoteMethod ' 1 = SEQUENCE , 2 = RANDOM 

            Case 1  ' SEQUENCE

                ' At the last ID of a module, this moves on through the modules in a cycle to the
                ' next one that is on and counts its rows. Example: module 10 with 40 rows at
                ' mintID 40 moves to module 1, and mintID goes 0 and then 1.
                If mintID = mintTotalrecord Then

                    mintID = 0 'RESET COUNTER TO LIST FIRST OF EACH MODULE
                    Dim blnFound As Boolean
                    blnFound = False ' NOT FOUND MODULES
                    Do ' ********************LOOP IS TO FIND INCLUDED MODULE

                        pintCurModule = pintCurModule + 1
                        If pintCurModule > mintTotalModule Then
                            pintCurModule = 1 ' SET IT BACK TO 1 IF >10
                        End If
                        If pablnModule(pintCurModule) Then '' IF TRUE = MODULES
                            blnFound = True
                            Dim rs4 As ADODB.Recordset = New ADODB.Recordset

                            mstrSQL = "select * from " & mastrModule(pintCurModule) & " ORDER BY ID"
                            rs4.Open(mstrSQL, mCN, 3, 4)

                            mintTotalrecord = rs4.RecordCount
                            rs4.Close()

                        End If

                    Loop Until blnFound
                End If
                ' Moves to the next ID. Because the query below selects by ID, the IDs must run 1
                ' to mintTotalrecord with no gaps.
                mintID = mintID + 1


            ' Random mode draws module numbers until it hits one that is switched on. It then
            ' draws an ID within that module's row count.
            Case 2
                Dim blnFound As Boolean
                blnFound = False
                Dim objRan As New RandomGenerator
                Dim intRandom As Integer


                Do

                    ' The draw is asked for the range 1 to mintTotalModule + 1, and the value read
                    ' back is used directly as an index into pablnModule and mastrModule.
                    objRan.GenerateValue(1, mintTotalModule + 1)
                    intRandom = objRan.randomValue
                    If pablnModule(intRandom) Then
                        pintCurModule = intRandom
                        blnFound = True
                        Dim rs4 As ADODB.Recordset = New ADODB.Recordset

                        mstrSQL = "select * from " & mastrModule(pintCurModule) & " ORDER BY ID"
                        rs4.Open(mstrSQL, mCN, 3, 4)
                        mintTotalrecord = rs4.RecordCount
                        rs4.Close()
                    End If
                Loop Until blnFound

                ' The ID draw uses the same range pattern, based on the row count just taken.
                objRan.GenerateValue(1, mintTotalrecord + 1)
                mintID = objRan.randomValue

        End Select

        Dim rs As ADODB.Recordset = New ADODB.Recordset

        ' Fetches the one row whose ID equals mintID, so each counter value must match an existing
        ' row.
        mstrSQL = "select * from " & mastrModule(pintCurModule) & " where ID=" & mintID
        rs.Open(mstrSQL, mCN, 3, 4)
        lblModule.Text = "Current Module:" & mastrModule(pintCurModule) & " > " & mintID & "/" & mintTotalrecord & " (WHOLE DATABASE=" & pintTotalData & ")" & "AuID=" & rs.Fields("AuthorId").Value
        ' *********** RESET FORM DATA
        txtQuote.Text = rs.Fields("Quote1").Value
        txtAuthor.Text = rs.Fields("AuthorID").Value
        txtAbout.Text = ""
        txtRemark.Text = rs.Fields("Remark").Value & ""
        rs.Close()
        ' Turns the raw author ID into a name and fills the About box before the name is added to
        ' the quote.
        SHOWAUTHOR()
        txtQuote.Text = txtQuote.Text & vbCrLf & "[ " & txtAuthor.Text & " ]"
        ' Puts the caret at the start so the text box shows the top of the quote.
        txtQuote.SelectionStart = 0
        txtQuote.SelectionLength = 0
        ' When logging is on, appends a time stamp and the full quote to ViewHist.txt in the
        ' working directory. The True argument appends instead of overwriting.
        If pblnUpdateLog Then
            logtext = vbCrLf & DateTime.Now & vbCrLf & txtQuote.Text & vbCrLf
            My.Computer.FileSystem.WriteAllText("ViewHist.txt", logtext, True)

        End If

        ' A balloon is shown only while the window sits in the tray. The timeout setting is in
        ' seconds, so 5 becomes 5000 ms.
        If NotifyIcon.Visible Then
            NotifyIcon.BalloonTipText = txtQuote.Text
            NotifyIcon.ShowBalloonTip(pintNotifyTimer * 1000)
        End If


    End Sub

    Private Sub btnExtend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExtend.Click
        Call TOGGLEDISPLAY()
    End Sub
    ''' <summary>
    ''' Switches between the extended and compact heights, then calls WINSTATE so corner placements
    ''' use the new height.
    ''' </summary>
    Public Sub TOGGLEDISPLAY()
        If pblnExtend = True Then
            pblnExtend = False
            If pblnWintitle Then
                Me.Height = 136

            Else
                Me.Height = 116

            End If

        Else
            pblnExtend = True
            If pblnWintitle Then
                Me.Height = 280
            Else
                Me.Height = 260
            End If

        End If
        ' WINSTATE has no case for 0, so in that state it moves the form to the last stored
        ' pintWinX and pintWinY.
        Call WINSTATE()

    End Sub

    ''' <summary>
    ''' Brings the window back from the tray and stops the timer while the options dialog is open.
    ''' On OK it saves and applies the new settings, reloads the current module and shows a quote.
    ''' The window returns to the tray if it came from there.
    ''' </summary>
    Private Sub btnOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOption.Click, mnuSettings.Click
        If NotifyIcon.Visible = True Then
            Me.Show()
            Me.WindowState = FormWindowState.Normal

        End If
        Timer1.Enabled = False
        Dim frmSettings As New frmOption

        ' Cancel only undoes the temporary changes: the tray hide comes back and the timer's
        ' enabled state returns to the setting.
        If frmSettings.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            If NotifyIcon.Visible = True Then
                Me.WindowState = FormWindowState.Minimized
                Me.Hide()
            End If
            Timer1.Enabled = pblnTimer

            Exit Sub
        End If

        ' ********************************** NOW UPDATE SETTING
        Call UPDATESETTINGS()
        If pblnTimer Then ' TIMER
            ' TIMER 1 ENABLE = TRUE
            Timer1.Enabled = True
            Timer1.Interval = pintTimer * 1000

        Else
            Timer1.Enabled = False
        End If

        If pblnWintitle = False Then
            Me.FormBorderStyle = FormBorderStyle.None
        Else
            Me.FormBorderStyle = FormBorderStyle.FixedSingle
        End If

        If pintWinState <> 0 Then

            Call WINSTATE() ' SET UP WINDOW STATE

        End If
        '*************************ASSIGN NEW recordset

        Dim rs2 As ADODB.Recordset = New ADODB.Recordset
        ' The options may have changed the current module, so its row count is taken again before
        ' DISPLAYNEXT relies on it.
        mstrSQL = "select * from " & mastrModule(pintCurModule) & " ORDER BY ID"
        rs2.Open(mstrSQL, mCN, 3, 4)
        mintTotalrecord = rs2.RecordCount
        ' Sequential mode starts the module again from its first row. In random mode mintID is
        ' drawn again anyway.
        If pintQuoteMethod = 1 Then
            mintID = 0
        End If
        DISPLAYNEXT()

        If NotifyIcon.Visible = True Then
            Me.WindowState = FormWindowState.Minimized
            Me.Hide()
        End If


    End Sub
    ''' <summary>
    ''' Turns pintWinState into screen coordinates. 378 is the width used for the window, and the
    ''' heights used depend on the title bar and extended options. Example, centered on a 1920×1080
    ''' screen with title bar and extended: X = (1920−378)/2 = 771 and Y = (1080−300)/2 = 390.
    ''' </summary>
    Public Sub WINSTATE()

        Select Case pintWinState
            Case 1 '0 = NONE 1 = CENTER 2 = LOWER LEFT 3 = UPPER RIGHT 4 = LOWER RIGHT 5 = UPPER LEFT
                If pblnWintitle Then
                    If pblnExtend Then
                        pintWinX = (pintScreenW - 378) / 2
                        pintWinY = (pintScreenH - 300) / 2
                    Else
                        pintWinX = (pintScreenW - 378) / 2
                        pintWinY = (pintScreenH - 148) / 2
                    End If
                Else
                    If pblnExtend Then
                        pintWinX = (pintScreenW - 378) / 2
                        pintWinY = (pintScreenH - 280) / 2
                    Else
                        pintWinX = (pintScreenW - 378) / 2
                        pintWinY = (pintScreenH - 128) / 2
                    End If

                End If

            ' Lower left sits at X 0, with the vertical offset picked by the extended option.
            Case 2
                If pblnExtend Then
                    pintWinX = 0
                    pintWinY = pintScreenH - 310 'CORNER OFFSET
                Else
                    pintWinX = 0
                    pintWinY = pintScreenH - 158 'CORNER OFFSET
                End If

            ' Upper right keeps its top edge at 0, so the window height does not matter here and
            ' pblnExtend is not checked.
            Case 3
                pintWinX = pintScreenW - 378 ' CORNER OFFSET

                pintWinY = 0


            Case 4
                If pblnExtend Then
                    pintWinX = pintScreenW - 378
                    pintWinY = pintScreenH - 310 'CORNER OFFSET
                Else
                    pintWinX = pintScreenW - 378
                    pintWinY = pintScreenH - 158 'CORNER OFFSET
                End If


            ' Upper left is the screen origin whatever the window size.
            Case 5
                pintWinX = 0
                pintWinY = 0
        End Select

        '*************** WINSTAY TO MOVE FORM
        Me.Location = New Point(pintWinX, pintWinY)

    End Sub

    ''' <summary>
    ''' Runs only when FormClosing did not cancel the close. It closes the connection and saves the
    ''' settings, including the current module and ID.
    ''' </summary>
    Private Sub frmMain_close(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        mCN.Close()
        Call UPDATESETTINGS()
    End Sub
    ''' <summary>
    ''' Looks up the author whose ID is in txtAuthor. Single quotes are doubled so the ID stays
    ''' inside the SQL literal. If no row matches, the name becomes "Unknown" and the About box
    ''' keeps what the caller put there; otherwise the name and four About lines, joined by line
    ''' breaks, fill the boxes.
    ''' </summary>
    Public Sub SHOWAUTHOR()
        Dim rs5 As ADODB.Recordset = New ADODB.Recordset

        mstrSQL = "select * from 99AUTHOR WHERE AUTHORID LIKE '" & txtAuthor.Text.Replace("'", "''") & "'"
        rs5.Open(mstrSQL, mCN, 3, 4)
        If rs5.RecordCount = 0 Then
            txtAuthor.Text = "Unknown"

        Else
            txtAuthor.Text = rs5.Fields("AUTHOR").Value
            txtAbout.Text = rs5.Fields("ABOUT1").Value & ""
            txtAbout.Text = txtAbout.Text & vbCrLf & rs5.Fields("ABOUT2").Value
            txtAbout.Text = txtAbout.Text & vbCrLf & rs5.Fields("ABOUT3").Value
            txtAbout.Text = txtAbout.Text & vbCrLf & rs5.Fields("ABOUT4").Value
        End If
        rs5.Close()


    End Sub

    ''' <summary>
    ''' Rewrites Settings.txt from scratch, because CreateText replaces any existing file. The lines
    ''' must stay in the order LOADSETTINGS reads them. The text before each comma is only a label,
    ''' and any quote method other than 1 is saved as 2.
    ''' </summary>
    Public Sub UPDATESETTINGS()


        Dim SettingPath As String
        Dim objWriter As IO.StreamWriter

        SettingPath = "Settings.txt"

        Try
            objWriter = IO.File.CreateText(SettingPath)

            If pablnModule(1) = True Then
                objWriter.WriteLine("Gen,1")

            Else
                objWriter.WriteLine("Gen,0")
            End If

            If pablnModule(2) = True Then
                objWriter.WriteLine("Wisdom,1")

            Else
                objWriter.WriteLine("Wisdom,0")
            End If
            If pablnModule(3) = True Then
                objWriter.WriteLine("Motivate,1")

            Else
                objWriter.WriteLine("Motivate,0")
            End If
            If pablnModule(4) = True Then
                objWriter.WriteLine("Education,1")

            Else
                objWriter.WriteLine("Education,0")
            End If
            If pablnModule(5) = True Then
                objWriter.WriteLine("Love,1")

            Else
                objWriter.WriteLine("Love,0")
            End If
            If pablnModule(6) = True Then
                objWriter.WriteLine("Religion,1")

            Else
                objWriter.WriteLine("Religion,0")
            End If
            If pablnModule(7) = True Then
                objWriter.WriteLine("Investment,1")

            Else
                objWriter.WriteLine("Investment,0")
            End If
            If pablnModule(8) = True Then
                objWriter.WriteLine("Life,1")

            Else
                objWriter.WriteLine("Life,0")
            End If
            If pablnModule(9) = True Then
                objWriter.WriteLine("Politic,1")

            Else
                objWriter.WriteLine("Politic,0")
            End If
            If pablnModule(10) = True Then
                objWriter.WriteLine("Humour,1")

            Else
                objWriter.WriteLine("Humour,0")
            End If


            If pintQuoteMethod = 1 Then
                objWriter.WriteLine("Seq/Random,1")

            Else
                objWriter.WriteLine("Seq/Random,2")
            End If

            If pblnTimer Then
                objWriter.WriteLine("Timer,1")

            Else
                objWriter.WriteLine("Timer,0")
            End If

            objWriter.WriteLine("Time," & pintTimer)
            objWriter.WriteLine("TimerType," & pintTimertype)
            If pblnNotify Then
                objWriter.WriteLine("NotifyIcon,1")
            Else
                objWriter.WriteLine("NotifyIcon,0")
            End If
            objWriter.WriteLine("NotifyTimer," & pintNotifyTimer)
            If pblnWintitle Then
                objWriter.WriteLine("WinTitle,1")
            Else
                objWriter.WriteLine("WinTitle,0")
            End If
            objWriter.WriteLine("WinState," & pintWinState)
            If pblnExtend Then
                objWriter.WriteLine("Extend,1")
            Else
                objWriter.WriteLine("Extend,0")
            End If
            objWriter.WriteLine("CurMod," & pintCurModule)
            objWriter.WriteLine("mintID," & mintID)
            If pblnUpdateLog = True Then
                objWriter.WriteLine("Log,1")
            Else
                objWriter.WriteLine("Log,0")
            End If
            objWriter.Close()
        Catch SettingsError As Exception
            ' The caption shows the path of the settings file that could not be written.
            MessageBox.Show(SettingsError.Message, SettingPath, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Timer type 1 shows a new quote on each tick. Any other type ends the program at the first
    ''' tick, through End, which skips the Closed handler, so settings are not saved on that path.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If pintTimertype = 1 Then
            DISPLAYNEXT()
        Else
            End
        End If

    End Sub

    ''' <summary>
    ''' Does by hand the work the Closed handler would do, because End stops the program without
    ''' raising the close events. The tray icon is disposed here for the same reason.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click, mnuExit.Click

        mCN.Close()
        UPDATESETTINGS()
        NotifyIcon.Visible = False
        NotifyIcon.Dispose()
        End
    End Sub

    ''' <summary>
    ''' Stops the timer while the search dialog is open so no quote changes behind it. It is turned
    ''' back on only if the timer setting is on.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Timer1.Enabled = False
        Dim frmSearchQuote As New frmSearch
        frmSearchQuote.ShowDialog()
        If pblnTimer Then
            Timer1.Enabled = True
        End If

    End Sub

    Private Sub frmMain_MaximumSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MaximumSizeChanged
        MsgBox("CHANGED")
    End Sub

    ''' <summary>
    ''' Restores the window from the tray menu, the same way a double-click on the icon does.
    ''' </summary>
    Private Sub mnuShowWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowWindow.Click
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        NotifyIcon.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the current quote again in a balloon without moving to the next one.
    ''' </summary>
    Private Sub mnuShowCurrent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowCurrent.Click
        NotifyIcon.BalloonTipText = txtQuote.Text
        NotifyIcon.ShowBalloonTip(pintNotifyTimer * 1000)
    End Sub

    Private Sub mnuPauseTimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPauseTimer.Click
        ' The menu text itself records whether the timer is paused, so it must match "Pause Timer"
        ' exactly.
        If mnuPauseTimer.Text = "Pause Timer" Then
            Timer1.Stop()
            mnuPauseTimer.Text = "Resume Timer"
        Else

            If pblnTimer Then Timer1.Start() ' only a timer that the settings turn on
            mnuPauseTimer.Text = "Pause Timer"

        End If


    End Sub


End Class

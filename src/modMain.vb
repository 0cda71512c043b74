''' <summary>
''' The program-wide values the forms share, and the start: the activation check, then the main
''' window.
''' </summary>
Module modMain
    Public pstrVersion As String = "GarroVo 1.0"
    Public pstrRegister As String = ""
    Public pstrLicense As String = ""
    Public pstrDatabaseVer As String = ""
    Public pstrLog As String = ""
    Public pblnExit As Boolean
    Public pblnValid As Boolean
    Public pblnChange As Boolean
    Public pblnTimer As Boolean
    Public pblnNotify As Boolean
    Public pblnWintitle As Boolean
    Public pblnExtend As Boolean
    Public pblnUpdateLog As Boolean
    Public pablnModule(10) As Boolean
    Public pintCurModule As Integer
    Public pintQuoteMethod As Integer
    Public pintTimer As Integer
    Public pintTimertype As Integer
    Public pintNotifyTimer As Integer
    Public pintWinState As Integer
    Public pintWinX As Integer
    Public pintWinY As Integer
    Public pintScreenW As Integer
    Public pintScreenH As Integer
    Public pintTotalData As Integer

    Public Sub Main()
        pintScreenW = Screen.PrimaryScreen.Bounds.Width
        pintScreenH = Screen.PrimaryScreen.Bounds.Height

        Dim frmQuote As New frmMain
        READREGISTER()
        frmQuote.CHKREGISTER()
        Do While pblnValid = False
            frmQuote.ACTIVATEREGISTER()
            frmQuote.CHKREGISTER()
        Loop
        Application.Run(frmQuote)
    End Sub

    ''' <summary>
    ''' Reads CHK.DAT, written by frmMain.ACTIVATEREGISTER: the register name on the first line and
    ''' the licence on the second. Without the file the program is unregistered.
    ''' </summary>
    Public Sub READREGISTER()
        Dim strFile As String = System.AppDomain.CurrentDomain.BaseDirectory & "\CHK.DAT"

        If Not IO.File.Exists(strFile) Then
            pstrLicense = "Unregistered"
            Exit Sub
        End If
        Dim c As New crypt("decrypt")
        c.filetoopen = strFile
        c.password = "CRYPT_PASSWORD_PLACEHOLDER"
        Dim astrLines() As String = c.cryptIt().ToString().Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
        pstrRegister = astrLines(0)
        pstrLicense = astrLines(1)
    End Sub
End Module

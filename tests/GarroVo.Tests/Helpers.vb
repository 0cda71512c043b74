<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a fresh working folder state, a timer that answers the dialogs a job
''' shows, and a child process for the paths that end the program with End.
''' </summary>
Public Module Helpers
    ''' <summary>
    ''' The default settings and an empty log in the working folder, which is the program's
    ''' folder as when it is started from there.
    ''' </summary>
    Public Sub Reset(ParamArray settings() As String)
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        Dim astrLines() As String = File.ReadAllLines("Settings.default")
        For Each strSetting As String In settings
            Dim strLabel As String = strSetting.Split(","c)(0)
            astrLines(Array.FindIndex(astrLines, Function(l) l.StartsWith(strLabel & ","))) = strSetting
        Next
        File.WriteAllLines("Settings.txt", astrLines)
        File.WriteAllText("ViewHist.txt", "")
        File.Delete("CHK.DAT")
        If File.Exists("QUOTE.built") Then File.Copy("QUOTE.built", "QUOTE.MDB", True) : File.Delete("QUOTE.built")
    End Sub

    ''' <summary>
    ''' Runs SQL on the program's QUOTE.MDB with SQLite's command line; the next Reset puts the
    ''' database back as built.
    ''' </summary>
    Public Sub ChangeDatabase(ByVal strSQL As String)
        If Not File.Exists("QUOTE.built") Then File.Copy("QUOTE.MDB", "QUOTE.built")
        Process.Start("sqlite3", "QUOTE.MDB """ & strSQL & """").WaitForExit()
    End Sub

    ''' <summary>
    ''' A shown main window, as Application.Run shows it.
    ''' </summary>
    Public Function ShowMain() As frmMain
        Dim frmQuote As New frmMain
        frmQuote.Show()
        Application.DoEvents()
        Return frmQuote
    End Function

    ''' <summary>
    ''' Lets the forms run until the condition holds, for five seconds at most.
    ''' </summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim datEnd As Date = Now.AddSeconds(5)
        Do Until condition() OrElse Now > datEnd
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' Runs action; meanwhile every message box shown is read into the list returned and closed,
    ''' and every other dialog is handed once to onDialog.
    ''' </summary>
    Public Function Drive(ByVal action As Action, Optional ByVal onDialog As Action(Of Form) = Nothing) As List(Of String)
        Dim lstMessages As New List(Of String)
        Dim objSeen As New HashSet(Of Form)
        Dim blnDone As Boolean
        Dim objFailure As Exception = Nothing
        ' A thread of its own watches, so that dialogs opened from within a dialog are answered
        ' too; what it does to a form runs on the forms' thread through BeginInvoke.
        Dim objWatch As New Threading.Thread(
            Sub()
                Do Until blnDone
                    Threading.Thread.Sleep(100)
                    Dim lstOpen As List(Of Form)
                    Try
                        lstOpen = New List(Of Form)(Application.OpenForms.Cast(Of Form))
                    Catch
                        Continue Do
                    End Try
                    For Each frmOpen As Form In lstOpen
                        Dim frmDialog As Form = frmOpen
                        If Not frmDialog.Modal OrElse Not frmDialog.IsHandleCreated OrElse Not objSeen.Add(frmDialog) Then Continue For
                        If frmDialog.GetType().Name = "MessageBoxForm" Then
                            lstMessages.Add(CStr(frmDialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frmDialog)))
                            frmDialog.BeginInvoke(New Action(AddressOf frmDialog.Close))
                        ElseIf onDialog IsNot Nothing Then
                            frmDialog.BeginInvoke(New Action(
                                Sub()
                                    Try
                                        onDialog(frmDialog)
                                    Catch objError As Exception
                                        ' A failed check closes the dialog, and fails the test below.
                                        objFailure = objError
                                        frmDialog.Dispose()
                                    End Try
                                End Sub))
                        End If
                    Next
                Loop
            End Sub)
        objWatch.Start()
        Try
            action()
            Application.DoEvents()
        Finally
            blnDone = True
            objWatch.Join()
        End Try
        If objFailure IsNot Nothing Then Throw New Exception("In a dialog: " & objFailure.Message, objFailure)
        Return lstMessages
    End Function

    ''' <summary>
    ''' Runs this test program as a child with one of Child's jobs, and returns its exit code, or
    ''' -1 when it is still running after the given seconds.
    ''' </summary>
    Public Function RunChild(ByVal strJob As String, ByVal intSeconds As Integer) As Integer
        Dim objChild As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GarroVo.Tests.exe") & """ " & strJob) With {.UseShellExecute = False})
        If Not objChild.WaitForExit(intSeconds * 1000) Then
            objChild.Kill()
            Return -1
        End If
        Return objChild.ExitCode
    End Function
End Module

''' <summary>
''' The child process's start: the jobs whose path ends with End, which would end the test run.
''' </summary>
Public Module Child
    Public Sub Main(ByVal args() As String)
        Select Case args(0)
            Case "exit" ' the activation window's Exit button
                Dim frmQuote As New frmMain
                Drive(AddressOf frmQuote.ACTIVATEREGISTER,
                      Sub(frmDialog) CType(frmDialog, frmActivate).btnExit.PerformClick())
                Environment.Exit(1) ' the program went on
            Case "close" ' the main window's close button, after the extend and next buttons
                Dim frmQuote As frmMain = ShowMain()
                frmQuote.btnExtend.PerformClick()
                frmQuote.btnNext.PerformClick()
                frmQuote.btnClose.PerformClick()
                Environment.Exit(1) ' the program went on
            Case "run" ' the main window as the start runs it, with the settings as they stand
                pintScreenW = Screen.PrimaryScreen.Bounds.Width
                pintScreenH = Screen.PrimaryScreen.Bounds.Height
                Application.Run(New frmMain)
        End Select
    End Sub
End Module

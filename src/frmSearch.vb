''' <summary>
''' Searches a quote database split across ten category tables, then shows the matching rows, the
''' chosen quote, and its author's biography and picture. On load, TABULATEAUTHORBOX fills the
''' author combo and a parallel array of author IDs. A search, from the button or the Enter key,
''' runs POPULATEKEYWORD, which builds one of four parameterised queries from the keyword, author
''' and category boxes and lists the rows in lvSearch. Choosing a row calls DISPLAYLISTVIEW, which
''' fetches the quote and puts its author ID into txtAuthorID, then SHOWAUTHOR, which looks that ID
''' up, so the two must run in that order. Every query goes through CONNECTDATA, which refills the
''' shared dataset mds for quotes or mds2 for authors, and callers read the table from those
''' datasets straight after the call.
''' </summary>
Public Class frmSearch
#Region " Declaration "
    ' ### Database Declaration  ###
    Dim mds As New DataSet
    ''' <summary>
    ''' mds holds quote results and mds2 holds author rows. Both are shared by every caller, and
    ''' each CONNECTDATA call clears one of them before refilling it, so a table taken from them is
    ''' only valid until the next call.
    ''' </summary>
    Dim mds2 As New DataSet
    ''' <summary>
    ''' These are class-level rather than local because the For Each loops in several methods reuse
    ''' them as their loop variables.
    ''' </summary>
    Dim mdr As DataRow
    Dim mdt As DataTable

    ' ### ARRAY Declaration ###
    Dim mastrAuthorID(200) As String
    ''' <summary>
    ''' Same index as the cboAuthor items, filled together in TABULATEAUTHORBOX, which sizes both
    ''' arrays to the author rows.
    ''' </summary>
    Dim mastrAuthorName(200) As String

    ' ### INTEGER, STRING & BOOLEAN Declaration ###
    Dim mstrCurrentAuthorID As String = ""
#End Region

#Region " Button "
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Disposing the form closes it and releases its controls, including the picture box image.
        Dispose()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        POPULATEKEYWORD()
    End Sub

#End Region

#Region " STORED PROCEDURE ( SP ) "
    Public Sub POPULATEKEYWORD()
        ' The keyword is wrapped for LIKE, so "life" becomes "%life%". An empty box gives "%%",
        ' which matches every quote; that is why option 1 with no text is reported as search ALL.
        Dim strKeyword As String = "%" & txtSearch.Text & "%"
        Dim lstValues As New System.Collections.Generic.List(Of Object)
        Dim intTable As Integer
        Dim intAuthorNo, intOption As Integer
        Dim lviRow As ListViewItem
        Dim strSQL As String

        'None = 0, One = 1, Two = 2, Three = 3, Four = 4
        '---------------------------------------
        '1 - SEARCH BY KEYWORD - STRTEXT
        '2 - SEARCH BY QUOTE AUTHOR - INTAUTHOR
        '3 - SEARCH BY CATEGORY - INTCATEGORY
        '4 - SEARCH BY COMBINATION OF AUTHOR AND CATEGORY 
        '---------------------------------------

        If cboAuthor.SelectedIndex = -1 Then
            cboAuthor.Text = ""
        End If
        If cboCategory.SelectedIndex = -1 Then
            cboCategory.Text = ""
        End If

        If cboAuthor.Text = "" Then
            cboAuthor.SelectedIndex = -1
        End If
        If cboCategory.Text = "" Then
            cboCategory.SelectedIndex = -1
        End If

        'Get instruction to do SQL query
        If cboAuthor.Text = "" AndAlso cboCategory.Text = "" Then
            intOption = 1 'search by KEYWORD ONLY
            ' One UNION query covers all ten tables. UNION also removes rows that are duplicated
            ' across tables.
            strSQL = "SELECT * FROM 01General WHERE QUOTE1 LIKE ?" & _
                    " UNION SELECT * FROM 02Wisdom WHERE QUOTE1 LIKE ?" & _
                    " UNION SELECT * FROM 03Motivation WHERE QUOTE1 LIKE ?" & _
                    " UNION SELECT * FROM 04Education WHERE QUOTE1 LIKE ?" & _
                    " UNION SELECT * FROM 05Lovefriend WHERE QUOTE1 LIKE ?" & _
                    " UNION SELECT * FROM 06Religion WHERE QUOTE1 LIKE ?" & _
                    " UNION SELECT * FROM 07Investment WHERE QUOTE1 LIKE ?" & _
                    " UNION SELECT * FROM 08Life WHERE QUOTE1 LIKE ?" & _
                    " UNION SELECT * FROM 09Politics WHERE QUOTE1 LIKE ?" & _
                    " UNION SELECT * FROM 10Humour WHERE QUOTE1 LIKE ?"
            lstValues.Clear()
            ' OleDb binds "?" markers by position, so the list needs one keyword value for each of
            ' the ten markers, in order.
            For intTable = 1 To 10
                lstValues.Add(strKeyword)
            Next
        End If

        If Not cboAuthor.SelectedIndex = -1 AndAlso cboCategory.Text = "" Then
            intOption = 2 ' SEARCH BY AUTHOR ID ONLY
            ' The combo index also indexes mastrAuthorID, because TABULATEAUTHORBOX fills both in
            ' the same order.
            intAuthorNo = cboAuthor.SelectedIndex
            strSQL = "SELECT * FROM 01General WHERE QUOTE1 LIKE ? AND AUTHORID LIKE ?" _
                    & " UNION (SELECT * FROM 02Wisdom WHERE QUOTE1 LIKE ? AND AUTHORID LIKE ?)" _
                    & " UNION (SELECT * FROM 03Motivation WHERE QUOTE1 LIKE ? AND AUTHORID LIKE ?)" _
                    & " UNION (SELECT * FROM 04Education WHERE QUOTE1 LIKE ? AND AUTHORID LIKE ?)" _
                    & " UNION (SELECT * FROM 05Lovefriend WHERE QUOTE1 LIKE ? AND AUTHORID LIKE ?)" _
                    & " UNION (SELECT * FROM 06Religion WHERE QUOTE1 LIKE ? AND AUTHORID LIKE ?)" _
                    & " UNION (SELECT * FROM 07Investment WHERE QUOTE1 LIKE ? AND AUTHORID LIKE ?)" _
                    & " UNION (SELECT * FROM 08Life WHERE QUOTE1 LIKE ? AND AUTHORID LIKE ?)" _
                    & " UNION (SELECT * FROM 09Politics WHERE QUOTE1 LIKE ? AND AUTHORID LIKE ?)" _
                    & " UNION (SELECT * FROM 10Humour WHERE QUOTE1 LIKE ? AND AUTHORID LIKE ?)"
            lstValues.Clear()
            ' The values must alternate keyword, author ID to match the "QUOTE1 LIKE ? AND
            ' AUTHORID LIKE ?" order in each branch, giving 20 values for the 20 markers.
            For intTable = 1 To 10
                lstValues.Add(strKeyword)
                lstValues.Add(mastrAuthorID(intAuthorNo))
            Next
        End If

        If Not cboCategory.SelectedIndex = -1 AndAlso cboAuthor.Text = "" Then
            'check for category first and combine with keyword search, then check with combination of category and author
            intOption = 3 ' Search by Category ONLY
            ' The category index picks the table directly, so item n of cboCategory must be the
            ' category whose table prefix is n+1; for example, index 7 reads 08Life.
            Select Case cboCategory.SelectedIndex
                Case 0
                    strSQL = "SELECT * FROM 01General WHERE QUOTE1 LIKE ?"
                Case 1
                    strSQL = "SELECT * FROM 02Wisdom WHERE QUOTE1 LIKE ?"
                Case 2
                    strSQL = "SELECT * FROM 03Motivation WHERE QUOTE1 LIKE ?"
                Case 3
                    strSQL = "SELECT * FROM 04Education WHERE QUOTE1 LIKE ?"
                Case 4
                    strSQL = "SELECT * FROM 05Lovefriend WHERE QUOTE1 LIKE ?"
                Case 5
                    strSQL = "SELECT * FROM 06Religion WHERE QUOTE1 LIKE ?"
                Case 6
                    strSQL = "SELECT * FROM 07Investment WHERE QUOTE1 LIKE ?"
                Case 7
                    strSQL = "SELECT * FROM 08Life WHERE QUOTE1 LIKE ?"
                Case 8
                    strSQL = "SELECT * FROM 09Politics WHERE QUOTE1 LIKE ?"
                Case 9
                    strSQL = "SELECT * FROM 10Humour WHERE QUOTE1 LIKE ?"
            End Select
            lstValues.Clear()
            ' A single-table query has only one marker, so it takes one value.
            lstValues.Add(strKeyword)

        End If


        If Not cboCategory.SelectedIndex = -1 AndAlso Not cboAuthor.SelectedIndex = -1 Then
            intOption = 4
            intAuthorNo = cboAuthor.SelectedIndex
            Select Case cboCategory.SelectedIndex

                Case 0
                    strSQL = "SELECT * FROM 01General WHERE QUOTE1 LIKE ?"
                Case 1
                    strSQL = "SELECT * FROM 02Wisdom WHERE QUOTE1 LIKE ?"
                Case 2
                    strSQL = "SELECT * FROM 03Motivation WHERE QUOTE1 LIKE ?"
                Case 3
                    strSQL = "SELECT * FROM 04Education WHERE QUOTE1 LIKE ?"
                Case 4
                    strSQL = "SELECT * FROM 05Lovefriend WHERE QUOTE1 LIKE ?"
                Case 5
                    strSQL = "SELECT * FROM 06Religion WHERE QUOTE1 LIKE ?"
                Case 6
                    strSQL = "SELECT * FROM 07Investment WHERE QUOTE1 LIKE ?"
                Case 7
                    strSQL = "SELECT * FROM 08Life WHERE QUOTE1 LIKE ?"
                Case 8
                    strSQL = "SELECT * FROM 09Politics WHERE QUOTE1 LIKE ?"
                Case 9
                    strSQL = "SELECT * FROM 10Humour WHERE QUOTE1 LIKE ?"
            End Select
            ' The author filter is appended after the table's WHERE clause. Its marker comes
            ' second, so the author ID is added after the keyword.
            strSQL = strSQL & " AND AUTHORID LIKE ? ORDER BY ID"
            lstValues.Clear()
            lstValues.Add(strKeyword)
            lstValues.Add(mastrAuthorID(cboAuthor.SelectedIndex))

        End If

        If strSQL = "" Then
            MsgBox("error! strSQL sill nothing at this stage!!")
        End If

        ' "ALL" routes the fill into mds, where it lands as the only table, so Tables(0) is the
        ' result just fetched.
        CONNECTDATA(strSQL, "ALL", lstValues.ToArray())
        mdt = mds.Tables(0)

        lvSearch.Items.Clear()

        ' The list columns are: category name, row ID, quote, author ID, remark. DISPLAYLISTVIEW
        ' relies on the first two positions to find the row again.
        For Each mdr In mdt.Rows
            lviRow = New ListViewItem
            lviRow.Text = mdr(0)
            lviRow.SubItems.Add(mdr(1))
            lviRow.SubItems.Add(mdr(2))
            lviRow.SubItems.Add(mdr(3))
            lviRow.SubItems.Add(mdr(4) & "") ' a Null remark as empty text
            lvSearch.Items.Add(lviRow)
        Next

        ' With no rows, the quote and author panes keep whatever they showed before.
        If mdt.Rows.Count = 0 Then
            lblRecord.Text = "No Record found!!"
        Else
            Select Case intOption
                Case 1
                    If txtSearch.Text = "" Then
                        lblRecord.Text = mdt.Rows.Count & " Records found using search ALL."
                    Else
                        lblRecord.Text = mdt.Rows.Count & " Records found using search by keyword: '" & txtSearch.Text & "'"
                    End If
                Case 2
                    If txtSearch.Text = "" Then
                        lblRecord.Text = mdt.Rows.Count & " Records found using search by Author: '" & cboAuthor.Text & "'"
                    Else
                        lblRecord.Text = mdt.Rows.Count & " Records found using search by combination of Author: '" & _
                                        cboAuthor.Text & "' and keyword '" & txtSearch.Text & "'"
                    End If

                Case 3
                    If txtSearch.Text = "" Then
                        lblRecord.Text = mdt.Rows.Count & " Records found using search by category: '" & cboCategory.Text & "'"
                    Else
                        lblRecord.Text = mdt.Rows.Count & " Records found using search by combination of Category: '" & _
                                        cboCategory.Text & "' and keyword '" & txtSearch.Text & "'"
                    End If

                Case 4
                    If txtSearch.Text = "" Then
                        lblRecord.Text = mdt.Rows.Count & " Records found using search by Combination of Author and Category."
                    Else
                        lblRecord.Text = mdt.Rows.Count & " Records found using search by Combination of Author, Category and keyword '" & _
                                        txtSearch.Text & "'"
                    End If
            End Select

            ' The first row is selected before DISPLAYLISTVIEW runs because that method reads only
            ' SelectedItems. SHOWAUTHOR runs after it because it needs the author ID that
            ' DISPLAYLISTVIEW writes into txtAuthorID.
            lvSearch.Focus()
            lvSearch.Items(0).Selected = True
            lvSearch.Select()

            DISPLAYLISTVIEW()
            SHOWAUTHOR()
        End If

    End Sub

    Public Sub DISPLAYLISTVIEW()
        Dim lviRow As ListViewItem
        Dim strSQL As String
        Dim strID As String = ""

        ' txtAuthorID briefly holds the row's category name and is overwritten with the author ID
        ' below. If several rows are selected, the last one decides the table and ID.
        For Each lviRow In lvSearch.SelectedItems
            txtAuthorID.Text = lviRow.Text
            strID = lviRow.SubItems(1).Text

            Dim strName As String = txtAuthorID.Text
            ' These strings must equal the category column values exactly. Any other value leaves
            ' strSQL unset.
            Select Case strName
                Case "General"
                    strSQL = "SELECT * FROM 01General WHERE ID LIKE ?"
                Case "Wisdom"
                    strSQL = "SELECT * FROM 02Wisdom WHERE ID LIKE ?"
                Case "Motivational"
                    strSQL = "SELECT * FROM 03Motivation WHERE ID LIKE ?"
                Case "Education"
                    strSQL = "SELECT * FROM 04Education WHERE ID LIKE ?"
                Case "LoveFriend"
                    strSQL = "SELECT * FROM 05LoveFriend WHERE ID LIKE ?"
                Case "Religion"
                    strSQL = "SELECT * FROM 06Religion WHERE ID LIKE ?"
                Case "Investment"
                    strSQL = "SELECT * FROM 07Investment WHERE ID LIKE ?"
                Case "Life"
                    strSQL = "SELECT * FROM 08Life WHERE ID LIKE ?"
                Case "Politics"
                    strSQL = "SELECT * FROM 09Politics WHERE ID LIKE ?"
                Case "Humour"
                    strSQL = "SELECT * FROM 10Humour WHERE ID LIKE ?"
                Case Else
                    MsgBox("error!" & txtAuthorID.Text)

            End Select
        Next

        If strSQL = "" Then
            Exit Sub
        End If

        ' The ID is passed without wildcards, so LIKE matches only that exact ID in the chosen
        ' table.
        CONNECTDATA(strSQL, "ALL", strID)
        mdt = mds.Tables(0)

        For Each mdr In mdt.Rows
            ' mdr(2) is the quote text and mdr(3) is the author ID. A remark that is not blank is
            ' added on a new line in parentheses. If more than one row comes back, the last row's
            ' values stay.
            txtQuote.Text = mdr(2)
            txtAuthorID.Text = mdr(3)
            If Not Trim(mdr(4) & "") = "" Then
                txtQuote.Text &= vbCrLf & "(" & mdr(4) & ")"

            End If
        Next


    End Sub

    Public Sub SHOWAUTHOR()


        ' The lookup and picture reload are skipped when the author is the same one shown last.
        ' For example, arrowing between two quotes by the same author costs no query.
        If mstrCurrentAuthorID = txtAuthorID.Text Then
            Exit Sub
        End If
        mstrCurrentAuthorID = txtAuthorID.Text
        ' -- SETTING UP SQL --
        Dim strSQL As String = "SELECT * FROM 99AUTHOR WHERE AUTHORID LIKE ?"
        '-------------------


        Dim dtAuBio As DataTable
        Dim drAuBio As DataRow

        ' This refill empties mds2, so tblAuthor then holds only this author. The combo is
        ' unaffected because TABULATEAUTHORBOX already copied the IDs into arrays.
        CONNECTDATA(strSQL, "99AUTHOR", txtAuthorID.Text)
        dtAuBio = mds2.Tables("tblAuthor")

        For Each drAuBio In dtAuBio.Rows
            ' Column 1 goes into txtAuthor2, and columns 2 to 4 are joined in txtAuthor, separated
            ' by blank lines.
            txtAuthor2.Text = drAuBio(1) & vbCrLf & vbCrLf
            txtAuthor.Text = drAuBio(2) & vbCrLf & vbCrLf
            txtAuthor.Text &= drAuBio(3) & vbCrLf & vbCrLf
            txtAuthor.Text &= drAuBio(4) & vbCrLf & vbCrLf

        Next

        'display author pic
        If picAuthor.Image IsNot Nothing Then picAuthor.Image.Dispose() ' frees the last picture's file
        Try
            ' The picture file is named after the author ID, inside a PIC folder under the
            ' application's base directory. Any load failure, such as a missing file, falls back
            ' to NOPIC.JPG.
            picAuthor.Image = New Bitmap(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PIC", txtAuthorID.Text & ".JPG"))
        Catch
            picAuthor.Image = New Bitmap(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PIC", "NOPIC.JPG"))
        End Try

    End Sub


    Public Sub CONNECTDATA(ByVal vstrSQL As String, ByVal vstrTable As String)
        ' This overload sends an empty value list, so the command has no parameters. It suits SQL
        ' without "?" markers.
        CONNECTDATA(vstrSQL, vstrTable, New Object() {})
    End Sub

    ''' <summary>
    ''' ParamArray accepts either one value, as DISPLAYLISTVIEW and SHOWAUTHOR pass, or a whole
    ''' array, as POPULATEKEYWORD passes with lstValues.ToArray().
    ''' </summary>
    Private Sub CONNECTDATA(ByVal vstrSQL As String, ByVal vstrTable As String, ByVal ParamArray vobjValues() As Object)
        Dim cnDatabase As System.Data.OleDb.OleDbConnection
        Dim cmdQuery As System.Data.OleDb.OleDbCommand
        Dim daAdapter As System.Data.OleDb.OleDbDataAdapter
        ' Data Source is a relative file name, so it resolves against the process's current
        ' directory, unlike the picture path, which is built from the base directory.
        Dim strConnect As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=QUOTE.MDB;Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD;"

        cnDatabase = New OleDb.OleDbConnection(strConnect)
        cmdQuery = New OleDb.OleDbCommand(vstrSQL, cnDatabase)
        For Each objValue As Object In vobjValues
            ' Every parameter gets the name "?" because OleDb ignores names and binds by the order
            ' of addition.
            cmdQuery.Parameters.AddWithValue("?", objValue)
        Next
        ' Setup Command Timeout
        cmdQuery.CommandTimeout = 10

        daAdapter = New OleDb.OleDbDataAdapter
        daAdapter.SelectCommand = cmdQuery
        cnDatabase.Open()

        Try
            ' vstrTable chooses the dataset and table name. "99AUTHOR" fills mds2 as tblAuthor,
            ' "ALL" fills mds as tblQuote, and any other value fills nothing.
            Select Case vstrTable

                Case "99AUTHOR"
                    ' Clearing first keeps earlier rows from accumulating alongside the new
                    ' result.
                    mds2.Clear()
                    daAdapter.Fill(mds2, "tblAuthor")

                Case "ALL"
                    mds.Clear()
                    daAdapter.Fill(mds, "tblQuote")

                Case Else
                    MsgBox("error!Not possible to have other options now...")

            End Select

        Finally
            cnDatabase.Close() ' also when Fill fails
        End Try

    End Sub

#End Region

#Region " LIST VIEW "
    Private Sub lvSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSearch.Click
        ' The click handler uses the same order as after a search: quote first, then the author
        ' named by txtAuthorID.
        DISPLAYLISTVIEW()
        SHOWAUTHOR()
    End Sub

    Private Sub lvSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvSearch.KeyUp
        ' On KeyUp the selection has already moved, so the panes follow the newly selected row.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            DISPLAYLISTVIEW()
            SHOWAUTHOR()
        End If
        If e.KeyCode = Keys.Escape Then
            txtSearch.Focus()
        End If
    End Sub


#End Region

#Region " TEXTBOX "
    Private Sub txtSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyUp

        ' Enter runs the same search as the Search button.
        If e.KeyCode = Keys.Enter Then
            POPULATEKEYWORD()
        End If


    End Sub


#End Region

#Region " FORM LOAD "
    Private Sub frmSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtSearch.Focus()
        ' This must run before any author search, because options 2 and 4 read mastrAuthorID by
        ' combo index.
        TABULATEAUTHORBOX()
    End Sub


    Public Sub TABULATEAUTHORBOX()
        Dim dtAuthor As DataTable
        Dim drAuthor As DataRow
        ' -- SETTING UP SQL --
        Dim strSQL As String = "SELECT * FROM 99AUTHOR ORDER BY AUTHORID"
        '-------------------

        Dim intCount As Integer

        ' The two-argument overload is used because this SQL has no parameters. The rows land in
        ' mds2 as tblAuthor.
        CONNECTDATA(strSQL, "99AUTHOR")
        dtAuthor = mds2.Tables("tblAuthor")

        cboAuthor.Items.Clear()
        ' Both arrays are resized to the row count. Zero rows gives ReDim (-1), an empty array,
        ' and the combo stays empty.
        ReDim mastrAuthorID(dtAuthor.Rows.Count - 1)
        ReDim mastrAuthorName(dtAuthor.Rows.Count - 1)


        For Each drAuthor In dtAuthor.Rows
            ' Column 1 is the displayed name and column 0 is the ID. Because the rows are ordered
            ' by AUTHORID, the combo lists authors in ID order, not by name. intCount starts at 0
            ' by default.
            cboAuthor.Items.Add(drAuthor(1))
            mastrAuthorID(intCount) = drAuthor(0)
            mastrAuthorName(intCount) = drAuthor(1)
            intCount = intCount + 1
        Next

    End Sub

#End Region

#Region " COMBOBOX KEY UP "
    Private Sub cboAuthor_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAuthor.KeyUp
        ' Navigation and deletion keys are ignored, so Backspace removes the highlighted
        ' completion instead of having it completed again.
        If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.End Or e.KeyCode = Keys.Home Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Prior Then
            Exit Sub
        End If

        ' Store the text and check the location of matched text (all text before and slected text) there COULD BE A CATCH WHEN USING WITH IME (CHINESE)
        Dim strText As String = cboAuthor.Text
        ' FindString returns the first item that starts with the typed text, ignoring case, or -1
        ' if there is none.
        Dim intIndex As Integer = cboAuthor.FindString(strText)

        ' If a match is found, show the full text and select the portion that is not in strText
        If intIndex > -1 Then
            Dim DropText As String = cboAuthor.Items(intIndex).ToString()
            ' Selecting the item replaces the text with the full name. Starting the selection at
            ' the typed length highlights only the completed tail; for example, typing "ein"
            ' against "Einstein" highlights "stein", so the next keystroke overwrites it.
            cboAuthor.SelectedIndex = intIndex
            cboAuthor.SelectionStart = strText.Length
            cboAuthor.SelectionLength = DropText.Length
        End If
    End Sub


#End Region

End Class

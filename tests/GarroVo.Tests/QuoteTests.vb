''' <summary>
''' Tests of quote display and search against the database the tests are built with. They cover the
''' main window's first quote with its author, about text and remark, the next button in sequence
''' and at random, and frmSearch's search by keyword, author, category and both together. Each test
''' starts with Reset, passing only the settings it changes. The forms it opens are kept in the two
''' fields, so Dispose, which xUnit calls after each test, closes them even when an assert fails.
''' One test alters the database through ChangeDatabase, and the next Reset restores it from
''' QUOTE.built.
''' </summary>
Public Class QuoteTests
    Implements IDisposable

    Private mfrmQuote As frmMain
    Private mfrmSearchQuote As frmSearch

    Public Sub Dispose() Implements IDisposable.Dispose
        If mfrmQuote IsNot Nothing Then mfrmQuote.Dispose()
        If mfrmSearchQuote IsNot Nothing Then mfrmSearchQuote.Dispose()
    End Sub

    <Fact>
    Public Sub MainWindowShowsAQuoteWithItsAuthorAboutAndRemark()
        Reset("mintID,1")
        mfrmQuote = ShowMain()
        ' The window title joins pstrVersion and the database version read from the database.
        Assert.Equal(pstrVersion & " (DB 2026.12)", mfrmQuote.Text)
        Assert.Equal("The kettle boils no faster for being watched; go and do something else." & vbCrLf & "[ Tomas Brandt ]", mfrmQuote.txtQuote.Text)
        Assert.StartsWith("Baker and town councillor.", mfrmQuote.txtAbout.Text)
        Assert.Equal("Kitchen wisdom", mfrmQuote.txtRemark.Text)
        ' pintTotalData counts the quotes over all categories: the same 31 that a search for
        ' everything finds in the search test.
        Assert.Equal(31, pintTotalData)
    End Sub

    <Fact>
    Public Sub NextInSequenceGoesOnToTheNextEnabledCategoryAndWrapsAround()
        ' Category 2, Wisdom, is turned off, so the next button must go on to category 3 and skip
        ' it. The start quote has no about text for its author, so it shows [ Unknown ] and an
        ' empty about box.
        Reset("Wisdom,0", "mintID,3")
        mfrmQuote = ShowMain()
        Assert.EndsWith("[ Unknown ]", mfrmQuote.txtQuote.Text)
        Assert.Equal("", mfrmQuote.txtAbout.Text)
        mfrmQuote.btnNext.PerformClick()
        Assert.Equal(3, pintCurModule)
        Assert.StartsWith("Start where you stand", mfrmQuote.txtQuote.Text)
        mfrmQuote.Dispose()

        ' CurMod,10 starts in the last category, so next wraps around to category 1: the sequence
        ' runs from 1 to 10 and then begins again.
        Reset("CurMod,10", "mintID,2")
        mfrmQuote = ShowMain()
        Assert.StartsWith("I told my calendar", mfrmQuote.txtQuote.Text)
        mfrmQuote.btnNext.PerformClick()
        Assert.Equal(1, pintCurModule)
        Assert.StartsWith("A small step", mfrmQuote.txtQuote.Text)
    End Sub

    <Fact>
    Public Sub NextAtRandomShowsQuotesOfTheEnabledCategoriesOnly()
        ' Every category except 8 is off and the method is random. Each of the thirty clicks must
        ' therefore stay in category 8, and together they are expected to show three different
        ' quotes. The chance that thirty draws miss one of three quotes is about 3 × (2/3)^30,
        ' roughly 0.00002.
        Reset("Gen,0", "Wisdom,0", "Motivate,0", "Education,0", "Love,0", "Religion,0", "Investment,0", "Politic,0", "Humour,0", "CurMod,8", "Seq/Random,2")
        mfrmQuote = ShowMain()
        Dim objShown As New HashSet(Of String)
        For intTry As Integer = 1 To 30
            mfrmQuote.mnuShowQuote.PerformClick()
            Assert.Equal(8, pintCurModule)
            objShown.Add(mfrmQuote.txtQuote.Text)
        Next
        Assert.Equal(3, objShown.Count)
    End Sub

    ''' <summary>
    ''' Fills the form as a user would and returns the number of rows found; -1 leaves a box with
    ''' nothing selected, and category index 0 is the first category.
    ''' </summary>
    Private Function Search(ByVal strKeyword As String, ByVal intAuthor As Integer, ByVal intCategory As Integer) As Integer
        mfrmSearchQuote.txtSearch.Text = strKeyword
        mfrmSearchQuote.cboAuthor.SelectedIndex = intAuthor
        mfrmSearchQuote.cboCategory.SelectedIndex = intCategory
        mfrmSearchQuote.btnSearch.PerformClick()
        Return mfrmSearchQuote.lvSearch.Items.Count
    End Function

    <Fact>
    Public Sub SearchByKeywordAuthorCategoryAndBoth()
        Reset()
        mfrmSearchQuote = New frmSearch
        mfrmSearchQuote.Show()
        ' The author list has one entry before the authors, so index 1 is the first author.
        Assert.Equal("Tomas Brandt", mfrmSearchQuote.cboAuthor.Items(1))

        ' With a keyword and neither box set, a keyword search runs; the label names the kind of
        ' search that ran and its count.
        Assert.Equal(6, Search("time", -1, -1))
        Assert.Equal("6 Records found using search by keyword: 'time'", mfrmSearchQuote.lblRecord.Text)
        Assert.Equal(5, Search("", 1, -1))
        Assert.Equal("5 Records found using search by Author: 'Tomas Brandt'", mfrmSearchQuote.lblRecord.Text)
        Assert.Equal(3, Search("", -1, 1))
        Assert.Equal("3 Records found using search by category: 'Wisdom'", mfrmSearchQuote.lblRecord.Text)
        ' Setting both author and category makes a combined search. Its single row is also shown
        ' in the quote box, with the remark in parentheses after the quote.
        Assert.Equal(1, Search("", 1, 0))
        Assert.Equal("1 Records found using search by Combination of Author and Category.", mfrmSearchQuote.lblRecord.Text)
        Assert.Equal("The kettle boils no faster for being watched; go and do something else." & vbCrLf & "(Kitchen wisdom)", mfrmSearchQuote.txtQuote.Text)
        ' An empty keyword with neither box set lists every quote, the same 31 as pintTotalData.
        Assert.Equal(31, Search("", -1, -1))
        Assert.Equal("31 Records found using search ALL.", mfrmSearchQuote.lblRecord.Text)
        Assert.Equal(0, Search("no such words", -1, -1))
        Assert.Equal("No Record found!!", mfrmSearchQuote.lblRecord.Text)
    End Sub

    <Fact>
    Public Sub SearchRowShowsItsAuthorOrNoPicture()
        Reset()
        mfrmSearchQuote = New frmSearch
        mfrmSearchQuote.Show()
        Search("step", -1, -1) ' General 1 by A01, then Religion 1 by A05
        ' The first row found is shown at once with its author's name, about text and picture; the
        ' picture widths 80 and 96 tell the two authors' images apart.
        Assert.StartsWith("Mara Ellison", mfrmSearchQuote.txtAuthor2.Text)
        Assert.StartsWith("Gardener and essayist.", mfrmSearchQuote.txtAuthor.Text)
        Assert.Equal(80, mfrmSearchQuote.picAuthor.Image.Width)

        ' Selecting a row in code raises no click, so DISPLAYLISTVIEW and SHOWAUTHOR are called
        ' directly to show that row and its author.
        mfrmSearchQuote.lvSearch.Items(1).Selected = True
        mfrmSearchQuote.DISPLAYLISTVIEW()
        mfrmSearchQuote.SHOWAUTHOR()
        Assert.Equal("Faith is a lamp that lights one step at a time.", mfrmSearchQuote.txtQuote.Text)
        Assert.StartsWith("Hana Ruiz", mfrmSearchQuote.txtAuthor2.Text)
        Assert.Equal(96, mfrmSearchQuote.picAuthor.Image.Width)
    End Sub

    <Fact>
    Public Sub NullRemarksAndAboutsAndMoreThan201AuthorsShowAndSearch()
        Reset("mintID,1")
        ' The changes are: no remark for General rows 1 and 2, no ABOUT1 or ABOUT2 for one author,
        ' and 250 more authors from a recursive count. Their IDs are 'Z' || (100 + i), so i from 1
        ' to 250 gives Z101 to Z350, named Zed 1 to Zed 250. One Life quote is then given the last
        ' of them, Z350.
        ChangeDatabase("UPDATE [01GENERAL] SET Remark = NULL WHERE ID < 3; UPDATE [99AUTHOR] SET ABOUT1 = NULL, ABOUT2 = NULL WHERE AUTHORID = 'A02'; " &
                       "WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 250) INSERT INTO [99AUTHOR] SELECT 'Z' || (100 + i), 'Zed ' || i, '', '', '', '' FROM n; " &
                       "UPDATE [08LIFE] SET AuthorID = 'Z350' WHERE ID = 1")
        mfrmQuote = ShowMain()
        Assert.StartsWith("The kettle", mfrmQuote.txtQuote.Text)
        Assert.Equal("", mfrmQuote.txtRemark.Text)
        ' The two null about fields come out empty, so only the line breaks after them come before
        ' the remaining text.
        Assert.StartsWith(vbCrLf & vbCrLf & "Ran the same bakery", mfrmQuote.txtAbout.Text)

        mfrmSearchQuote = New frmSearch
        mfrmSearchQuote.Show()
        ' 5 authors + 250 added = 255, plus the leading entry, gives 256 items, so index 255 is
        ' Zed 250.
        Assert.Equal(256, mfrmSearchQuote.cboAuthor.Items.Count)
        ' Index 255 is the last author added, and only the Life quote reassigned above belongs to
        ' it, so exactly one row is found.
        Assert.Equal(1, Search("", 255, -1))
        Assert.StartsWith("Zed 250", mfrmSearchQuote.txtAuthor2.Text)
        Search("step", -1, -1) ' General 1, now without a remark, first
        Assert.Equal("A small step taken today is worth more than a great leap planned for tomorrow.", mfrmSearchQuote.txtQuote.Text)
    End Sub

    <Fact>
    Public Sub AuthorBoxCompletesTheNameTyped()
        Reset()
        mfrmSearchQuote = New frmSearch
        mfrmSearchQuote.Show()
        ' The box's own KeyUp handler, as a key typed there runs it.
        Dim objKeyUp As Reflection.MethodInfo = GetType(frmSearch).GetMethod("cboAuthor_KeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' The handler is called with the text already set: "ho" matches no entry, so nothing is
        ' selected, while "Ha" completes to the full author name.
        mfrmSearchQuote.cboAuthor.Text = "ho"
        objKeyUp.Invoke(mfrmSearchQuote, {mfrmSearchQuote.cboAuthor, New KeyEventArgs(Keys.O)})
        Assert.Equal(-1, mfrmSearchQuote.cboAuthor.SelectedIndex)
        mfrmSearchQuote.cboAuthor.Text = "Ha"
        objKeyUp.Invoke(mfrmSearchQuote, {mfrmSearchQuote.cboAuthor, New KeyEventArgs(Keys.A)})
        Assert.Equal("Hana Ruiz", mfrmSearchQuote.cboAuthor.Text)
    End Sub
End Class

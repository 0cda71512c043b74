' Stand-in for System.Data.OleDb with the Jet provider, which Mono does not implement: the members
' frmSearch and the ADODB stand-in call, handing the SQL on to SQLite through Mono.Data.Sqlite.
Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Opens the file named by the connection string's Data Source; the Jet password is not used.
    ''' </summary>
    Public Class OleDbConnection
        Friend mobjConnection As Mono.Data.Sqlite.SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim strFile As String = ""
            For Each strPart As String In connectionString.Split(";"c)
                Dim astrPair() As String = strPart.Split("="c)
                If astrPair(0).Trim().ToUpperInvariant() = "DATA SOURCE" Then
                    strFile = astrPair(1).Trim()
                End If
            Next
            mobjConnection = New Mono.Data.Sqlite.SqliteConnection("Data Source=" & strFile & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            mobjConnection.Open()
        End Sub

        Public Sub Close()
            mobjConnection.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Friend mstrSQL As String
        Friend mobjConnection As OleDbConnection
        Public CommandTimeout As Integer
        Public ReadOnly Parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            mstrSQL = cmdText
            mobjConnection = connection
        End Sub
    End Class

    ''' <summary>
    ''' The values in the order added: as in OLE DB, they bind by position and the names mean
    ''' nothing.
    ''' </summary>
    Public Class OleDbParameterCollection
        Inherits Collections.Generic.List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Add(value)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public SelectCommand As OleDbCommand

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim objCommand As New Mono.Data.Sqlite.SqliteCommand(TOSQLITE(SelectCommand.mstrSQL), SelectCommand.mobjConnection.mobjConnection)
            objCommand.CommandTimeout = SelectCommand.CommandTimeout
            For Each objValue As Object In SelectCommand.Parameters
                objCommand.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter() With {.Value = objValue})
            Next
            Return New Mono.Data.Sqlite.SqliteDataAdapter(objCommand).Fill(dataSet, srcTable)
        End Function

        ''' <summary>
        ''' Turns the Jet SQL that SQLite does not take into its form: a table name that begins with
        ''' a digit (01GENERAL) is bracketed, and "UNION (SELECT ...)" loses its parentheses.
        ''' </summary>
        Private Shared Function TOSQLITE(ByVal strSQL As String) As String
            strSQL = Text.RegularExpressions.Regex.Replace(strSQL, "\b\d+[A-Za-z_]\w*", "[$0]")
            Return Text.RegularExpressions.Regex.Replace(strSQL, "UNION\s*\((SELECT[^()]*)\)", "UNION $1", Text.RegularExpressions.RegexOptions.IgnoreCase)
        End Function
    End Class

End Namespace

' Stand-in for the ADODB COM library (no COM here): the Connection and Recordset members frmMain
' calls, run through the System.Data.OleDb stand-in, which hands the SQL on to SQLite.
Namespace ADODB

    Public Class Connection
        Friend mobjConnection As System.Data.OleDb.OleDbConnection

        Public Sub Open(ByVal ConnectionString As String)
            mobjConnection = New System.Data.OleDb.OleDbConnection(ConnectionString)
            mobjConnection.Open()
        End Sub

        Public Sub Close()
            mobjConnection.Close()
        End Sub
    End Class

    ''' <summary>
    ''' Holds the whole result; Fields reads the current row, which is always the first.
    ''' </summary>
    Public Class Recordset
        Private mobjTable As DataTable

        Public Sub Open(ByVal Source As String, ByVal ActiveConnection As Connection, ByVal CursorType As Integer, ByVal LockType As Integer)
            Dim objAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim objData As New DataSet
            objAdapter.SelectCommand = New System.Data.OleDb.OleDbCommand(Source, ActiveConnection.mobjConnection)
            objAdapter.Fill(objData, "Recordset")
            mobjTable = objData.Tables("Recordset")
        End Sub

        Public Sub Close()
            mobjTable = Nothing
        End Sub

        Public ReadOnly Property RecordCount() As Integer
            Get
                Return mobjTable.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The field name is matched without regard to case, as Jet does.
        ''' </summary>
        Public ReadOnly Property Fields(ByVal Name As String) As Field
            Get
                Return New Field(mobjTable.Rows(0)(mobjTable.Columns(Name)))
            End Get
        End Property
    End Class

    Public Class Field
        Public ReadOnly Value As Object

        Friend Sub New(ByVal objValue As Object)
            Value = objValue
        End Sub
    End Class

End Namespace

' Stand-in for ADODB (ActiveX Data Objects), whose objects are COM and cannot run here.
' It holds only the members the two forms call, and hands each SQL text on unchanged to SQLite
' through Mono.Data.Sqlite. The connection string's DBQ names the database file; Pwd is not used.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace ADODB

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Enum CursorTypeEnum
        adOpenStatic = 3
    End Enum

    Public Enum CursorLocationEnum
        adUseClient = 3
    End Enum

    Public Enum LockTypeEnum
        adLockOptimistic = 3
    End Enum

    Public Class Connection
        Public ConnectionString As String
        Friend Db As SqliteConnection

        Public ReadOnly Property State As Integer
            Get
                If Db Is Nothing Then Return ObjectStateEnum.adStateClosed
                Return ObjectStateEnum.adStateOpen
            End Get
        End Property

        ' Opens the file that DBQ names, found in its folder without regard to case as on Windows.
        ' A missing file is an error: no new database is made.
        Public Sub Open()
            Dim Dbq As String = Nothing
            For Each Part As String In ConnectionString.Split(";"c)
                If Part.Trim().StartsWith("DBQ=", StringComparison.OrdinalIgnoreCase) Then Dbq = Part.Trim().Substring(4)
            Next
            Dim Full As String = Path.GetFullPath(Dbq)
            Dim Found As String = Array.Find(Directory.GetFiles(Path.GetDirectoryName(Full)),
                Function(F) String.Equals(Path.GetFileName(F), Path.GetFileName(Full), StringComparison.OrdinalIgnoreCase))
            If Found Is Nothing Then Throw New FileNotFoundException("No se encontró la base de datos", Dbq)
            Db = New SqliteConnection("Data Source=" & Found & ";FailIfMissing=True")
            Db.Open()
        End Sub

        Public Sub Close()
            Db.Close()
            Db = Nothing
        End Sub

        Public Sub Execute(ByVal CommandText As String)
            Using Command As SqliteCommand = Db.CreateCommand()
                Command.CommandText = CommandText
                Command.ExecuteNonQuery()
            End Using
        End Sub
    End Class

    ' Reads all its rows when it opens, as a client-side static cursor does, so RecordCount is the
    ' row count.
    Public Class Recordset
        Public ActiveConnection As Connection
        Public CursorType As CursorTypeEnum
        Public CursorLocation As CursorLocationEnum
        Public LockType As LockTypeEnum
        Private Names As New List(Of String)
        Private Rows As List(Of Object())
        Private Position As Integer

        Public Sub let_ActiveConnection(ByVal Value As Connection)
            ActiveConnection = Value
        End Sub

        Public ReadOnly Property State As Integer
            Get
                If Rows Is Nothing Then Return ObjectStateEnum.adStateClosed
                Return ObjectStateEnum.adStateOpen
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        Public ReadOnly Property Fields As Fields
            Get
                Return New Fields(Me)
            End Get
        End Property

        Public Sub Open(ByVal Source As String)
            Using Command As SqliteCommand = ActiveConnection.Db.CreateCommand()
                Command.CommandText = Source
                Using Reader As SqliteDataReader = Command.ExecuteReader()
                    Names.Clear()
                    For I As Integer = 0 To Reader.FieldCount - 1
                        Names.Add(Reader.GetName(I))
                    Next
                    Rows = New List(Of Object())
                    While Reader.Read()
                        Dim Values(Reader.FieldCount - 1) As Object
                        Reader.GetValues(Values)
                        Rows.Add(Values)
                    End While
                End Using
            End Using
            Position = 0
        End Sub

        Public Sub Close()
            Rows = Nothing
        End Sub

        Public Sub MoveNext()
            Position += 1
        End Sub

        Friend Function Value(ByVal Name As String) As Object
            Return Rows(Position)(Names.FindIndex(Function(N) String.Equals(N, Name, StringComparison.OrdinalIgnoreCase)))
        End Function
    End Class

    Public Class Fields
        Private ReadOnly Records As Recordset

        Friend Sub New(ByVal Records As Recordset)
            Me.Records = Records
        End Sub

        ' The column is found by name without regard to case, as in ADO.
        Default Public ReadOnly Property Item(ByVal Name As String) As Field
            Get
                Return New Field(Records.Value(Name))
            End Get
        End Property
    End Class

    Public Class Field
        Public ReadOnly Value As Object

        Friend Sub New(ByVal Value As Object)
            Me.Value = Value
        End Sub
    End Class

End Namespace

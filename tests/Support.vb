Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Mono.Data.Sqlite

' The forms share one process-wide working directory and message box list, so no two tests run at once.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

Module Support
    Private Const Database As String = "c:\Casistencia\Casistencia.mdb"

    ' Moves into a new working directory holding a database made from Casistencia.sql.
    Public Sub NewDatabase()
        Dim Folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        Rows(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Casistencia.sql")))
    End Sub

    Public Sub AddClock(ByVal Nombre As String, ByVal ReaderId As Integer, ByVal Conexion As String, ByVal IP As String,
                        Optional ByVal Tipo As Integer = 1, Optional ByVal PCom As String = "1", Optional ByVal Puerto As String = "3001")
        Rows("Insert into Lectores values(@Nombre, @ReaderId, @Conexion, @PCom, @IP, @Puerto, @Tipo)",
             Nombre, ReaderId, Conexion, PCom, IP, Puerto, Tipo)
    End Sub

    ' Runs the SQL on the database, its values given as parameters @Nombre, @ReaderId, ... in the
    ' order they stand, and returns each row's values joined by "|".
    Public Function Rows(ByVal Sql As String, ParamArray Values() As Object) As List(Of String)
        Dim Result As New List(Of String)
        Using Db As New SqliteConnection("Data Source=" & Database)
            Db.Open()
            Using Command As SqliteCommand = Db.CreateCommand()
                Command.CommandText = Sql
                Dim Names = System.Text.RegularExpressions.Regex.Matches(Sql, "@\w+")
                For I As Integer = 0 To Values.Length - 1
                    Command.Parameters.AddWithValue(Names(I).Value, Values(I))
                Next
                Using Reader As SqliteDataReader = Command.ExecuteReader()
                    While Reader.Read()
                        Result.Add(String.Join("|", Enumerable.Range(0, Reader.FieldCount).Select(Function(C) Convert.ToString(Reader.GetValue(C)))))
                    End While
                End Using
            End Using
        End Using
        Return Result
    End Function

    Public Function Open(Of T As {Form, New})() As T
        Dim Form As New T
        Form.Show()
        Return Form
    End Function

    Public Function Find(Of T As Control)(ByVal Form As Form, ByVal Name As String) As T
        Return CType(Form.Controls.Find(Name, True)(0), T)
    End Function

    Public Function Items(ByVal List As ListBox) As String()
        Return List.Items.Cast(Of Object).Select(Function(I) CStr(I)).ToArray()
    End Function

    ' Runs Action as a user would, answering each message box it shows: a Yes/No box with Answer,
    ' any other with OK. Returns the texts of the boxes in the order they showed.
    Public Function Answering(ByVal Answer As String, ByVal Action As Action) As List(Of String)
        Dim Texts As New List(Of String)
        Dim Answered As New HashSet(Of Form)
        Using Clock As New Timer With {.Interval = 20}
            AddHandler Clock.Tick,
                Sub()
                    For Each Box As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If Box.GetType().Name <> "MessageBoxForm" OrElse Not Box.Visible OrElse Answered.Contains(Box) Then Continue For
                        Dim Choice As Button = Box.Controls.OfType(Of Button).FirstOrDefault(Function(B) B.Text = Answer OrElse B.Text = "OK")
                        If Choice Is Nothing Then Continue For
                        Answered.Add(Box)
                        Texts.Add(CStr(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)))
                        Choice.PerformClick()
                    Next
                End Sub
            Clock.Start()
            Action()
        End Using
        Return Texts
    End Function
End Module

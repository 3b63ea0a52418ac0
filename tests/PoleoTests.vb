Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Each test drives the form only through its controls, then checks the status list, the attendance
''' tables and the clock files the poll reads.
''' </summary>
Public Class PoleoTests

    ' Raises a control's event as the user's click or double-click does, e.g. "OnDoubleClick".
    Private Sub Raise(ByVal Form As Form, ByVal Name As String, ByVal EventMethod As String)
        ' The On* methods of Control are protected, so reflection with NonPublic and Instance is
        ' needed to reach them, and invoking one runs the form's Handles handlers.
        GetType(Control).GetMethod(EventMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Find(Of Control)(Form, Name), {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' CmdPolear_Click appends these three lines after every poll, whatever happened to each
    ''' reader.
    ''' </summary>
    Private ReadOnly Finished As String() = {"--------------------------------", "-----   POLEO FINALIZADO   -----", "--------------------------------"}

    <Fact>
    Public Sub MovesClocksBetweenTheListsAndRefusesDuplicates()
        NewDatabase()
        AddClock("Norte", 1, "EtherNet", "127.0.0.1")
        AddClock("Sur", 2, "Directa", "...")
        Using Form = Open(Of Poleo_HP.Poleo_HP)()
            Dim Relojes = Find(Of ListBox)(Form, "LstRelojes"), Polear = Find(Of ListBox)(Form, "LstPolear")
            Relojes.SelectedIndex = 0
            ' Carga_HP sorts by Nombre, so index 0 is Norte. Once Norte leaves, Sur becomes index
            ' 0 for ImgAgregar.
            Raise(Form, "LstRelojes", "OnDoubleClick")
            Relojes.SelectedIndex = 0
            Raise(Form, "ImgAgregar", "OnClick")
            Assert.Equal({"Norte", "Sur"}, Items(Polear))
            Assert.Empty(Items(Relojes))
            Polear.SelectedIndex = 1
            ' Index 1 is Sur, so Sur returns to LstRelojes before Norte does.
            Raise(Form, "LstPolear", "OnDoubleClick")
            Polear.SelectedIndex = 0
            Raise(Form, "ImgCancelar", "OnClick")
            Assert.Equal({"Sur", "Norte"}, Items(Relojes))
            Assert.Empty(Items(Polear))

            ' Sur now sits in both lists, so each of the four handlers finds a duplicate, shows
            ' its message and leaves both lists unchanged.
            Polear.Items.Add("Sur")
            Relojes.SelectedIndex = 0
            Polear.SelectedIndex = 0
            Assert.Equal({"Sur ya ha sido agregado Imposible duplicar", "Sur ya ha sido agregado Imposible duplicar",
                          "Sur ya ha sido removido, Imposible duplicar", "Sur ya ha sido removido, Imposible duplicar"},
                         Answering("OK", Sub()
                                             Raise(Form, "LstRelojes", "OnDoubleClick")
                                             Raise(Form, "ImgAgregar", "OnClick")
                                             Raise(Form, "LstPolear", "OnDoubleClick")
                                             Raise(Form, "ImgCancelar", "OnClick")
                                         End Sub))
            Assert.Equal({"Sur", "Norte"}, Items(Relojes))
            Assert.Equal({"Sur"}, Items(Polear))
        End Using
    End Sub

    <Fact>
    Public Sub PollWritesEachRecordFormatToItsTableOnce()
        NewDatabase()
        AddClock("Norte", 4, "EtherNet", "127.0.0.1")
        ' Address 4 matches ReaderId 4. Format 7 gives a punch, format 3 an error record, and
        ' format 5 is read but written nowhere. Year 24 and 5 become 2024 and 2005.
        IO.File.WriteAllLines("127.0.0.1.hp", {"4", "7 1234 24 3 7 9 5 0", "3 77 5 12 25 23 59 9", "5 99 24 1 1 1 1 1"})
        Using Form = Open(Of Poleo_HP.Poleo_HP)()
            Dim Status = Find(Of ListBox)(Form, "TStatus")
            Find(Of ListBox)(Form, "LstPolear").Items.Add("Norte")
            Find(Of Button)(Form, "CmdPolear").PerformClick()
            ' NumChec counts all three records read, including the skipped format 5, so the poll
            ' reports punches.
            Assert.Equal({"Consultando el lector NORTE", "Comenzando a polear el reloj NORTE"}.Concat(Finished), Items(Status))
            Assert.Equal({"2024 03 07|1234|09:05:00"}, Rows("Select * from Checadas"))
            Assert.Equal({"2024 03 07|1234|09:05:00"}, Rows("Select * from Listado1"))
            Assert.Equal({"2005 12 25|77|23:59:09"}, Rows("Select * from Checadas_error"))
            ' CmdGetDatalog removed each record line it read, leaving only the address line, so
            ' dlog_rdy is 0 and NumChec stays 0.
            Find(Of Button)(Form, "CmdPolear").PerformClick()
            Assert.Equal({"Consultando el lector NORTE", "No hay checadas en el reloj NORTE"}.Concat(Finished), Items(Status))
            Assert.Single(Rows("Select * from Checadas"))
            ' A record that cannot be read ends the poll; the one before it is not stored again.
            IO.File.WriteAllLines("127.0.0.1.hp", {"4", "7 55 24 3 7 10 0 0", "7 12x4 24 3 7 10 1 0", "7 56 24 3 7 10 2 0"})
            Find(Of Button)(Form, "CmdPolear").PerformClick()
            ' The garbled line leaves the file and CmdGetPreviousDatalog returns 0 three times, so
            ' the loop exits with record 56 still unread.
            Assert.Equal({"2024 03 07|1234|09:05:00", "2024 03 07|55|10:00:00"}, Rows("Select * from Checadas"))
        End Using
    End Sub

    <Fact>
    Public Sub PollReportsClocksItCannotRead()
        NewDatabase()
        AddClock("Borrado", 1, "EtherNet", "127.0.0.1")
        AddClock("Mudo", 2, "EtherNet", "127.0.0.1")
        AddClock("Serial", 3, "Directa", "...")
        ' Mudo has ReaderId 2 but this file's address is 1, so its status call fails and the form
        ' shows the connection message.
        IO.File.WriteAllLines("127.0.0.1.hp", {"1", "7 1234 24 3 7 9 5 0"})
        IO.File.WriteAllLines("....hp", {"3", "7 1234 24 3 7 9 5 0"})
        Using Form = Open(Of Poleo_HP.Poleo_HP)()
            ' The row is deleted after Carga_HP has run, so Carga_Lector finds nothing for Borrado
            ' during the poll.
            Rows("Delete from Lectores where Nombre = @Nombre", "Borrado")
            Find(Of ListBox)(Form, "LstPolear").Items.AddRange({"Borrado", "Mudo", "Serial"})
            Assert.Equal({"Fallo en Conexión con HandPunch"}, Answering("OK", AddressOf Find(Of Button)(Form, "CmdPolear").PerformClick))
            Assert.Equal({"No se encontro el lector BORRADO en la Base de datos", "Consultando el lector MUDO", "Consultando el lector SERIAL"}.Concat(Finished),
                         Items(Find(Of ListBox)(Form, "TStatus")))
            Assert.Empty(Rows("Select * from Checadas"))
            ' Serial connects "Directa", so Conecta_HP never opens its clock file and both lines
            ' remain.
            Assert.Equal(2, IO.File.ReadAllLines("....hp").Length)
        End Using
    End Sub
End Class

Imports Terminales_HP
Imports Xunit

Public Class TerminalesTests

    ''' <summary>
    ''' Fills name and ID only; with no IP the form keeps the connection type that Nuevo leaves,
    ''' which the saved rows show as Directa. An address is split on dots into the four boxes, so
    ''' "127.0..1" leaves IP2 empty, and an address with fewer than three dots throws here.
    ''' </summary>
    Private Sub Type(ByVal Form As frmHandPunch, ByVal Nombre As String, ByVal Id As String, Optional ByVal IP As String = Nothing, Optional ByVal Puerto As String = "3001")
        Form.TNombre.Text = Nombre
        Form.ReaderIDTB.Text = Id
        If IP Is Nothing Then Return
        ' Picks EtherNet before the address and port boxes are filled.
        Form.ConnectTypeE.PerformClick()
        Dim Parts() As String = IP.Split("."c)
        Form.IP0.Text = Parts(0)
        Form.IP1.Text = Parts(1)
        Form.IP2.Text = Parts(2)
        Form.IP3.Text = Parts(3)
        Form.EtherPortTB.Text = Puerto
    End Sub

    ''' <summary>
    ''' Saved rows follow the Lectores column order used by AddClock:
    ''' Nombre|ReaderId|Conexion|PCom|IP|Puerto|Tipo.
    ''' </summary>
    <Fact>
    Public Sub NewClocksAreSavedDirectaAndEtherNet()
        NewDatabase()
        Using Form = Open(Of frmHandPunch)()
            Form.CmdNuevo.PerformClick()
            Type(Form, "Norte", "5")
            Assert.Equal({"El HandPunch se agregó de manera correcta"}, Answering("OK", AddressOf Form.CmdGuardar.PerformClick))
            Form.CmdNuevo.PerformClick()
            Type(Form, "Sur", "6", "127.0.0.1", "3002")
            Answering("OK", AddressOf Form.CmdGuardar.PerformClick)
            ' Norte, saved without an address, is stored as Directa with IP "...". Sur keeps its
            ' typed IP and port 3002. Both get PCom "1" and Tipo 1.
            Assert.Equal({"Norte|5|Directa|1|...|3001|1", "Sur|6|EtherNet|1|127.0.0.1|3002|1"}, Rows("Select * from Lectores order by Nombre"))
            Assert.Equal({"Norte", "Sur"}, Items(Form.LstRelojes))
        End Using
    End Sub

    ''' <summary>
    ''' Each case breaks one check and expects that check's message alone. Norte exists beforehand,
    ''' so the duplicate check has a name to collide with.
    ''' </summary>
    <Fact>
    Public Sub SaveStopsAtEachCheckWithItsMessage()
        NewDatabase()
        AddClock("Norte", 1, "Directa", "...")
        Using Form = Open(Of frmHandPunch)()
            ' "127.0..1" leaves one address box empty, which fails the completeness check. "NORTE"
            ' is rejected against the stored "Norte", so the name check ignores case.
            Dim Cases = {({"", "5", Nothing, "3001"}, "Falta el nombre del HandPunch"),
                         ({"Sur", "x", Nothing, "3001"}, "El ID del HandPunch debe ser numérico"),
                         ({"Sur", "5", "127.0..1", "3001"}, "Debe de escribir completa la dirección IP del HandPunch" & Chr(13) & "Ejemplo: 203.0.113.6"),
                         ({"Sur", "5", "127.0.0.1", ""}, "Debe de escribir el puerto, se recomienda el 3001"),
                         ({"NORTE", "5", Nothing, "3001"}, "Ese nombre ya ha sido asignado a otro HandPunch")}
            For Each Entry In Cases
                Form.CmdNuevo.PerformClick()
                Type(Form, Entry.Item1(0), Entry.Item1(1), Entry.Item1(2), Entry.Item1(3))
                Assert.Equal({Entry.Item2}, Answering("OK", AddressOf Form.CmdGuardar.PerformClick))
                ' Cancel resets the fields so each case starts from a clean New.
                Form.CmdCancelar.PerformClick()
            Next
            ' No failed save wrote a row.
            Assert.Equal({"Norte"}, Rows("Select Nombre from Lectores"))
        End Using
    End Sub

    <Fact>
    Public Sub PickingAClockShowsItsRow()
        NewDatabase()
        AddClock("Norte", 7, "EtherNet", "127.0.0.1", PCom:="2", Puerto:="3005")
        AddClock("almacen", 2, "Directa", "...")
        Using Form = Open(Of frmHandPunch)()
            ' In case-insensitive order the list holds almacen then Norte, so index 1 is Norte.
            Form.LstRelojes.SelectedIndex = 1
            ' PCom "2" selects the matching COM port item, and the stored address fills the four
            ' boxes one part each.
            Assert.Equal({"Norte", "7", "True", "2", "3005", "127", "0", "0", "1"},
                         {Form.TNombre.Text, Form.ReaderIDTB.Text, CStr(Form.ConnectTypeE.Checked), CStr(Form.ComPortLB.SelectedItem), Form.EtherPortTB.Text, Form.IP0.Text, Form.IP1.Text, Form.IP2.Text, Form.IP3.Text})
            Form.LstRelojes.SelectedIndex = 0
            ' A Directa clock leaves the address boxes empty rather than showing its stored "...".
            Assert.Equal({"almacen", "2", "True", "", ""}, {Form.TNombre.Text, Form.ReaderIDTB.Text, CStr(Form.ConnectTypeD.Checked), Form.IP0.Text, Form.IP3.Text})
        End Using
    End Sub

    <Fact>
    Public Sub ModifyUpdatesTheRowOnYesOnly()
        NewDatabase()
        AddClock("Norte", 1, "Directa", "...")
        AddClock("Sur", 2, "Directa", "...")
        Using Form = Open(Of frmHandPunch)()
            Form.LstRelojes.SelectedIndex = 0
            ' The first click only opens the fields for editing; the second click asks for
            ' confirmation.
            Form.CmdModificar.PerformClick()
            Type(Form, "Centro", "8", "127.0.0.1")
            Assert.Equal({"Esta seguro de modificar la información del HandPunch: Norte"}, Answering("No", AddressOf Form.CmdModificar.PerformClick))
            ' Answering No leaves both rows unchanged.
            Assert.Equal({"Norte|1|Directa|...", "Sur|2|Directa|..."}, Rows("Select Nombre, ReaderId, Conexion, IP from Lectores order by Nombre"))
            Form.TNombre.Text = "sur"
            ' Skip(1) drops the Yes/No confirmation, so the duplicate-name message comes only
            ' after Yes. "sur" clashes with "Sur" regardless of case.
            Assert.Equal({"Ese nombre de HandPunch ya existe, escriba otro"}, Answering("Yes", AddressOf Form.CmdModificar.PerformClick).Skip(1))
            Form.TNombre.Text = "Centro"
            ' The ID 8 and EtherNet address typed earlier are still in the fields and are saved
            ' with the new name.
            Answering("Yes", AddressOf Form.CmdModificar.PerformClick)
            Assert.Equal({"Centro|8|EtherNet|127.0.0.1", "Sur|2|Directa|..."}, Rows("Select Nombre, ReaderId, Conexion, IP from Lectores order by Nombre"))
            Assert.Equal({"Centro", "Sur"}, Items(Form.LstRelojes))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheClockOnYesOnly()
        NewDatabase()
        AddClock("Norte", 1, "Directa", "...")
        AddClock("Sur", 2, "Directa", "...")
        Using Form = Open(Of frmHandPunch)()
            Form.LstRelojes.SelectedIndex = 0
            ' Answering No leaves the clock listed.
            Answering("No", AddressOf Form.CmdEliminar.PerformClick)
            Assert.Equal({"Norte", "Sur"}, Items(Form.LstRelojes))
            Assert.Equal({"¿Desea realmente eliminar el HandPunch: Norte?"}, Answering("Yes", AddressOf Form.CmdEliminar.PerformClick))
            Assert.Equal({"Sur"}, Rows("Select Nombre from Lectores"))
            Assert.Equal({"Sur"}, Items(Form.LstRelojes))
        End Using
    End Sub

    <Fact>
    Public Sub CancelClearsAndLocksTheFields()
        NewDatabase()
        Using Form = Open(Of frmHandPunch)()
            Form.CmdNuevo.PerformClick()
            Type(Form, "Sur", "6", "127.0.0.1")
            Form.CmdCancelar.PerformClick()
            ' After Cancel the fields are empty, editing and Guardar are disabled, and the list is
            ' enabled again.
            Assert.Equal({"", "", "", "False", "False", "False", "True"},
                         {Form.TNombre.Text, Form.ReaderIDTB.Text, Form.IP0.Text, CStr(Form.TNombre.Enabled), CStr(Form.IP0.Enabled), CStr(Form.CmdGuardar.Enabled), CStr(Form.LstRelojes.Enabled)})
        End Using
    End Sub

    <Fact>
    Public Sub TestConnectionReportsWhetherTheClockAnswers()
        NewDatabase()
        AddClock("Norte", 4, "EtherNet", "127.0.0.1")
        ' The file in the working directory is named by the address and holds ID 4, matching Norte
        ' only.
        IO.File.WriteAllText("127.0.0.1.hp", "4" & vbLf)
        AddClock("Sur", 5, "EtherNet", "127.0.0.2")
        AddClock("Oeste", 6, "EtherNet", "127.0.0.1")
        Using Form = Open(Of frmHandPunch)()
            ' Sorted, the list is Norte, Oeste, Sur.
            Form.LstRelojes.SelectedIndex = 0
            Assert.Equal({"Conexión Existosa con HandPunch"}, Answering("OK", AddressOf Form.CmdProbarConn.PerformClick))
            Form.LstRelojes.SelectedIndex = 1
            Assert.Equal({"Fallo en Conexión con HandPunch"}, Answering("OK", AddressOf Form.CmdProbarConn.PerformClick))
            ' Oeste fails at index 1 and Sur at index 2. Oeste shares Norte's address but has ID
            ' 6, and Sur has another address, so success needs both to match.
            Form.LstRelojes.SelectedIndex = 2
            Assert.Equal({"Fallo en Conexión con HandPunch"}, Answering("OK", AddressOf Form.CmdProbarConn.PerformClick))
        End Using
    End Sub
End Class

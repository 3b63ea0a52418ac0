' Reads datalog records from readers through the RdrAccess classes and writes them into an Access
' database. On load the form opens the database, binds three recordsets to that connection and
' lists the readers whose Tipo is 1. The user then moves names between LstRelojes and LstPolear.
' The poll button walks LstPolear. For each name, Carga_Lector copies that reader's settings from
' the lectores table into form fields, and Conecta_HP then reads those fields, so the lookup must
' come first. Results pass back through the shared Exito and NumChec fields rather than through
' return values, and progress lines go to TStatus.
Imports ADODB
Imports ADODB.ObjectStateEnum
Imports ADODB.CursorTypeEnum
Imports ADODB.CursorLocationEnum
Imports ADODB.LockTypeEnum
Imports RecogSys.RdrAccess


Public Class Poleo_HP

    ''' <summary>
    ''' Carga_Lector reopens this recordset for each reader lookup. It and the other recordsets get
    ''' their cursor settings in Conecta, which must run before any Open.
    ''' </summary>
    Private RstLectores As New ADODB.Recordset
    Dim RstRecarga As New ADODB.Recordset
    Dim CnnPrincipal As New ADODB.Connection
    Private CadConecta As String
    Dim RstChecadas As New Recordset
    ''' <summary>
    ''' Exito carries success from Carga_Lector and Conecta_HP back to CmdPolear_Click, with 1 for
    ''' found or connected and 0 otherwise. NumChec counts the datalogs read in the last Conecta_HP
    ''' call that passed its status check.
    ''' </summary>
    Private Exito, NumChec As Integer
    Dim BaudRate As Long
    ''' <summary>
    ''' HostName, ReaderId and TipoConn hold the settings of the last reader Carga_Lector found, and
    ''' Conecta_HP reads them.
    ''' </summary>
    Private HostName As String
    Dim ComPort, ReaderId, EtherPort As Integer
    Dim TipoConn As String
    Private NumChecadas As Integer
    ''' <summary>
    ''' Conecta_HP builds these communication objects anew at the start of every call, so no
    ''' connection state carries over between readers.
    ''' </summary>
    Private myIP As CRsiComWinsock
    Private myNetwork As CRsiNetwork
    Private myRdr As CRsiHandReader
    Private myRdrInfo As RSI_READER_INFO

    ''' <summary>
    ''' Opens the shared connection and binds the recordsets to it. A missing database file ends the
    ''' process through End. Closing an open connection first lets the method run again without an
    ''' error.
    ''' </summary>
    Public Function Conecta()
        If Not System.IO.File.Exists("c:\Casistencia\Casistencia.mdb") Then
            MsgBox("La base de datos no existe", MsgBoxStyle.Critical)
            End
        End If

        If CnnPrincipal.State = adStateOpen Then CnnPrincipal.Close()
        CnnPrincipal.ConnectionString = "Driver={Microsoft Access Driver (*.mdb)};DBQ=C:\Casistencia\Casistencia.mdb;Pwd=DB_PASSWORD"
        CadConecta = "Driver={Microsoft Access Driver (*.mdb)};DBQ=C:\CAsistencia\CAsistencia.mdb;Pwd=DB_PASSWORD"
        CnnPrincipal.Open()
        ' Static client-side cursors make RecordCount an exact count once a recordset opens.
        ' Carga_HP loops on that count, and Carga_Lector tests it against 0.
        With RstLectores
            .ActiveConnection = CnnPrincipal
            .CursorType = ADODB.CursorTypeEnum.adOpenStatic
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
        End With
        With RstChecadas
            .ActiveConnection = CnnPrincipal
            .CursorType = adOpenStatic
            .CursorLocation = adUseClient
            .LockType = adLockOptimistic
        End With
        With RstRecarga
            .ActiveConnection = CnnPrincipal
            .CursorType = adOpenStatic
            .CursorLocation = adUseClient
            .LockType = adLockOptimistic
        End With
        Return 0

    End Function

    ''' <summary>
    ''' Refills LstRelojes with the names of readers whose Tipo is 1, sorted by name. On any error,
    ''' control jumps to Error1, which shows a message, and the function then returns Nothing
    ''' instead of 0. The list may then hold only the names added before the failure.
    ''' </summary>
    Public Function Carga_HP()
        Dim Registro
        On Error GoTo Error1
        If RstRecarga.State = adStateOpen Then RstRecarga.Close()
        RstRecarga.Open("Select Nombre,Tipo from lectores where Tipo=1 order by Nombre Asc")
        LstRelojes.Items.Clear()   ' Limpiamos la lista
        ' The loop starts at the first row and moves forward after each name. With no matching
        ' rows, the range 1 To 0 is empty and the list stays cleared.
        For Registro = 1 To RstRecarga.RecordCount   ' Recorremos el Recordset
            LstRelojes.Items.Add(RstRecarga.Fields("Nombre").Value)
            RstRecarga.MoveNext() ' Pasamos al siguiente registro
        Next Registro
        If RstRecarga.State = adStateOpen Then RstRecarga.Close()
        Return 0
Error1:
        MsgBox("Error en función de Listado de Lectores", MsgBoxStyle.Information)
    End Function

    ''' <summary>
    ''' Conecta must run first because Carga_HP opens RstRecarga on the connection that Conecta sets
    ''' up.
    ''' </summary>
    Private Sub Poleo_HP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conecta()
        Carga_HP()
    End Sub

    ''' <summary>
    ''' End stops the whole process immediately after the database connection is closed.
    ''' </summary>
    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        CnnPrincipal.Close()
        End
    End Sub
    ''' <summary>
    ''' Moves the chosen reader from LstRelojes to LstPolear. The loop refuses a name already in
    ''' LstPolear, so each reader is polled at most once per run. Items.Remove deletes the first
    ''' item equal to the selection.
    ''' </summary>
    Private Sub LstRelojes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstRelojes.DoubleClick
        Dim I
        If LstRelojes.SelectedIndex < 0 Then Exit Sub
        For I = 0 To LstPolear.Items.Count - 1
            If LstPolear.Items(I) = LstRelojes.Items(LstRelojes.SelectedIndex) Then
                MsgBox(LstRelojes.Items(LstRelojes.SelectedIndex) & " ya ha sido agregado Imposible duplicar")
                Exit Sub
            End If
        Next
        LstPolear.Items.Add(LstRelojes.Items(LstRelojes.SelectedIndex))
        LstRelojes.Items.Remove(LstRelojes.SelectedItem)
    End Sub
    ''' <summary>
    ''' Moves a name back to LstRelojes, with the same duplicate guard in the other direction.
    ''' </summary>
    Private Sub LstPolear_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstPolear.DoubleClick
        Dim I
        If LstPolear.SelectedIndex < 0 Then Exit Sub
        For I = 0 To LstRelojes.Items.Count - 1
            If LstRelojes.Items(I) = LstPolear.Items(LstPolear.SelectedIndex) Then
                MsgBox(LstPolear.Items(LstPolear.SelectedIndex) & " ya ha sido removido, Imposible duplicar")
                Exit Sub
            End If
        Next
        LstRelojes.Items.Add(LstPolear.Items(LstPolear.SelectedIndex))
        LstPolear.Items.Remove(LstPolear.SelectedItem)
    End Sub

    Private Sub LstPolear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstPolear.SelectedIndexChanged

    End Sub

    Private Sub LstRelojes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstRelojes.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Button version of the LstRelojes double-click move.
    ''' </summary>
    Private Sub ImgAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgAgregar.Click
        Dim I
        If LstRelojes.SelectedIndex < 0 Then Exit Sub
        For I = 0 To LstPolear.Items.Count - 1
            If LstPolear.Items(I) = LstRelojes.Items(LstRelojes.SelectedIndex) Then
                MsgBox(LstRelojes.Items(LstRelojes.SelectedIndex) & " ya ha sido agregado Imposible duplicar")
                Exit Sub
            End If
        Next
        LstPolear.Items.Add(LstRelojes.Items(LstRelojes.SelectedIndex))
        LstRelojes.Items.Remove(LstRelojes.SelectedItem)
    End Sub

    ''' <summary>
    ''' Button version of the LstPolear double-click move.
    ''' </summary>
    Private Sub ImgCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgCancelar.Click
        Dim I
        If LstPolear.SelectedIndex < 0 Then Exit Sub
        For I = 0 To LstRelojes.Items.Count - 1
            If LstRelojes.Items(I) = LstPolear.Items(LstPolear.SelectedIndex) Then
                MsgBox(LstPolear.Items(LstPolear.SelectedIndex) & " ya ha sido removido, Imposible duplicar")
                Exit Sub
            End If
        Next
        LstRelojes.Items.Add(LstPolear.Items(LstPolear.SelectedIndex))
        LstPolear.Items.Remove(LstPolear.SelectedItem)
    End Sub

    ''' <summary>
    ''' Polls the readers in LstPolear in list order and reports each step in TStatus. Exito is
    ''' cleared before each call and read after it, because Carga_Lector and Conecta_HP report only
    ''' through that field.
    ''' </summary>
    Private Sub CmdPolear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPolear.Click
        Dim I As Integer
        TStatus.Items.Clear()
        ' DoEvents lets the status list repaint while the polling loop, which runs on the UI
        ' thread, keeps the form busy.
        System.Windows.Forms.Application.DoEvents()
        For I = 0 To LstPolear.Items.Count - 1
            Exito = 0
            Carga_Lector(LstPolear.Items(I))
            If Exito = 0 Then
                TStatus.Items.Add("No se encontro el lector " & UCase(LstPolear.Items(I)) & " en la Base de datos")
                System.Windows.Forms.Application.DoEvents()
            Else
                TStatus.Items.Add("Consultando el lector " & UCase(LstPolear.Items(I)))
                System.Windows.Forms.Application.DoEvents()
                Exito = 0
                Conecta_HP(LstPolear.Items(I))
                ' If Exito is still 0 here, the socket did not connect, the status check failed,
                ' or TipoConn was not "EtherNet". In that case the count message is skipped and
                ' the loop goes on to the next reader.
                If Exito = 0 Then GoTo Polea2
                Exito = 0
                ' Conecta_HP has already read and stored the records at this point, so NumChec is
                ' the number saved for this reader.
                If NumChec > 0 Then
                    TStatus.Items.Add("Comenzando a polear el reloj " & UCase(LstPolear.Items(I)))
                    System.Windows.Forms.Application.DoEvents()
                Else
                    TStatus.Items.Add("No hay checadas en el reloj " & UCase(LstPolear.Items(I)))
                    System.Windows.Forms.Application.DoEvents()
                End If
            End If
Polea2:
        Next
        TStatus.Items.Add("--------------------------------")
        TStatus.Items.Add("-----   POLEO FINALIZADO   -----")
        TStatus.Items.Add("--------------------------------")
    End Sub
    ''' <summary>
    ''' For an "EtherNet" reader, connects to HostName and checks that the reader answers a status
    ''' request. It then reads each pending datalog, inserts it into the database and counts it in
    ''' NumChec. Exito becomes 1 once the first status check passes, so the caller must set Exito to
    ''' 0 beforehand. The return value is 0 in every case.
    ''' </summary>
    Public Function Conecta_HP(ByVal LectorHP As String)
        Dim Anio, Fecha As Object
        Dim LectorNum As Long
        Dim Dia, Mes, Hour, Minute, Second As String
        Dim Horas As String

        'initialize communications options
        myIP = New CRsiComWinsock()
        myNetwork = New CRsiNetwork()
        myRdr = New CRsiHandReader()
        myRdrInfo = New RSI_READER_INFO()

        ' Only "EtherNet" has code here. Any other TipoConn value, including "Directa", leaves
        ' Exito unchanged.
        Select Case TipoConn
            Case "EtherNet"
                Dim result As Integer
                ' Connect returning 1 is the only case in which the reader objects get built.
                result = myIP.Connect(HostName)
                myIP.SetHost(HostName)
                If result = 1 Then
                    ' set up network, reader, and destination communications
                    myNetwork = New CRsiNetwork(myIP)
                    myRdr = New CRsiHandReader(myNetwork, ReaderId)
                    myRdr.SetAddress(ReaderId)
                    myNetwork.Attach(myRdr)
                    myNetwork.SetCom(myIP)

                    'verify communication and device characteristics
                    Dim stat As New RSI_STATUS()
                    ' This first status call tests whether the reader is reachable. Exito becomes
                    ' 1 as soon as it succeeds, even if no datalogs follow.
                    If 1 = myRdr.CmdGetStatus(stat) Then
                        Exito = 1
                        NumChec = 0
                        Dim Ires As Integer
                        Dim dlog_rdy As Boolean = False

                        Dim myStat As RSI_STATUS = New RSI_STATUS()
                        Dim myDatalog As RSI_DATALOG = New RSI_DATALOG()

                        Ires = myRdr.CmdGetStatus(myStat)           ' get reader status for this reader

                        ' A dlog_rdy value above 0 means the reader holds a datalog that has not
                        ' been read yet.
                        dlog_rdy = (0 < myStat.dlog_rdy)
                        ' A datalog is found
                        If dlog_rdy And (Ires = 1) Then
                            ' Get some datalogs

                            Dim idx As Integer
                            ' The reader is drained one record at a time. After each record
                            ' the status is read again, and the loop ends when the reader
                            ' reports no pending datalog, a status call fails or no datalog
                            ' can be read.
                            Do While dlog_rdy And (Ires = 1)
                                Ires = myRdr.CmdGetDatalog(myDatalog)       ' Request latest datalog
                                ' If the latest datalog cannot be read, up to three requests for
                                ' the previous one are tried, and idx counts them. If all of them
                                ' fail, the outer loop exits without adding to NumChec.
                                If 0 = Ires Then
                                    idx = 0
                                    Do While idx < 3 And 0 = Ires
                                        Ires = myRdr.CmdGetPreviousDatalog(myDatalog) ' Request previous datalog
                                        idx = idx + 1
                                    Loop
                                End If
                                If 0 = Ires Then Exit Do
                                ' Every record read is counted here, whatever its format. A record
                                ' whose format has no Case below is counted but not stored.
                                NumChec = NumChec + 1
                                Select Case myDatalog.format
                                    ' Format 7 records go to both Checadas and Listado1 with
                                    ' identical values, while format 3 records go only to
                                    ' Checadas_error.
                                    Case CType(7, RSI_DATALOG_FORMAT)
                                        LectorNum = myDatalog.pOperand.GetID()
                                        Anio = myDatalog.pTimestamp.year
                                        ' Only the last two digits of the year are kept, with "20"
                                        ' in front. A year of 7 gives "2007", and 2024 gives
                                        ' "2024".
                                        Anio = "20" & Strings.Right("0" & Anio, 2)
                                        Mes = myDatalog.pTimestamp.month
                                        If Mes.Length = 1 Then
                                            Mes = "0" & Mes
                                        End If
                                        Dia = myDatalog.pTimestamp.day
                                        ' Dia is compared as a number, so 5 becomes "05" while 12
                                        ' stays as it is. Fecha then reads like "2024 03 05", with
                                        ' spaces between the parts.
                                        If Dia < 10 Then
                                            Dia = "0" & Dia
                                        End If
                                        Fecha = Anio & " " & Mes & " " & Dia
                                        Hour = myDatalog.pTimestamp.hour
                                        Minute = myDatalog.pTimestamp.minute
                                        Second = myDatalog.pTimestamp.second
                                        ' Each time part is padded to two digits, which gives
                                        ' Horas values such as "08:05:09".
                                        If Hour.Length = 1 Then
                                            Hour = "0" + Hour
                                        End If
                                        If Minute.Length = 1 Then
                                            Minute = "0" + Minute
                                        End If
                                        If Second.Length = 1 Then
                                            Second = "0" + Second
                                        End If
                                        Horas = Hour & ":" & Minute & ":" & Second
                                        ' The INSERT gives no column list, so the table's columns
                                        ' must be date, reader id and time, in that order. Str
                                        ' puts a leading space before a positive id inside the
                                        ' numeric value.
                                        CnnPrincipal.Execute("Insert into Checadas values('" & Trim(Fecha) & "'," & Str(LectorNum) & ",'" & Trim(Horas) & "')")
                                        CnnPrincipal.Execute("Insert into Listado1 values('" & Trim(Fecha) & "'," & Str(LectorNum) & ",'" & Trim(Horas) & "')")
                                    'Situacion de error
                                    Case CType(3, RSI_DATALOG_FORMAT)
                                        LectorNum = myDatalog.pOperand.GetID()
                                        Anio = myDatalog.pTimestamp.year
                                        Mes = myDatalog.pTimestamp.month
                                        If Mes.Length = 1 Then
                                            Mes = "0" & Mes
                                        End If
                                        Anio = "20" & Strings.Right("0" & Anio, 2)
                                        Dia = myDatalog.pTimestamp.day
                                        If Dia < 10 Then
                                            Dia = "0" & Dia
                                        End If
                                        Fecha = Anio & " " & Mes & " " & Dia
                                        Hour = myDatalog.pTimestamp.hour
                                        Minute = myDatalog.pTimestamp.minute
                                        Second = myDatalog.pTimestamp.second
                                        If Hour.Length = 1 Then
                                            Hour = "0" + Hour
                                        End If
                                        If Minute.Length = 1 Then
                                            Minute = "0" + Minute
                                        End If
                                        If Second.Length = 1 Then
                                            Second = "0" + Second
                                        End If
                                        Horas = Hour & ":" & Minute & ":" & Second

                                        CnnPrincipal.Execute("Insert into Checadas_error values('" & Trim(Fecha) & "'," & Str(LectorNum) & ",'" & Trim(Horas) & "')")

                                End Select
                                ' The status is read again after each record. This refreshes
                                ' dlog_rdy and ends the loop if the reader stops answering.
                                Ires = myRdr.CmdGetStatus(myStat)           ' get reader status for this reader
                                dlog_rdy = (0 < myStat.dlog_rdy)

                            Loop ' end of loop
                        End If
                    Else
                        ' When the first status check fails, the socket is disposed and replaced.
                        ' The block below then disposes the replacement too and clears myIP.
                        MsgBox("Fallo en Conexión con HandPunch")
                        myIP.Dispose()
                        myIP = New CRsiComWinsock()
                        Exito = 0
                    End If
                    ' myIP is released here on both the success path and the failure path.
                    If Not myIP.Equals(Nothing) Then
                        myIP.Dispose()
                        myIP = Nothing
                    End If
                Else
                    ' The socket that failed to connect is disposed, and Exito stays at the 0 the
                    ' caller set.
                    myIP.Dispose()
                End If
            Case "Directa"

        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Looks up the reader by name in lectores, copies its connection settings into the form fields
    ''' and sets Exito to 1. With no match, Exito is 0 and the fields keep their earlier values. If
    ''' several rows share the name, the first row of the result is used.
    ''' </summary>
    Public Function Carga_Lector(ByVal LectorHP As String)
        If RstLectores.State = adStateOpen Then RstLectores.Close()
        ' Single quotes are doubled, so a name such as Sala'1 becomes Sala''1 and stays inside the
        ' SQL literal.
        RstLectores.Open("Select * from lectores Where Nombre='" & Replace(Trim(LectorHP), "'", "''") & "'")
        If RstLectores.RecordCount > 0 Then
            ' BaudRate is fixed at 9600 rather than read from the table.
            BaudRate = 9600
            ComPort = RstLectores.Fields("Pcom").Value
            ReaderId = RstLectores.Fields("ReaderId").Value
            TipoConn = RstLectores.Fields("conexion").Value
            HostName = RstLectores.Fields("IP").Value
            EtherPort = RstLectores.Fields("Puerto").Value
            Exito = 1
        Else
            Exito = 0
        End If

        Return 0
    End Function

End Class

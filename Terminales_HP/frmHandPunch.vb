' A Windows form that maintains the Lectores table of an Access database. It lists the readers
' whose Tipo is 1, lets the user add, edit or delete one by name, and can test a network link to a
' reader. On load, Conecta must run first: it opens CnnPrincipal and binds the shared recordsets
' to it with client-side static cursors, so RecordCount is reliable. Carga_HP then fills the list.
' Picking a list entry copies that row into the edit controls, and each write goes through
' CnnPrincipal.Execute and then reloads the list. The reader name is the key for duplicate checks,
' updates and deletes, and text goes through SqlTexto before it is placed in SQL.
Option Strict Off
Option Explicit On
Imports ADODB
Imports RecogSys.RdrAccess
Partial Public Class frmHandPunch
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Connection mode set by the radio-button handlers: 0 for direct and 2 for Ethernet. Only the
	''' value 2 makes Guardar and Modificar require the four IP boxes and the port.
	''' </summary>
	Private TempConnect As Integer
	''' <summary>
	''' The one database connection; Conecta binds RstLectores, RstChecadas and RstRecarga to it.
	''' </summary>
	Private CnnPrincipal As New ADODB.Connection
	Private rstAuxiliar As New ADODB.Recordset
	Private CnnAuxiliar As New ADODB.Connection
	Private RstChecadas As New ADODB.Recordset
	''' <summary>
	''' Shared by the duplicate-name checks, by loading the selected reader and by deletion; each
	''' user closes it if it is open before reopening it.
	''' </summary>
	Private RstLectores As New ADODB.Recordset
	''' <summary>
	''' Used only by Carga_HP to read the reader names for the list.
	''' </summary>
	Private RstRecarga As New ADODB.Recordset
	Private CadConecta As String
	
	Private Usuario_Activo As Object
	Private Tipo_Usuario As String
	Private Per_Modificar As Object
	Private Per_Altas As Object
	Private Per_Bajas As Object
	Private Per_Permisos As Object
	Private Per_Reportes As Short
	Private Respuesta As String
	
	
	Private No_Turno As Integer
	Private No_Depto As Integer
	Private No_Emp As Integer
	Private TurnoAnt As String
	Private DeptoAnt As String
	Private Cuenta As Short
	
	Private FHP_Pol As Object
	Private FBK_Pol As Object
	Private FBK As Object
	Private FHP As Object
	Private FBK_Util As Object
	Private FHP_Util As Short
	Private m_bCancel As Boolean
	Private CadenaLike As String
	
	Private EmpPaterno As Object
	Private EmpNombre As Object
	Private EmpMaterno As Object
	Private EmpNum As String
	Private Usuant As Object
	Private ContraAnt As String
	Private Dif_Hora As Double
	
	Private PerTipo As Object
	Private PerValor As Object
	Private PerConcepto As String
	Private CadBita As String
	Private ModEmple As Object
	Private ModTurnos As Object
	Private ModDeptos As Object
	Private ModUsuarios As Object
	''' <summary>
	''' Two-click edit state for CmdModificar: 0 means the next click unlocks the fields, 1 means
	''' the next click validates and saves. Cancelar and a completed update set it back to 0.
	''' </summary>
	Private ModRelojes As Short
	
    Private StrCon As String
    ''' <summary>
    ''' Reader SDK objects, created fresh on each connection test in CmdProbarConn_Click.
    ''' </summary>
    Private myIP As RecogSys.RdrAccess.CRsiComWinsock
    Private myNetwork As RecogSys.RdrAccess.CRsiNetwork
    Private myRdr As RecogSys.RdrAccess.CRsiHandReader
	Private TipoCon As String
	Private HostName As String
	Private ComPort As Integer
	Private ReaderId As Integer
	Private Connection As Integer
	Private EtherPort As Integer
	Private Tipo As Integer
	''' <summary>
	''' The name captured when edit mode starts; the UPDATE uses it in its WHERE clause, so a
	''' renamed reader still finds its original row.
	''' </summary>
	Private NombreAnt As String
	
	''' <summary>
	''' End terminates the whole application, not just this form.
	''' </summary>
	Private Sub CmdSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdSalir.Click
		
		End
	End Sub
	
	''' <summary>
	''' Order matters: Conecta binds the recordsets to the open connection before Carga_HP queries
	''' through one of them.
	''' </summary>
	Private Sub frmHandPunch_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Call Conecta()
		Carga_HP()
	End Sub
	''' <summary>
	''' Clears the fields for a new reader with defaults of direct connection, first COM port and
	''' port 3001, and disables the list so that a selection cannot overwrite the fields during
	''' entry.
	''' </summary>
	Private Sub CmdNuevo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdNuevo.Click
		CmdNuevo.Enabled = False
		CmdGuardar.Enabled = True
		CmdModificar.Enabled = False
		CmdEliminar.Enabled = False
		TNombre.Enabled = True
		TNombre.Text = ""
		ReaderIDTB.Enabled = True
		ReaderIDTB.Text = ""
		
		ImgDirecta.Enabled = True
		ConnectTypeD.Enabled = True
		ConnectTypeE.Enabled = True
		ConnectTypeD.Checked = True
		
		ImgDirecta.Enabled = True
		ImgEthernet.Enabled = True
		ComPortLB.Enabled = True
		ComPortLB.SelectedIndex = 0
		EtherPortTB.Enabled = True
		EtherPortTB.Text = "3001"
		
		IP0.Enabled = True
		IP1.Enabled = True
		IP2.Enabled = True
		IP3.Enabled = True
		IP0.Text = ""
		IP1.Text = ""
		IP2.Text = ""
		IP3.Text = ""
		
		LstRelojes.Enabled = False
		
		TNombre.Focus()
	End Sub
	
	''' <summary>
	''' Runs when this radio button is checked and when it is unchecked, and it clears the IP boxes
	''' and resets the port each time, so code that fills those boxes must set the connection type
	''' first.
	''' </summary>
	Private Sub ConnectTypeD_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ConnectTypeD.CheckedChanged
		IP0.Text = ""
		IP1.Text = ""
		IP2.Text = ""
		IP3.Text = ""
		EtherPortTB.Text = "3001"
		TipoCon = "Directa"
		TempConnect = 0
	End Sub
	
	''' <summary>
	''' Checks run in order (name, numeric ID, then for Ethernet each octet and the port), then a
	''' duplicate-name lookup, and the insert runs only after all of them pass.
	''' </summary>
	Private Sub CmdGuardar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdGuardar.Click
		If Trim(TNombre.Text) = "" Then
			MsgBox("Falta el nombre del HandPunch", MsgBoxStyle.Critical, "Error")
			TNombre.Focus()
			Exit Sub
		End If
		If Not IsNumeric(ReaderIDTB.Text) Then
			MsgBox("El ID del HandPunch debe ser numérico", MsgBoxStyle.Critical, "Error")
			ReaderIDTB.Focus()
			Exit Sub
		End If
		Select Case TempConnect
			Case 2 'Ethernet Connect
				If IP0.Text = "" Then
					MsgBox("Debe de escribir completa la dirección IP del HandPunch" & Chr(13) & "Ejemplo: 203.0.113.6", MsgBoxStyle.Information, "IP incompleta")
					IP0.Focus()
					Exit Sub
				End If
				If IP1.Text = "" Then
					MsgBox("Debe de escribir completa la dirección IP del HandPunch" & Chr(13) & "Ejemplo: 203.0.113.6", MsgBoxStyle.Information, "IP incompleta")
					IP1.Focus()
					Exit Sub
				End If
				If IP2.Text = "" Then
					MsgBox("Debe de escribir completa la dirección IP del HandPunch" & Chr(13) & "Ejemplo: 203.0.113.6", MsgBoxStyle.Information, "IP incompleta")
					IP2.Focus()
					Exit Sub
				End If
				If IP3.Text = "" Then
					MsgBox("Debe de escribir completa la dirección IP del HandPunch" & Chr(13) & "Ejemplo: 203.0.113.6", MsgBoxStyle.Information, "IP incompleta")
					IP3.Focus()
					Exit Sub
				End If
				If EtherPortTB.Text = "" Then
					MsgBox("Debe de escribir el puerto, se recomienda el 3001", MsgBoxStyle.Information, "Puerto")
					EtherPortTB.Focus()
					Exit Sub
				End If
		End Select
		' An ADO recordset cannot be opened again while it is still open.
		If RstLectores.State = ADODB.ObjectStateEnum.adStateOpen Then RstLectores.Close()
		' A client-side static cursor gives an exact RecordCount, so any count above 0 means the
		' name is already taken.
		RstLectores.Open("Select * from lectores where Nombre='" & SqlTexto(Trim(TNombre.Text)) & "' ")
		If RstLectores.RecordCount > 0 Then
			MsgBox("Ese nombre ya ha sido asignado a otro HandPunch", MsgBoxStyle.Information, "Elegir Nombre")
			TNombre.Focus()
			Exit Sub
		End If
		If ConnectTypeD.Checked = True Then
			TipoCon = "Directa"
		End If
		If ConnectTypeE.Checked = True Then
			TipoCon = "EtherNet"
		End If
		ComPort = ComPortLB.SelectedItem
		' CShort limits the ID to the Short range, so a numeric entry such as 40000 passes
		' IsNumeric but raises an overflow here.
		ReaderId = CShort(ReaderIDTB.Text)
		Connection = TempConnect
		' With empty IP boxes, as in a direct connection, this yields "...", the value that
		' LstRelojes_SelectedIndexChanged treats as "no IP".
		HostName = Trim(IP0.Text) & "." & Trim(IP1.Text) & "." & Trim(IP2.Text) & "." & Trim(IP3.Text)
		EtherPort = Val(EtherPortTB.Text)
		Tipo = 1
		' Values are positional, so they must follow the table's column order. Tipo 1 makes the
		' new row pass the filter in Carga_HP, and Str adds a leading space to positive numbers
		' (Str(5) is " 5"), which SQL accepts.
		CnnPrincipal.Execute("Insert into Lectores values('" & SqlTexto(Trim(TNombre.Text)) & "'," & Str(ReaderId) & ",'" & Trim(TipoCon) & "','" & Trim(ComPort) & "','" & SqlTexto(Trim(HostName)) & "','" & SqlTexto(Trim(EtherPortTB.Text)) & "'," & Str(Tipo) & ")")
		Carga_HP()
		MsgBox("El HandPunch se agregó de manera correcta", MsgBoxStyle.Exclamation, "Almacenado")
		CmdNuevo.Enabled = True
		CmdGuardar.Enabled = False
	End Sub
	
	Private Sub ConnectTypeE_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ConnectTypeE.CheckedChanged
		EtherPortTB.Text = "3001"
		TipoCon = "EtherNet"
		TempConnect = 2
	End Sub
	''' <summary>
	''' On Error Resume Next lets a failed query or read continue silently, which leaves the list
	''' empty or partly filled but still enabled. The loop reads RecordCount rows, moving forward
	''' once per row.
	''' </summary>
	Public Function Carga_HP()
		Dim i As Integer
		On Error Resume Next
		If RstRecarga.State = ADODB.ObjectStateEnum.adStateOpen Then RstRecarga.Close()
		RstRecarga.Open("Select Nombre,Tipo from Lectores where Tipo=1 order by Nombre Asc")
		LstRelojes.Items.Clear()
		For i = 1 To RstRecarga.RecordCount
			LstRelojes.Items.Add(RstRecarga.Fields.Item("Nombre").Value)
			RstRecarga.MoveNext()
		Next 
		If RstRecarga.State = ADODB.ObjectStateEnum.adStateOpen Then RstRecarga.Close()
		LstRelojes.Enabled = True
	End Function
	''' <summary>
	''' Ends the application if the database file is missing. Otherwise it opens CnnPrincipal and
	''' sets static, client-side, optimistic cursors on the three recordsets that later Open calls
	''' rely on.
	''' </summary>
	Public Function Conecta()
		If Not System.IO.File.Exists("c:\Casistencia\Casistencia.mdb") Then
			MsgBox("La base de datos no existe", MsgBoxStyle.Critical)
			End
		End If
		If CnnPrincipal.State = ADODB.ObjectStateEnum.adStateOpen Then CnnPrincipal.Close()
		CnnPrincipal.ConnectionString = "Driver={Microsoft Access Driver (*.mdb)};DBQ=C:\Casistencia\Casistencia.mdb;Pwd=DB_PASSWORD"
        CadConecta = "Driver={Microsoft Access Driver (*.mdb)};DBQ=C:\CAsistencia\CAsistencia.mdb;Pwd=DB_PASSWORD"
		CnnPrincipal.Open()
		
		With RstLectores
			.let_ActiveConnection(CnnPrincipal)
			.CursorType = ADODB.CursorTypeEnum.adOpenStatic
			.CursorLocation = ADODB.CursorLocationEnum.adUseClient
			.LockType = ADODB.LockTypeEnum.adLockOptimistic
		End With
		With RstChecadas
			.let_ActiveConnection(CnnPrincipal)
			.CursorType = ADODB.CursorTypeEnum.adOpenStatic
			.CursorLocation = ADODB.CursorLocationEnum.adUseClient
			.LockType = ADODB.LockTypeEnum.adLockOptimistic
		End With
		With RstRecarga
			.let_ActiveConnection(CnnPrincipal)
			.CursorType = ADODB.CursorTypeEnum.adOpenStatic
			.CursorLocation = ADODB.CursorLocationEnum.adUseClient
			.LockType = ADODB.LockTypeEnum.adLockOptimistic
		End With
		Conecta = 0
	End Function
	
	'Duplica las comillas simples para usar el texto dentro de una cadena SQL
	Private Function SqlTexto(ByVal Valor As String) As String
		' For example, O'Brien becomes O''Brien, which SQL reads back as the single name O'Brien.
		Return Replace(Valor, "'", "''")
	End Function
	
	Private Sub Picture1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Picture1.Paint
		
	End Sub
	
	Private Sub LstRelojes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstRelojes.Click
	End Sub
	
	''' <summary>
	''' Loads the chosen reader into the edit controls and enables Modificar and Eliminar when the
	''' name is found.
	''' </summary>
	Private Sub LstRelojes_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstRelojes.SelectedIndexChanged
		Dim Punto As Integer
		Dim Punto2 As Integer
		Dim Punto3 As Integer
		If RstLectores.State = ADODB.ObjectStateEnum.adStateOpen Then RstLectores.Close()
		RstLectores.Open("Select * from lectores Where Nombre='" & SqlTexto(Trim(LstRelojes.Items(LstRelojes.SelectedIndex))) & "'")
		If RstLectores.RecordCount > 0 Then
			TNombre.Text = RstLectores.Fields("Nombre").Value
			ReaderIDTB.Text = RstLectores.Fields("ReaderId").Value
			
			' The radio button is set before the port and IP are filled, because its
			' CheckedChanged handlers clear the IP boxes and reset the port.
			If RstLectores.Fields("conexion").Value = "Directa" Then
				ConnectTypeD.Checked = True
			End If
			If RstLectores.Fields("conexion").Value = "EtherNet" Then
				ConnectTypeE.Checked = True
			End If
			
			ComPortLB.SelectedItem = RstLectores.Fields("PCom").Value
			EtherPortTB.Text = RstLectores.Fields("Puerto").Value
			If RstLectores.Fields("IP").Value <> "..." Then
				Punto = InStr(1, RstLectores.Fields("IP").Value, ".", CompareMethod.Text)
				IP0.Text = Mid(RstLectores.Fields("IP").Value, 1, Punto - 1)
				Punto2 = InStr(Punto + 1, RstLectores.Fields("IP").Value, ".", CompareMethod.Text)
				IP1.Text = Mid(RstLectores.Fields("IP").Value, Punto + 1, Punto2 - 1 - Punto)
				Punto3 = InStr(Punto2 + 1, RstLectores.Fields("IP").Value, ".", CompareMethod.Text)
				IP2.Text = Mid(RstLectores.Fields("IP").Value, Punto2 + 1, Punto3 - 1 - Punto2)
				IP3.Text = Mid(RstLectores.Fields("IP").Value, Punto3 + 1, Len(RstLectores.Fields("IP").Value) - Punto3)
			Else
				IP0.Text = ""
				IP1.Text = ""
				IP2.Text = ""
				IP3.Text = ""
			End If
			CmdModificar.Enabled = True
			CmdEliminar.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Tests only the Ethernet path, using the IP boxes whatever connection type is selected. It
	''' opens a socket, gives the reader its address from the ID box, attaches the reader to the
	''' network over that socket and asks for the reader's status.
	''' </summary>
	Private Sub CmdProbarConn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdProbarConn.Click
		myIP = New CRsiComWinsock
		myNetwork = New CRsiNetwork
		myRdr = New CRsiHandReader
		Dim imyip As String
		Dim ret As Integer
		Dim st As New RSI_STATUS
		imyip = IP0.Text & "." & IP1.Text & "." & IP2.Text & "." & IP3.Text
		ret = myIP.Connect(imyip)
		' Success is reported only when Connect and the reader's status call both return 1.
		If ret = 1 Then
			'--------------------------------------------------------------
			' Link the reader. Connect it to the network.
			'--------------------------------------------------------------
			myRdr.SetAddress(ReaderIDTB.Text)
			myNetwork.Attach(myRdr)
			myNetwork.SetCom(myIP)
			ret = myRdr.CmdGetStatus(st)
			If ret = 1 Then
				MsgBox("Conexión Existosa con HandPunch")
			Else
				MsgBox("Fallo en Conexión con HandPunch")
			End If
			' The link is torn down in reverse order: the socket is disconnected and the reader
			' detached, and the socket object is disposed below.
			myIP.Disconnect()
			myNetwork.Detach(myRdr)
		Else
			MsgBox("Fallo en Conexión con HandPunch")
			' After a failed connect the socket object is disposed and replaced, and the check
			' below then disposes the replacement too.
			myIP.Dispose()
			myIP = New CRsiComWinsock
		End If
		If Not myIP.Equals(Nothing) Then
			myIP.Dispose()
			myIP = Nothing
		End If
	End Sub
	
	''' <summary>
	''' Returns the form to browse mode: it clears and locks the fields, restores the Modificar
	''' image that the edit mode swapped, re-enables the list and resets ModRelojes.
	''' </summary>
	Private Sub CmdCancelar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdCancelar.Click
		CmdNuevo.Enabled = True
		CmdGuardar.Enabled = False
		CmdModificar.Enabled = False
		CmdModificar.Image = ImgModificar.Image
		CmdEliminar.Enabled = False
		IP0.Text = ""
		IP0.Enabled = False
		IP1.Text = ""
		IP1.Enabled = False
		IP2.Text = ""
		IP2.Enabled = False
		IP3.Text = ""
		IP3.Enabled = False
		EtherPortTB.Text = "3001"
		EtherPortTB.Enabled = False
		ComPortLB.Enabled = False
		TNombre.Text = ""
		TNombre.Enabled = False
		ReaderIDTB.Text = ""
		ReaderIDTB.Enabled = False
		ConnectTypeD.Enabled = False
		ConnectTypeE.Enabled = False
		ImgDirecta.Enabled = False
		ImgEthernet.Enabled = False
		LstRelojes.Enabled = True
		ModRelojes = 0
	End Sub
	
	''' <summary>
	''' On the first click (ModRelojes 0) it records NombreAnt, unlocks the fields and exits. On the
	''' second click it validates like Guardar, asks for confirmation and updates the row found by
	''' NombreAnt.
	''' </summary>
	Private Sub CmdModificar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdModificar.Click
		Dim io As Integer
		If ModRelojes = 0 Then
			CmdModificar.Image = ImgActualizar.Image
			ModRelojes = 1
			CmdNuevo.Enabled = False
			CmdGuardar.Enabled = False
			CmdEliminar.Enabled = False
			NombreAnt = TNombre.Text
			TNombre.Enabled = True
			ReaderIDTB.Enabled = True
			ImgDirecta.Enabled = True
			ConnectTypeD.Enabled = True
			ConnectTypeE.Enabled = True
			ImgDirecta.Enabled = True
			ImgEthernet.Enabled = True
			ComPortLB.Enabled = True
			EtherPortTB.Enabled = True
			IP0.Enabled = True
			IP1.Enabled = True
			IP2.Enabled = True
			IP3.Enabled = True
			TNombre.Focus()
			Exit Sub
		End If
		If Trim(TNombre.Text) = "" Then
			MsgBox("Falta el nombre del HandPunch", MsgBoxStyle.Critical, "Error")
			TNombre.Focus()
			Exit Sub
		End If
		
		If Not IsNumeric(ReaderIDTB.Text) Then
			MsgBox("El ID del HandPunch debe ser numérico", MsgBoxStyle.Critical, "Error")
			ReaderIDTB.Focus()
			Exit Sub
		End If
		
		Select Case TempConnect
			Case 2 'Ethernet Connect
				If IP0.Text = "" Then
					MsgBox("Debe de escribir completa la dirección IP del HandPunch" & Chr(13) & "Ejemplo: 203.0.113.6", MsgBoxStyle.Information, "IP incompleta")
					IP0.Focus()
					Exit Sub
				End If
				If IP1.Text = "" Then
					MsgBox("Debe de escribir completa la dirección IP del HandPunch" & Chr(13) & "Ejemplo: 203.0.113.6", MsgBoxStyle.Information, "IP incompleta")
					IP1.Focus()
					Exit Sub
				End If
				If IP2.Text = "" Then
					MsgBox("Debe de escribir completa la dirección IP del HandPunch" & Chr(13) & "Ejemplo: 203.0.113.6", MsgBoxStyle.Information, "IP incompleta")
					IP2.Focus()
					Exit Sub
				End If
				If IP3.Text = "" Then
					MsgBox("Debe de escribir completa la dirección IP del HandPunch" & Chr(13) & "Ejemplo: 203.0.113.6", MsgBoxStyle.Information, "IP incompleta")
					IP3.Focus()
					Exit Sub
				End If
				If EtherPortTB.Text = "" Then
					MsgBox("Debe de escribir el puerto, se recomienda el 3001", MsgBoxStyle.Information, "Puerto")
					EtherPortTB.Focus()
					Exit Sub
				End If
		End Select
		
		' MsgBox returns a MsgBoxResult, which is stored as an Integer and compared with No;
		' closing the dialog cancels nothing else.
		io = MsgBox("Esta seguro de modificar la información del HandPunch: " & NombreAnt, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Modificar?")
		If io = MsgBoxResult.No Then Exit Sub
		
		If ConnectTypeD.Checked = True Then
			TipoCon = "Directa"
		End If
		If ConnectTypeE.Checked = True Then
			TipoCon = "EtherNet"
		End If
		ComPort = ComPortLB.SelectedIndex
		ReaderId = ReaderIDTB.Text
		Connection = TempConnect
		HostName = Trim(IP0.Text) & "." & Trim(IP1.Text) & "." & Trim(IP2.Text) & "." & Trim(IP3.Text)
		EtherPort = Val(EtherPortTB.Text)
		
		' A duplicate-name lookup runs only on a rename, because keeping the same name cannot
		' collide with another row. Both UPDATEs leave the Tipo column untouched.
		If Trim(TNombre.Text) <> Trim(NombreAnt) Then
			If RstLectores.State = ADODB.ObjectStateEnum.adStateOpen Then RstLectores.Close()
			RstLectores.Open("Select * from Lectores where Nombre='" & SqlTexto(Trim(TNombre.Text)) & "'")
			If RstLectores.RecordCount > 0 Then
				MsgBox("Ese nombre de HandPunch ya existe, escriba otro", MsgBoxStyle.Critical, "Error")
				TNombre.Focus()
				Exit Sub
			End If
			CnnPrincipal.Execute("Update Lectores set Nombre='" & SqlTexto(Trim(TNombre.Text)) & "',ReaderId=" & Str(ReaderId) & ",Conexion='" & Trim(TipoCon) & "',Pcom='" & Trim(ComPortLB.SelectedItem) & "',IP='" & SqlTexto(Trim(HostName)) & "',Puerto='" & SqlTexto(Trim(EtherPortTB.Text)) & "' where Nombre='" & SqlTexto(Trim(NombreAnt)) & "'")
		Else
			CnnPrincipal.Execute("Update Lectores set ReaderId=" & Str(ReaderId) & ",Conexion='" & Trim(TipoCon) & "',Pcom='" & Trim(ComPortLB.SelectedItem) & "',IP='" & SqlTexto(Trim(HostName)) & "',Puerto='" & SqlTexto(Trim(EtherPortTB.Text)) & "' where Nombre='" & SqlTexto(Trim(NombreAnt)) & "'")
		End If
		CmdCancelar.Enabled = True
		Carga_HP()
		MsgBox("El HandPunch se modificó de manera correcta", MsgBoxStyle.Exclamation, "Actualizado")
		
		ModRelojes = 0
	End Sub
	''' <summary>
	''' Needs a list selection and a non-empty name. Answering No restores Nuevo and Modificar,
	''' while Yes deletes every row with that name and reloads the list.
	''' </summary>
	Private Sub CmdEliminar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEliminar.Click
		Dim Respuesta As Integer
		If LstRelojes.SelectedIndex = -1 Or TNombre.Text = "" Then Exit Sub
		CmdNuevo.Enabled = False
		CmdGuardar.Enabled = False
		CmdModificar.Enabled = False
		If RstLectores.State = ADODB.ObjectStateEnum.adStateOpen Then RstLectores.Close()
		RstLectores.Open("Select * from Lectores where Nombre='" & SqlTexto(Trim(TNombre.Text)) & "' ")
		Respuesta = MsgBox("¿Desea realmente eliminar el HandPunch: " & TNombre.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar?")
		
		If Respuesta = MsgBoxResult.No Then
			CmdNuevo.Enabled = True
			CmdModificar.Enabled = True
			Exit Sub
		End If
		CnnPrincipal.Execute("Delete from lectores where Nombre='" & SqlTexto(Trim(TNombre.Text)) & "'")
		CmdCancelar.Enabled = True
		Carga_HP()
	End Sub
End Class

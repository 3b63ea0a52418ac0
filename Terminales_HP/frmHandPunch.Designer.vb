<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHandPunch
#Region "Código generado por el Diseñador de Windows Forms "

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents CmdProbarConn As System.Windows.Forms.Button
	Public WithEvents IP3 As System.Windows.Forms.TextBox
	Public WithEvents IP2 As System.Windows.Forms.TextBox
	Public WithEvents IP1 As System.Windows.Forms.TextBox
	Public WithEvents IP0 As System.Windows.Forms.TextBox
	Public WithEvents LstRelojes As System.Windows.Forms.ListBox
	Public WithEvents TNombre As System.Windows.Forms.TextBox
	Public WithEvents EtherPortTB As System.Windows.Forms.TextBox
	Public WithEvents ConnectTypeE As System.Windows.Forms.RadioButton
	Public WithEvents _ConnectType_1 As System.Windows.Forms.RadioButton
	Public WithEvents BaudLB As System.Windows.Forms.TextBox
	Public WithEvents ComPortLB As System.Windows.Forms.ComboBox
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents ModemPhoneTB As System.Windows.Forms.TextBox
	Public WithEvents ModemInitTB As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents ReaderIDTB As System.Windows.Forms.TextBox
	Public WithEvents CmdNuevo As System.Windows.Forms.Button
	Public WithEvents CmdGuardar As System.Windows.Forms.Button
	Public WithEvents CmdModificar As System.Windows.Forms.Button
	Public WithEvents CmdCancelar As System.Windows.Forms.Button
	Public WithEvents CmdEliminar As System.Windows.Forms.Button
	Public WithEvents CmdSalir As System.Windows.Forms.Button
	Public WithEvents ConnectTypeD As System.Windows.Forms.RadioButton
	Public WithEvents _Sep_2 As System.Windows.Forms.Label
	Public WithEvents _Sep_1 As System.Windows.Forms.Label
	Public WithEvents _Sep_0 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Image5 As System.Windows.Forms.PictureBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents LblPuerto As System.Windows.Forms.Label
	Public WithEvents LblServidor As System.Windows.Forms.Label
	Public WithEvents ImgDirecta As System.Windows.Forms.PictureBox
	Public WithEvents ImgEthernet As System.Windows.Forms.PictureBox
	Public WithEvents Baud_Text As System.Windows.Forms.Label
	Public WithEvents Reader_Text As System.Windows.Forms.Label
	Public WithEvents Com_Text As System.Windows.Forms.Label
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	Public WithEvents ImgModificar As System.Windows.Forms.PictureBox
	Public WithEvents ImgActualizar As System.Windows.Forms.PictureBox
	Public WithEvents ImgModificarDw As System.Windows.Forms.PictureBox
	Public WithEvents ImgActualizarDw As System.Windows.Forms.PictureBox
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents Image3 As System.Windows.Forms.PictureBox
	Public WithEvents Image4 As System.Windows.Forms.PictureBox
	'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
	'Puede modificarse utilizando el Diseñador de Windows Forms.
	'No lo modifique con el editor de código.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHandPunch))
		Me.Picture1 = New System.Windows.Forms.Panel
		Me.CmdProbarConn = New System.Windows.Forms.Button
		Me.IP3 = New System.Windows.Forms.TextBox
		Me.IP2 = New System.Windows.Forms.TextBox
		Me.IP1 = New System.Windows.Forms.TextBox
		Me.IP0 = New System.Windows.Forms.TextBox
		Me.LstRelojes = New System.Windows.Forms.ListBox
		Me.TNombre = New System.Windows.Forms.TextBox
		Me.EtherPortTB = New System.Windows.Forms.TextBox
		Me.ConnectTypeE = New System.Windows.Forms.RadioButton
		Me._ConnectType_1 = New System.Windows.Forms.RadioButton
		Me.BaudLB = New System.Windows.Forms.TextBox
		Me.ComPortLB = New System.Windows.Forms.ComboBox
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.ModemPhoneTB = New System.Windows.Forms.TextBox
		Me.ModemInitTB = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.ReaderIDTB = New System.Windows.Forms.TextBox
		Me.CmdNuevo = New System.Windows.Forms.Button
		Me.CmdGuardar = New System.Windows.Forms.Button
		Me.CmdModificar = New System.Windows.Forms.Button
		Me.CmdCancelar = New System.Windows.Forms.Button
		Me.CmdEliminar = New System.Windows.Forms.Button
		Me.CmdSalir = New System.Windows.Forms.Button
		Me.ConnectTypeD = New System.Windows.Forms.RadioButton
		Me._Sep_2 = New System.Windows.Forms.Label
		Me._Sep_1 = New System.Windows.Forms.Label
		Me._Sep_0 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Image5 = New System.Windows.Forms.PictureBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.LblPuerto = New System.Windows.Forms.Label
		Me.LblServidor = New System.Windows.Forms.Label
		Me.ImgDirecta = New System.Windows.Forms.PictureBox
		Me.ImgEthernet = New System.Windows.Forms.PictureBox
		Me.Baud_Text = New System.Windows.Forms.Label
		Me.Reader_Text = New System.Windows.Forms.Label
		Me.Com_Text = New System.Windows.Forms.Label
		Me.Image2 = New System.Windows.Forms.PictureBox
		Me.ImgModificar = New System.Windows.Forms.PictureBox
		Me.ImgActualizar = New System.Windows.Forms.PictureBox
		Me.ImgModificarDw = New System.Windows.Forms.PictureBox
		Me.ImgActualizarDw = New System.Windows.Forms.PictureBox
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.Image3 = New System.Windows.Forms.PictureBox
		Me.Image4 = New System.Windows.Forms.PictureBox
		Me.Picture1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		CType(Me.Image5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ImgDirecta, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ImgEthernet, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ImgModificar, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ImgActualizar, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ImgModificarDw, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ImgActualizarDw, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.Color.White
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Picture1.Controls.Add(Me.CmdProbarConn)
		Me.Picture1.Controls.Add(Me.IP3)
		Me.Picture1.Controls.Add(Me.IP2)
		Me.Picture1.Controls.Add(Me.IP1)
		Me.Picture1.Controls.Add(Me.IP0)
		Me.Picture1.Controls.Add(Me.LstRelojes)
		Me.Picture1.Controls.Add(Me.TNombre)
		Me.Picture1.Controls.Add(Me.EtherPortTB)
		Me.Picture1.Controls.Add(Me.ConnectTypeE)
		Me.Picture1.Controls.Add(Me._ConnectType_1)
		Me.Picture1.Controls.Add(Me.BaudLB)
		Me.Picture1.Controls.Add(Me.ComPortLB)
		Me.Picture1.Controls.Add(Me.Frame2)
		Me.Picture1.Controls.Add(Me.ReaderIDTB)
		Me.Picture1.Controls.Add(Me.CmdNuevo)
		Me.Picture1.Controls.Add(Me.CmdGuardar)
		Me.Picture1.Controls.Add(Me.CmdModificar)
		Me.Picture1.Controls.Add(Me.CmdCancelar)
		Me.Picture1.Controls.Add(Me.CmdEliminar)
		Me.Picture1.Controls.Add(Me.CmdSalir)
		Me.Picture1.Controls.Add(Me.ConnectTypeD)
		Me.Picture1.Controls.Add(Me._Sep_2)
		Me.Picture1.Controls.Add(Me._Sep_1)
		Me.Picture1.Controls.Add(Me._Sep_0)
		Me.Picture1.Controls.Add(Me.Label3)
		Me.Picture1.Controls.Add(Me.Image5)
		Me.Picture1.Controls.Add(Me.Label5)
		Me.Picture1.Controls.Add(Me.LblPuerto)
		Me.Picture1.Controls.Add(Me.LblServidor)
		Me.Picture1.Controls.Add(Me.ImgDirecta)
		Me.Picture1.Controls.Add(Me.ImgEthernet)
		Me.Picture1.Controls.Add(Me.Baud_Text)
		Me.Picture1.Controls.Add(Me.Reader_Text)
		Me.Picture1.Controls.Add(Me.Com_Text)
		Me.Picture1.Controls.Add(Me.Image2)
		Me.Picture1.Controls.Add(Me.ImgModificar)
		Me.Picture1.Controls.Add(Me.ImgActualizar)
		Me.Picture1.Controls.Add(Me.ImgModificarDw)
		Me.Picture1.Controls.Add(Me.ImgActualizarDw)
		Me.Picture1.Controls.Add(Me.Image1)
		Me.Picture1.Controls.Add(Me.Image3)
		Me.Picture1.Controls.Add(Me.Image4)
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Picture1.Location = New System.Drawing.Point(3, 4)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(837, 649)
		Me.Picture1.TabIndex = 12
		Me.Picture1.TabStop = True
		'
		'CmdProbarConn
		'
		Me.CmdProbarConn.BackColor = System.Drawing.SystemColors.Control
		Me.CmdProbarConn.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdProbarConn.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdProbarConn.Image = CType(resources.GetObject("CmdProbarConn.Image"), System.Drawing.Image)
		Me.CmdProbarConn.Location = New System.Drawing.Point(461, 288)
		Me.CmdProbarConn.Name = "CmdProbarConn"
		Me.CmdProbarConn.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdProbarConn.Size = New System.Drawing.Size(81, 33)
		Me.CmdProbarConn.TabIndex = 35
		Me.CmdProbarConn.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdProbarConn.UseVisualStyleBackColor = False
		'
		'IP3
		'
		Me.IP3.AcceptsReturn = True
		Me.IP3.BackColor = System.Drawing.SystemColors.Window
		Me.IP3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.IP3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IP3.Enabled = False
		Me.IP3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.IP3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.IP3.Location = New System.Drawing.Point(272, 392)
		Me.IP3.MaxLength = 3
		Me.IP3.Name = "IP3"
		Me.IP3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IP3.Size = New System.Drawing.Size(33, 22)
		Me.IP3.TabIndex = 8
		'
		'IP2
		'
		Me.IP2.AcceptsReturn = True
		Me.IP2.BackColor = System.Drawing.SystemColors.Window
		Me.IP2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.IP2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IP2.Enabled = False
		Me.IP2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.IP2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.IP2.Location = New System.Drawing.Point(224, 392)
		Me.IP2.MaxLength = 3
		Me.IP2.Name = "IP2"
		Me.IP2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IP2.Size = New System.Drawing.Size(33, 22)
		Me.IP2.TabIndex = 7
		'
		'IP1
		'
		Me.IP1.AcceptsReturn = True
		Me.IP1.BackColor = System.Drawing.SystemColors.Window
		Me.IP1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.IP1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IP1.Enabled = False
		Me.IP1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.IP1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.IP1.Location = New System.Drawing.Point(176, 392)
		Me.IP1.MaxLength = 3
		Me.IP1.Name = "IP1"
		Me.IP1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IP1.Size = New System.Drawing.Size(33, 22)
		Me.IP1.TabIndex = 6
		'
		'IP0
		'
		Me.IP0.AcceptsReturn = True
		Me.IP0.BackColor = System.Drawing.SystemColors.Window
		Me.IP0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.IP0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.IP0.Enabled = False
		Me.IP0.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.IP0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.IP0.Location = New System.Drawing.Point(128, 392)
		Me.IP0.MaxLength = 3
		Me.IP0.Name = "IP0"
		Me.IP0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IP0.Size = New System.Drawing.Size(33, 22)
		Me.IP0.TabIndex = 5
		'
		'LstRelojes
		'
		Me.LstRelojes.BackColor = System.Drawing.SystemColors.Window
		Me.LstRelojes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LstRelojes.Cursor = System.Windows.Forms.Cursors.Default
		Me.LstRelojes.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LstRelojes.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LstRelojes.ItemHeight = 14
		Me.LstRelojes.Location = New System.Drawing.Point(560, 208)
		Me.LstRelojes.Name = "LstRelojes"
		Me.LstRelojes.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LstRelojes.Size = New System.Drawing.Size(201, 226)
		Me.LstRelojes.TabIndex = 30
		'
		'TNombre
		'
		Me.TNombre.AcceptsReturn = True
		Me.TNombre.BackColor = System.Drawing.SystemColors.Window
		Me.TNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TNombre.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TNombre.Enabled = False
		Me.TNombre.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TNombre.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TNombre.Location = New System.Drawing.Point(199, 182)
		Me.TNombre.MaxLength = 25
		Me.TNombre.Name = "TNombre"
		Me.TNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TNombre.Size = New System.Drawing.Size(209, 22)
		Me.TNombre.TabIndex = 0
		'
		'EtherPortTB
		'
		Me.EtherPortTB.AcceptsReturn = True
		Me.EtherPortTB.BackColor = System.Drawing.SystemColors.Window
		Me.EtherPortTB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.EtherPortTB.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EtherPortTB.Enabled = False
		Me.EtherPortTB.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtherPortTB.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EtherPortTB.Location = New System.Drawing.Point(152, 416)
		Me.EtherPortTB.MaxLength = 0
		Me.EtherPortTB.Name = "EtherPortTB"
		Me.EtherPortTB.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtherPortTB.Size = New System.Drawing.Size(41, 22)
		Me.EtherPortTB.TabIndex = 9
		'
		'ConnectTypeE
		'
		Me.ConnectTypeE.BackColor = System.Drawing.SystemColors.Window
		Me.ConnectTypeE.Cursor = System.Windows.Forms.Cursors.Default
		Me.ConnectTypeE.Enabled = False
		Me.ConnectTypeE.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ConnectTypeE.Location = New System.Drawing.Point(64, 360)
		Me.ConnectTypeE.Name = "ConnectTypeE"
		Me.ConnectTypeE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ConnectTypeE.Size = New System.Drawing.Size(17, 13)
		Me.ConnectTypeE.TabIndex = 4
		Me.ConnectTypeE.TabStop = True
		Me.ConnectTypeE.UseVisualStyleBackColor = False
		'
		'_ConnectType_1
		'
		Me._ConnectType_1.BackColor = System.Drawing.SystemColors.Window
		Me._ConnectType_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._ConnectType_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._ConnectType_1.Location = New System.Drawing.Point(8, 592)
		Me._ConnectType_1.Name = "_ConnectType_1"
		Me._ConnectType_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ConnectType_1.Size = New System.Drawing.Size(105, 25)
		Me._ConnectType_1.TabIndex = 26
		Me._ConnectType_1.TabStop = True
		Me._ConnectType_1.Text = "Modem Connect"
		Me._ConnectType_1.UseVisualStyleBackColor = False
		Me._ConnectType_1.Visible = False
		'
		'BaudLB
		'
		Me.BaudLB.AcceptsReturn = True
		Me.BaudLB.BackColor = System.Drawing.SystemColors.Window
		Me.BaudLB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BaudLB.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.BaudLB.ForeColor = System.Drawing.SystemColors.WindowText
		Me.BaudLB.Location = New System.Drawing.Point(168, 592)
		Me.BaudLB.MaxLength = 0
		Me.BaudLB.Name = "BaudLB"
		Me.BaudLB.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BaudLB.Size = New System.Drawing.Size(65, 20)
		Me.BaudLB.TabIndex = 25
		Me.BaudLB.Text = "Text1"
		Me.BaudLB.Visible = False
		'
		'ComPortLB
		'
		Me.ComPortLB.BackColor = System.Drawing.SystemColors.Window
		Me.ComPortLB.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComPortLB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComPortLB.Enabled = False
		Me.ComPortLB.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ComPortLB.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComPortLB.Items.AddRange(New Object() {"1", "2", "3"})
		Me.ComPortLB.Location = New System.Drawing.Point(184, 312)
		Me.ComPortLB.Name = "ComPortLB"
		Me.ComPortLB.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ComPortLB.Size = New System.Drawing.Size(65, 22)
		Me.ComPortLB.TabIndex = 3
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Window
		Me.Frame2.Controls.Add(Me.ModemPhoneTB)
		Me.Frame2.Controls.Add(Me.ModemInitTB)
		Me.Frame2.Controls.Add(Me.Label1)
		Me.Frame2.Controls.Add(Me.Label2)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Frame2.Location = New System.Drawing.Point(8, 616)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(313, 89)
		Me.Frame2.TabIndex = 17
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Modem Settings"
		Me.Frame2.Visible = False
		'
		'ModemPhoneTB
		'
		Me.ModemPhoneTB.AcceptsReturn = True
		Me.ModemPhoneTB.BackColor = System.Drawing.SystemColors.Window
		Me.ModemPhoneTB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ModemPhoneTB.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ModemPhoneTB.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ModemPhoneTB.Location = New System.Drawing.Point(104, 24)
		Me.ModemPhoneTB.MaxLength = 0
		Me.ModemPhoneTB.Name = "ModemPhoneTB"
		Me.ModemPhoneTB.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ModemPhoneTB.Size = New System.Drawing.Size(121, 20)
		Me.ModemPhoneTB.TabIndex = 19
		Me.ModemPhoneTB.Text = "555-1212"
		'
		'ModemInitTB
		'
		Me.ModemInitTB.AcceptsReturn = True
		Me.ModemInitTB.BackColor = System.Drawing.SystemColors.Window
		Me.ModemInitTB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ModemInitTB.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ModemInitTB.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ModemInitTB.Location = New System.Drawing.Point(104, 56)
		Me.ModemInitTB.MaxLength = 0
		Me.ModemInitTB.Name = "ModemInitTB"
		Me.ModemInitTB.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ModemInitTB.Size = New System.Drawing.Size(201, 20)
		Me.ModemInitTB.TabIndex = 18
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(24, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(73, 17)
		Me.Label1.TabIndex = 21
		Me.Label1.Text = "Modem Phone:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 56)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(89, 17)
		Me.Label2.TabIndex = 20
		Me.Label2.Text = "Modem Init String:"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'ReaderIDTB
		'
		Me.ReaderIDTB.AcceptsReturn = True
		Me.ReaderIDTB.BackColor = System.Drawing.SystemColors.Window
		Me.ReaderIDTB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ReaderIDTB.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ReaderIDTB.Enabled = False
		Me.ReaderIDTB.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ReaderIDTB.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ReaderIDTB.Location = New System.Drawing.Point(199, 214)
		Me.ReaderIDTB.MaxLength = 2
		Me.ReaderIDTB.Name = "ReaderIDTB"
		Me.ReaderIDTB.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ReaderIDTB.Size = New System.Drawing.Size(33, 22)
		Me.ReaderIDTB.TabIndex = 1
		'
		'CmdNuevo
		'
		Me.CmdNuevo.BackColor = System.Drawing.SystemColors.Control
		Me.CmdNuevo.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdNuevo.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmdNuevo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdNuevo.Image = CType(resources.GetObject("CmdNuevo.Image"), System.Drawing.Image)
		Me.CmdNuevo.Location = New System.Drawing.Point(72, 480)
		Me.CmdNuevo.Name = "CmdNuevo"
		Me.CmdNuevo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdNuevo.Size = New System.Drawing.Size(81, 33)
		Me.CmdNuevo.TabIndex = 16
		Me.CmdNuevo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdNuevo.UseVisualStyleBackColor = False
		'
		'CmdGuardar
		'
		Me.CmdGuardar.BackColor = System.Drawing.SystemColors.Control
		Me.CmdGuardar.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdGuardar.Enabled = False
		Me.CmdGuardar.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmdGuardar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdGuardar.Image = CType(resources.GetObject("CmdGuardar.Image"), System.Drawing.Image)
		Me.CmdGuardar.Location = New System.Drawing.Point(160, 480)
		Me.CmdGuardar.Name = "CmdGuardar"
		Me.CmdGuardar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdGuardar.Size = New System.Drawing.Size(81, 33)
		Me.CmdGuardar.TabIndex = 15
		Me.CmdGuardar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdGuardar.UseVisualStyleBackColor = False
		'
		'CmdModificar
		'
		Me.CmdModificar.BackColor = System.Drawing.SystemColors.Control
		Me.CmdModificar.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdModificar.Enabled = False
		Me.CmdModificar.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmdModificar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdModificar.Image = CType(resources.GetObject("CmdModificar.Image"), System.Drawing.Image)
		Me.CmdModificar.Location = New System.Drawing.Point(248, 480)
		Me.CmdModificar.Name = "CmdModificar"
		Me.CmdModificar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdModificar.Size = New System.Drawing.Size(81, 33)
		Me.CmdModificar.TabIndex = 14
		Me.CmdModificar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdModificar.UseVisualStyleBackColor = False
		'
		'CmdCancelar
		'
		Me.CmdCancelar.BackColor = System.Drawing.SystemColors.Control
		Me.CmdCancelar.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdCancelar.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmdCancelar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdCancelar.Image = CType(resources.GetObject("CmdCancelar.Image"), System.Drawing.Image)
		Me.CmdCancelar.Location = New System.Drawing.Point(200, 520)
		Me.CmdCancelar.Name = "CmdCancelar"
		Me.CmdCancelar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdCancelar.Size = New System.Drawing.Size(81, 33)
		Me.CmdCancelar.TabIndex = 13
		Me.CmdCancelar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdCancelar.UseVisualStyleBackColor = False
		'
		'CmdEliminar
		'
		Me.CmdEliminar.BackColor = System.Drawing.SystemColors.Control
		Me.CmdEliminar.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdEliminar.Enabled = False
		Me.CmdEliminar.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmdEliminar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdEliminar.Image = CType(resources.GetObject("CmdEliminar.Image"), System.Drawing.Image)
		Me.CmdEliminar.Location = New System.Drawing.Point(336, 480)
		Me.CmdEliminar.Name = "CmdEliminar"
		Me.CmdEliminar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdEliminar.Size = New System.Drawing.Size(81, 33)
		Me.CmdEliminar.TabIndex = 12
		Me.CmdEliminar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdEliminar.UseVisualStyleBackColor = False
		'
		'CmdSalir
		'
		Me.CmdSalir.BackColor = System.Drawing.SystemColors.Control
		Me.CmdSalir.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdSalir.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmdSalir.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdSalir.Image = CType(resources.GetObject("CmdSalir.Image"), System.Drawing.Image)
		Me.CmdSalir.Location = New System.Drawing.Point(736, 608)
		Me.CmdSalir.Name = "CmdSalir"
		Me.CmdSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdSalir.Size = New System.Drawing.Size(81, 33)
		Me.CmdSalir.TabIndex = 11
		Me.CmdSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdSalir.UseVisualStyleBackColor = False
		'
		'ConnectTypeD
		'
		Me.ConnectTypeD.BackColor = System.Drawing.SystemColors.Window
		Me.ConnectTypeD.Checked = True
		Me.ConnectTypeD.Cursor = System.Windows.Forms.Cursors.Default
		Me.ConnectTypeD.Enabled = False
		Me.ConnectTypeD.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ConnectTypeD.Location = New System.Drawing.Point(64, 288)
		Me.ConnectTypeD.Name = "ConnectTypeD"
		Me.ConnectTypeD.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ConnectTypeD.Size = New System.Drawing.Size(13, 13)
		Me.ConnectTypeD.TabIndex = 2
		Me.ConnectTypeD.TabStop = True
		Me.ConnectTypeD.UseVisualStyleBackColor = False
		'
		'_Sep_2
		'
		Me._Sep_2.BackColor = System.Drawing.SystemColors.Window
		Me._Sep_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Sep_2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Sep_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Sep_2.Location = New System.Drawing.Point(260, 392)
		Me._Sep_2.Name = "_Sep_2"
		Me._Sep_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Sep_2.Size = New System.Drawing.Size(9, 17)
		Me._Sep_2.TabIndex = 34
		Me._Sep_2.Text = "."
		'
		'_Sep_1
		'
		Me._Sep_1.BackColor = System.Drawing.SystemColors.Window
		Me._Sep_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Sep_1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Sep_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Sep_1.Location = New System.Drawing.Point(212, 392)
		Me._Sep_1.Name = "_Sep_1"
		Me._Sep_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Sep_1.Size = New System.Drawing.Size(9, 17)
		Me._Sep_1.TabIndex = 33
		Me._Sep_1.Text = "."
		'
		'_Sep_0
		'
		Me._Sep_0.BackColor = System.Drawing.SystemColors.Window
		Me._Sep_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Sep_0.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Sep_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Sep_0.Location = New System.Drawing.Point(164, 392)
		Me._Sep_0.Name = "_Sep_0"
		Me._Sep_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Sep_0.Size = New System.Drawing.Size(9, 17)
		Me._Sep_0.TabIndex = 32
		Me._Sep_0.Text = "."
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Window
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label3.Location = New System.Drawing.Point(72, 256)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(137, 21)
		Me.Label3.TabIndex = 31
		Me.Label3.Text = "Tipos de Conexión"
		'
		'Image5
		'
		Me.Image5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image5.Image = CType(resources.GetObject("Image5.Image"), System.Drawing.Image)
		Me.Image5.Location = New System.Drawing.Point(592, 184)
		Me.Image5.Name = "Image5"
		Me.Image5.Size = New System.Drawing.Size(140, 16)
		Me.Image5.TabIndex = 36
		Me.Image5.TabStop = False
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Window
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.Location = New System.Drawing.Point(72, 184)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(125, 20)
		Me.Label5.TabIndex = 29
		Me.Label5.Text = "Nombre del Reloj"
		'
		'LblPuerto
		'
		Me.LblPuerto.BackColor = System.Drawing.Color.Transparent
		Me.LblPuerto.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblPuerto.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblPuerto.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblPuerto.Location = New System.Drawing.Point(88, 417)
		Me.LblPuerto.Name = "LblPuerto"
		Me.LblPuerto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblPuerto.Size = New System.Drawing.Size(58, 21)
		Me.LblPuerto.TabIndex = 28
		Me.LblPuerto.Text = "Puerto:"
		Me.LblPuerto.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'LblServidor
		'
		Me.LblServidor.BackColor = System.Drawing.Color.Transparent
		Me.LblServidor.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblServidor.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblServidor.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblServidor.Location = New System.Drawing.Point(88, 392)
		Me.LblServidor.Name = "LblServidor"
		Me.LblServidor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblServidor.Size = New System.Drawing.Size(25, 17)
		Me.LblServidor.TabIndex = 27
		Me.LblServidor.Text = "IP:"
		'
		'ImgDirecta
		'
		Me.ImgDirecta.Cursor = System.Windows.Forms.Cursors.Default
		Me.ImgDirecta.Enabled = False
		Me.ImgDirecta.Image = CType(resources.GetObject("ImgDirecta.Image"), System.Drawing.Image)
		Me.ImgDirecta.Location = New System.Drawing.Point(88, 280)
		Me.ImgDirecta.Name = "ImgDirecta"
		Me.ImgDirecta.Size = New System.Drawing.Size(121, 30)
		Me.ImgDirecta.TabIndex = 37
		Me.ImgDirecta.TabStop = False
		'
		'ImgEthernet
		'
		Me.ImgEthernet.Cursor = System.Windows.Forms.Cursors.Default
		Me.ImgEthernet.Enabled = False
		Me.ImgEthernet.Image = CType(resources.GetObject("ImgEthernet.Image"), System.Drawing.Image)
		Me.ImgEthernet.Location = New System.Drawing.Point(88, 352)
		Me.ImgEthernet.Name = "ImgEthernet"
		Me.ImgEthernet.Size = New System.Drawing.Size(121, 26)
		Me.ImgEthernet.TabIndex = 38
		Me.ImgEthernet.TabStop = False
		'
		'Baud_Text
		'
		Me.Baud_Text.BackColor = System.Drawing.Color.Transparent
		Me.Baud_Text.Cursor = System.Windows.Forms.Cursors.Default
		Me.Baud_Text.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Baud_Text.Location = New System.Drawing.Point(112, 592)
		Me.Baud_Text.Name = "Baud_Text"
		Me.Baud_Text.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Baud_Text.Size = New System.Drawing.Size(57, 17)
		Me.Baud_Text.TabIndex = 24
		Me.Baud_Text.Text = "Baud Rate:"
		Me.Baud_Text.Visible = False
		'
		'Reader_Text
		'
		Me.Reader_Text.BackColor = System.Drawing.Color.Transparent
		Me.Reader_Text.Cursor = System.Windows.Forms.Cursors.Default
		Me.Reader_Text.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Reader_Text.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Reader_Text.Location = New System.Drawing.Point(72, 216)
		Me.Reader_Text.Name = "Reader_Text"
		Me.Reader_Text.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Reader_Text.Size = New System.Drawing.Size(111, 22)
		Me.Reader_Text.TabIndex = 23
		Me.Reader_Text.Text = "ID HandPunch:"
		'
		'Com_Text
		'
		Me.Com_Text.BackColor = System.Drawing.Color.Transparent
		Me.Com_Text.Cursor = System.Windows.Forms.Cursors.Default
		Me.Com_Text.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Com_Text.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Com_Text.Location = New System.Drawing.Point(96, 314)
		Me.Com_Text.Name = "Com_Text"
		Me.Com_Text.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Com_Text.Size = New System.Drawing.Size(97, 20)
		Me.Com_Text.TabIndex = 22
		Me.Com_Text.Text = "Puerto Com:"
		'
		'Image2
		'
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
		Me.Image2.Location = New System.Drawing.Point(297, 216)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(145, 165)
		Me.Image2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image2.TabIndex = 39
		Me.Image2.TabStop = False
		'
		'ImgModificar
		'
		Me.ImgModificar.Cursor = System.Windows.Forms.Cursors.Default
		Me.ImgModificar.Image = CType(resources.GetObject("ImgModificar.Image"), System.Drawing.Image)
		Me.ImgModificar.Location = New System.Drawing.Point(280, 592)
		Me.ImgModificar.Name = "ImgModificar"
		Me.ImgModificar.Size = New System.Drawing.Size(79, 32)
		Me.ImgModificar.TabIndex = 40
		Me.ImgModificar.TabStop = False
		Me.ImgModificar.Visible = False
		'
		'ImgActualizar
		'
		Me.ImgActualizar.Cursor = System.Windows.Forms.Cursors.Default
		Me.ImgActualizar.Image = CType(resources.GetObject("ImgActualizar.Image"), System.Drawing.Image)
		Me.ImgActualizar.Location = New System.Drawing.Point(368, 592)
		Me.ImgActualizar.Name = "ImgActualizar"
		Me.ImgActualizar.Size = New System.Drawing.Size(79, 32)
		Me.ImgActualizar.TabIndex = 41
		Me.ImgActualizar.TabStop = False
		Me.ImgActualizar.Visible = False
		'
		'ImgModificarDw
		'
		Me.ImgModificarDw.Cursor = System.Windows.Forms.Cursors.Default
		Me.ImgModificarDw.Image = CType(resources.GetObject("ImgModificarDw.Image"), System.Drawing.Image)
		Me.ImgModificarDw.Location = New System.Drawing.Point(280, 608)
		Me.ImgModificarDw.Name = "ImgModificarDw"
		Me.ImgModificarDw.Size = New System.Drawing.Size(79, 32)
		Me.ImgModificarDw.TabIndex = 42
		Me.ImgModificarDw.TabStop = False
		Me.ImgModificarDw.Visible = False
		'
		'ImgActualizarDw
		'
		Me.ImgActualizarDw.Cursor = System.Windows.Forms.Cursors.Default
		Me.ImgActualizarDw.Image = CType(resources.GetObject("ImgActualizarDw.Image"), System.Drawing.Image)
		Me.ImgActualizarDw.Location = New System.Drawing.Point(368, 608)
		Me.ImgActualizarDw.Name = "ImgActualizarDw"
		Me.ImgActualizarDw.Size = New System.Drawing.Size(79, 32)
		Me.ImgActualizarDw.TabIndex = 43
		Me.ImgActualizarDw.TabStop = False
		Me.ImgActualizarDw.Visible = False
		'
		'Image1
		'
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
		Me.Image1.Location = New System.Drawing.Point(160, 32)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(500, 41)
		Me.Image1.TabIndex = 44
		Me.Image1.TabStop = False
		'
		'Image3
		'
		Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image3.Image = CType(resources.GetObject("Image3.Image"), System.Drawing.Image)
		Me.Image3.Location = New System.Drawing.Point(744, 8)
		Me.Image3.Name = "Image3"
		Me.Image3.Size = New System.Drawing.Size(82, 97)
		Me.Image3.TabIndex = 45
		Me.Image3.TabStop = False
		'
		'Image4
		'
		Me.Image4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image4.Image = CType(resources.GetObject("Image4.Image"), System.Drawing.Image)
		Me.Image4.Location = New System.Drawing.Point(40, 152)
		Me.Image4.Name = "Image4"
		Me.Image4.Size = New System.Drawing.Size(767, 313)
		Me.Image4.TabIndex = 46
		Me.Image4.TabStop = False
		'
		'frmHandPunch
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(843, 659)
		Me.Controls.Add(Me.Picture1)
		Me.Name = "frmHandPunch"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "HandPunch - Terminales"
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		CType(Me.Image5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ImgDirecta, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ImgEthernet, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ImgModificar, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ImgActualizar, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ImgModificarDw, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ImgActualizarDw, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class

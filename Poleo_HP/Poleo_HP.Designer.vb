<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Poleo_HP
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents Picture1 As System.Windows.Forms.Panel
    Friend WithEvents TStatus As System.Windows.Forms.ListBox
    Friend WithEvents CmdPolear As System.Windows.Forms.Button
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    Friend WithEvents LstPolear As System.Windows.Forms.ListBox
    Friend WithEvents CmdSalir As System.Windows.Forms.Button
    Friend WithEvents LstRelojes As System.Windows.Forms.ListBox
    Friend WithEvents CmdProbarConn As System.Windows.Forms.Button
    Friend WithEvents Image2 As System.Windows.Forms.PictureBox
    Friend WithEvents Image6 As System.Windows.Forms.PictureBox
    Friend WithEvents Image5 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgCancelar As System.Windows.Forms.PictureBox
    Friend WithEvents Image3 As System.Windows.Forms.PictureBox
    Friend WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgAgregar As System.Windows.Forms.PictureBox

    'IMPORTANT: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Poleo_HP))
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.TStatus = New System.Windows.Forms.ListBox
        Me.CmdPolear = New System.Windows.Forms.Button
        Me.Barra = New System.Windows.Forms.ProgressBar
        Me.LstPolear = New System.Windows.Forms.ListBox
        Me.CmdSalir = New System.Windows.Forms.Button
        Me.LstRelojes = New System.Windows.Forms.ListBox
        Me.CmdProbarConn = New System.Windows.Forms.Button
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Image6 = New System.Windows.Forms.PictureBox
        Me.Image5 = New System.Windows.Forms.PictureBox
        Me.ImgCancelar = New System.Windows.Forms.PictureBox
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.ImgAgregar = New System.Windows.Forms.PictureBox
        Me.Picture1.SuspendLayout()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgCancelar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgAgregar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.White
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Controls.Add(Me.TStatus)
        Me.Picture1.Controls.Add(Me.CmdPolear)
        Me.Picture1.Controls.Add(Me.Barra)
        Me.Picture1.Controls.Add(Me.LstPolear)
        Me.Picture1.Controls.Add(Me.CmdSalir)
        Me.Picture1.Controls.Add(Me.LstRelojes)
        Me.Picture1.Controls.Add(Me.CmdProbarConn)
        Me.Picture1.Controls.Add(Me.Image2)
        Me.Picture1.Controls.Add(Me.Image6)
        Me.Picture1.Controls.Add(Me.Image5)
        Me.Picture1.Controls.Add(Me.ImgCancelar)
        Me.Picture1.Controls.Add(Me.Image3)
        Me.Picture1.Controls.Add(Me.Image1)
        Me.Picture1.Controls.Add(Me.ImgAgregar)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture1.Location = New System.Drawing.Point(4, 5)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(841, 595)
        Me.Picture1.TabIndex = 2
        Me.Picture1.TabStop = True
        '
        'TStatus
        '
        Me.TStatus.BackColor = System.Drawing.SystemColors.Window
        Me.TStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.TStatus.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TStatus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TStatus.ItemHeight = 14
        Me.TStatus.Location = New System.Drawing.Point(104, 372)
        Me.TStatus.Name = "TStatus"
        Me.TStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TStatus.Size = New System.Drawing.Size(537, 100)
        Me.TStatus.TabIndex = 7
        '
        'CmdPolear
        '
        Me.CmdPolear.BackColor = System.Drawing.SystemColors.Control
        Me.CmdPolear.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdPolear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdPolear.Image = CType(resources.GetObject("CmdPolear.Image"), System.Drawing.Image)
        Me.CmdPolear.Location = New System.Drawing.Point(560, 324)
        Me.CmdPolear.Name = "CmdPolear"
        Me.CmdPolear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdPolear.Size = New System.Drawing.Size(81, 33)
        Me.CmdPolear.TabIndex = 6
        Me.CmdPolear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdPolear.UseVisualStyleBackColor = False
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(104, 492)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(537, 20)
        Me.Barra.TabIndex = 5
        '
        'LstPolear
        '
        Me.LstPolear.BackColor = System.Drawing.SystemColors.Window
        Me.LstPolear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstPolear.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstPolear.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstPolear.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstPolear.ItemHeight = 14
        Me.LstPolear.Location = New System.Drawing.Point(440, 136)
        Me.LstPolear.Name = "LstPolear"
        Me.LstPolear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LstPolear.Size = New System.Drawing.Size(201, 156)
        Me.LstPolear.TabIndex = 4
        '
        'CmdSalir
        '
        Me.CmdSalir.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSalir.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdSalir.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSalir.Image = CType(resources.GetObject("CmdSalir.Image"), System.Drawing.Image)
        Me.CmdSalir.Location = New System.Drawing.Point(736, 508)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdSalir.Size = New System.Drawing.Size(81, 33)
        Me.CmdSalir.TabIndex = 3
        Me.CmdSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdSalir.UseVisualStyleBackColor = False
        '
        'LstRelojes
        '
        Me.LstRelojes.BackColor = System.Drawing.SystemColors.Window
        Me.LstRelojes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstRelojes.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstRelojes.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstRelojes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstRelojes.ItemHeight = 14
        Me.LstRelojes.Location = New System.Drawing.Point(104, 136)
        Me.LstRelojes.Name = "LstRelojes"
        Me.LstRelojes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LstRelojes.Size = New System.Drawing.Size(201, 156)
        Me.LstRelojes.TabIndex = 2
        '
        'CmdProbarConn
        '
        Me.CmdProbarConn.BackColor = System.Drawing.SystemColors.Control
        Me.CmdProbarConn.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdProbarConn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdProbarConn.Image = CType(resources.GetObject("CmdProbarConn.Image"), System.Drawing.Image)
        Me.CmdProbarConn.Location = New System.Drawing.Point(560, 64)
        Me.CmdProbarConn.Name = "CmdProbarConn"
        Me.CmdProbarConn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdProbarConn.Size = New System.Drawing.Size(81, 33)
        Me.CmdProbarConn.TabIndex = 1
        Me.CmdProbarConn.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdProbarConn.UseVisualStyleBackColor = False
        Me.CmdProbarConn.Visible = False
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
        Me.Image2.Location = New System.Drawing.Point(104, 348)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(136, 16)
        Me.Image2.TabIndex = 10
        Me.Image2.TabStop = False
        '
        'Image6
        '
        Me.Image6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image6.Image = CType(resources.GetObject("Image6.Image"), System.Drawing.Image)
        Me.Image6.Location = New System.Drawing.Point(472, 112)
        Me.Image6.Name = "Image6"
        Me.Image6.Size = New System.Drawing.Size(130, 16)
        Me.Image6.TabIndex = 11
        Me.Image6.TabStop = False
        '
        'Image5
        '
        Me.Image5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image5.Image = CType(resources.GetObject("Image5.Image"), System.Drawing.Image)
        Me.Image5.Location = New System.Drawing.Point(136, 112)
        Me.Image5.Name = "Image5"
        Me.Image5.Size = New System.Drawing.Size(140, 16)
        Me.Image5.TabIndex = 12
        Me.Image5.TabStop = False
        '
        'ImgCancelar
        '
        Me.ImgCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImgCancelar.Image = CType(resources.GetObject("ImgCancelar.Image"), System.Drawing.Image)
        Me.ImgCancelar.Location = New System.Drawing.Point(312, 196)
        Me.ImgCancelar.Name = "ImgCancelar"
        Me.ImgCancelar.Size = New System.Drawing.Size(125, 66)
        Me.ImgCancelar.TabIndex = 13
        Me.ImgCancelar.TabStop = False
        '
        'Image3
        '
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Image = CType(resources.GetObject("Image3.Image"), System.Drawing.Image)
        Me.Image3.Location = New System.Drawing.Point(744, 8)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(82, 97)
        Me.Image3.TabIndex = 14
        Me.Image3.TabStop = False
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(104, 16)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(500, 41)
        Me.Image1.TabIndex = 15
        Me.Image1.TabStop = False
        '
        'ImgAgregar
        '
        Me.ImgAgregar.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImgAgregar.Image = CType(resources.GetObject("ImgAgregar.Image"), System.Drawing.Image)
        Me.ImgAgregar.Location = New System.Drawing.Point(312, 136)
        Me.ImgAgregar.Name = "ImgAgregar"
        Me.ImgAgregar.Size = New System.Drawing.Size(125, 58)
        Me.ImgAgregar.TabIndex = 16
        Me.ImgAgregar.TabStop = False
        '
        'Poleo_HP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(851, 606)
        Me.Controls.Add(Me.Picture1)
        Me.Name = "Poleo_HP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HandPunch - Poleo"
        Me.Picture1.ResumeLayout(False)
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgCancelar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgAgregar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAlquiler
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAlquiler))
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.ChkLock = New System.Windows.Forms.CheckBox
        Me.DTGPCs = New System.Windows.Forms.DataGridView
        Me.GBTAlq = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.OptG = New System.Windows.Forms.RadioButton
        Me.OptPagado = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtImporte = New System.Windows.Forms.TextBox
        Me.CmbM = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CmbH = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtUser = New System.Windows.Forms.TextBox
        Me.MTxtInicio = New System.Windows.Forms.TextBox
        Me.GBPUser = New System.Windows.Forms.GroupBox
        Me.TxtObs = New System.Windows.Forms.TextBox
        Me.TxtFiltro = New System.Windows.Forms.TextBox
        Me.BtnNuevo = New System.Windows.Forms.Button
        Me.LstUsers = New System.Windows.Forms.ListBox
        Me.TmrHora = New System.Windows.Forms.Timer(Me.components)
        Me.TmrControl = New System.Windows.Forms.Timer(Me.components)
        Me.GBxOTros = New System.Windows.Forms.GroupBox
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.BtnEgresos = New System.Windows.Forms.Button
        Me.BtnConsultas = New System.Windows.Forms.Button
        Me.BtnAlqAnt = New System.Windows.Forms.Button
        Me.BtnService = New System.Windows.Forms.Button
        Me.BtnCerrar = New System.Windows.Forms.Button
        Me.BtnPCs = New System.Windows.Forms.Button
        Me.BtnUsuarios = New System.Windows.Forms.Button
        Me.BtnTiempoLibre = New System.Windows.Forms.Button
        Me.BtnTiempoFijo = New System.Windows.Forms.Button
        Me.BtnMover = New System.Windows.Forms.Button
        Me.BtnCambiar = New System.Windows.Forms.Button
        Me.BtnLiberar = New System.Windows.Forms.Button
        Me.GroupBox5.SuspendLayout()
        CType(Me.DTGPCs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBTAlq.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GBPUser.SuspendLayout()
        Me.GBxOTros.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.BtnMover)
        Me.GroupBox5.Controls.Add(Me.ChkLock)
        Me.GroupBox5.Controls.Add(Me.DTGPCs)
        Me.GroupBox5.Controls.Add(Me.BtnCambiar)
        Me.GroupBox5.Controls.Add(Me.BtnLiberar)
        Me.GroupBox5.Location = New System.Drawing.Point(351, 12)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(469, 239)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "DISPONIBILIDAD DE PC'S"
        '
        'ChkLock
        '
        Me.ChkLock.AutoSize = True
        Me.ChkLock.Enabled = False
        Me.ChkLock.Location = New System.Drawing.Point(16, 209)
        Me.ChkLock.Name = "ChkLock"
        Me.ChkLock.Size = New System.Drawing.Size(69, 18)
        Me.ChkLock.TabIndex = 2
        Me.ChkLock.Text = "Bloquear"
        Me.ChkLock.UseVisualStyleBackColor = True
        '
        'DTGPCs
        '
        Me.DTGPCs.AllowUserToAddRows = False
        Me.DTGPCs.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DTGPCs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DTGPCs.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DTGPCs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DTGPCs.Location = New System.Drawing.Point(16, 29)
        Me.DTGPCs.MultiSelect = False
        Me.DTGPCs.Name = "DTGPCs"
        Me.DTGPCs.ReadOnly = True
        Me.DTGPCs.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToFirstHeader
        Me.DTGPCs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DTGPCs.Size = New System.Drawing.Size(382, 171)
        Me.DTGPCs.TabIndex = 1
        '
        'GBTAlq
        '
        Me.GBTAlq.Controls.Add(Me.BtnTiempoLibre)
        Me.GBTAlq.Controls.Add(Me.GroupBox4)
        Me.GBTAlq.Controls.Add(Me.Label6)
        Me.GBTAlq.Controls.Add(Me.BtnTiempoFijo)
        Me.GBTAlq.Controls.Add(Me.TxtImporte)
        Me.GBTAlq.Controls.Add(Me.CmbM)
        Me.GBTAlq.Controls.Add(Me.Label2)
        Me.GBTAlq.Controls.Add(Me.CmbH)
        Me.GBTAlq.Controls.Add(Me.Label1)
        Me.GBTAlq.Controls.Add(Me.Label3)
        Me.GBTAlq.Controls.Add(Me.Label4)
        Me.GBTAlq.Controls.Add(Me.TxtUser)
        Me.GBTAlq.Controls.Add(Me.MTxtInicio)
        Me.GBTAlq.Location = New System.Drawing.Point(12, 186)
        Me.GBTAlq.Name = "GBTAlq"
        Me.GBTAlq.Size = New System.Drawing.Size(333, 163)
        Me.GBTAlq.TabIndex = 7
        Me.GBTAlq.TabStop = False
        Me.GBTAlq.Text = "TIEMPO DE ALQUILER"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.OptG)
        Me.GroupBox4.Controls.Add(Me.OptPagado)
        Me.GroupBox4.Location = New System.Drawing.Point(168, 103)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(153, 46)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Tipo"
        '
        'OptG
        '
        Me.OptG.AutoSize = True
        Me.OptG.Location = New System.Drawing.Point(83, 19)
        Me.OptG.Name = "OptG"
        Me.OptG.Size = New System.Drawing.Size(54, 18)
        Me.OptG.TabIndex = 5
        Me.OptG.Text = "Gratis"
        Me.OptG.UseVisualStyleBackColor = True
        '
        'OptPagado
        '
        Me.OptPagado.AutoSize = True
        Me.OptPagado.Checked = True
        Me.OptPagado.Location = New System.Drawing.Point(16, 19)
        Me.OptPagado.Name = "OptPagado"
        Me.OptPagado.Size = New System.Drawing.Size(61, 18)
        Me.OptPagado.TabIndex = 5
        Me.OptPagado.TabStop = True
        Me.OptPagado.Text = "Pagado"
        Me.OptPagado.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 133)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 14)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Importe S/:"
        '
        'TxtImporte
        '
        Me.TxtImporte.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporte.Location = New System.Drawing.Point(72, 129)
        Me.TxtImporte.Name = "TxtImporte"
        Me.TxtImporte.ReadOnly = True
        Me.TxtImporte.Size = New System.Drawing.Size(90, 20)
        Me.TxtImporte.TabIndex = 11
        '
        'CmbM
        '
        Me.CmbM.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbM.FormattingEnabled = True
        Me.CmbM.Items.AddRange(New Object() {"03", "05", "10", "15", "20", "25", "30", "35", "40", "45"})
        Me.CmbM.Location = New System.Drawing.Point(72, 102)
        Me.CmbM.Name = "CmbM"
        Me.CmbM.Size = New System.Drawing.Size(90, 22)
        Me.CmbM.TabIndex = 10
        Me.CmbM.Text = "00"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 105)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 14)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Minutos:"
        '
        'CmbH
        '
        Me.CmbH.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbH.FormattingEnabled = True
        Me.CmbH.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05"})
        Me.CmbH.Location = New System.Drawing.Point(72, 73)
        Me.CmbH.Name = "CmbH"
        Me.CmbH.Size = New System.Drawing.Size(90, 22)
        Me.CmbH.TabIndex = 10
        Me.CmbH.Text = "00"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 14)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Hora(s):"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 14)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Usuario:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 14)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Hora:"
        '
        'TxtUser
        '
        Me.TxtUser.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUser.Location = New System.Drawing.Point(72, 19)
        Me.TxtUser.Name = "TxtUser"
        Me.TxtUser.ReadOnly = True
        Me.TxtUser.Size = New System.Drawing.Size(90, 20)
        Me.TxtUser.TabIndex = 8
        '
        'MTxtInicio
        '
        Me.MTxtInicio.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MTxtInicio.Location = New System.Drawing.Point(72, 45)
        Me.MTxtInicio.Name = "MTxtInicio"
        Me.MTxtInicio.ReadOnly = True
        Me.MTxtInicio.Size = New System.Drawing.Size(90, 20)
        Me.MTxtInicio.TabIndex = 8
        '
        'GBPUser
        '
        Me.GBPUser.Controls.Add(Me.TxtObs)
        Me.GBPUser.Controls.Add(Me.TxtFiltro)
        Me.GBPUser.Controls.Add(Me.BtnNuevo)
        Me.GBPUser.Controls.Add(Me.LstUsers)
        Me.GBPUser.Location = New System.Drawing.Point(12, 12)
        Me.GBPUser.Name = "GBPUser"
        Me.GBPUser.Size = New System.Drawing.Size(333, 168)
        Me.GBPUser.TabIndex = 6
        Me.GBPUser.TabStop = False
        Me.GBPUser.Text = "PANEL DE USUARIO"
        '
        'TxtObs
        '
        Me.TxtObs.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObs.Location = New System.Drawing.Point(168, 30)
        Me.TxtObs.Multiline = True
        Me.TxtObs.Name = "TxtObs"
        Me.TxtObs.ReadOnly = True
        Me.TxtObs.Size = New System.Drawing.Size(154, 99)
        Me.TxtObs.TabIndex = 4
        '
        'TxtFiltro
        '
        Me.TxtFiltro.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFiltro.Location = New System.Drawing.Point(9, 30)
        Me.TxtFiltro.Name = "TxtFiltro"
        Me.TxtFiltro.Size = New System.Drawing.Size(153, 20)
        Me.TxtFiltro.TabIndex = 4
        '
        'BtnNuevo
        '
        Me.BtnNuevo.Location = New System.Drawing.Point(168, 135)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(153, 25)
        Me.BtnNuevo.TabIndex = 1
        Me.BtnNuevo.Text = "Nuevo Usuario"
        Me.BtnNuevo.UseVisualStyleBackColor = True
        '
        'LstUsers
        '
        Me.LstUsers.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstUsers.FormattingEnabled = True
        Me.LstUsers.ItemHeight = 14
        Me.LstUsers.Location = New System.Drawing.Point(9, 58)
        Me.LstUsers.Name = "LstUsers"
        Me.LstUsers.Size = New System.Drawing.Size(153, 102)
        Me.LstUsers.TabIndex = 0
        '
        'TmrHora
        '
        Me.TmrHora.Interval = 30000
        '
        'TmrControl
        '
        Me.TmrControl.Enabled = True
        Me.TmrControl.Interval = 60000
        '
        'GBxOTros
        '
        Me.GBxOTros.Controls.Add(Me.BtnEgresos)
        Me.GBxOTros.Controls.Add(Me.BtnConsultas)
        Me.GBxOTros.Controls.Add(Me.BtnAlqAnt)
        Me.GBxOTros.Controls.Add(Me.BtnService)
        Me.GBxOTros.Controls.Add(Me.BtnCerrar)
        Me.GBxOTros.Controls.Add(Me.BtnPCs)
        Me.GBxOTros.Controls.Add(Me.BtnUsuarios)
        Me.GBxOTros.Location = New System.Drawing.Point(351, 262)
        Me.GBxOTros.Name = "GBxOTros"
        Me.GBxOTros.Size = New System.Drawing.Size(470, 87)
        Me.GBxOTros.TabIndex = 9
        Me.GBxOTros.TabStop = False
        Me.GBxOTros.Text = "Administración"
        '
        'NotifyIcon
        '
        Me.NotifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon.BalloonTipTitle = "C@bineitor Control - Beta"
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "C@bineitor Control - Beta"
        Me.NotifyIcon.Visible = True
        '
        'BtnEgresos
        '
        Me.BtnEgresos.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnEgresos.Image = Global.Cabineitor_Control.My.Resources.Resources.Compose_Email
        Me.BtnEgresos.Location = New System.Drawing.Point(268, 21)
        Me.BtnEgresos.Name = "BtnEgresos"
        Me.BtnEgresos.Size = New System.Drawing.Size(57, 52)
        Me.BtnEgresos.TabIndex = 11
        Me.BtnEgresos.UseVisualStyleBackColor = True
        '
        'BtnConsultas
        '
        Me.BtnConsultas.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnConsultas.Image = Global.Cabineitor_Control.My.Resources.Resources.book_notice
        Me.BtnConsultas.Location = New System.Drawing.Point(331, 21)
        Me.BtnConsultas.Name = "BtnConsultas"
        Me.BtnConsultas.Size = New System.Drawing.Size(56, 52)
        Me.BtnConsultas.TabIndex = 10
        Me.BtnConsultas.UseVisualStyleBackColor = True
        '
        'BtnAlqAnt
        '
        Me.BtnAlqAnt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnAlqAnt.Image = Global.Cabineitor_Control.My.Resources.Resources.calender_alt_month
        Me.BtnAlqAnt.Location = New System.Drawing.Point(205, 21)
        Me.BtnAlqAnt.Name = "BtnAlqAnt"
        Me.BtnAlqAnt.Size = New System.Drawing.Size(57, 52)
        Me.BtnAlqAnt.TabIndex = 9
        Me.BtnAlqAnt.UseVisualStyleBackColor = True
        '
        'BtnService
        '
        Me.BtnService.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnService.Image = Global.Cabineitor_Control.My.Resources.Resources.cd
        Me.BtnService.Location = New System.Drawing.Point(79, 21)
        Me.BtnService.Name = "BtnService"
        Me.BtnService.Size = New System.Drawing.Size(57, 52)
        Me.BtnService.TabIndex = 0
        Me.BtnService.UseVisualStyleBackColor = True
        '
        'BtnCerrar
        '
        Me.BtnCerrar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnCerrar.Image = Global.Cabineitor_Control.My.Resources.Resources._exit
        Me.BtnCerrar.Location = New System.Drawing.Point(393, 21)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(57, 52)
        Me.BtnCerrar.TabIndex = 8
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'BtnPCs
        '
        Me.BtnPCs.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnPCs.Image = Global.Cabineitor_Control.My.Resources.Resources.gear_notice
        Me.BtnPCs.Location = New System.Drawing.Point(142, 21)
        Me.BtnPCs.Name = "BtnPCs"
        Me.BtnPCs.Size = New System.Drawing.Size(57, 52)
        Me.BtnPCs.TabIndex = 0
        Me.BtnPCs.UseVisualStyleBackColor = True
        '
        'BtnUsuarios
        '
        Me.BtnUsuarios.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnUsuarios.Image = Global.Cabineitor_Control.My.Resources.Resources.users
        Me.BtnUsuarios.Location = New System.Drawing.Point(16, 21)
        Me.BtnUsuarios.Name = "BtnUsuarios"
        Me.BtnUsuarios.Size = New System.Drawing.Size(57, 52)
        Me.BtnUsuarios.TabIndex = 0
        Me.BtnUsuarios.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnUsuarios.UseVisualStyleBackColor = True
        '
        'BtnTiempoLibre
        '
        Me.BtnTiempoLibre.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnTiempoLibre.Image = Global.Cabineitor_Control.My.Resources.Resources.calender_notice
        Me.BtnTiempoLibre.Location = New System.Drawing.Point(251, 35)
        Me.BtnTiempoLibre.Name = "BtnTiempoLibre"
        Me.BtnTiempoLibre.Size = New System.Drawing.Size(52, 43)
        Me.BtnTiempoLibre.TabIndex = 14
        Me.BtnTiempoLibre.UseVisualStyleBackColor = True
        '
        'BtnTiempoFijo
        '
        Me.BtnTiempoFijo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnTiempoFijo.Image = Global.Cabineitor_Control.My.Resources.Resources.calender_alt_date
        Me.BtnTiempoFijo.Location = New System.Drawing.Point(193, 35)
        Me.BtnTiempoFijo.Name = "BtnTiempoFijo"
        Me.BtnTiempoFijo.Size = New System.Drawing.Size(52, 43)
        Me.BtnTiempoFijo.TabIndex = 14
        Me.BtnTiempoFijo.UseVisualStyleBackColor = True
        '
        'BtnMover
        '
        Me.BtnMover.Enabled = False
        Me.BtnMover.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnMover.Image = Global.Cabineitor_Control.My.Resources.Resources.document_refresh
        Me.BtnMover.Location = New System.Drawing.Point(404, 88)
        Me.BtnMover.Name = "BtnMover"
        Me.BtnMover.Size = New System.Drawing.Size(49, 53)
        Me.BtnMover.TabIndex = 10
        Me.BtnMover.UseVisualStyleBackColor = True
        '
        'BtnCambiar
        '
        Me.BtnCambiar.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BtnCambiar.Enabled = False
        Me.BtnCambiar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnCambiar.Image = Global.Cabineitor_Control.My.Resources.Resources.document_remove
        Me.BtnCambiar.Location = New System.Drawing.Point(404, 147)
        Me.BtnCambiar.Name = "BtnCambiar"
        Me.BtnCambiar.Size = New System.Drawing.Size(49, 53)
        Me.BtnCambiar.TabIndex = 0
        Me.BtnCambiar.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.BtnCambiar.UseVisualStyleBackColor = False
        '
        'BtnLiberar
        '
        Me.BtnLiberar.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BtnLiberar.Enabled = False
        Me.BtnLiberar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnLiberar.Image = Global.Cabineitor_Control.My.Resources.Resources.blueprint_add
        Me.BtnLiberar.Location = New System.Drawing.Point(404, 29)
        Me.BtnLiberar.Name = "BtnLiberar"
        Me.BtnLiberar.Size = New System.Drawing.Size(49, 53)
        Me.BtnLiberar.TabIndex = 0
        Me.BtnLiberar.UseVisualStyleBackColor = False
        '
        'FrmAlquiler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 364)
        Me.Controls.Add(Me.GBxOTros)
        Me.Controls.Add(Me.GBTAlq)
        Me.Controls.Add(Me.GBPUser)
        Me.Controls.Add(Me.GroupBox5)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmAlquiler"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ingreso: "
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.DTGPCs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBTAlq.ResumeLayout(False)
        Me.GBTAlq.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GBPUser.ResumeLayout(False)
        Me.GBPUser.PerformLayout()
        Me.GBxOTros.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnCambiar As System.Windows.Forms.Button
    Friend WithEvents BtnLiberar As System.Windows.Forms.Button
    Friend WithEvents DTGPCs As System.Windows.Forms.DataGridView
    Friend WithEvents GBTAlq As System.Windows.Forms.GroupBox
    Friend WithEvents BtnTiempoLibre As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents OptG As System.Windows.Forms.RadioButton
    Friend WithEvents OptPagado As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BtnTiempoFijo As System.Windows.Forms.Button
    Friend WithEvents TxtImporte As System.Windows.Forms.TextBox
    Friend WithEvents CmbM As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbH As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MTxtInicio As System.Windows.Forms.TextBox
    Friend WithEvents GBPUser As System.Windows.Forms.GroupBox
    Friend WithEvents TxtObs As System.Windows.Forms.TextBox
    Friend WithEvents TxtFiltro As System.Windows.Forms.TextBox
    Friend WithEvents BtnNuevo As System.Windows.Forms.Button
    Friend WithEvents LstUsers As System.Windows.Forms.ListBox
    Friend WithEvents BtnCerrar As System.Windows.Forms.Button
    Friend WithEvents TmrHora As System.Windows.Forms.Timer
    Friend WithEvents ChkLock As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtUser As System.Windows.Forms.TextBox
    Friend WithEvents TmrControl As System.Windows.Forms.Timer
    Friend WithEvents GBxOTros As System.Windows.Forms.GroupBox
    Friend WithEvents BtnUsuarios As System.Windows.Forms.Button
    Friend WithEvents BtnService As System.Windows.Forms.Button
    Friend WithEvents BtnPCs As System.Windows.Forms.Button
    Friend WithEvents BtnAlqAnt As System.Windows.Forms.Button
    Friend WithEvents BtnMover As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents BtnEgresos As System.Windows.Forms.Button
    Friend WithEvents BtnConsultas As System.Windows.Forms.Button
End Class

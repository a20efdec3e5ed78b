<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConsul
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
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
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConsul))
		Me.RText = New System.Windows.Forms.RichTextBox
		Me.RBTodo = New System.Windows.Forms.RadioButton
		Me.RBPorUser = New System.Windows.Forms.RadioButton
		Me.RBPMaq = New System.Windows.Forms.RadioButton
		Me.RBFechas = New System.Windows.Forms.RadioButton
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.BtnImprimir = New System.Windows.Forms.Button
		Me.BtnCerrar = New System.Windows.Forms.Button
		Me.BtnPrevio = New System.Windows.Forms.Button
		Me.BtnGuardar = New System.Windows.Forms.Button
		Me.GroupBox3 = New System.Windows.Forms.GroupBox
		Me.DTPHoy = New System.Windows.Forms.DateTimePicker
		Me.RBTodFech = New System.Windows.Forms.RadioButton
		Me.RBUserFech = New System.Windows.Forms.RadioButton
		Me.RBMaqFech = New System.Windows.Forms.RadioButton
		Me.TxtSQL = New System.Windows.Forms.TextBox
		Me.GroupBox4 = New System.Windows.Forms.GroupBox
		Me.BtnSQL = New System.Windows.Forms.Button
		Me.GroupBox5 = New System.Windows.Forms.GroupBox
		Me.DTPHasta = New System.Windows.Forms.DateTimePicker
		Me.DTPDesde = New System.Windows.Forms.DateTimePicker
		Me.BtnAmbos = New System.Windows.Forms.Button
		Me.BtnGeneral = New System.Windows.Forms.Button
		Me.BtnEgresos = New System.Windows.Forms.Button
		Me.BtnService = New System.Windows.Forms.Button
		Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
		Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me.GroupBox4.SuspendLayout()
		Me.GroupBox5.SuspendLayout()
		Me.SuspendLayout()
		'
		'RText
		'
		Me.RText.Dock = System.Windows.Forms.DockStyle.Right
		Me.RText.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RText.Location = New System.Drawing.Point(307, 0)
		Me.RText.Name = "RText"
		Me.RText.Size = New System.Drawing.Size(702, 453)
		Me.RText.TabIndex = 0
		Me.RText.Text = ""
		'
		'RBTodo
		'
		Me.RBTodo.AutoSize = True
		Me.RBTodo.Checked = True
		Me.RBTodo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RBTodo.Location = New System.Drawing.Point(16, 19)
		Me.RBTodo.Name = "RBTodo"
		Me.RBTodo.Size = New System.Drawing.Size(55, 18)
		Me.RBTodo.TabIndex = 1
		Me.RBTodo.TabStop = True
		Me.RBTodo.Text = "Todos"
		Me.RBTodo.UseVisualStyleBackColor = True
		'
		'RBPorUser
		'
		Me.RBPorUser.AutoSize = True
		Me.RBPorUser.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RBPorUser.Location = New System.Drawing.Point(16, 43)
		Me.RBPorUser.Name = "RBPorUser"
		Me.RBPorUser.Size = New System.Drawing.Size(62, 18)
		Me.RBPorUser.TabIndex = 2
		Me.RBPorUser.Text = "Usuario"
		Me.RBPorUser.UseVisualStyleBackColor = True
		'
		'RBPMaq
		'
		Me.RBPMaq.AutoSize = True
		Me.RBPMaq.Location = New System.Drawing.Point(16, 67)
		Me.RBPMaq.Name = "RBPMaq"
		Me.RBPMaq.Size = New System.Drawing.Size(71, 17)
		Me.RBPMaq.TabIndex = 3
		Me.RBPMaq.TabStop = True
		Me.RBPMaq.Text = "Maquinas"
		Me.RBPMaq.UseVisualStyleBackColor = True
		'
		'RBFechas
		'
		Me.RBFechas.AutoSize = True
		Me.RBFechas.Location = New System.Drawing.Point(16, 90)
		Me.RBFechas.Name = "RBFechas"
		Me.RBFechas.Size = New System.Drawing.Size(109, 17)
		Me.RBFechas.TabIndex = 4
		Me.RBFechas.TabStop = True
		Me.RBFechas.Text = "Todas las Fechas"
		Me.RBFechas.UseVisualStyleBackColor = True
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.RBTodo)
		Me.GroupBox1.Controls.Add(Me.RBFechas)
		Me.GroupBox1.Controls.Add(Me.RBPorUser)
		Me.GroupBox1.Controls.Add(Me.RBPMaq)
		Me.GroupBox1.Location = New System.Drawing.Point(12, 106)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(136, 120)
		Me.GroupBox1.TabIndex = 5
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "General"
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.BtnImprimir)
		Me.GroupBox2.Controls.Add(Me.BtnCerrar)
		Me.GroupBox2.Controls.Add(Me.BtnPrevio)
		Me.GroupBox2.Controls.Add(Me.BtnGuardar)
		Me.GroupBox2.Location = New System.Drawing.Point(12, 353)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(278, 89)
		Me.GroupBox2.TabIndex = 6
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Documento"
		'
		'BtnImprimir
		'
		Me.BtnImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.BtnImprimir.Image = Global.Cabineitor_Control.My.Resources.Resources.Printer_4
		Me.BtnImprimir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.BtnImprimir.Location = New System.Drawing.Point(140, 19)
		Me.BtnImprimir.Name = "BtnImprimir"
		Me.BtnImprimir.Size = New System.Drawing.Size(60, 57)
		Me.BtnImprimir.TabIndex = 1
		Me.BtnImprimir.Text = "Imprimir"
		Me.BtnImprimir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.BtnImprimir.UseVisualStyleBackColor = True
		'
		'BtnCerrar
		'
		Me.BtnCerrar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.BtnCerrar.Image = Global.Cabineitor_Control.My.Resources.Resources._exit
		Me.BtnCerrar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.BtnCerrar.Location = New System.Drawing.Point(206, 19)
		Me.BtnCerrar.Name = "BtnCerrar"
		Me.BtnCerrar.Size = New System.Drawing.Size(60, 57)
		Me.BtnCerrar.TabIndex = 10
		Me.BtnCerrar.Text = "Cerrar"
		Me.BtnCerrar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.BtnCerrar.UseVisualStyleBackColor = True
		'
		'BtnPrevio
		'
		Me.BtnPrevio.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.BtnPrevio.Image = Global.Cabineitor_Control.My.Resources.Resources.document_zoom
		Me.BtnPrevio.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.BtnPrevio.Location = New System.Drawing.Point(76, 19)
		Me.BtnPrevio.Name = "BtnPrevio"
		Me.BtnPrevio.Size = New System.Drawing.Size(60, 57)
		Me.BtnPrevio.TabIndex = 1
		Me.BtnPrevio.Text = "Previo"
		Me.BtnPrevio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.BtnPrevio.UseVisualStyleBackColor = True
		'
		'BtnGuardar
		'
		Me.BtnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.BtnGuardar.Image = Global.Cabineitor_Control.My.Resources.Resources.blank
		Me.BtnGuardar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.BtnGuardar.Location = New System.Drawing.Point(12, 19)
		Me.BtnGuardar.Name = "BtnGuardar"
		Me.BtnGuardar.Size = New System.Drawing.Size(59, 57)
		Me.BtnGuardar.TabIndex = 0
		Me.BtnGuardar.Text = "Guadar"
		Me.BtnGuardar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.BtnGuardar.UseVisualStyleBackColor = True
		'
		'GroupBox3
		'
		Me.GroupBox3.Controls.Add(Me.DTPHoy)
		Me.GroupBox3.Controls.Add(Me.RBTodFech)
		Me.GroupBox3.Controls.Add(Me.RBUserFech)
		Me.GroupBox3.Controls.Add(Me.RBMaqFech)
		Me.GroupBox3.Location = New System.Drawing.Point(154, 106)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.Size = New System.Drawing.Size(136, 120)
		Me.GroupBox3.TabIndex = 7
		Me.GroupBox3.TabStop = False
		Me.GroupBox3.Text = "En Fecha"
		'
		'DTPHoy
		'
		Me.DTPHoy.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DTPHoy.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.DTPHoy.Location = New System.Drawing.Point(16, 19)
		Me.DTPHoy.Name = "DTPHoy"
		Me.DTPHoy.Size = New System.Drawing.Size(108, 20)
		Me.DTPHoy.TabIndex = 9
		'
		'RBTodFech
		'
		Me.RBTodFech.AutoSize = True
		Me.RBTodFech.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RBTodFech.Location = New System.Drawing.Point(16, 45)
		Me.RBTodFech.Name = "RBTodFech"
		Me.RBTodFech.Size = New System.Drawing.Size(55, 18)
		Me.RBTodFech.TabIndex = 5
		Me.RBTodFech.Text = "Todos"
		Me.RBTodFech.UseVisualStyleBackColor = True
		'
		'RBUserFech
		'
		Me.RBUserFech.AutoSize = True
		Me.RBUserFech.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RBUserFech.Location = New System.Drawing.Point(16, 69)
		Me.RBUserFech.Name = "RBUserFech"
		Me.RBUserFech.Size = New System.Drawing.Size(62, 18)
		Me.RBUserFech.TabIndex = 6
		Me.RBUserFech.Text = "Usuario"
		Me.RBUserFech.UseVisualStyleBackColor = True
		'
		'RBMaqFech
		'
		Me.RBMaqFech.AutoSize = True
		Me.RBMaqFech.Location = New System.Drawing.Point(16, 93)
		Me.RBMaqFech.Name = "RBMaqFech"
		Me.RBMaqFech.Size = New System.Drawing.Size(71, 17)
		Me.RBMaqFech.TabIndex = 7
		Me.RBMaqFech.Text = "Maquinas"
		Me.RBMaqFech.UseVisualStyleBackColor = True
		'
		'TxtSQL
		'
		Me.TxtSQL.BackColor = System.Drawing.SystemColors.MenuText
		Me.TxtSQL.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtSQL.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
		Me.TxtSQL.Location = New System.Drawing.Point(11, 19)
		Me.TxtSQL.Multiline = True
		Me.TxtSQL.Name = "TxtSQL"
		Me.TxtSQL.Size = New System.Drawing.Size(202, 57)
		Me.TxtSQL.TabIndex = 8
		Me.TxtSQL.Text = "Select * From Alquiler"
		'
		'GroupBox4
		'
		Me.GroupBox4.Controls.Add(Me.BtnSQL)
		Me.GroupBox4.Controls.Add(Me.TxtSQL)
		Me.GroupBox4.Location = New System.Drawing.Point(12, 12)
		Me.GroupBox4.Name = "GroupBox4"
		Me.GroupBox4.Size = New System.Drawing.Size(278, 88)
		Me.GroupBox4.TabIndex = 9
		Me.GroupBox4.TabStop = False
		Me.GroupBox4.Text = "Consulta SQL"
		'
		'BtnSQL
		'
		Me.BtnSQL.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.BtnSQL.Image = Global.Cabineitor_Control.My.Resources.Resources.Folder_Blue_Documents
		Me.BtnSQL.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.BtnSQL.Location = New System.Drawing.Point(219, 19)
		Me.BtnSQL.Name = "BtnSQL"
		Me.BtnSQL.Size = New System.Drawing.Size(53, 57)
		Me.BtnSQL.TabIndex = 10
		Me.BtnSQL.Text = "Go!"
		Me.BtnSQL.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.BtnSQL.UseVisualStyleBackColor = True
		'
		'GroupBox5
		'
		Me.GroupBox5.Controls.Add(Me.DTPHasta)
		Me.GroupBox5.Controls.Add(Me.DTPDesde)
		Me.GroupBox5.Controls.Add(Me.BtnAmbos)
		Me.GroupBox5.Controls.Add(Me.BtnGeneral)
		Me.GroupBox5.Controls.Add(Me.BtnEgresos)
		Me.GroupBox5.Controls.Add(Me.BtnService)
		Me.GroupBox5.Location = New System.Drawing.Point(12, 232)
		Me.GroupBox5.Name = "GroupBox5"
		Me.GroupBox5.Size = New System.Drawing.Size(278, 115)
		Me.GroupBox5.TabIndex = 6
		Me.GroupBox5.TabStop = False
		Me.GroupBox5.Text = "Reporte con Rango"
		'
		'DTPHasta
		'
		Me.DTPHasta.CalendarFont = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DTPHasta.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DTPHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.DTPHasta.Location = New System.Drawing.Point(142, 19)
		Me.DTPHasta.Name = "DTPHasta"
		Me.DTPHasta.Size = New System.Drawing.Size(124, 20)
		Me.DTPHasta.TabIndex = 16
		'
		'DTPDesde
		'
		Me.DTPDesde.CalendarFont = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DTPDesde.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DTPDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.DTPDesde.Location = New System.Drawing.Point(11, 19)
		Me.DTPDesde.Name = "DTPDesde"
		Me.DTPDesde.Size = New System.Drawing.Size(125, 20)
		Me.DTPDesde.TabIndex = 15
		'
		'BtnAmbos
		'
		Me.BtnAmbos.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.BtnAmbos.Image = Global.Cabineitor_Control.My.Resources.Resources.Contacts_2
		Me.BtnAmbos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.BtnAmbos.Location = New System.Drawing.Point(76, 45)
		Me.BtnAmbos.Name = "BtnAmbos"
		Me.BtnAmbos.Size = New System.Drawing.Size(60, 57)
		Me.BtnAmbos.TabIndex = 14
		Me.BtnAmbos.Text = "A y Serv"
		Me.BtnAmbos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.BtnAmbos.UseVisualStyleBackColor = True
		'
		'BtnGeneral
		'
		Me.BtnGeneral.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.BtnGeneral.Image = Global.Cabineitor_Control.My.Resources.Resources.document_attach
		Me.BtnGeneral.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.BtnGeneral.Location = New System.Drawing.Point(203, 45)
		Me.BtnGeneral.Name = "BtnGeneral"
		Me.BtnGeneral.Size = New System.Drawing.Size(63, 57)
		Me.BtnGeneral.TabIndex = 13
		Me.BtnGeneral.Text = "General"
		Me.BtnGeneral.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.BtnGeneral.UseVisualStyleBackColor = True
		'
		'BtnEgresos
		'
		Me.BtnEgresos.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.BtnEgresos.Image = Global.Cabineitor_Control.My.Resources.Resources.Compose_Email1
		Me.BtnEgresos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.BtnEgresos.Location = New System.Drawing.Point(142, 45)
		Me.BtnEgresos.Name = "BtnEgresos"
		Me.BtnEgresos.Size = New System.Drawing.Size(58, 57)
		Me.BtnEgresos.TabIndex = 12
		Me.BtnEgresos.Text = "Egresos"
		Me.BtnEgresos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.BtnEgresos.UseVisualStyleBackColor = True
		'
		'BtnService
		'
		Me.BtnService.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.BtnService.Image = Global.Cabineitor_Control.My.Resources.Resources.cd_add
		Me.BtnService.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.BtnService.Location = New System.Drawing.Point(12, 45)
		Me.BtnService.Name = "BtnService"
		Me.BtnService.Size = New System.Drawing.Size(60, 57)
		Me.BtnService.TabIndex = 11
		Me.BtnService.Text = "Services"
		Me.BtnService.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.BtnService.UseVisualStyleBackColor = True
		'
		'PrintDocument1
		'
		'
		'PrintDialog1
		'
		Me.PrintDialog1.UseEXDialog = True
		'
		'PrintPreviewDialog1
		'
		Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
		Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
		Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
		Me.PrintPreviewDialog1.Enabled = True
		Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
		Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
		Me.PrintPreviewDialog1.ShowIcon = False
		Me.PrintPreviewDialog1.Visible = False
		'
		'FrmConsul
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(1009, 453)
		Me.Controls.Add(Me.GroupBox4)
		Me.Controls.Add(Me.GroupBox3)
		Me.Controls.Add(Me.GroupBox5)
		Me.Controls.Add(Me.GroupBox2)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.RText)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "FrmConsul"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Consultas"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox3.ResumeLayout(False)
		Me.GroupBox3.PerformLayout()
		Me.GroupBox4.ResumeLayout(False)
		Me.GroupBox4.PerformLayout()
		Me.GroupBox5.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents RText As System.Windows.Forms.RichTextBox
	Friend WithEvents RBTodo As System.Windows.Forms.RadioButton
	Friend WithEvents RBPorUser As System.Windows.Forms.RadioButton
	Friend WithEvents RBPMaq As System.Windows.Forms.RadioButton
	Friend WithEvents RBFechas As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents BtnPrevio As System.Windows.Forms.Button
	Friend WithEvents BtnGuardar As System.Windows.Forms.Button
	Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Friend WithEvents RBTodFech As System.Windows.Forms.RadioButton
	Friend WithEvents RBUserFech As System.Windows.Forms.RadioButton
	Friend WithEvents RBMaqFech As System.Windows.Forms.RadioButton
	Friend WithEvents DTPHoy As System.Windows.Forms.DateTimePicker
	Friend WithEvents TxtSQL As System.Windows.Forms.TextBox
	Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
	Friend WithEvents BtnSQL As System.Windows.Forms.Button
	Friend WithEvents BtnCerrar As System.Windows.Forms.Button
	Friend WithEvents BtnService As System.Windows.Forms.Button
	Friend WithEvents BtnImprimir As System.Windows.Forms.Button
	Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
	Friend WithEvents BtnEgresos As System.Windows.Forms.Button
	Friend WithEvents BtnGeneral As System.Windows.Forms.Button
	Friend WithEvents BtnAmbos As System.Windows.Forms.Button
	Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
	Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
	Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
	Friend WithEvents DTPHasta As System.Windows.Forms.DateTimePicker
	Friend WithEvents DTPDesde As System.Windows.Forms.DateTimePicker
#End Region
End Class

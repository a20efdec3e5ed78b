<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAnteriores
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAnteriores))
        Me.GBTAlq = New System.Windows.Forms.GroupBox
        Me.CmbPc = New System.Windows.Forms.ComboBox
        Me.CmbMin = New System.Windows.Forms.ComboBox
        Me.Cmbhora = New System.Windows.Forms.ComboBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.OptG = New System.Windows.Forms.RadioButton
        Me.OptPagado = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtImporte = New System.Windows.Forms.TextBox
        Me.CmbM = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CmbH = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtFecha = New System.Windows.Forms.TextBox
        Me.TxtUser = New System.Windows.Forms.TextBox
        Me.GBPUser = New System.Windows.Forms.GroupBox
        Me.TxtFiltro = New System.Windows.Forms.TextBox
        Me.LstUsers = New System.Windows.Forms.ListBox
        Me.DTGAlq = New System.Windows.Forms.DataGridView
        Me.LblRegistros = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LblNombre = New System.Windows.Forms.Label
        Me.BtnCerrar = New System.Windows.Forms.Button
        Me.BtnAgregar = New System.Windows.Forms.Button
        Me.BtnQuitar = New System.Windows.Forms.Button
        Me.GBTAlq.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GBPUser.SuspendLayout()
        CType(Me.DTGAlq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GBTAlq
        '
        Me.GBTAlq.Controls.Add(Me.CmbPc)
        Me.GBTAlq.Controls.Add(Me.CmbMin)
        Me.GBTAlq.Controls.Add(Me.Cmbhora)
        Me.GBTAlq.Controls.Add(Me.GroupBox4)
        Me.GBTAlq.Controls.Add(Me.Label6)
        Me.GBTAlq.Controls.Add(Me.TxtImporte)
        Me.GBTAlq.Controls.Add(Me.CmbM)
        Me.GBTAlq.Controls.Add(Me.Label2)
        Me.GBTAlq.Controls.Add(Me.CmbH)
        Me.GBTAlq.Controls.Add(Me.Label1)
        Me.GBTAlq.Controls.Add(Me.Label5)
        Me.GBTAlq.Controls.Add(Me.Label7)
        Me.GBTAlq.Controls.Add(Me.Label3)
        Me.GBTAlq.Controls.Add(Me.Label4)
        Me.GBTAlq.Controls.Add(Me.TxtFecha)
        Me.GBTAlq.Controls.Add(Me.TxtUser)
        Me.GBTAlq.Location = New System.Drawing.Point(12, 175)
        Me.GBTAlq.Name = "GBTAlq"
        Me.GBTAlq.Size = New System.Drawing.Size(180, 262)
        Me.GBTAlq.TabIndex = 9
        Me.GBTAlq.TabStop = False
        Me.GBTAlq.Text = "TIEMPO DE ALQUILER"
        '
        'CmbPc
        '
        Me.CmbPc.FormattingEnabled = True
        Me.CmbPc.Location = New System.Drawing.Point(72, 45)
        Me.CmbPc.Name = "CmbPc"
        Me.CmbPc.Size = New System.Drawing.Size(100, 21)
        Me.CmbPc.TabIndex = 14
        '
        'CmbMin
        '
        Me.CmbMin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMin.FormattingEnabled = True
        Me.CmbMin.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.CmbMin.Location = New System.Drawing.Point(125, 98)
        Me.CmbMin.Name = "CmbMin"
        Me.CmbMin.Size = New System.Drawing.Size(47, 21)
        Me.CmbMin.TabIndex = 10
        '
        'Cmbhora
        '
        Me.Cmbhora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmbhora.FormattingEnabled = True
        Me.Cmbhora.Items.AddRange(New Object() {"06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "00"})
        Me.Cmbhora.Location = New System.Drawing.Point(72, 98)
        Me.Cmbhora.Name = "Cmbhora"
        Me.Cmbhora.Size = New System.Drawing.Size(47, 21)
        Me.Cmbhora.TabIndex = 10
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.OptG)
        Me.GroupBox4.Controls.Add(Me.OptPagado)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 206)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(163, 46)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Tipo"
        '
        'OptG
        '
        Me.OptG.AutoSize = True
        Me.OptG.Location = New System.Drawing.Point(101, 19)
        Me.OptG.Name = "OptG"
        Me.OptG.Size = New System.Drawing.Size(52, 17)
        Me.OptG.TabIndex = 5
        Me.OptG.Text = "Gratis"
        Me.OptG.UseVisualStyleBackColor = True
        '
        'OptPagado
        '
        Me.OptPagado.AutoSize = True
        Me.OptPagado.Checked = True
        Me.OptPagado.Location = New System.Drawing.Point(12, 19)
        Me.OptPagado.Name = "OptPagado"
        Me.OptPagado.Size = New System.Drawing.Size(62, 17)
        Me.OptPagado.TabIndex = 5
        Me.OptPagado.TabStop = True
        Me.OptPagado.Text = "Pagado"
        Me.OptPagado.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 184)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Importe S/:"
        '
        'TxtImporte
        '
        Me.TxtImporte.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporte.Location = New System.Drawing.Point(72, 180)
        Me.TxtImporte.Name = "TxtImporte"
        Me.TxtImporte.ReadOnly = True
        Me.TxtImporte.Size = New System.Drawing.Size(100, 20)
        Me.TxtImporte.TabIndex = 11
        '
        'CmbM
        '
        Me.CmbM.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbM.FormattingEnabled = True
        Me.CmbM.Items.AddRange(New Object() {"03", "05", "10", "15", "20", "25", "30", "35", "40", "45"})
        Me.CmbM.Location = New System.Drawing.Point(72, 153)
        Me.CmbM.Name = "CmbM"
        Me.CmbM.Size = New System.Drawing.Size(100, 22)
        Me.CmbM.TabIndex = 10
        Me.CmbM.Text = "00"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 156)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Minutos:"
        '
        'CmbH
        '
        Me.CmbH.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbH.FormattingEnabled = True
        Me.CmbH.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05"})
        Me.CmbH.Location = New System.Drawing.Point(72, 124)
        Me.CmbH.Name = "CmbH"
        Me.CmbH.Size = New System.Drawing.Size(100, 22)
        Me.CmbH.TabIndex = 10
        Me.CmbH.Text = "00"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 127)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Hora(s):"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Fecha:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "PC:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Usuario:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Hora:"
        '
        'TxtFecha
        '
        Me.TxtFecha.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFecha.Location = New System.Drawing.Point(72, 72)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(100, 20)
        Me.TxtFecha.TabIndex = 8
        '
        'TxtUser
        '
        Me.TxtUser.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUser.Location = New System.Drawing.Point(72, 19)
        Me.TxtUser.Name = "TxtUser"
        Me.TxtUser.ReadOnly = True
        Me.TxtUser.Size = New System.Drawing.Size(100, 20)
        Me.TxtUser.TabIndex = 8
        '
        'GBPUser
        '
        Me.GBPUser.Controls.Add(Me.TxtFiltro)
        Me.GBPUser.Controls.Add(Me.LstUsers)
        Me.GBPUser.Location = New System.Drawing.Point(12, 12)
        Me.GBPUser.Name = "GBPUser"
        Me.GBPUser.Size = New System.Drawing.Size(180, 157)
        Me.GBPUser.TabIndex = 8
        Me.GBPUser.TabStop = False
        Me.GBPUser.Text = "PANEL DE USUARIO"
        '
        'TxtFiltro
        '
        Me.TxtFiltro.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFiltro.Location = New System.Drawing.Point(9, 19)
        Me.TxtFiltro.Name = "TxtFiltro"
        Me.TxtFiltro.Size = New System.Drawing.Size(163, 20)
        Me.TxtFiltro.TabIndex = 4
        '
        'LstUsers
        '
        Me.LstUsers.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstUsers.FormattingEnabled = True
        Me.LstUsers.ItemHeight = 14
        Me.LstUsers.Location = New System.Drawing.Point(9, 47)
        Me.LstUsers.Name = "LstUsers"
        Me.LstUsers.Size = New System.Drawing.Size(163, 102)
        Me.LstUsers.TabIndex = 0
        '
        'DTGAlq
        '
        Me.DTGAlq.AllowUserToAddRows = False
        Me.DTGAlq.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DTGAlq.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DTGAlq.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DTGAlq.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DTGAlq.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DTGAlq.DefaultCellStyle = DataGridViewCellStyle5
        Me.DTGAlq.Location = New System.Drawing.Point(198, 88)
        Me.DTGAlq.MultiSelect = False
        Me.DTGAlq.Name = "DTGAlq"
        Me.DTGAlq.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DTGAlq.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DTGAlq.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToFirstHeader
        Me.DTGAlq.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DTGAlq.Size = New System.Drawing.Size(474, 349)
        Me.DTGAlq.TabIndex = 10
        '
        'LblRegistros
        '
        Me.LblRegistros.AutoSize = True
        Me.LblRegistros.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRegistros.Location = New System.Drawing.Point(483, 440)
        Me.LblRegistros.Name = "LblRegistros"
        Me.LblRegistros.Size = New System.Drawing.Size(189, 14)
        Me.LblRegistros.TabIndex = 12
        Me.LblRegistros.Text = "Cantidad de Registros: 000"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnAgregar)
        Me.GroupBox1.Controls.Add(Me.BtnQuitar)
        Me.GroupBox1.Location = New System.Drawing.Point(198, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(110, 70)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Controles"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LblNombre)
        Me.GroupBox2.Controls.Add(Me.BtnCerrar)
        Me.GroupBox2.Location = New System.Drawing.Point(314, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(357, 70)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Nombre de Usuario"
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.Location = New System.Drawing.Point(18, 32)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(119, 14)
        Me.LblNombre.TabIndex = 12
        Me.LblNombre.Text = "Nombre, Apellido"
        '
        'BtnCerrar
        '
        Me.BtnCerrar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnCerrar.Image = My.Resources.Resources._exit
        Me.BtnCerrar.Location = New System.Drawing.Point(305, 19)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(46, 39)
        Me.BtnCerrar.TabIndex = 11
        Me.BtnCerrar.UseVisualStyleBackColor = True
        '
        'BtnAgregar
        '
        Me.BtnAgregar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnAgregar.Image = My.Resources.Resources.blank
        Me.BtnAgregar.Location = New System.Drawing.Point(6, 19)
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Size = New System.Drawing.Size(46, 39)
        Me.BtnAgregar.TabIndex = 11
        Me.BtnAgregar.UseVisualStyleBackColor = True
        '
        'BtnQuitar
        '
        Me.BtnQuitar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnQuitar.Image = My.Resources.Resources.document_remove
        Me.BtnQuitar.Location = New System.Drawing.Point(58, 19)
        Me.BtnQuitar.Name = "BtnQuitar"
        Me.BtnQuitar.Size = New System.Drawing.Size(46, 39)
        Me.BtnQuitar.TabIndex = 11
        Me.BtnQuitar.UseVisualStyleBackColor = True
        '
        'FrmAnteriores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(683, 459)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LblRegistros)
        Me.Controls.Add(Me.DTGAlq)
        Me.Controls.Add(Me.GBTAlq)
        Me.Controls.Add(Me.GBPUser)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAnteriores"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alquileres no Registrados"
        Me.GBTAlq.ResumeLayout(False)
        Me.GBTAlq.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GBPUser.ResumeLayout(False)
        Me.GBPUser.PerformLayout()
        CType(Me.DTGAlq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GBTAlq As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents OptG As System.Windows.Forms.RadioButton
    Friend WithEvents OptPagado As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtImporte As System.Windows.Forms.TextBox
    Friend WithEvents CmbM As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbH As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtUser As System.Windows.Forms.TextBox
    Friend WithEvents GBPUser As System.Windows.Forms.GroupBox
    Friend WithEvents TxtFiltro As System.Windows.Forms.TextBox
    Friend WithEvents LstUsers As System.Windows.Forms.ListBox
    Friend WithEvents Cmbhora As System.Windows.Forms.ComboBox
    Friend WithEvents CmbMin As System.Windows.Forms.ComboBox
    Friend WithEvents DTGAlq As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtFecha As System.Windows.Forms.TextBox
    Friend WithEvents BtnAgregar As System.Windows.Forms.Button
    Friend WithEvents BtnQuitar As System.Windows.Forms.Button
    Friend WithEvents BtnCerrar As System.Windows.Forms.Button
    Friend WithEvents LblRegistros As System.Windows.Forms.Label
    Friend WithEvents CmbPc As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LblNombre As System.Windows.Forms.Label
End Class

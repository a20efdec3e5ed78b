<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DLGContinuar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.OptG = New System.Windows.Forms.RadioButton()
        Me.OptPagado = New System.Windows.Forms.RadioButton()
        Me.CmbM = New System.Windows.Forms.ComboBox()
        Me.CmbH = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(188, 71)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Aceptar"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(261, 71)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancelar"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.OptG)
        Me.GroupBox4.Controls.Add(Me.OptPagado)
        Me.GroupBox4.Location = New System.Drawing.Point(188, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(140, 51)
        Me.GroupBox4.TabIndex = 16
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Tipo"
        '
        'OptG
        '
        Me.OptG.AutoSize = True
        Me.OptG.Location = New System.Drawing.Point(83, 19)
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
        Me.OptPagado.Location = New System.Drawing.Point(16, 19)
        Me.OptPagado.Name = "OptPagado"
        Me.OptPagado.Size = New System.Drawing.Size(62, 17)
        Me.OptPagado.TabIndex = 5
        Me.OptPagado.TabStop = True
        Me.OptPagado.Text = "Pagado"
        Me.OptPagado.UseVisualStyleBackColor = True
        '
        'CmbM
        '
        Me.CmbM.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbM.FormattingEnabled = True
        Me.CmbM.Items.AddRange(New Object() {"03", "05", "10", "15", "20", "25", "30", "35", "40", "45"})
        Me.CmbM.Location = New System.Drawing.Point(65, 47)
        Me.CmbM.Name = "CmbM"
        Me.CmbM.Size = New System.Drawing.Size(90, 22)
        Me.CmbM.TabIndex = 15
        Me.CmbM.Text = "00"
        '
        'CmbH
        '
        Me.CmbH.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbH.FormattingEnabled = True
        Me.CmbH.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05"})
        Me.CmbH.Location = New System.Drawing.Point(65, 19)
        Me.CmbH.Name = "CmbH"
        Me.CmbH.Size = New System.Drawing.Size(90, 22)
        Me.CmbH.TabIndex = 14
        Me.CmbH.Text = "00"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Horas:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Minutos:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmbH)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CmbM)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(170, 81)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mas Tiempo"
        '
        'DLGContinuar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(340, 106)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.GroupBox4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DLGContinuar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Continuar ..."
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents OptG As System.Windows.Forms.RadioButton
    Friend WithEvents OptPagado As System.Windows.Forms.RadioButton
    Friend WithEvents CmbM As System.Windows.Forms.ComboBox
    Friend WithEvents CmbH As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

End Class

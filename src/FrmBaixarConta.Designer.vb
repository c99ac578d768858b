<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBaixarConta
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim BancoLabel As System.Windows.Forms.Label
        Dim NumeroBancoLabel1 As System.Windows.Forms.Label
        Dim AgenciaLabel1 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBaixarConta))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TXTNumeroCheque = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txttotalContas = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.cboPagamento = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCod = New System.Windows.Forms.TextBox()
        Me.txtvalorPago = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNumeroLancamento = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.AgenciaTextBox1 = New System.Windows.Forms.TextBox()
        Me.NumeroBancoTextBox1 = New System.Windows.Forms.TextBox()
        Me.cboBanco = New System.Windows.Forms.ComboBox()
        Me.Gv = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.data1 = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        BancoLabel = New System.Windows.Forms.Label()
        NumeroBancoLabel1 = New System.Windows.Forms.Label()
        AgenciaLabel1 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.Gv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BancoLabel
        '
        BancoLabel.AutoSize = True
        BancoLabel.Location = New System.Drawing.Point(5, 160)
        BancoLabel.Name = "BancoLabel"
        BancoLabel.Size = New System.Drawing.Size(50, 14)
        BancoLabel.TabIndex = 9
        BancoLabel.Text = "Banco:"
        '
        'NumeroBancoLabel1
        '
        NumeroBancoLabel1.AutoSize = True
        NumeroBancoLabel1.Location = New System.Drawing.Point(302, 158)
        NumeroBancoLabel1.Name = "NumeroBancoLabel1"
        NumeroBancoLabel1.Size = New System.Drawing.Size(110, 14)
        NumeroBancoLabel1.TabIndex = 19
        NumeroBancoLabel1.Text = "Conta Corrente:"
        '
        'AgenciaLabel1
        '
        AgenciaLabel1.AutoSize = True
        AgenciaLabel1.Location = New System.Drawing.Point(419, 158)
        AgenciaLabel1.Name = "AgenciaLabel1"
        AgenciaLabel1.Size = New System.Drawing.Size(61, 14)
        AgenciaLabel1.TabIndex = 21
        AgenciaLabel1.Text = "Agencia:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(0, 208)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(37, 14)
        Label4.TabIndex = 27
        Label4.Text = "Cod:"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.TXTNumeroCheque)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txttotalContas)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.DateTimePicker1)
        Me.Panel1.Controls.Add(Me.cboPagamento)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Label4)
        Me.Panel1.Controls.Add(Me.txtCod)
        Me.Panel1.Controls.Add(Me.txtvalorPago)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtNumeroLancamento)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(AgenciaLabel1)
        Me.Panel1.Controls.Add(Me.AgenciaTextBox1)
        Me.Panel1.Controls.Add(NumeroBancoLabel1)
        Me.Panel1.Controls.Add(Me.NumeroBancoTextBox1)
        Me.Panel1.Controls.Add(Me.cboBanco)
        Me.Panel1.Controls.Add(BancoLabel)
        Me.Panel1.Controls.Add(Me.Gv)
        Me.Panel1.Location = New System.Drawing.Point(6, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(532, 371)
        Me.Panel1.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.altarar
        Me.Button2.Location = New System.Drawing.Point(311, 308)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(43, 38)
        Me.Button2.TabIndex = 26
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TXTNumeroCheque
        '
        Me.TXTNumeroCheque.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXTNumeroCheque.Location = New System.Drawing.Point(184, 324)
        Me.TXTNumeroCheque.MaxLength = 10
        Me.TXTNumeroCheque.Name = "TXTNumeroCheque"
        Me.TXTNumeroCheque.Size = New System.Drawing.Size(111, 22)
        Me.TXTNumeroCheque.TabIndex = 34
        Me.TXTNumeroCheque.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(181, 305)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(114, 14)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Numero Cheque:"
        Me.Label8.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(381, 305)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 14)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "Valor total:"
        '
        'txttotalContas
        '
        Me.txttotalContas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txttotalContas.Location = New System.Drawing.Point(384, 324)
        Me.txttotalContas.Name = "txttotalContas"
        Me.txttotalContas.Size = New System.Drawing.Size(96, 22)
        Me.txttotalContas.TabIndex = 27
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(308, 254)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(138, 14)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Data do Pagamento:"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(311, 273)
        Me.DateTimePicker1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(161, 22)
        Me.DateTimePicker1.TabIndex = 30
        '
        'cboPagamento
        '
        Me.cboPagamento.FormattingEnabled = True
        Me.cboPagamento.Location = New System.Drawing.Point(8, 276)
        Me.cboPagamento.Name = "cboPagamento"
        Me.cboPagamento.Size = New System.Drawing.Size(287, 22)
        Me.cboPagamento.TabIndex = 28
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 256)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 14)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Tipo Pagamento:"
        '
        'txtCod
        '
        Me.txtCod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCod.Enabled = False
        Me.txtCod.Location = New System.Drawing.Point(3, 227)
        Me.txtCod.Name = "txtCod"
        Me.txtCod.Size = New System.Drawing.Size(66, 22)
        Me.txtCod.TabIndex = 26
        '
        'txtvalorPago
        '
        Me.txtvalorPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtvalorPago.Location = New System.Drawing.Point(311, 227)
        Me.txtvalorPago.Name = "txtvalorPago"
        Me.txtvalorPago.Size = New System.Drawing.Size(211, 22)
        Me.txtvalorPago.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(308, 210)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 14)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Valor Pago:"
        '
        'txtNumeroLancamento
        '
        Me.txtNumeroLancamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumeroLancamento.Location = New System.Drawing.Point(75, 227)
        Me.txtNumeroLancamento.Name = "txtNumeroLancamento"
        Me.txtNumeroLancamento.Size = New System.Drawing.Size(226, 22)
        Me.txtNumeroLancamento.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(72, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(162, 14)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Numero do Lançamento:"
        '
        'AgenciaTextBox1
        '
        Me.AgenciaTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AgenciaTextBox1.Location = New System.Drawing.Point(422, 179)
        Me.AgenciaTextBox1.Name = "AgenciaTextBox1"
        Me.AgenciaTextBox1.Size = New System.Drawing.Size(100, 22)
        Me.AgenciaTextBox1.TabIndex = 4
        '
        'NumeroBancoTextBox1
        '
        Me.NumeroBancoTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumeroBancoTextBox1.Location = New System.Drawing.Point(307, 179)
        Me.NumeroBancoTextBox1.Name = "NumeroBancoTextBox1"
        Me.NumeroBancoTextBox1.Size = New System.Drawing.Size(109, 22)
        Me.NumeroBancoTextBox1.TabIndex = 3
        '
        'cboBanco
        '
        Me.cboBanco.DisplayMember = "Banco"
        Me.cboBanco.FormattingEnabled = True
        Me.cboBanco.Location = New System.Drawing.Point(8, 179)
        Me.cboBanco.Name = "cboBanco"
        Me.cboBanco.Size = New System.Drawing.Size(293, 22)
        Me.cboBanco.TabIndex = 2
        Me.cboBanco.ValueMember = "Banco"
        '
        'Gv
        '
        Me.Gv.AllowUserToAddRows = False
        Me.Gv.AllowUserToDeleteRows = False
        Me.Gv.AllowUserToOrderColumns = True
        Me.Gv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Gv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.Gv.Location = New System.Drawing.Point(6, 4)
        Me.Gv.Name = "Gv"
        Me.Gv.Size = New System.Drawing.Size(521, 150)
        Me.Gv.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 18
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.lupa_20_20
        Me.Button3.Location = New System.Drawing.Point(493, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(30, 25)
        Me.Button3.TabIndex = 1
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(239, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 14)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Data:"
        Me.Label2.Visible = False
        '
        'data1
        '
        Me.data1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.data1.Location = New System.Drawing.Point(287, 12)
        Me.data1.Name = "data1"
        Me.data1.Size = New System.Drawing.Size(200, 22)
        Me.data1.TabIndex = 0
        Me.data1.Visible = False
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Image = My.Resources.Resources.wqir2020
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(459, 419)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 55)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Voltar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = My.Resources.Resources.salvar_2020
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.Location = New System.Drawing.Point(6, 420)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(86, 54)
        Me.Button4.TabIndex = 7
        Me.Button4.Text = "Pagamento"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(25, 16)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(134, 18)
        Me.CheckBox1.TabIndex = 25
        Me.CheckBox1.Text = "Buscar por Datas"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'FrmBaixarConta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(541, 486)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.data1)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "FrmBaixarConta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Baixar Conta"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Gv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents data1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Gv As System.Windows.Forms.DataGridView
    Friend WithEvents txtvalorPago As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNumeroLancamento As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents AgenciaTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents NumeroBancoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents cboBanco As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents txtCod As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents cboPagamento As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txttotalContas As System.Windows.Forms.TextBox
    Friend WithEvents TXTNumeroCheque As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class

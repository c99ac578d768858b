<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBaixarContaReceber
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
        Dim Label4 As System.Windows.Forms.Label
        Dim AgenciaLabel1 As System.Windows.Forms.Label
        Dim BancoLabel As System.Windows.Forms.Label
        Dim NumeroBancoLabel1 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBaixarContaReceber))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtCod = New System.Windows.Forms.TextBox()
        Me.txtvalorPago = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNumeroLancamento = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.AgenciaTextBox1 = New System.Windows.Forms.TextBox()
        Me.NumeroBancoTextBox1 = New System.Windows.Forms.TextBox()
        Me.cboBanco = New System.Windows.Forms.ComboBox()
        Me.Gv = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.data1 = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtdataRec = New System.Windows.Forms.DateTimePicker()
        Label4 = New System.Windows.Forms.Label()
        AgenciaLabel1 = New System.Windows.Forms.Label()
        BancoLabel = New System.Windows.Forms.Label()
        NumeroBancoLabel1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.Gv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(0, 241)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(35, 13)
        Label4.TabIndex = 27
        Label4.Text = "Cod:"
        '
        'AgenciaLabel1
        '
        AgenciaLabel1.AutoSize = True
        AgenciaLabel1.Location = New System.Drawing.Point(489, 191)
        AgenciaLabel1.Name = "AgenciaLabel1"
        AgenciaLabel1.Size = New System.Drawing.Size(57, 13)
        AgenciaLabel1.TabIndex = 21
        AgenciaLabel1.Text = "Agencia:"
        '
        'BancoLabel
        '
        BancoLabel.AutoSize = True
        BancoLabel.Location = New System.Drawing.Point(6, 190)
        BancoLabel.Name = "BancoLabel"
        BancoLabel.Size = New System.Drawing.Size(47, 13)
        BancoLabel.TabIndex = 9
        BancoLabel.Text = "Banco:"
        '
        'NumeroBancoLabel1
        '
        NumeroBancoLabel1.AutoSize = True
        NumeroBancoLabel1.Location = New System.Drawing.Point(355, 191)
        NumeroBancoLabel1.Name = "NumeroBancoLabel1"
        NumeroBancoLabel1.Size = New System.Drawing.Size(101, 13)
        NumeroBancoLabel1.TabIndex = 28
        NumeroBancoLabel1.Text = "Conta Corrente:"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtdataRec)
        Me.Panel1.Controls.Add(NumeroBancoLabel1)
        Me.Panel1.Controls.Add(Label4)
        Me.Panel1.Controls.Add(Me.txtCod)
        Me.Panel1.Controls.Add(Me.txtvalorPago)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtNumeroLancamento)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(AgenciaLabel1)
        Me.Panel1.Controls.Add(Me.AgenciaTextBox1)
        Me.Panel1.Controls.Add(Me.NumeroBancoTextBox1)
        Me.Panel1.Controls.Add(Me.cboBanco)
        Me.Panel1.Controls.Add(BancoLabel)
        Me.Panel1.Controls.Add(Me.Gv)
        Me.Panel1.Location = New System.Drawing.Point(6, 39)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(620, 299)
        Me.Panel1.TabIndex = 18
        '
        'txtCod
        '
        Me.txtCod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCod.Enabled = False
        Me.txtCod.Location = New System.Drawing.Point(3, 260)
        Me.txtCod.Name = "txtCod"
        Me.txtCod.Size = New System.Drawing.Size(77, 21)
        Me.txtCod.TabIndex = 26
        '
        'txtvalorPago
        '
        Me.txtvalorPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtvalorPago.Location = New System.Drawing.Point(363, 260)
        Me.txtvalorPago.Name = "txtvalorPago"
        Me.txtvalorPago.Size = New System.Drawing.Size(111, 21)
        Me.txtvalorPago.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(359, 243)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Valor Recebido:"
        '
        'txtNumeroLancamento
        '
        Me.txtNumeroLancamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumeroLancamento.Location = New System.Drawing.Point(87, 260)
        Me.txtNumeroLancamento.Name = "txtNumeroLancamento"
        Me.txtNumeroLancamento.Size = New System.Drawing.Size(263, 21)
        Me.txtNumeroLancamento.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(84, 243)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(148, 13)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Numero do Lançamento:"
        '
        'AgenciaTextBox1
        '
        Me.AgenciaTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AgenciaTextBox1.Location = New System.Drawing.Point(492, 210)
        Me.AgenciaTextBox1.Name = "AgenciaTextBox1"
        Me.AgenciaTextBox1.Size = New System.Drawing.Size(116, 21)
        Me.AgenciaTextBox1.TabIndex = 4
        '
        'NumeroBancoTextBox1
        '
        Me.NumeroBancoTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumeroBancoTextBox1.Location = New System.Drawing.Point(358, 210)
        Me.NumeroBancoTextBox1.Name = "NumeroBancoTextBox1"
        Me.NumeroBancoTextBox1.Size = New System.Drawing.Size(116, 21)
        Me.NumeroBancoTextBox1.TabIndex = 3
        '
        'cboBanco
        '
        Me.cboBanco.DisplayMember = "Banco"
        Me.cboBanco.FormattingEnabled = True
        Me.cboBanco.Location = New System.Drawing.Point(9, 210)
        Me.cboBanco.Name = "cboBanco"
        Me.cboBanco.Size = New System.Drawing.Size(341, 21)
        Me.cboBanco.TabIndex = 2
        Me.cboBanco.ValueMember = "Banco"
        '
        'Gv
        '
        Me.Gv.AllowUserToAddRows = False
        Me.Gv.AllowUserToDeleteRows = False
        Me.Gv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Gv.Location = New System.Drawing.Point(7, 4)
        Me.Gv.Name = "Gv"
        Me.Gv.ReadOnly = True
        Me.Gv.Size = New System.Drawing.Size(608, 179)
        Me.Gv.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(248, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Data:"
        Me.Label2.Visible = False
        '
        'data1
        '
        Me.data1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.data1.Location = New System.Drawing.Point(304, 12)
        Me.data1.Name = "data1"
        Me.data1.Size = New System.Drawing.Size(233, 21)
        Me.data1.TabIndex = 19
        Me.data1.Visible = False
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Image = My.Resources.Resources.wqir2020
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(537, 344)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 55)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "Voltar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = My.Resources.Resources.salvar_2020
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.Location = New System.Drawing.Point(10, 345)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(89, 54)
        Me.Button4.TabIndex = 21
        Me.Button4.Text = "Pagamento"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.lupa_20_20
        Me.Button3.Location = New System.Drawing.Point(544, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(35, 25)
        Me.Button3.TabIndex = 20
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(114, 16)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(125, 17)
        Me.CheckBox1.TabIndex = 24
        Me.CheckBox1.Text = "Buscar por Datas"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(489, 241)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(135, 13)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "Data do Recebimento:"
        '
        'txtdataRec
        '
        Me.txtdataRec.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdataRec.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtdataRec.Location = New System.Drawing.Point(492, 260)
        Me.txtdataRec.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.txtdataRec.Name = "txtdataRec"
        Me.txtdataRec.Size = New System.Drawing.Size(116, 22)
        Me.txtdataRec.TabIndex = 32
        '
        'FrmBaixarContaReceber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(633, 411)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.data1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmBaixarContaReceber"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Baixar Conta Receber"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Gv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtCod As System.Windows.Forms.TextBox
    Friend WithEvents txtvalorPago As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNumeroLancamento As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents AgenciaTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents NumeroBancoTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents cboBanco As System.Windows.Forms.ComboBox
    Friend WithEvents Gv As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents data1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtdataRec As System.Windows.Forms.DateTimePicker
End Class

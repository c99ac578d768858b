<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCadastroBanco
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCadastroBanco))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ck1 = New System.Windows.Forms.CheckBox()
        Me.txtNumeroBanco = New System.Windows.Forms.TextBox()
        Me.txtbanco = New System.Windows.Forms.ComboBox()
        Me.TXTCPF = New System.Windows.Forms.TextBox()
        Me.txtCliente = New System.Windows.Forms.TextBox()
        Me.txtContaCorrente = New System.Windows.Forms.TextBox()
        Me.txtagencia = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.gv = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbltotal = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Dim LBLCONTA As System.Windows.Forms.Label
        Dim BancoLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        LBLCONTA = New System.Windows.Forms.Label()
        BancoLabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LBLCONTA
        '
        LBLCONTA.AutoSize = True
        LBLCONTA.Location = New System.Drawing.Point(272, 151)
        LBLCONTA.Name = "LBLCONTA"
        LBLCONTA.Size = New System.Drawing.Size(171, 16)
        LBLCONTA.TabIndex = 5
        LBLCONTA.Text = "Conta Corrente + Digito:"
        '
        'BancoLabel
        '
        BancoLabel.AutoSize = True
        BancoLabel.Location = New System.Drawing.Point(109, 103)
        BancoLabel.Name = "BancoLabel"
        BancoLabel.Size = New System.Drawing.Size(116, 16)
        BancoLabel.TabIndex = 6
        BancoLabel.Text = "Nome do Banco:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(12, 151)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(141, 16)
        Label1.TabIndex = 8
        Label1.Text = "Número da Agência:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(12, 55)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(69, 16)
        Label3.TabIndex = 10
        Label3.Text = "Cedente:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(12, 5)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(87, 16)
        Label4.TabIndex = 12
        Label4.Text = "CPF / CNPJ:"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(12, 103)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(94, 16)
        Label5.TabIndex = 15
        Label5.Text = "N. do Banco:"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ck1)
        Me.Panel1.Controls.Add(Label5)
        Me.Panel1.Controls.Add(Me.txtNumeroBanco)
        Me.Panel1.Controls.Add(Me.txtbanco)
        Me.Panel1.Controls.Add(Label4)
        Me.Panel1.Controls.Add(Me.TXTCPF)
        Me.Panel1.Controls.Add(Label3)
        Me.Panel1.Controls.Add(Me.txtCliente)
        Me.Panel1.Controls.Add(Label1)
        Me.Panel1.Controls.Add(BancoLabel)
        Me.Panel1.Controls.Add(LBLCONTA)
        Me.Panel1.Controls.Add(Me.txtContaCorrente)
        Me.Panel1.Controls.Add(Me.txtagencia)
        Me.Panel1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(14, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(450, 202)
        Me.Panel1.TabIndex = 0
        '
        'ck1
        '
        Me.ck1.AutoSize = True
        Me.ck1.Location = New System.Drawing.Point(230, 25)
        Me.ck1.Name = "ck1"
        Me.ck1.Size = New System.Drawing.Size(215, 20)
        Me.ck1.TabIndex = 16
        Me.ck1.Text = "Conta Habilitada para Boleto"
        Me.ck1.UseVisualStyleBackColor = True
        '
        'txtNumeroBanco
        '
        Me.txtNumeroBanco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumeroBanco.Enabled = False
        Me.txtNumeroBanco.Location = New System.Drawing.Point(12, 123)
        Me.txtNumeroBanco.Name = "txtNumeroBanco"
        Me.txtNumeroBanco.Size = New System.Drawing.Size(94, 23)
        Me.txtNumeroBanco.TabIndex = 14
        '
        'txtbanco
        '
        Me.txtbanco.FormattingEnabled = True
        Me.txtbanco.Location = New System.Drawing.Point(112, 122)
        Me.txtbanco.Name = "txtbanco"
        Me.txtbanco.Size = New System.Drawing.Size(330, 24)
        Me.txtbanco.TabIndex = 13
        '
        'TXTCPF
        '
        Me.TXTCPF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXTCPF.Location = New System.Drawing.Point(15, 24)
        Me.TXTCPF.Name = "TXTCPF"
        Me.TXTCPF.Size = New System.Drawing.Size(210, 23)
        Me.TXTCPF.TabIndex = 11
        '
        'txtCliente
        '
        Me.txtCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCliente.Location = New System.Drawing.Point(15, 73)
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(427, 23)
        Me.txtCliente.TabIndex = 9
        '
        'txtContaCorrente
        '
        Me.txtContaCorrente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContaCorrente.Location = New System.Drawing.Point(275, 170)
        Me.txtContaCorrente.Name = "txtContaCorrente"
        Me.txtContaCorrente.Size = New System.Drawing.Size(167, 23)
        Me.txtContaCorrente.TabIndex = 0
        '
        'txtagencia
        '
        Me.txtagencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtagencia.Location = New System.Drawing.Point(12, 170)
        Me.txtagencia.Name = "txtagencia"
        Me.txtagencia.Size = New System.Drawing.Size(141, 23)
        Me.txtagencia.TabIndex = 2
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.wqir2020
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(374, 357)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(87, 62)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Voltar"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.salvar_2020
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(12, 357)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 62)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Cadastrar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'gv
        '
        Me.gv.AllowUserToAddRows = False
        Me.gv.AllowUserToDeleteRows = False
        Me.gv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gv.Location = New System.Drawing.Point(3, 4)
        Me.gv.Name = "gv"
        Me.gv.ReadOnly = True
        Me.gv.Size = New System.Drawing.Size(439, 122)
        Me.gv.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(105, 366)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Total de Itens:"
        '
        'lbltotal
        '
        Me.lbltotal.AutoSize = True
        Me.lbltotal.Location = New System.Drawing.Point(211, 366)
        Me.lbltotal.Name = "lbltotal"
        Me.lbltotal.Size = New System.Drawing.Size(0, 13)
        Me.lbltotal.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.gv)
        Me.Panel2.Location = New System.Drawing.Point(14, 220)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(447, 131)
        Me.Panel2.TabIndex = 10
        '
        'FrmCadastroBanco
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 431)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbltotal)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmCadastroBanco"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Agência e Cobrança:"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtagencia As System.Windows.Forms.TextBox
    Friend WithEvents txtContaCorrente As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gv As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbltotal As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox
    Friend WithEvents TXTCPF As System.Windows.Forms.TextBox
    Friend WithEvents txtbanco As System.Windows.Forms.ComboBox
    Friend WithEvents txtNumeroBanco As System.Windows.Forms.TextBox
    Friend WithEvents ck1 As System.Windows.Forms.CheckBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCliente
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCliente))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboStatus = New System.Windows.Forms.ComboBox()
        Me.txtResponsavel = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblrgcontato = New System.Windows.Forms.Label()
        Me.txtrgcontato = New System.Windows.Forms.TextBox()
        Me.lblcpfcontato = New System.Windows.Forms.Label()
        Me.txtcpfcontato = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtobs = New System.Windows.Forms.TextBox()
        Me.txtenderecojunto = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.lblFantasia = New System.Windows.Forms.Label()
        Me.lblmsg = New System.Windows.Forms.Label()
        Me.ChecaCNPJ = New System.Windows.Forms.CheckBox()
        Me.ChecaCPF = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtmail = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtdatanascimento = New System.Windows.Forms.DateTimePicker()
        Me.txttelefonecelular = New System.Windows.Forms.MaskedTextBox()
        Me.txttelefonecomercial = New System.Windows.Forms.MaskedTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtuf = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtcidade = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtbairro = New System.Windows.Forms.TextBox()
        Me.txtcep = New System.Windows.Forms.MaskedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCpf = New System.Windows.Forms.MaskedTextBox()
        Me.txtnome = New System.Windows.Forms.TextBox()
        Me.lblrazao = New System.Windows.Forms.Label()
        Me.lblidnumero = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.btosalvar = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboTipoCliente = New System.Windows.Forms.ComboBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.cboTipoCliente)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.cboStatus)
        Me.Panel1.Controls.Add(Me.txtResponsavel)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lblrgcontato)
        Me.Panel1.Controls.Add(Me.txtrgcontato)
        Me.Panel1.Controls.Add(Me.lblcpfcontato)
        Me.Panel1.Controls.Add(Me.txtcpfcontato)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtobs)
        Me.Panel1.Controls.Add(Me.txtenderecojunto)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.lblFantasia)
        Me.Panel1.Controls.Add(Me.ChecaCNPJ)
        Me.Panel1.Controls.Add(Me.ChecaCPF)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.txtmail)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtdatanascimento)
        Me.Panel1.Controls.Add(Me.txttelefonecelular)
        Me.Panel1.Controls.Add(Me.txttelefonecomercial)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.txtuf)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txtcidade)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtbairro)
        Me.Panel1.Controls.Add(Me.txtcep)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtCpf)
        Me.Panel1.Controls.Add(Me.txtnome)
        Me.Panel1.Controls.Add(Me.lblrazao)
        Me.Panel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(16, 13)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(676, 413)
        Me.Panel1.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(540, 13)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "Status"
        '
        'cboStatus
        '
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cboStatus.Location = New System.Drawing.Point(543, 29)
        Me.cboStatus.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(121, 21)
        Me.cboStatus.TabIndex = 4
        Me.cboStatus.Text = "Sim"
        '
        'txtResponsavel
        '
        Me.txtResponsavel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtResponsavel.Location = New System.Drawing.Point(7, 166)
        Me.txtResponsavel.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtResponsavel.Name = "txtResponsavel"
        Me.txtResponsavel.Size = New System.Drawing.Size(432, 21)
        Me.txtResponsavel.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(4, 149)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(156, 13)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "Responsável da Empresa:"
        '
        'lblrgcontato
        '
        Me.lblrgcontato.AutoSize = True
        Me.lblrgcontato.ForeColor = System.Drawing.Color.White
        Me.lblrgcontato.Location = New System.Drawing.Point(447, 149)
        Me.lblrgcontato.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblrgcontato.Name = "lblrgcontato"
        Me.lblrgcontato.Size = New System.Drawing.Size(47, 13)
        Me.lblrgcontato.TabIndex = 42
        Me.lblrgcontato.Text = "Cargo:"
        '
        'txtrgcontato
        '
        Me.txtrgcontato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrgcontato.Location = New System.Drawing.Point(447, 166)
        Me.txtrgcontato.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtrgcontato.Name = "txtrgcontato"
        Me.txtrgcontato.Size = New System.Drawing.Size(217, 21)
        Me.txtrgcontato.TabIndex = 9
        '
        'lblcpfcontato
        '
        Me.lblcpfcontato.AutoSize = True
        Me.lblcpfcontato.ForeColor = System.Drawing.Color.White
        Me.lblcpfcontato.Location = New System.Drawing.Point(447, 106)
        Me.lblcpfcontato.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblcpfcontato.Name = "lblcpfcontato"
        Me.lblcpfcontato.Size = New System.Drawing.Size(65, 13)
        Me.lblcpfcontato.TabIndex = 40
        Me.lblcpfcontato.Text = "Atividade:"
        '
        'txtcpfcontato
        '
        Me.txtcpfcontato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtcpfcontato.Location = New System.Drawing.Point(447, 123)
        Me.txtcpfcontato.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtcpfcontato.MaxLength = 49
        Me.txtcpfcontato.Name = "txtcpfcontato"
        Me.txtcpfcontato.Size = New System.Drawing.Size(217, 21)
        Me.txtcpfcontato.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(4, 326)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "Obs:"
        '
        'txtobs
        '
        Me.txtobs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtobs.Location = New System.Drawing.Point(3, 344)
        Me.txtobs.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtobs.MaxLength = 255
        Me.txtobs.Multiline = True
        Me.txtobs.Name = "txtobs"
        Me.txtobs.Size = New System.Drawing.Size(666, 60)
        Me.txtobs.TabIndex = 17
        '
        'txtenderecojunto
        '
        Me.txtenderecojunto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtenderecojunto.Location = New System.Drawing.Point(6, 204)
        Me.txtenderecojunto.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtenderecojunto.Name = "txtenderecojunto"
        Me.txtenderecojunto.Size = New System.Drawing.Size(658, 21)
        Me.txtenderecojunto.TabIndex = 10
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(7, 122)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(433, 21)
        Me.TextBox1.TabIndex = 6
        '
        'lblFantasia
        '
        Me.lblFantasia.AutoSize = True
        Me.lblFantasia.ForeColor = System.Drawing.Color.White
        Me.lblFantasia.Location = New System.Drawing.Point(2, 106)
        Me.lblFantasia.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFantasia.Name = "lblFantasia"
        Me.lblFantasia.Size = New System.Drawing.Size(40, 13)
        Me.lblFantasia.TabIndex = 35
        Me.lblFantasia.Text = "NOME"
        '
        'lblmsg
        '
        Me.lblmsg.AutoSize = True
        Me.lblmsg.Location = New System.Drawing.Point(552, 433)
        Me.lblmsg.Name = "lblmsg"
        Me.lblmsg.Size = New System.Drawing.Size(0, 14)
        Me.lblmsg.TabIndex = 34
        '
        'ChecaCNPJ
        '
        Me.ChecaCNPJ.AutoSize = True
        Me.ChecaCNPJ.Checked = True
        Me.ChecaCNPJ.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChecaCNPJ.ForeColor = System.Drawing.Color.White
        Me.ChecaCNPJ.Location = New System.Drawing.Point(107, 15)
        Me.ChecaCNPJ.Name = "ChecaCNPJ"
        Me.ChecaCNPJ.Size = New System.Drawing.Size(55, 17)
        Me.ChecaCNPJ.TabIndex = 33
        Me.ChecaCNPJ.Text = "CNPJ"
        Me.ChecaCNPJ.UseVisualStyleBackColor = True
        '
        'ChecaCPF
        '
        Me.ChecaCPF.AutoSize = True
        Me.ChecaCPF.ForeColor = System.Drawing.Color.White
        Me.ChecaCPF.Location = New System.Drawing.Point(4, 15)
        Me.ChecaCPF.Name = "ChecaCPF"
        Me.ChecaCPF.Size = New System.Drawing.Size(48, 17)
        Me.ChecaCPF.TabIndex = 32
        Me.ChecaCPF.Text = "CPF"
        Me.ChecaCPF.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(317, 284)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 13)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "E-mail:"
        '
        'txtmail
        '
        Me.txtmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtmail.Location = New System.Drawing.Point(321, 301)
        Me.txtmail.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtmail.Name = "txtmail"
        Me.txtmail.Size = New System.Drawing.Size(348, 21)
        Me.txtmail.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(374, 15)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 13)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Data de Entrada:"
        '
        'txtdatanascimento
        '
        Me.txtdatanascimento.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdatanascimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtdatanascimento.Location = New System.Drawing.Point(372, 30)
        Me.txtdatanascimento.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtdatanascimento.Name = "txtdatanascimento"
        Me.txtdatanascimento.Size = New System.Drawing.Size(163, 23)
        Me.txtdatanascimento.TabIndex = 3
        '
        'txttelefonecelular
        '
        Me.txttelefonecelular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txttelefonecelular.Location = New System.Drawing.Point(137, 301)
        Me.txttelefonecelular.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txttelefonecelular.Name = "txttelefonecelular"
        Me.txttelefonecelular.Size = New System.Drawing.Size(173, 21)
        Me.txttelefonecelular.TabIndex = 15
        '
        'txttelefonecomercial
        '
        Me.txttelefonecomercial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txttelefonecomercial.Location = New System.Drawing.Point(4, 301)
        Me.txttelefonecomercial.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txttelefonecomercial.Name = "txttelefonecomercial"
        Me.txttelefonecomercial.Size = New System.Drawing.Size(125, 21)
        Me.txttelefonecomercial.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(133, 284)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(71, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Telefone 2:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(0, 284)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Telefone 1:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(593, 234)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(26, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "UF:"
        '
        'txtuf
        '
        Me.txtuf.FormattingEnabled = True
        Me.txtuf.Location = New System.Drawing.Point(594, 250)
        Me.txtuf.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtuf.Name = "txtuf"
        Me.txtuf.Size = New System.Drawing.Size(75, 21)
        Me.txtuf.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(318, 234)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Cidade:"
        '
        'txtcidade
        '
        Me.txtcidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtcidade.Location = New System.Drawing.Point(318, 251)
        Me.txtcidade.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtcidade.Name = "txtcidade"
        Me.txtcidade.Size = New System.Drawing.Size(268, 21)
        Me.txtcidade.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(4, 234)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Bairro:"
        '
        'txtbairro
        '
        Me.txtbairro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtbairro.Location = New System.Drawing.Point(4, 251)
        Me.txtbairro.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtbairro.Name = "txtbairro"
        Me.txtbairro.Size = New System.Drawing.Size(306, 21)
        Me.txtbairro.TabIndex = 11
        '
        'txtcep
        '
        Me.txtcep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtcep.Location = New System.Drawing.Point(573, 73)
        Me.txtcep.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtcep.Mask = "#####-###"
        Me.txtcep.Name = "txtcep"
        Me.txtcep.Size = New System.Drawing.Size(86, 21)
        Me.txtcep.TabIndex = 5
        Me.txtcep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(573, 58)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "CEP:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(4, 188)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Endereço:"
        '
        'txtCpf
        '
        Me.txtCpf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCpf.Location = New System.Drawing.Point(4, 32)
        Me.txtCpf.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtCpf.Name = "txtCpf"
        Me.txtCpf.Size = New System.Drawing.Size(200, 21)
        Me.txtCpf.TabIndex = 1
        '
        'txtnome
        '
        Me.txtnome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtnome.Location = New System.Drawing.Point(4, 75)
        Me.txtnome.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtnome.Name = "txtnome"
        Me.txtnome.Size = New System.Drawing.Size(561, 21)
        Me.txtnome.TabIndex = 5
        '
        'lblrazao
        '
        Me.lblrazao.AutoSize = True
        Me.lblrazao.ForeColor = System.Drawing.Color.White
        Me.lblrazao.Location = New System.Drawing.Point(0, 58)
        Me.lblrazao.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblrazao.Name = "lblrazao"
        Me.lblrazao.Size = New System.Drawing.Size(45, 13)
        Me.lblrazao.TabIndex = 0
        Me.lblrazao.Text = "Nome:"
        '
        'lblidnumero
        '
        Me.lblidnumero.AutoSize = True
        Me.lblidnumero.Location = New System.Drawing.Point(6, 473)
        Me.lblidnumero.Name = "lblidnumero"
        Me.lblidnumero.Size = New System.Drawing.Size(0, 14)
        Me.lblidnumero.TabIndex = 19
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.Color.White
        Me.CheckBox1.Location = New System.Drawing.Point(16, 428)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(165, 18)
        Me.CheckBox1.TabIndex = 22
        Me.CheckBox1.Text = "Integrar MS OUTLOOK"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'btosalvar
        '
        Me.btosalvar.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btosalvar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btosalvar.Image = My.Resources.Resources.salvar_2020
        Me.btosalvar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btosalvar.Location = New System.Drawing.Point(97, 452)
        Me.btosalvar.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btosalvar.Name = "btosalvar"
        Me.btosalvar.Size = New System.Drawing.Size(100, 66)
        Me.btosalvar.TabIndex = 18
        Me.btosalvar.Text = "Salvar"
        Me.btosalvar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btosalvar.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Image = My.Resources.Resources.wqir2020
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(560, 453)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 67)
        Me.Button2.TabIndex = 19
        Me.Button2.Text = "Voltar"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Image = My.Resources.Resources.salvar_2020
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(97, 452)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(92, 66)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "Cadastrar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(209, 14)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Tipo"
        '
        'cboTipoCliente
        '
        Me.cboTipoCliente.FormattingEnabled = True
        Me.cboTipoCliente.Items.AddRange(New Object() {"Prospecção", "Leads", "Clientes"})
        Me.cboTipoCliente.Location = New System.Drawing.Point(212, 30)
        Me.cboTipoCliente.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cboTipoCliente.Name = "cboTipoCliente"
        Me.cboTipoCliente.Size = New System.Drawing.Size(121, 21)
        Me.cboTipoCliente.TabIndex = 2
        Me.cboTipoCliente.Text = "Clientes"
        '
        'FrmCliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(700, 527)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.lblidnumero)
        Me.Controls.Add(Me.btosalvar)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblmsg)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "FrmCliente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Cliente"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txttelefonecelular As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txttelefonecomercial As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtuf As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtcidade As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtbairro As System.Windows.Forms.TextBox
    Friend WithEvents txtcep As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCpf As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtnome As System.Windows.Forms.TextBox
    Friend WithEvents lblrazao As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtdatanascimento As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtmail As System.Windows.Forms.TextBox
    Friend WithEvents lblmsg As System.Windows.Forms.Label
    Friend WithEvents ChecaCNPJ As System.Windows.Forms.CheckBox
    Friend WithEvents ChecaCPF As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lblFantasia As System.Windows.Forms.Label
    Friend WithEvents txtenderecojunto As System.Windows.Forms.TextBox
    Friend WithEvents lblrgcontato As System.Windows.Forms.Label
    Friend WithEvents txtrgcontato As System.Windows.Forms.TextBox
    Friend WithEvents lblcpfcontato As System.Windows.Forms.Label
    Friend WithEvents txtcpfcontato As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtobs As System.Windows.Forms.TextBox
    Friend WithEvents btosalvar As System.Windows.Forms.Button
    Friend WithEvents lblidnumero As System.Windows.Forms.Label
    Friend WithEvents txtResponsavel As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents cboTipoCliente As ComboBox
End Class

Imports System.Drawing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCadastraMKT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCadastraMKT))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txttelefone2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txttelefone1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtResponsavel = New System.Windows.Forms.TextBox()
        Me.cboCliente = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rd1 = New System.Windows.Forms.RadioButton()
        Me.rd2 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtatendimento = New System.Windows.Forms.TextBox()
        Me.txtdata = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chRetorno = New System.Windows.Forms.CheckBox()
        Me.data1 = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtobs = New System.Windows.Forms.TextBox()
        Me.btosalvar = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.rd3 = New System.Windows.Forms.RadioButton()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txttelefone2)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txttelefone1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtResponsavel)
        Me.Panel1.Controls.Add(Me.cboCliente)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Location = New System.Drawing.Point(7, 47)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(494, 163)
        Me.Panel1.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(327, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Telefone 2:"
        '
        'txttelefone2
        '
        Me.txttelefone2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txttelefone2.Location = New System.Drawing.Point(330, 126)
        Me.txttelefone2.Name = "txttelefone2"
        Me.txttelefone2.Size = New System.Drawing.Size(155, 21)
        Me.txttelefone2.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(165, 109)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Telefone:"
        '
        'txttelefone1
        '
        Me.txttelefone1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txttelefone1.Location = New System.Drawing.Point(168, 126)
        Me.txttelefone1.Name = "txttelefone1"
        Me.txttelefone1.Size = New System.Drawing.Size(155, 21)
        Me.txttelefone1.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(7, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Contato Neste Momento:"
        '
        'txtResponsavel
        '
        Me.txtResponsavel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtResponsavel.Location = New System.Drawing.Point(6, 126)
        Me.txtResponsavel.Name = "txtResponsavel"
        Me.txtResponsavel.Size = New System.Drawing.Size(155, 21)
        Me.txtResponsavel.TabIndex = 4
        '
        'cboCliente
        '
        Me.cboCliente.FormattingEnabled = True
        Me.cboCliente.ItemHeight = 13
        Me.cboCliente.Location = New System.Drawing.Point(6, 81)
        Me.cboCliente.Name = "cboCliente"
        Me.cboCliente.Size = New System.Drawing.Size(412, 21)
        Me.cboCliente.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Selecione o Cliente:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(154, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Selecione tipo de Cliente:"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.rd3)
        Me.Panel3.Controls.Add(Me.rd1)
        Me.Panel3.Controls.Add(Me.rd2)
        Me.Panel3.Location = New System.Drawing.Point(10, 27)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(475, 29)
        Me.Panel3.TabIndex = 10
        '
        'rd1
        '
        Me.rd1.AutoSize = True
        Me.rd1.Location = New System.Drawing.Point(169, 5)
        Me.rd1.Name = "rd1"
        Me.rd1.Size = New System.Drawing.Size(144, 17)
        Me.rd1.TabIndex = 3
        Me.rd1.Text = "Contatos do Sistema"
        Me.rd1.UseVisualStyleBackColor = True
        '
        'rd2
        '
        Me.rd2.AutoSize = True
        Me.rd2.Checked = True
        Me.rd2.Location = New System.Drawing.Point(41, 5)
        Me.rd2.Name = "rd2"
        Me.rd2.Size = New System.Drawing.Size(108, 17)
        Me.rd2.TabIndex = 2
        Me.rd2.TabStop = True
        Me.rd2.Text = "Cliente Efetivo"
        Me.rd2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Atendimento:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(378, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Data Atendimento:"
        '
        'txtatendimento
        '
        Me.txtatendimento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtatendimento.Location = New System.Drawing.Point(7, 23)
        Me.txtatendimento.Name = "txtatendimento"
        Me.txtatendimento.Size = New System.Drawing.Size(162, 21)
        Me.txtatendimento.TabIndex = 15
        '
        'txtdata
        '
        Me.txtdata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtdata.Location = New System.Drawing.Point(376, 23)
        Me.txtdata.Name = "txtdata"
        Me.txtdata.Size = New System.Drawing.Size(117, 21)
        Me.txtdata.TabIndex = 17
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.chRetorno)
        Me.Panel2.Controls.Add(Me.data1)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.txtobs)
        Me.Panel2.Location = New System.Drawing.Point(7, 216)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(494, 145)
        Me.Panel2.TabIndex = 41
        '
        'chRetorno
        '
        Me.chRetorno.AutoSize = True
        Me.chRetorno.Location = New System.Drawing.Point(228, 115)
        Me.chRetorno.Name = "chRetorno"
        Me.chRetorno.Size = New System.Drawing.Size(140, 17)
        Me.chRetorno.TabIndex = 6
        Me.chRetorno.Text = "Retorno do contato:"
        Me.chRetorno.UseVisualStyleBackColor = True
        '
        'data1
        '
        Me.data1.Enabled = False
        Me.data1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.data1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.data1.Location = New System.Drawing.Point(375, 111)
        Me.data1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.data1.Name = "data1"
        Me.data1.Size = New System.Drawing.Size(110, 22)
        Me.data1.TabIndex = 43
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(7, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "Obs:"
        '
        'txtobs
        '
        Me.txtobs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtobs.Location = New System.Drawing.Point(6, 19)
        Me.txtobs.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtobs.MaxLength = 255
        Me.txtobs.Multiline = True
        Me.txtobs.Name = "txtobs"
        Me.txtobs.Size = New System.Drawing.Size(479, 91)
        Me.txtobs.TabIndex = 5
        '
        'btosalvar
        '
        Me.btosalvar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btosalvar.Image = My.Resources.Resources.salvar_2020
        Me.btosalvar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btosalvar.Location = New System.Drawing.Point(7, 367)
        Me.btosalvar.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btosalvar.Name = "btosalvar"
        Me.btosalvar.Size = New System.Drawing.Size(100, 66)
        Me.btosalvar.TabIndex = 7
        Me.btosalvar.Text = "Salvar"
        Me.btosalvar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btosalvar.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Image = My.Resources.Resources.wqir2020
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(401, 367)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 67)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Voltar"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources._2020
        Me.Button1.Location = New System.Drawing.Point(424, 81)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(61, 39)
        Me.Button1.TabIndex = 20
        Me.Button1.UseVisualStyleBackColor = True
        '
        'rd3
        '
        Me.rd3.AutoSize = True
        Me.rd3.Location = New System.Drawing.Point(357, 5)
        Me.rd3.Name = "rd3"
        Me.rd3.Size = New System.Drawing.Size(58, 17)
        Me.rd3.TabIndex = 4
        Me.rd3.Text = "Leads"
        Me.rd3.UseVisualStyleBackColor = True
        '
        'FrmCadastraMKT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(510, 438)
        Me.Controls.Add(Me.btosalvar)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.txtdata)
        Me.Controls.Add(Me.txtatendimento)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmCadastraMKT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MKT"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rd2 As System.Windows.Forms.RadioButton
    Friend WithEvents cboCliente As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtResponsavel As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtatendimento As System.Windows.Forms.TextBox
    Friend WithEvents txtdata As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtobs As System.Windows.Forms.TextBox
    Friend WithEvents data1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chRetorno As System.Windows.Forms.CheckBox
    Friend WithEvents btosalvar As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txttelefone1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txttelefone2 As System.Windows.Forms.TextBox
    Friend WithEvents rd1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents rd3 As System.Windows.Forms.RadioButton
End Class

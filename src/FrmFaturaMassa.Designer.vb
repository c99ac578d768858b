<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFaturaMassa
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
        Me.gvCliente = New System.Windows.Forms.DataGridView()
        Me.ckNome = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txttarifa2 = New System.Windows.Forms.TextBox()
        Me.cbomes = New System.Windows.Forms.ComboBox()
        Dim Label10 As System.Windows.Forms.Label
        Label10 = New System.Windows.Forms.Label()
        CType(Me.gvCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Location = New System.Drawing.Point(10, 210)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(60, 13)
        Label10.TabIndex = 45
        Label10.Text = "Mês Ref.:"
        '
        'gvCliente
        '
        Me.gvCliente.AllowUserToAddRows = False
        Me.gvCliente.AllowUserToDeleteRows = False
        Me.gvCliente.AllowUserToResizeColumns = False
        Me.gvCliente.AllowUserToResizeRows = False
        Me.gvCliente.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvCliente.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ckNome})
        Me.gvCliente.Location = New System.Drawing.Point(14, 12)
        Me.gvCliente.Name = "gvCliente"
        Me.gvCliente.Size = New System.Drawing.Size(408, 185)
        Me.gvCliente.TabIndex = 40
        '
        'ckNome
        '
        Me.ckNome.HeaderText = ""
        Me.ckNome.Name = "ckNome"
        Me.ckNome.Width = 30
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(119, 211)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 13)
        Me.Label11.TabIndex = 42
        Me.Label11.Text = "Tarifa:"
        '
        'txttarifa2
        '
        Me.txttarifa2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txttarifa2.Location = New System.Drawing.Point(124, 227)
        Me.txttarifa2.Name = "txttarifa2"
        Me.txttarifa2.Size = New System.Drawing.Size(75, 21)
        Me.txttarifa2.TabIndex = 43
        '
        'cbomes
        '
        Me.cbomes.FormattingEnabled = True
        Me.cbomes.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.cbomes.Location = New System.Drawing.Point(14, 227)
        Me.cbomes.Name = "cbomes"
        Me.cbomes.Size = New System.Drawing.Size(87, 21)
        Me.cbomes.TabIndex = 44
        '
        'FrmFaturaMassa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(985, 434)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txttarifa2)
        Me.Controls.Add(Me.cbomes)
        Me.Controls.Add(Label10)
        Me.Controls.Add(Me.gvCliente)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FrmFaturaMassa"
        Me.Text = "Fatura em Massa"
        CType(Me.gvCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gvCliente As System.Windows.Forms.DataGridView
    Friend WithEvents ckNome As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txttarifa2 As System.Windows.Forms.TextBox
    Friend WithEvents cbomes As System.Windows.Forms.ComboBox
End Class

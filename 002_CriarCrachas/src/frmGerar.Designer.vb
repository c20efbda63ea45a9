<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGerar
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
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGerar))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.lbEmpresaf = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmdImprimir = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbBarras = New System.Windows.Forms.Label()
        Me.ImLogo = New System.Windows.Forms.PictureBox()
        Me.lbFuncionariof = New System.Windows.Forms.Label()
        Me.lbDocs = New System.Windows.Forms.Label()
        Me.ImFoto = New System.Windows.Forms.PictureBox()
        Me.lbMatricula = New System.Windows.Forms.Label()
        Me.lbFuncionariov = New System.Windows.Forms.Label()
        Me.lbEmpresav = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Matriz = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cmdSalvar = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Matriz.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbEmpresaf
        '
        Me.lbEmpresaf.BackColor = System.Drawing.Color.Transparent
        Me.lbEmpresaf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEmpresaf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbEmpresaf.Location = New System.Drawing.Point(2, 55)
        Me.lbEmpresaf.Name = "lbEmpresaf"
        Me.lbEmpresaf.Size = New System.Drawing.Size(186, 47)
        Me.lbEmpresaf.TabIndex = 0
        Me.lbEmpresaf.Text = "empresa frente"
        Me.lbEmpresaf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Location = New System.Drawing.Point(3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(378, 278)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'cmdImprimir
        '
        Me.cmdImprimir.Image = CType(resources.GetObject("cmdImprimir.Image"), System.Drawing.Image)
        Me.cmdImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdImprimir.Location = New System.Drawing.Point(12, 16)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.Size = New System.Drawing.Size(85, 40)
        Me.cmdImprimir.TabIndex = 0
        Me.cmdImprimir.Text = "&Imprimir"
        Me.cmdImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdImprimir, "Imprime o Cracha")
        Me.cmdImprimir.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Location = New System.Drawing.Point(35, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(378, 278)
        Me.Panel1.TabIndex = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.lbBarras)
        Me.GroupBox2.Controls.Add(Me.ImLogo)
        Me.GroupBox2.Controls.Add(Me.lbFuncionariof)
        Me.GroupBox2.Controls.Add(Me.lbDocs)
        Me.GroupBox2.Controls.Add(Me.ImFoto)
        Me.GroupBox2.Controls.Add(Me.lbMatricula)
        Me.GroupBox2.Controls.Add(Me.lbEmpresaf)
        Me.GroupBox2.Controls.Add(Me.lbFuncionariov)
        Me.GroupBox2.Controls.Add(Me.lbEmpresav)
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(378, 278)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        '
        'lbBarras
        '
        Me.lbBarras.BackColor = System.Drawing.Color.Transparent
        Me.lbBarras.Font = New System.Drawing.Font("Code 2/5 Interleaved", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBarras.Location = New System.Drawing.Point(192, 216)
        Me.lbBarras.Name = "lbBarras"
        Me.lbBarras.Size = New System.Drawing.Size(180, 57)
        Me.lbBarras.TabIndex = 11
        Me.lbBarras.Text = "Codigo barras"
        Me.lbBarras.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImLogo
        '
        Me.ImLogo.Location = New System.Drawing.Point(114, 10)
        Me.ImLogo.Name = "ImLogo"
        Me.ImLogo.Size = New System.Drawing.Size(72, 44)
        Me.ImLogo.TabIndex = 6
        Me.ImLogo.TabStop = False
        '
        'lbFuncionariof
        '
        Me.lbFuncionariof.BackColor = System.Drawing.Color.Transparent
        Me.lbFuncionariof.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFuncionariof.Location = New System.Drawing.Point(6, 222)
        Me.lbFuncionariof.Name = "lbFuncionariof"
        Me.lbFuncionariof.Size = New System.Drawing.Size(183, 52)
        Me.lbFuncionariof.TabIndex = 8
        Me.lbFuncionariof.Text = "Funcionario frente"
        Me.lbFuncionariof.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbDocs
        '
        Me.lbDocs.BackColor = System.Drawing.Color.Transparent
        Me.lbDocs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDocs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbDocs.Location = New System.Drawing.Point(190, 43)
        Me.lbDocs.Name = "lbDocs"
        Me.lbDocs.Size = New System.Drawing.Size(182, 28)
        Me.lbDocs.TabIndex = 10
        Me.lbDocs.Text = "rg e cpf funcionario"
        Me.lbDocs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImFoto
        '
        Me.ImFoto.Location = New System.Drawing.Point(47, 105)
        Me.ImFoto.Name = "ImFoto"
        Me.ImFoto.Size = New System.Drawing.Size(105, 116)
        Me.ImFoto.TabIndex = 7
        Me.ImFoto.TabStop = False
        '
        'lbMatricula
        '
        Me.lbMatricula.BackColor = System.Drawing.Color.Transparent
        Me.lbMatricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMatricula.Location = New System.Drawing.Point(192, 195)
        Me.lbMatricula.Name = "lbMatricula"
        Me.lbMatricula.Size = New System.Drawing.Size(180, 15)
        Me.lbMatricula.TabIndex = 10
        Me.lbMatricula.Text = "matricula"
        Me.lbMatricula.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFuncionariov
        '
        Me.lbFuncionariov.BackColor = System.Drawing.Color.Transparent
        Me.lbFuncionariov.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFuncionariov.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbFuncionariov.Location = New System.Drawing.Point(192, 5)
        Me.lbFuncionariov.Name = "lbFuncionariov"
        Me.lbFuncionariov.Size = New System.Drawing.Size(181, 28)
        Me.lbFuncionariov.TabIndex = 9
        Me.lbFuncionariov.Text = "Funcionario Verso"
        Me.lbFuncionariov.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbEmpresav
        '
        Me.lbEmpresav.BackColor = System.Drawing.Color.Transparent
        Me.lbEmpresav.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEmpresav.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbEmpresav.Location = New System.Drawing.Point(190, 86)
        Me.lbEmpresav.Name = "lbEmpresav"
        Me.lbEmpresav.Size = New System.Drawing.Size(184, 95)
        Me.lbEmpresav.TabIndex = 10
        Me.lbEmpresav.Text = "Empresa verso"
        Me.lbEmpresav.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Location = New System.Drawing.Point(189, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(2, 275)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(47, 3)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(65, 20)
        Me.NumericUpDown1.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.NumericUpDown1, "Aumenta ou diminui o zoom")
        '
        'Matriz
        '
        Me.Matriz.Controls.Add(Me.Panel1)
        Me.Matriz.Location = New System.Drawing.Point(22, 347)
        Me.Matriz.Name = "Matriz"
        Me.Matriz.Size = New System.Drawing.Size(307, 10)
        Me.Matriz.TabIndex = 8
        Me.Matriz.TabStop = False
        Me.Matriz.Text = "Origem da imagem do cracha"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel3)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(538, 36)
        Me.FlowLayoutPanel1.TabIndex = 9
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.NumericUpDown1)
        Me.Panel3.Location = New System.Drawing.Point(407, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(128, 30)
        Me.Panel3.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Zoom"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cmdSalvar)
        Me.Panel4.Controls.Add(Me.cmdImprimir)
        Me.Panel4.Location = New System.Drawing.Point(10, 101)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(102, 117)
        Me.Panel4.TabIndex = 10
        '
        'cmdSalvar
        '
        Me.cmdSalvar.Image = CType(resources.GetObject("cmdSalvar.Image"), System.Drawing.Image)
        Me.cmdSalvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSalvar.Location = New System.Drawing.Point(11, 63)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(85, 40)
        Me.cmdSalvar.TabIndex = 2
        Me.cmdSalvar.Text = "&Salvar"
        Me.cmdSalvar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdSalvar, "Exporta o Cracha em uma arquivo JPG")
        Me.cmdSalvar.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Location = New System.Drawing.Point(129, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(399, 303)
        Me.Panel2.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.Panel2, "Visualização do cracha")
        Me.ToolTip1.IsBalloon = True
        '
        'frmGerar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 357)
        Me.Controls.Add(Me.Matriz)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmGerar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Visualizar cracha"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImFoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Matriz.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents lbEmpresaf As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdImprimir As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ImLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lbFuncionariof As System.Windows.Forms.Label
    Friend WithEvents ImFoto As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbFuncionariov As System.Windows.Forms.Label
    Friend WithEvents lbBarras As System.Windows.Forms.Label
    Friend WithEvents lbMatricula As System.Windows.Forms.Label
    Friend WithEvents lbEmpresav As System.Windows.Forms.Label
    Friend WithEvents lbDocs As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Matriz As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents cmdSalvar As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class

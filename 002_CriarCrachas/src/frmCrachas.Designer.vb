<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCrachas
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCrachas))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbFoto = New System.Windows.Forms.Label()
        Me.txtCPF = New System.Windows.Forms.MaskedTextBox()
        Me.cmdFoto = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmdNova = New System.Windows.Forms.Button()
        Me.cboEmpresa = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtEmissor = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtRG = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNome = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.gridFuncionarios = New System.Windows.Forms.DataGridView()
        Me.Filtro = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdOu1 = New System.Windows.Forms.RadioButton()
        Me.rdE1 = New System.Windows.Forms.RadioButton()
        Me.cboOperador2 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CboOperador1 = New System.Windows.Forms.ComboBox()
        Me.cboCampo1 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdLimpa = New System.Windows.Forms.Button()
        Me.ImgBotoes = New System.Windows.Forms.ImageList(Me.components)
        Me.txtFiltro1 = New System.Windows.Forms.TextBox()
        Me.cmdAplica = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtFiltro2 = New System.Windows.Forms.TextBox()
        Me.cbocampo2 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmdSalvar = New System.Windows.Forms.Button()
        Me.cmdAlterar = New System.Windows.Forms.Button()
        Me.cmdPrimeiro = New System.Windows.Forms.Button()
        Me.cmdProximo = New System.Windows.Forms.Button()
        Me.cmdAnterior = New System.Windows.Forms.Button()
        Me.cmdUltimo = New System.Windows.Forms.Button()
        Me.cmdNovo = New System.Windows.Forms.Button()
        Me.lbPosicao = New System.Windows.Forms.Label()
        Me.lbMsg = New System.Windows.Forms.Label()
        Me.ImgPadroes = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdCancelar = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CrachasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NovoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlterarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcluirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancelarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.GerarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.SairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmpresasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastrosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.NovaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SobreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdGerar = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.cmdExcluir = New System.Windows.Forms.Button()
        Me.cmdFiltro = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.gridFuncionarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Filtro.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbFoto)
        Me.GroupBox2.Controls.Add(Me.txtCPF)
        Me.GroupBox2.Controls.Add(Me.cmdFoto)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.cmdNova)
        Me.GroupBox2.Controls.Add(Me.cboEmpresa)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtEmissor)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtRG)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtCodigo)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtNome)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 29)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(536, 185)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Funcionario"
        '
        'lbFoto
        '
        Me.lbFoto.AutoSize = True
        Me.lbFoto.Location = New System.Drawing.Point(17, 170)
        Me.lbFoto.Name = "lbFoto"
        Me.lbFoto.Size = New System.Drawing.Size(107, 15)
        Me.lbFoto.TabIndex = 15
        Me.lbFoto.Text = "arquivo com a foto"
        '
        'txtCPF
        '
        Me.txtCPF.Location = New System.Drawing.Point(10, 93)
        Me.txtCPF.Mask = "000.000.000-00"
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.Size = New System.Drawing.Size(97, 21)
        Me.txtCPF.TabIndex = 2
        Me.txtCPF.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.ToolTip1.SetToolTip(Me.txtCPF, "CPF do funcionário")
        '
        'cmdFoto
        '
        Me.cmdFoto.Image = CType(resources.GetObject("cmdFoto.Image"), System.Drawing.Image)
        Me.cmdFoto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdFoto.Location = New System.Drawing.Point(419, 145)
        Me.cmdFoto.Name = "cmdFoto"
        Me.cmdFoto.Size = New System.Drawing.Size(85, 40)
        Me.cmdFoto.TabIndex = 7
        Me.cmdFoto.Text = "Fot&o"
        Me.cmdFoto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdFoto, "Foto do funcionário")
        Me.cmdFoto.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(396, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(125, 133)
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'cmdNova
        '
        Me.cmdNova.Image = CType(resources.GetObject("cmdNova.Image"), System.Drawing.Image)
        Me.cmdNova.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNova.Location = New System.Drawing.Point(291, 120)
        Me.cmdNova.Name = "cmdNova"
        Me.cmdNova.Size = New System.Drawing.Size(85, 40)
        Me.cmdNova.TabIndex = 6
        Me.cmdNova.Text = "N&ova"
        Me.cmdNova.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdNova, "Abre o cadastro de empresas")
        Me.cmdNova.UseVisualStyleBackColor = True
        '
        'cboEmpresa
        '
        Me.cboEmpresa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmpresa.FormattingEnabled = True
        Me.cboEmpresa.Location = New System.Drawing.Point(70, 122)
        Me.cboEmpresa.Name = "cboEmpresa"
        Me.cboEmpresa.Size = New System.Drawing.Size(200, 23)
        Me.cboEmpresa.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.cboEmpresa, "Empresa/filial que o funcionário faz parte")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 127)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 15)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Empresa"
        '
        'txtEmissor
        '
        Me.txtEmissor.Location = New System.Drawing.Point(234, 93)
        Me.txtEmissor.Name = "txtEmissor"
        Me.txtEmissor.Size = New System.Drawing.Size(101, 21)
        Me.txtEmissor.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtEmissor, "Orgão de emissão do RG")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(259, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Emissor"
        '
        'txtRG
        '
        Me.txtRG.Location = New System.Drawing.Point(121, 93)
        Me.txtRG.Name = "txtRG"
        Me.txtRG.Size = New System.Drawing.Size(97, 21)
        Me.txtRG.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtRG, "RG do Funcionário")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(157, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "RG"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(43, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "CPF"
        '
        'txtCodigo
        '
        Me.txtCodigo.Location = New System.Drawing.Point(70, 24)
        Me.txtCodigo.MaxLength = 6
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(68, 21)
        Me.txtCodigo.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtCodigo, "Matricula do Funcionário")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Matricula"
        '
        'txtNome
        '
        Me.txtNome.Location = New System.Drawing.Point(70, 51)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(306, 21)
        Me.txtNome.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtNome, "Nome do funcionário")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(23, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Nome"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.gridFuncionarios)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 220)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(436, 231)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Funcionarios cadastrados"
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "Funcionários cadastrados")
        '
        'gridFuncionarios
        '
        Me.gridFuncionarios.AllowUserToAddRows = False
        Me.gridFuncionarios.AllowUserToDeleteRows = False
        Me.gridFuncionarios.AllowUserToResizeRows = False
        Me.gridFuncionarios.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.gridFuncionarios.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gridFuncionarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridFuncionarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridFuncionarios.Location = New System.Drawing.Point(3, 17)
        Me.gridFuncionarios.Name = "gridFuncionarios"
        Me.gridFuncionarios.ReadOnly = True
        Me.gridFuncionarios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridFuncionarios.Size = New System.Drawing.Size(430, 211)
        Me.gridFuncionarios.TabIndex = 30
        '
        'Filtro
        '
        Me.Filtro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Filtro.Controls.Add(Me.Panel1)
        Me.Filtro.Controls.Add(Me.cboOperador2)
        Me.Filtro.Controls.Add(Me.Label1)
        Me.Filtro.Controls.Add(Me.CboOperador1)
        Me.Filtro.Controls.Add(Me.cboCampo1)
        Me.Filtro.Controls.Add(Me.Label7)
        Me.Filtro.Controls.Add(Me.cmdLimpa)
        Me.Filtro.Controls.Add(Me.txtFiltro1)
        Me.Filtro.Controls.Add(Me.cmdAplica)
        Me.Filtro.Controls.Add(Me.Label9)
        Me.Filtro.Controls.Add(Me.txtFiltro2)
        Me.Filtro.Controls.Add(Me.cbocampo2)
        Me.Filtro.Controls.Add(Me.Label10)
        Me.Filtro.Location = New System.Drawing.Point(53, 220)
        Me.Filtro.Name = "Filtro"
        Me.Filtro.Size = New System.Drawing.Size(395, 143)
        Me.Filtro.TabIndex = 28
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rdOu1)
        Me.Panel1.Controls.Add(Me.rdE1)
        Me.Panel1.Location = New System.Drawing.Point(120, 46)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(118, 26)
        Me.Panel1.TabIndex = 8
        '
        'rdOu1
        '
        Me.rdOu1.AutoSize = True
        Me.rdOu1.Location = New System.Drawing.Point(79, 2)
        Me.rdOu1.Name = "rdOu1"
        Me.rdOu1.Size = New System.Drawing.Size(41, 19)
        Me.rdOu1.TabIndex = 1
        Me.rdOu1.TabStop = True
        Me.rdOu1.Text = "Ou"
        Me.rdOu1.UseVisualStyleBackColor = True
        '
        'rdE1
        '
        Me.rdE1.AutoSize = True
        Me.rdE1.Location = New System.Drawing.Point(3, 2)
        Me.rdE1.Name = "rdE1"
        Me.rdE1.Size = New System.Drawing.Size(33, 19)
        Me.rdE1.TabIndex = 0
        Me.rdE1.TabStop = True
        Me.rdE1.Text = "E"
        Me.rdE1.UseVisualStyleBackColor = True
        '
        'cboOperador2
        '
        Me.cboOperador2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOperador2.FormattingEnabled = True
        Me.cboOperador2.Location = New System.Drawing.Point(147, 72)
        Me.cboOperador2.Name = "cboOperador2"
        Me.cboOperador2.Size = New System.Drawing.Size(29, 23)
        Me.cboOperador2.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(51, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Campo"
        '
        'CboOperador1
        '
        Me.CboOperador1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboOperador1.FormattingEnabled = True
        Me.CboOperador1.Location = New System.Drawing.Point(147, 19)
        Me.CboOperador1.Name = "CboOperador1"
        Me.CboOperador1.Size = New System.Drawing.Size(29, 23)
        Me.CboOperador1.TabIndex = 16
        '
        'cboCampo1
        '
        Me.cboCampo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCampo1.FormattingEnabled = True
        Me.cboCampo1.Location = New System.Drawing.Point(2, 19)
        Me.cboCampo1.Name = "cboCampo1"
        Me.cboCampo1.Size = New System.Drawing.Size(139, 23)
        Me.cboCampo1.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.cboCampo1, "Campo para ser filtrado")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(264, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 15)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Filtro"
        '
        'cmdLimpa
        '
        Me.cmdLimpa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdLimpa.ImageList = Me.ImgBotoes
        Me.cmdLimpa.Location = New System.Drawing.Point(229, 99)
        Me.cmdLimpa.Name = "cmdLimpa"
        Me.cmdLimpa.Size = New System.Drawing.Size(85, 40)
        Me.cmdLimpa.TabIndex = 14
        Me.cmdLimpa.Text = "Limpa"
        Me.cmdLimpa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdLimpa, "Limpa/fecha o filtro")
        Me.cmdLimpa.UseVisualStyleBackColor = True
        '
        'ImgBotoes
        '
        Me.ImgBotoes.ImageStream = CType(resources.GetObject("ImgBotoes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgBotoes.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgBotoes.Images.SetKeyName(0, "Limpeza.png")
        Me.ImgBotoes.Images.SetKeyName(1, "cancelar.png")
        '
        'txtFiltro1
        '
        Me.txtFiltro1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtFiltro1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtFiltro1.Location = New System.Drawing.Point(182, 19)
        Me.txtFiltro1.Name = "txtFiltro1"
        Me.txtFiltro1.Size = New System.Drawing.Size(199, 21)
        Me.txtFiltro1.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtFiltro1, "Dados para o filtro")
        '
        'cmdAplica
        '
        Me.cmdAplica.Image = CType(resources.GetObject("cmdAplica.Image"), System.Drawing.Image)
        Me.cmdAplica.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAplica.Location = New System.Drawing.Point(45, 99)
        Me.cmdAplica.Name = "cmdAplica"
        Me.cmdAplica.Size = New System.Drawing.Size(85, 40)
        Me.cmdAplica.TabIndex = 13
        Me.cmdAplica.Text = "A&plica"
        Me.cmdAplica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdAplica, "Aplica o filtro")
        Me.cmdAplica.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(51, 57)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 15)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Campo"
        '
        'txtFiltro2
        '
        Me.txtFiltro2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtFiltro2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtFiltro2.Location = New System.Drawing.Point(182, 73)
        Me.txtFiltro2.Name = "txtFiltro2"
        Me.txtFiltro2.Size = New System.Drawing.Size(199, 21)
        Me.txtFiltro2.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.txtFiltro2, "Dados para o filtro")
        '
        'cbocampo2
        '
        Me.cbocampo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocampo2.FormattingEnabled = True
        Me.cbocampo2.Location = New System.Drawing.Point(2, 73)
        Me.cbocampo2.Name = "cbocampo2"
        Me.cbocampo2.Size = New System.Drawing.Size(139, 23)
        Me.cbocampo2.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.cbocampo2, "Campo para ser filtrado")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(264, 57)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 15)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Filtro"
        '
        'cmdSalvar
        '
        Me.cmdSalvar.Image = CType(resources.GetObject("cmdSalvar.Image"), System.Drawing.Image)
        Me.cmdSalvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSalvar.Location = New System.Drawing.Point(461, 228)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(85, 40)
        Me.cmdSalvar.TabIndex = 8
        Me.cmdSalvar.Text = "&Salvar"
        Me.cmdSalvar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdSalvar, "Salva o registro")
        Me.cmdSalvar.UseVisualStyleBackColor = True
        '
        'cmdAlterar
        '
        Me.cmdAlterar.Image = CType(resources.GetObject("cmdAlterar.Image"), System.Drawing.Image)
        Me.cmdAlterar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAlterar.Location = New System.Drawing.Point(462, 268)
        Me.cmdAlterar.Name = "cmdAlterar"
        Me.cmdAlterar.Size = New System.Drawing.Size(85, 40)
        Me.cmdAlterar.TabIndex = 11
        Me.cmdAlterar.Text = "&Alterar"
        Me.cmdAlterar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdAlterar, "Altera o registro selecionado")
        Me.cmdAlterar.UseVisualStyleBackColor = True
        '
        'cmdPrimeiro
        '
        Me.cmdPrimeiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrimeiro.Image = CType(resources.GetObject("cmdPrimeiro.Image"), System.Drawing.Image)
        Me.cmdPrimeiro.Location = New System.Drawing.Point(11, 455)
        Me.cmdPrimeiro.Name = "cmdPrimeiro"
        Me.cmdPrimeiro.Size = New System.Drawing.Size(32, 32)
        Me.cmdPrimeiro.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.cmdPrimeiro, "Primeiro Registro")
        Me.cmdPrimeiro.UseVisualStyleBackColor = True
        '
        'cmdProximo
        '
        Me.cmdProximo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProximo.Image = CType(resources.GetObject("cmdProximo.Image"), System.Drawing.Image)
        Me.cmdProximo.Location = New System.Drawing.Point(77, 455)
        Me.cmdProximo.Name = "cmdProximo"
        Me.cmdProximo.Size = New System.Drawing.Size(32, 32)
        Me.cmdProximo.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.cmdProximo, "Registro Posterior")
        Me.cmdProximo.UseVisualStyleBackColor = True
        '
        'cmdAnterior
        '
        Me.cmdAnterior.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnterior.Image = CType(resources.GetObject("cmdAnterior.Image"), System.Drawing.Image)
        Me.cmdAnterior.Location = New System.Drawing.Point(44, 455)
        Me.cmdAnterior.Name = "cmdAnterior"
        Me.cmdAnterior.Size = New System.Drawing.Size(32, 32)
        Me.cmdAnterior.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.cmdAnterior, "Registro Anterior")
        Me.cmdAnterior.UseVisualStyleBackColor = True
        '
        'cmdUltimo
        '
        Me.cmdUltimo.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdUltimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUltimo.Image = CType(resources.GetObject("cmdUltimo.Image"), System.Drawing.Image)
        Me.cmdUltimo.Location = New System.Drawing.Point(110, 456)
        Me.cmdUltimo.Name = "cmdUltimo"
        Me.cmdUltimo.Size = New System.Drawing.Size(32, 32)
        Me.cmdUltimo.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.cmdUltimo, "Ultimo Registro")
        Me.cmdUltimo.UseVisualStyleBackColor = True
        '
        'cmdNovo
        '
        Me.cmdNovo.Image = CType(resources.GetObject("cmdNovo.Image"), System.Drawing.Image)
        Me.cmdNovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNovo.Location = New System.Drawing.Point(461, 228)
        Me.cmdNovo.Name = "cmdNovo"
        Me.cmdNovo.Size = New System.Drawing.Size(85, 40)
        Me.cmdNovo.TabIndex = 10
        Me.cmdNovo.Text = "&Novo"
        Me.cmdNovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdNovo, "Novo registro")
        Me.cmdNovo.UseVisualStyleBackColor = True
        '
        'lbPosicao
        '
        Me.lbPosicao.AutoSize = True
        Me.lbPosicao.Location = New System.Drawing.Point(143, 465)
        Me.lbPosicao.Name = "lbPosicao"
        Me.lbPosicao.Size = New System.Drawing.Size(111, 15)
        Me.lbPosicao.TabIndex = 10
        Me.lbPosicao.Text = "posicao do registro"
        '
        'lbMsg
        '
        Me.lbMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMsg.Location = New System.Drawing.Point(461, 424)
        Me.lbMsg.Name = "lbMsg"
        Me.lbMsg.Size = New System.Drawing.Size(88, 62)
        Me.lbMsg.TabIndex = 11
        Me.lbMsg.Text = "Mensagem"
        Me.lbMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImgPadroes
        '
        Me.ImgPadroes.ImageStream = CType(resources.GetObject("ImgPadroes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgPadroes.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgPadroes.Images.SetKeyName(0, "Login Manager.jpg")
        Me.ImgPadroes.Images.SetKeyName(1, "empresa 256x256.png")
        '
        'cmdCancelar
        '
        Me.cmdCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelar.Image = CType(resources.GetObject("cmdCancelar.Image"), System.Drawing.Image)
        Me.cmdCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCancelar.Location = New System.Drawing.Point(461, 269)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(85, 40)
        Me.cmdCancelar.TabIndex = 9
        Me.cmdCancelar.Text = "&Cancelar"
        Me.cmdCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdCancelar, "Cancela a operação atual")
        Me.cmdCancelar.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(26, 26)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CrachasToolStripMenuItem, Me.EmpresasToolStripMenuItem, Me.AjudaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(559, 25)
        Me.MenuStrip1.TabIndex = 25
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CrachasToolStripMenuItem
        '
        Me.CrachasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NovoToolStripMenuItem, Me.AlterarToolStripMenuItem, Me.SalvarToolStripMenuItem, Me.ExcluirToolStripMenuItem, Me.CancelarToolStripMenuItem, Me.ToolStripMenuItem1, Me.GerarToolStripMenuItem, Me.ToolStripMenuItem4, Me.SairToolStripMenuItem})
        Me.CrachasToolStripMenuItem.Name = "CrachasToolStripMenuItem"
        Me.CrachasToolStripMenuItem.Size = New System.Drawing.Size(93, 21)
        Me.CrachasToolStripMenuItem.Text = "&Funcionarios"
        '
        'NovoToolStripMenuItem
        '
        Me.NovoToolStripMenuItem.Image = CType(resources.GetObject("NovoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NovoToolStripMenuItem.Name = "NovoToolStripMenuItem"
        Me.NovoToolStripMenuItem.Size = New System.Drawing.Size(162, 32)
        Me.NovoToolStripMenuItem.Text = "&Novo"
        '
        'AlterarToolStripMenuItem
        '
        Me.AlterarToolStripMenuItem.Image = CType(resources.GetObject("AlterarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AlterarToolStripMenuItem.Name = "AlterarToolStripMenuItem"
        Me.AlterarToolStripMenuItem.Size = New System.Drawing.Size(162, 32)
        Me.AlterarToolStripMenuItem.Text = "&Alterar"
        '
        'SalvarToolStripMenuItem
        '
        Me.SalvarToolStripMenuItem.Image = CType(resources.GetObject("SalvarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SalvarToolStripMenuItem.Name = "SalvarToolStripMenuItem"
        Me.SalvarToolStripMenuItem.Size = New System.Drawing.Size(162, 32)
        Me.SalvarToolStripMenuItem.Text = "&Salvar"
        '
        'ExcluirToolStripMenuItem
        '
        Me.ExcluirToolStripMenuItem.Image = CType(resources.GetObject("ExcluirToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExcluirToolStripMenuItem.Name = "ExcluirToolStripMenuItem"
        Me.ExcluirToolStripMenuItem.Size = New System.Drawing.Size(162, 32)
        Me.ExcluirToolStripMenuItem.Text = "Exclui&r"
        '
        'CancelarToolStripMenuItem
        '
        Me.CancelarToolStripMenuItem.Image = CType(resources.GetObject("CancelarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CancelarToolStripMenuItem.Name = "CancelarToolStripMenuItem"
        Me.CancelarToolStripMenuItem.Size = New System.Drawing.Size(162, 32)
        Me.CancelarToolStripMenuItem.Text = "&Cancelar"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(159, 6)
        '
        'GerarToolStripMenuItem
        '
        Me.GerarToolStripMenuItem.Image = CType(resources.GetObject("GerarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GerarToolStripMenuItem.Name = "GerarToolStripMenuItem"
        Me.GerarToolStripMenuItem.Size = New System.Drawing.Size(162, 32)
        Me.GerarToolStripMenuItem.Text = "&Gerar cracha"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(159, 6)
        '
        'SairToolStripMenuItem
        '
        Me.SairToolStripMenuItem.Image = CType(resources.GetObject("SairToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SairToolStripMenuItem.Name = "SairToolStripMenuItem"
        Me.SairToolStripMenuItem.Size = New System.Drawing.Size(162, 32)
        Me.SairToolStripMenuItem.Text = "&Sair"
        '
        'EmpresasToolStripMenuItem
        '
        Me.EmpresasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastrosToolStripMenuItem, Me.ToolStripMenuItem2, Me.NovaToolStripMenuItem})
        Me.EmpresasToolStripMenuItem.Name = "EmpresasToolStripMenuItem"
        Me.EmpresasToolStripMenuItem.Size = New System.Drawing.Size(77, 21)
        Me.EmpresasToolStripMenuItem.Text = "&Empresas"
        '
        'CadastrosToolStripMenuItem
        '
        Me.CadastrosToolStripMenuItem.Image = CType(resources.GetObject("CadastrosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CadastrosToolStripMenuItem.Name = "CadastrosToolStripMenuItem"
        Me.CadastrosToolStripMenuItem.Size = New System.Drawing.Size(145, 32)
        Me.CadastrosToolStripMenuItem.Text = "&Cadastros"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(142, 6)
        '
        'NovaToolStripMenuItem
        '
        Me.NovaToolStripMenuItem.Image = CType(resources.GetObject("NovaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NovaToolStripMenuItem.Name = "NovaToolStripMenuItem"
        Me.NovaToolStripMenuItem.Size = New System.Drawing.Size(145, 32)
        Me.NovaToolStripMenuItem.Text = "&Nova"
        '
        'AjudaToolStripMenuItem
        '
        Me.AjudaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IndiceToolStripMenuItem, Me.ToolStripMenuItem3, Me.SobreToolStripMenuItem})
        Me.AjudaToolStripMenuItem.Name = "AjudaToolStripMenuItem"
        Me.AjudaToolStripMenuItem.Size = New System.Drawing.Size(53, 21)
        Me.AjudaToolStripMenuItem.Text = "&Ajuda"
        '
        'IndiceToolStripMenuItem
        '
        Me.IndiceToolStripMenuItem.Image = CType(resources.GetObject("IndiceToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IndiceToolStripMenuItem.Name = "IndiceToolStripMenuItem"
        Me.IndiceToolStripMenuItem.Size = New System.Drawing.Size(121, 32)
        Me.IndiceToolStripMenuItem.Text = "&Indice"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(118, 6)
        '
        'SobreToolStripMenuItem
        '
        Me.SobreToolStripMenuItem.Image = CType(resources.GetObject("SobreToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SobreToolStripMenuItem.Name = "SobreToolStripMenuItem"
        Me.SobreToolStripMenuItem.Size = New System.Drawing.Size(121, 32)
        Me.SobreToolStripMenuItem.Text = "&Sobre"
        '
        'cmdGerar
        '
        Me.cmdGerar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGerar.Image = CType(resources.GetObject("cmdGerar.Image"), System.Drawing.Image)
        Me.cmdGerar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdGerar.Location = New System.Drawing.Point(462, 309)
        Me.cmdGerar.Name = "cmdGerar"
        Me.cmdGerar.Size = New System.Drawing.Size(85, 40)
        Me.cmdGerar.TabIndex = 12
        Me.cmdGerar.Text = "Crac&ha"
        Me.cmdGerar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdGerar, "Gera o cracha do funcionário")
        Me.cmdGerar.UseVisualStyleBackColor = True
        '
        'cmdExcluir
        '
        Me.cmdExcluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcluir.Image = CType(resources.GetObject("cmdExcluir.Image"), System.Drawing.Image)
        Me.cmdExcluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdExcluir.Location = New System.Drawing.Point(462, 350)
        Me.cmdExcluir.Name = "cmdExcluir"
        Me.cmdExcluir.Size = New System.Drawing.Size(85, 40)
        Me.cmdExcluir.TabIndex = 26
        Me.cmdExcluir.Text = "Exclui&r"
        Me.cmdExcluir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdExcluir, "Exclui o funcionário selecionado (cuidado essa operação não poderá ser desfeita)")
        Me.cmdExcluir.UseVisualStyleBackColor = True
        '
        'cmdFiltro
        '
        Me.cmdFiltro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFiltro.Image = CType(resources.GetObject("cmdFiltro.Image"), System.Drawing.Image)
        Me.cmdFiltro.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdFiltro.Location = New System.Drawing.Point(462, 391)
        Me.cmdFiltro.Name = "cmdFiltro"
        Me.cmdFiltro.Size = New System.Drawing.Size(85, 40)
        Me.cmdFiltro.TabIndex = 27
        Me.cmdFiltro.Text = "&Filtro"
        Me.cmdFiltro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdFiltro, "Filtra os registros")
        Me.cmdFiltro.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'frmCrachas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdUltimo
        Me.ClientSize = New System.Drawing.Size(559, 489)
        Me.Controls.Add(Me.Filtro)
        Me.Controls.Add(Me.cmdFiltro)
        Me.Controls.Add(Me.lbMsg)
        Me.Controls.Add(Me.lbPosicao)
        Me.Controls.Add(Me.cmdUltimo)
        Me.Controls.Add(Me.cmdAnterior)
        Me.Controls.Add(Me.cmdProximo)
        Me.Controls.Add(Me.cmdPrimeiro)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.cmdCancelar)
        Me.Controls.Add(Me.cmdSalvar)
        Me.Controls.Add(Me.cmdNovo)
        Me.Controls.Add(Me.cmdAlterar)
        Me.Controls.Add(Me.cmdExcluir)
        Me.Controls.Add(Me.cmdGerar)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmCrachas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Crachas"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.gridFuncionarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Filtro.ResumeLayout(False)
        Me.Filtro.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboEmpresa As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtEmissor As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtRG As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents gridFuncionarios As System.Windows.Forms.DataGridView
    Friend WithEvents cmdSalvar As System.Windows.Forms.Button
    Friend WithEvents cmdAlterar As System.Windows.Forms.Button
    Friend WithEvents cmdPrimeiro As System.Windows.Forms.Button
    Friend WithEvents cmdProximo As System.Windows.Forms.Button
    Friend WithEvents cmdAnterior As System.Windows.Forms.Button
    Friend WithEvents cmdUltimo As System.Windows.Forms.Button
    Friend WithEvents cmdNova As System.Windows.Forms.Button
    Friend WithEvents cmdFoto As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdNovo As System.Windows.Forms.Button
    Friend WithEvents lbPosicao As System.Windows.Forms.Label
    Friend WithEvents txtCPF As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lbMsg As System.Windows.Forms.Label
    Friend WithEvents lbFoto As System.Windows.Forms.Label
    Friend WithEvents ImgPadroes As System.Windows.Forms.ImageList
    Friend WithEvents cmdCancelar As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CrachasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NovoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlterarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancelarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmpresasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AjudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NovaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CadastrosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SobreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GerarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdGerar As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents cmdExcluir As System.Windows.Forms.Button
    Friend WithEvents ExcluirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdFiltro As System.Windows.Forms.Button
    Friend WithEvents Filtro As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdOu1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdE1 As System.Windows.Forms.RadioButton
    Friend WithEvents cboOperador2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CboOperador1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCampo1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdLimpa As System.Windows.Forms.Button
    Friend WithEvents txtFiltro1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdAplica As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtFiltro2 As System.Windows.Forms.TextBox
    Friend WithEvents cbocampo2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ImgBotoes As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class

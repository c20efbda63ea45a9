<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmpresas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmpresas))
        Me.lbMsg = New System.Windows.Forms.Label()
        Me.lbPosicao = New System.Windows.Forms.Label()
        Me.cmdNovo = New System.Windows.Forms.Button()
        Me.cmdUltimo = New System.Windows.Forms.Button()
        Me.cmdAnterior = New System.Windows.Forms.Button()
        Me.cmdProximo = New System.Windows.Forms.Button()
        Me.cmdPrimeiro = New System.Windows.Forms.Button()
        Me.cmdAlterar = New System.Windows.Forms.Button()
        Me.cmdSalvar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.gridEmpresa = New System.Windows.Forms.DataGridView()
        Me.Filtro = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdOu1 = New System.Windows.Forms.RadioButton()
        Me.rdE1 = New System.Windows.Forms.RadioButton()
        Me.cboOperador2 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtTel2 = New System.Windows.Forms.MaskedTextBox()
        Me.txtTel1 = New System.Windows.Forms.MaskedTextBox()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbLogo = New System.Windows.Forms.Label()
        Me.txtCNPJ = New System.Windows.Forms.MaskedTextBox()
        Me.cmdLogo = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtEndereco = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNome = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdCancelar = New System.Windows.Forms.Button()
        Me.cmdBusca = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.gridEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Filtro.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbMsg
        '
        Me.lbMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMsg.Location = New System.Drawing.Point(489, 351)
        Me.lbMsg.Name = "lbMsg"
        Me.lbMsg.Size = New System.Drawing.Size(85, 40)
        Me.lbMsg.TabIndex = 22
        Me.lbMsg.Text = "Mensagem"
        Me.lbMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbPosicao
        '
        Me.lbPosicao.AutoSize = True
        Me.lbPosicao.Location = New System.Drawing.Point(150, 428)
        Me.lbPosicao.Name = "lbPosicao"
        Me.lbPosicao.Size = New System.Drawing.Size(96, 13)
        Me.lbPosicao.TabIndex = 21
        Me.lbPosicao.Text = "posicao do registro"
        '
        'cmdNovo
        '
        Me.cmdNovo.Image = CType(resources.GetObject("cmdNovo.Image"), System.Drawing.Image)
        Me.cmdNovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNovo.Location = New System.Drawing.Point(486, 183)
        Me.cmdNovo.Name = "cmdNovo"
        Me.cmdNovo.Size = New System.Drawing.Size(85, 40)
        Me.cmdNovo.TabIndex = 9
        Me.cmdNovo.Text = "&Novo"
        Me.cmdNovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdNovo, "Cria novo registro")
        Me.cmdNovo.UseVisualStyleBackColor = True
        '
        'cmdUltimo
        '
        Me.cmdUltimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUltimo.Image = CType(resources.GetObject("cmdUltimo.Image"), System.Drawing.Image)
        Me.cmdUltimo.Location = New System.Drawing.Point(104, 415)
        Me.cmdUltimo.Name = "cmdUltimo"
        Me.cmdUltimo.Size = New System.Drawing.Size(32, 32)
        Me.cmdUltimo.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.cmdUltimo, "Ultimo Registro")
        Me.cmdUltimo.UseVisualStyleBackColor = True
        '
        'cmdAnterior
        '
        Me.cmdAnterior.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnterior.Image = CType(resources.GetObject("cmdAnterior.Image"), System.Drawing.Image)
        Me.cmdAnterior.Location = New System.Drawing.Point(38, 415)
        Me.cmdAnterior.Name = "cmdAnterior"
        Me.cmdAnterior.Size = New System.Drawing.Size(32, 32)
        Me.cmdAnterior.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.cmdAnterior, "Registro Anterior")
        Me.cmdAnterior.UseVisualStyleBackColor = True
        '
        'cmdProximo
        '
        Me.cmdProximo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProximo.Image = CType(resources.GetObject("cmdProximo.Image"), System.Drawing.Image)
        Me.cmdProximo.Location = New System.Drawing.Point(71, 415)
        Me.cmdProximo.Name = "cmdProximo"
        Me.cmdProximo.Size = New System.Drawing.Size(32, 32)
        Me.cmdProximo.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.cmdProximo, "Registro Posterior")
        Me.cmdProximo.UseVisualStyleBackColor = True
        '
        'cmdPrimeiro
        '
        Me.cmdPrimeiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrimeiro.Image = CType(resources.GetObject("cmdPrimeiro.Image"), System.Drawing.Image)
        Me.cmdPrimeiro.Location = New System.Drawing.Point(4, 415)
        Me.cmdPrimeiro.Name = "cmdPrimeiro"
        Me.cmdPrimeiro.Size = New System.Drawing.Size(32, 32)
        Me.cmdPrimeiro.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.cmdPrimeiro, "Primeiro Registro")
        Me.cmdPrimeiro.UseVisualStyleBackColor = True
        '
        'cmdAlterar
        '
        Me.cmdAlterar.Image = CType(resources.GetObject("cmdAlterar.Image"), System.Drawing.Image)
        Me.cmdAlterar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAlterar.Location = New System.Drawing.Point(486, 229)
        Me.cmdAlterar.Name = "cmdAlterar"
        Me.cmdAlterar.Size = New System.Drawing.Size(85, 40)
        Me.cmdAlterar.TabIndex = 10
        Me.cmdAlterar.Text = "&Alterar"
        Me.cmdAlterar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdAlterar, "Altera o registro selecionado")
        Me.cmdAlterar.UseVisualStyleBackColor = True
        '
        'cmdSalvar
        '
        Me.cmdSalvar.Image = CType(resources.GetObject("cmdSalvar.Image"), System.Drawing.Image)
        Me.cmdSalvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSalvar.Location = New System.Drawing.Point(486, 183)
        Me.cmdSalvar.Name = "cmdSalvar"
        Me.cmdSalvar.Size = New System.Drawing.Size(85, 40)
        Me.cmdSalvar.TabIndex = 7
        Me.cmdSalvar.Text = "&Salvar"
        Me.cmdSalvar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdSalvar, "Salva o registro")
        Me.cmdSalvar.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.gridEmpresa)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 174)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(468, 235)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Empresas cadastradas"
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "Registros")
        '
        'gridEmpresa
        '
        Me.gridEmpresa.AllowUserToAddRows = False
        Me.gridEmpresa.AllowUserToDeleteRows = False
        Me.gridEmpresa.AllowUserToResizeRows = False
        Me.gridEmpresa.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.gridEmpresa.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gridEmpresa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridEmpresa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridEmpresa.Location = New System.Drawing.Point(3, 16)
        Me.gridEmpresa.Name = "gridEmpresa"
        Me.gridEmpresa.ReadOnly = True
        Me.gridEmpresa.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridEmpresa.Size = New System.Drawing.Size(462, 216)
        Me.gridEmpresa.TabIndex = 15
        '
        'Filtro
        '
        Me.Filtro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Filtro.Controls.Add(Me.Panel1)
        Me.Filtro.Controls.Add(Me.cboOperador2)
        Me.Filtro.Controls.Add(Me.Label6)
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
        Me.Filtro.Location = New System.Drawing.Point(24, 172)
        Me.Filtro.Name = "Filtro"
        Me.Filtro.Size = New System.Drawing.Size(398, 143)
        Me.Filtro.TabIndex = 24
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
        Me.rdOu1.Size = New System.Drawing.Size(39, 17)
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
        Me.rdE1.Size = New System.Drawing.Size(32, 17)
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
        Me.cboOperador2.Size = New System.Drawing.Size(29, 21)
        Me.cboOperador2.TabIndex = 17
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(51, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Campo"
        '
        'CboOperador1
        '
        Me.CboOperador1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboOperador1.FormattingEnabled = True
        Me.CboOperador1.Location = New System.Drawing.Point(147, 19)
        Me.CboOperador1.Name = "CboOperador1"
        Me.CboOperador1.Size = New System.Drawing.Size(29, 21)
        Me.CboOperador1.TabIndex = 16
        '
        'cboCampo1
        '
        Me.cboCampo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCampo1.FormattingEnabled = True
        Me.cboCampo1.Location = New System.Drawing.Point(2, 19)
        Me.cboCampo1.Name = "cboCampo1"
        Me.cboCampo1.Size = New System.Drawing.Size(139, 21)
        Me.cboCampo1.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.cboCampo1, "Campo para ser filtrado")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(264, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Filtro"
        '
        'cmdLimpa
        '
        Me.cmdLimpa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdLimpa.ImageList = Me.ImgBotoes
        Me.cmdLimpa.Location = New System.Drawing.Point(242, 98)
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
        Me.txtFiltro1.Size = New System.Drawing.Size(199, 20)
        Me.txtFiltro1.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtFiltro1, "Dados para o filtro")
        '
        'cmdAplica
        '
        Me.cmdAplica.Image = CType(resources.GetObject("cmdAplica.Image"), System.Drawing.Image)
        Me.cmdAplica.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAplica.Location = New System.Drawing.Point(58, 98)
        Me.cmdAplica.Name = "cmdAplica"
        Me.cmdAplica.Size = New System.Drawing.Size(85, 40)
        Me.cmdAplica.TabIndex = 13
        Me.cmdAplica.Text = "Aplica"
        Me.cmdAplica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdAplica, "Aplica filtro")
        Me.cmdAplica.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(51, 57)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Campo"
        '
        'txtFiltro2
        '
        Me.txtFiltro2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtFiltro2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtFiltro2.Location = New System.Drawing.Point(182, 73)
        Me.txtFiltro2.Name = "txtFiltro2"
        Me.txtFiltro2.Size = New System.Drawing.Size(199, 20)
        Me.txtFiltro2.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.txtFiltro2, "Dados para o filtro")
        '
        'cbocampo2
        '
        Me.cbocampo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocampo2.FormattingEnabled = True
        Me.cbocampo2.Location = New System.Drawing.Point(2, 73)
        Me.cbocampo2.Name = "cbocampo2"
        Me.cbocampo2.Size = New System.Drawing.Size(139, 21)
        Me.cbocampo2.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.cbocampo2, "Campo para ser filtrado")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(264, 57)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Filtro"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtTel2)
        Me.GroupBox2.Controls.Add(Me.txtTel1)
        Me.GroupBox2.Controls.Add(Me.txtCodigo)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.lbLogo)
        Me.GroupBox2.Controls.Add(Me.txtCNPJ)
        Me.GroupBox2.Controls.Add(Me.cmdLogo)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtEndereco)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtNome)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(579, 166)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Empresa"
        '
        'txtTel2
        '
        Me.txtTel2.Location = New System.Drawing.Point(238, 128)
        Me.txtTel2.Mask = "(99) 0000-0000"
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Size = New System.Drawing.Size(101, 20)
        Me.txtTel2.TabIndex = 5
        Me.txtTel2.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.ToolTip1.SetToolTip(Me.txtTel2, "Telefone de contato")
        '
        'txtTel1
        '
        Me.txtTel1.Location = New System.Drawing.Point(70, 128)
        Me.txtTel1.Mask = "(99) 0000-0000"
        Me.txtTel1.Name = "txtTel1"
        Me.txtTel1.Size = New System.Drawing.Size(101, 20)
        Me.txtTel1.TabIndex = 4
        Me.txtTel1.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.ToolTip1.SetToolTip(Me.txtTel1, "Telefone de contato")
        '
        'txtCodigo
        '
        Me.txtCodigo.Location = New System.Drawing.Point(70, 15)
        Me.txtCodigo.MaxLength = 6
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(54, 20)
        Me.txtCodigo.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Codigo"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(177, 134)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Telefone2"
        '
        'lbLogo
        '
        Me.lbLogo.AutoSize = True
        Me.lbLogo.Location = New System.Drawing.Point(9, 150)
        Me.lbLogo.Name = "lbLogo"
        Me.lbLogo.Size = New System.Drawing.Size(97, 13)
        Me.lbLogo.TabIndex = 15
        Me.lbLogo.Text = "arquivo com a logo"
        '
        'txtCNPJ
        '
        Me.txtCNPJ.Location = New System.Drawing.Point(70, 71)
        Me.txtCNPJ.Mask = "00.000.000/0000-00"
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.Size = New System.Drawing.Size(128, 20)
        Me.txtCNPJ.TabIndex = 2
        Me.txtCNPJ.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.ToolTip1.SetToolTip(Me.txtCNPJ, "CNPJ da empresa")
        '
        'cmdLogo
        '
        Me.cmdLogo.Image = CType(resources.GetObject("cmdLogo.Image"), System.Drawing.Image)
        Me.cmdLogo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdLogo.Location = New System.Drawing.Point(459, 125)
        Me.cmdLogo.Name = "cmdLogo"
        Me.cmdLogo.Size = New System.Drawing.Size(85, 40)
        Me.cmdLogo.TabIndex = 6
        Me.cmdLogo.Text = "&Logo"
        Me.cmdLogo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdLogo, "Seleciona o logotipo da empresa")
        Me.cmdLogo.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(437, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(125, 114)
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Telefone1"
        '
        'txtEndereco
        '
        Me.txtEndereco.Location = New System.Drawing.Point(70, 99)
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Size = New System.Drawing.Size(337, 20)
        Me.txtEndereco.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtEndereco, "Endereço completo da empresa")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Endereco"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "CNPJ"
        '
        'txtNome
        '
        Me.txtNome.Location = New System.Drawing.Point(70, 43)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(337, 20)
        Me.txtNome.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtNome, "Nome da empresa")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(23, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Nome"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(128, 128)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'cmdCancelar
        '
        Me.cmdCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancelar.Image = CType(resources.GetObject("cmdCancelar.Image"), System.Drawing.Image)
        Me.cmdCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCancelar.Location = New System.Drawing.Point(487, 229)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(85, 40)
        Me.cmdCancelar.TabIndex = 8
        Me.cmdCancelar.Text = "&Cancelar"
        Me.cmdCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdCancelar, "Cancela a operação atual")
        Me.cmdCancelar.UseVisualStyleBackColor = True
        '
        'cmdBusca
        '
        Me.cmdBusca.Image = CType(resources.GetObject("cmdBusca.Image"), System.Drawing.Image)
        Me.cmdBusca.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdBusca.Location = New System.Drawing.Point(486, 275)
        Me.cmdBusca.Name = "cmdBusca"
        Me.cmdBusca.Size = New System.Drawing.Size(85, 40)
        Me.cmdBusca.TabIndex = 23
        Me.cmdBusca.Text = "&Filtro"
        Me.cmdBusca.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdBusca, "Filtra os registros")
        Me.cmdBusca.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'frmEmpresas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancelar
        Me.ClientSize = New System.Drawing.Size(586, 449)
        Me.Controls.Add(Me.Filtro)
        Me.Controls.Add(Me.lbMsg)
        Me.Controls.Add(Me.lbPosicao)
        Me.Controls.Add(Me.cmdUltimo)
        Me.Controls.Add(Me.cmdAnterior)
        Me.Controls.Add(Me.cmdProximo)
        Me.Controls.Add(Me.cmdPrimeiro)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmdAlterar)
        Me.Controls.Add(Me.cmdBusca)
        Me.Controls.Add(Me.cmdNovo)
        Me.Controls.Add(Me.cmdCancelar)
        Me.Controls.Add(Me.cmdSalvar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmEmpresas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Empresas"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.gridEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Filtro.ResumeLayout(False)
        Me.Filtro.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbMsg As System.Windows.Forms.Label
    Friend WithEvents lbPosicao As System.Windows.Forms.Label
    Friend WithEvents cmdNovo As System.Windows.Forms.Button
    Friend WithEvents cmdUltimo As System.Windows.Forms.Button
    Friend WithEvents cmdAnterior As System.Windows.Forms.Button
    Friend WithEvents cmdProximo As System.Windows.Forms.Button
    Friend WithEvents cmdPrimeiro As System.Windows.Forms.Button
    Friend WithEvents cmdAlterar As System.Windows.Forms.Button
    Friend WithEvents cmdSalvar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents gridEmpresa As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbLogo As System.Windows.Forms.Label
    Friend WithEvents txtCNPJ As System.Windows.Forms.MaskedTextBox
    Friend WithEvents cmdLogo As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtEndereco As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents txtTel2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtTel1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents cmdCancelar As System.Windows.Forms.Button
    Friend WithEvents cmdBusca As System.Windows.Forms.Button
    Friend WithEvents Filtro As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdOu1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdE1 As System.Windows.Forms.RadioButton
    Friend WithEvents cboOperador2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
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

''' <summary>
''' Keeps a list of employees in a Windows form and passes a chosen employee's data, photo and
''' company logo to frmGerar. CarregaDados reads the table from Funcionarios.xml in the program
''' folder into gridFuncionarios, and preencheForm copies the grid's current row into the edit
''' controls whenever navigation, a click, a save or a cancel moves that row. New, alter, save,
''' cancel and delete switch the visible buttons between a viewing mode and an editing mode, and
''' most buttons forward to a menu item through PerformClick. Saving and deleting rewrite the whole
''' XML file and keep one JPEG per employee in a Fotos folder, named by the employee code. A
''' BindingSource over the same table applies the filter built on a draggable panel, and the other
''' forms are opened with this form disabled.
''' </summary>
Public Class frmCrachas
    ''' <summary>
    ''' The employee table "Funcionario" inside ds, bound to the grid; columns inferred by ReadXml
    ''' or created by CarregaDados hold text, so codes and CPFs compare as strings.
    ''' </summary>
    Dim dt As DataTable
    Dim ds As DataSet
    ''' <summary>
    ''' Index of the grid row shown in the edit controls, or -1 while a new record is typed; it
    ''' feeds the "Registro n de m" label and tells the duplicate check which row to exempt.
    ''' </summary>
    Dim posicao As Integer
    ''' <summary>
    ''' True only from AlterarToolStripMenuItem_Click until the next preencheForm; it makes a save
    ''' update the current row instead of adding one.
    ''' </summary>
    Dim alteracao As Boolean
    Dim caminho As String
    ''' <summary>
    ''' True while bs.Filter holds an expression from cmdAplica_Click; it adds " Filtrando" to the
    ''' position label and makes cmdLimpa remove the filter instead of hiding the panel.
    ''' </summary>
    Dim filtrando As Boolean
    ''' <summary>
    ''' bs and the grid both take their rows from dt's default view, so setting bs.Filter also
    ''' narrows the rows that the grid shows and that navigation counts.
    ''' </summary>
    Dim bs As New BindingSource
    ''' <summary>
    ''' Panel and cursor positions from the last drag step, used by Timer1_Tick to move Filtro.
    ''' </summary>
    Dim panloc As Point
    Dim curloc As Point

    ''' <summary>
    ''' Records where the filter panel and the mouse are now, so the next timer tick can move the
    ''' panel by the distance the mouse travelled since.
    ''' </summary>
    Private Sub setpositions()
        On Error Resume Next
        panloc = Filtro.Location 'Capture pan loc.
        curloc = Windows.Forms.Cursor.Position ' Capture cursor loc.
    End Sub

    Private Sub frmCrachas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        'carrega dataset
        CarregaEmpresa()
        CarregaDados()
        With Me
            .lbFoto.Visible = False

            ' Goes to the last row in file order, because sorting by the grid is switched off
            ' below.
            .cmdUltimo.PerformClick()


            'botoes de controle
            .cmdNovo.Visible = True

            .cmdSalvar.Visible = False
            'alterações no registro
            alteracao = False
            'preenche combos datagrid
            With .cboEmpresa
                ' The combo lists company names but stores the company Codigo, which is what goes
                ' into the employee's Empresa column and names the logo file.
                .DataSource = dte
                .ValueMember = "Codigo"
                .DisplayMember = "Nome"
            End With
            ' preencheForm reads the grid's current row; with an empty table each failing line is
            ' skipped and the controls stay blank.
            Call preencheForm()
            .Filtro.Visible = False
            ' Binding bs to dt gives cmdAplica_Click a filter target over the same rows the grid
            ' shows.
            bs.DataSource = dt

            'inicial filtro
            Call CarregaCamposFiltro()
            With .CboOperador1

                .Items.Add("=")
                .Text = "="
            End With
            With .cboOperador2
                .Items.Add("=")
                .Text = "="
            End With
            'coloca ele no canto
            With .Filtro

                .Top = 0
                .Left = 0
            End With
            With .cmdLimpa
                ' filtrando is False at load, so cmdLimpa starts as the "Sair" button that hides
                ' the panel.
                If filtrando Then
                    .Text = "&Limpar"
                    .ImageIndex = 0
                Else
                    .Text = "&Sair"
                    .ImageIndex = 1
                End If
            End With
            'desabilita o ordenamento pelo grid
            With .gridFuncionarios
                Dim colunas As Integer
                ' Sorting is blocked so the grid keeps dt's row order: navigation works by row
                ' index, and a newly added row stays last for cmdUltimo to show after a save.
                For colunas = 0 To .Columns.Count - 1
                    .Columns.Item(colunas).SortMode = DataGridViewColumnSortMode.NotSortable
                Next
            End With
        End With
    End Sub


    ''' <summary>
    ''' Each combo gets a blank first entry, so combo index i+1 names grid column i, which is why
    ''' the SelectedIndexChanged handlers subtract 1. The header text is also used as a column name
    ''' in the filter expression, so headers must match dt's column names.
    ''' </summary>
    Private Sub CarregaCamposFiltro()
        On Error Resume Next
        'carrega os campos para o filtro
        Dim i As Integer
        With Me.gridFuncionarios
            Me.cboCampo1.Items.Add("")
            Me.cbocampo2.Items.Add("")
            For i = 0 To .Columns.Count - 1
                Me.cboCampo1.Items.Add(.Columns(i).HeaderText)
                Me.cbocampo2.Items.Add(.Columns(i).HeaderText)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Resets the filter fields and removes the filter so every row shows again; the panel itself
    ''' stays open.
    ''' </summary>
    Private Sub limpafrm()
        On Error Resume Next

        With Me
            .cboCampo1.Text = ""
            .cbocampo2.Text = ""
            .txtFiltro1.Text = ""
            .txtFiltro2.Text = ""
            .rdE1.Checked = False
            .rdOu1.Checked = False
            filtrando = False
            bs.Filter = ""
        End With
    End Sub

    Private Sub cmdSalvar_Click(sender As Object, e As EventArgs) Handles cmdSalvar.Click
        On Error Resume Next
        SalvarToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Blanks every field before another record, or a new one, is shown.
    ''' </summary>
    Private Sub limpacampos()
        On Error Resume Next
        'me reinicializa
        With Me
            .txtCodigo.Text = ""
            .txtNome.Text = ""
            .txtCPF.Text = ""
            .txtRG.Text = ""
            .txtEmissor.Text = ""
            .cboEmpresa.SelectedValue = ""
            .lbPosicao.Text = ""
            .lbMsg.Text = ""
            .lbFoto.Text = ""
            ' The photo shown is released before the next one is loaded.
            If Not IsNothing(.PictureBox1.Image) Then .PictureBox1.Image.Dispose()
            .PictureBox1.Image = Nothing
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds ds from Funcionarios.xml and binds its Funcionario table to the grid. A missing
    ''' file, or one without that table, yields an empty table whose six columns are in the order
    ''' the form indexes them: 0 code, 1 name, 2 CPF, 3 RG, 4 issuer, 5 company. Only
    ''' FileNotFoundException is caught here; other read errors leave this method.
    ''' </summary>
    Private Sub CarregaDados()
        'redefine o data set
        ds = New DataSet()
        Try
            'carrega dados
            ds.ReadXml(Application.StartupPath + "/Funcionarios.xml")
            'select da tabela no dataset
            dt = ds.Tables("Funcionario")
            ' A file saved with no rows holds no table, so it is made as on first use.
            If dt Is Nothing Then Throw New System.IO.FileNotFoundException()
        Catch ex As System.IO.FileNotFoundException
            'cria aquivo no primeiro uso
            dt = New DataTable("Funcionario")
            dt.Columns.Add("Codigo")
            dt.Columns.Add("Nome")
            dt.Columns.Add("CPF")
            dt.Columns.Add("RG")
            dt.Columns.Add("Emissor")
            dt.Columns.Add("Empresa")
            ' Adding the table to ds is what lets the first save write it with WriteXml.
            ds.Tables.Add(dt)
            Call preencheForm()

        End Try
        Me.gridFuncionarios.DataSource = dt

        'carrega a empresa
        With Me.cboEmpresa
            .DataSource = dte
            .DisplayMember = "Nome"
            .ValueMember = "Codigo"
        End With

    End Sub
    ''' <summary>
    ''' Puts the form in viewing mode with the edit group disabled and only Novo, Alterar, Gerar and
    ''' Excluir visible, then copies cells 0 to 5 of the current row into the controls. With no
    ''' current row, each failing line is skipped and the fields stay cleared. It also sets
    ''' alteracao to False, so any pending edit mode ends here.
    ''' </summary>
    Private Sub preencheForm()
        On Error Resume Next
            limpacampos()
        With Me
            .GroupBox2.Enabled = False
            .txtCodigo.Text = .gridFuncionarios.CurrentRow.Cells(0).Value
            .txtNome.Text = .gridFuncionarios.CurrentRow.Cells(1).Value
            .txtCPF.Text = .gridFuncionarios.CurrentRow.Cells(2).Value
            .txtRG.Text = .gridFuncionarios.CurrentRow.Cells(3).Value
            .txtEmissor.Text = .gridFuncionarios.CurrentRow.Cells(4).Value
            .cboEmpresa.SelectedValue = .gridFuncionarios.CurrentRow.Cells(5).Value
            .lbFoto.Text = .gridFuncionarios.CurrentRow.Cells(0).Value
            ' Example: posicao 2 with 5 visible rows gives "Registro 3 de 5"; once a delete
            ' empties the table, posicao stays -1 and the label reads "Registro 0 de 0".
            Me.lbPosicao.Text = "Registro " & posicao + 1 & " de " & .gridFuncionarios.Rows.Count
            If filtrando = True Then .lbPosicao.Text += " Filtrando"
            .cmdNovo.Visible = True
            .cmdSalvar.Visible = False
            .cmdCancelar.Visible = False
            .cmdAlterar.Visible = True
            .cmdGerar.Visible = True
            .cmdExcluir.Visible = True

            Dim imagem As Image
            Dim bmp As Bitmap
            ' The photo file is copied into a new Bitmap and the loaded image disposed at once, so
            ' the file is not held open and a later save or delete can overwrite or remove it
            ' while the copy stays on screen.
            If Dir(Application.StartupPath & "/Fotos/" & .txtCodigo.Text & ".jpg", FileAttribute.Archive) <> "" Then
                imagem = Image.FromFile(Application.StartupPath & "/Fotos/" & .txtCodigo.Text & ".jpg")
                bmp = New Bitmap(imagem)
                imagem.Dispose()
                PictureBox1.Image = bmp
                PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
            Else
                ' Without a photo file, the first ImgPadroes image is shown instead.
                PictureBox1.Image = ImgPadroes.Images(0)
                PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
            End If


            alteracao = False
        End With
    End Sub

    ''' <summary>
    ''' Each navigation button works out the target index, moves the selection and CurrentCell
    ''' there, and only then calls preencheForm, which reads CurrentRow; reversing that order would
    ''' show the old row.
    ''' </summary>
    Private Sub cmdUltimo_Click(sender As Object, e As EventArgs) Handles cmdUltimo.Click
        On Error Resume Next
        With Me.gridFuncionarios
            'testa se tem registros
            If .Rows.Count <= 0 Then Exit Sub
            posicao = .Rows.Count - 1
            .Rows(.CurrentRow.Index).Selected = False
            .Rows(posicao).Selected = True
            .CurrentCell = .Rows(posicao).Cells(0)
            preencheForm()
        End With
    End Sub

    Private Sub cmdPrimeiro_Click(sender As Object, e As EventArgs) Handles cmdPrimeiro.Click
        On Error Resume Next
        With Me.gridFuncionarios
            'testa se tem registros
            If .Rows.Count <= 0 Then Exit Sub
            posicao = 0
            .Rows(.CurrentRow.Index).Selected = False
            .Rows(posicao).Selected = True
            .CurrentCell = .Rows(posicao).Cells(0)
            preencheForm()
        End With
    End Sub

    Private Sub cmdAnterior_Click(sender As Object, e As EventArgs) Handles cmdAnterior.Click
        On Error Resume Next
        With Me.gridFuncionarios
            'testa se tem registros
            If .Rows.Count <= 0 Then Exit Sub
            ' Stepping back from row 0 gives -1, which is clamped to 0, so the first record stays
            ' shown.
            posicao = .CurrentRow.Index - 1
            If posicao < 0 Then posicao = 0
            .Rows(.CurrentRow.Index).Selected = False
            .Rows(posicao).Selected = True
            .CurrentCell = .Rows(posicao).Cells(0)
            preencheForm()
        End With
    End Sub

    Private Sub cmdProximo_Click(sender As Object, e As EventArgs) Handles cmdProximo.Click
        On Error Resume Next
        With Me.gridFuncionarios
            'testa se tem registros
            If .Rows.Count <= 0 Then Exit Sub
            posicao = .CurrentRow.Index + 1
            ' Example: with 5 rows and the current one at index 4, the step gives 5, which is
            ' clamped to 4.
            If posicao > .Rows.Count - 1 Then posicao = .Rows.Count - 1
            .Rows(.CurrentRow.Index).Selected = False
            .Rows(posicao).Selected = True
            .CurrentCell = .Rows(posicao).Cells(0)
            preencheForm()
        End With
    End Sub

    Private Sub cmdNovo_Click(sender As Object, e As EventArgs) Handles cmdNovo.Click
        On Error Resume Next
        'cadastrar uma novo registro
        NovoToolStripMenuItem.PerformClick()

    End Sub

    Private Sub gridFuncionarios_MouseClick(sender As Object, e As MouseEventArgs) Handles gridFuncionarios.MouseClick
        On Error Resume Next
            ' A click may move the current row, so posicao is taken from it before the fields are
            ' refilled.
            posicao = Me.gridFuncionarios.CurrentRow.Index
            preencheForm()

    End Sub

    Private Sub cmdAlterar_Click(sender As Object, e As EventArgs) Handles cmdAlterar.Click
        On Error Resume Next

            AlterarToolStripMenuItem.PerformClick()


    End Sub

    Private Sub cmdFoto_Click(sender As Object, e As EventArgs) Handles cmdFoto.Click
        On Error Resume Next
        frmFoto.Show()

        ' Disabling this form keeps the shown record from changing while frmFoto is open.
        Me.Enabled = False

    End Sub

    Private Sub cmdNova_Click(sender As Object, e As EventArgs) Handles cmdNova.Click
        On Error Resume Next
        'prepara o formulario para abrir a empresa
        NovaToolStripMenuItem.PerformClick()
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        On Error Resume Next
        'clica no menu
        CancelarToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Enters new-record mode: fields are cleared, the edit group is enabled and only Salvar and
    ''' Cancelar stay visible. alteracao is still False from the last preencheForm, so the save adds
    ''' a row.
    ''' </summary>
    Private Sub NovoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NovoToolStripMenuItem.Click
        On Error Resume Next
        Call limpacampos()
        'ativa o painel
        With Me
            .lbMsg.Text = "Cadastrando novo Funcionario"
            .GroupBox2.Enabled = True
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            'configuraçoes dos botões
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            .cmdSalvar.Visible = True
            .cmdNovo.Visible = False
            .cmdAlterar.Visible = False
            .cmdCancelar.Visible = True
            .cmdGerar.Visible = False
            .cmdExcluir.Visible = False
            'foca no nome
            .txtNome.Select()
            ' The suggested code is one more than what maiorValor returns for column 0, padded to
            ' six digits; for example 41 gives "000042".
            .txtCodigo.Text = Format(maiorValor(Me.gridFuncionarios, 0) + 1, "000000")
            ' With no picture, a save writes no photo file unless a picture is set before saving.
            .PictureBox1.Image = Nothing
        ' -1 matches no row index, so the duplicate check in the save compares the new record
        ' against every row.
        posicao = -1
        End With
    End Sub


    ''' <summary>
    ''' Enters edit mode for the current row; posicao keeps that row's index so the duplicate check
    ''' skips it, and alteracao True makes the save update it in place.
    ''' </summary>
    Private Sub AlterarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AlterarToolStripMenuItem.Click
        On Error Resume Next
        If Me.gridFuncionarios.Rows.Count <= 0 Then Exit Sub
        With Me
            .lbMsg.Text = "Alterando o Funcionario " & .txtNome.Text
            .cmdNovo.Visible = False
            .cmdSalvar.Visible = True
            .cmdCancelar.Visible = True
            .cmdAlterar.Visible = False
            .cmdExcluir.Visible = False
            .cmdGerar.Visible = False

            .GroupBox2.Enabled = True
            ''''''''''''''''''''''''''''''''
            'limpa a foto caso nao exista o aquivo
            If Dir(Application.StartupPath & "/Fotos/" & .txtCodigo.Text & ".jpg", FileAttribute.Archive) = "" Then
                .PictureBox1.Image = Nothing
            End If
            ''''''''''''''''''''''''''''''''

            alteracao = True
        End With

    End Sub

    Private Sub SalvarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalvarToolStripMenuItem.Click
        'salva os dados
        On Error GoTo trataerro

        ' The menu item can be used outside editing mode; Salvar is visible only for a new or
        ' altered record, so this stops a save while a record is just being viewed.
        If Me.cmdSalvar.Visible = False Then Exit Sub
        With Me
            'testa preenchimento
            If Not IsNumeric(.txtCodigo.Text) Then
                MsgBox("Informe uma matricula valida!", MsgBoxStyle.Exclamation + vbOKOnly, Me.Text)
                .txtCodigo.Select()
                Exit Sub
            End If
            If .txtNome.Text = "" Then
                MsgBox("Informe o nome do funcionario!", MsgBoxStyle.Exclamation + vbOKOnly, Me.Text)
                .txtNome.Select()
                Exit Sub
            End If
            If .txtCPF.Text = "" Then
                MsgBox("Informe o CPF do Funcionario!", MsgBoxStyle.Exclamation + vbOKOnly, Me.Text)
                .txtCPF.Select()
                Exit Sub
            End If
            If .cboEmpresa.Text = "" Then
                MsgBox("Informe a empresa do funcionario!", MsgBoxStyle.Exclamation + vbOKOnly, Me.Text)
                .cboEmpresa.Select()
                Exit Sub
            End If

        End With
        ''''''''''''''''''''''''''''''''''''''
        'verifica se valor não ja'existe
        ''''''''''''''''''''''''''''''''''''''
        Dim i As Integer
        With Me.gridFuncionarios
            For i = 0 To .Rows.Count - 1
                ' Values compare as text, so "42" and "000042" count as different codes; the row
                ' at posicao is the record being altered and is exempt from both checks.
                If .Rows.Item(i).Cells(0).Value = Me.txtCodigo.Text And Not posicao = i Then
                    MsgBox("Matricula ja cadastrada para o funcionario: " & .Rows(i).Cells(1).Value, MsgBoxStyle.Exclamation + vbOKOnly, Me.Text)
                    Me.txtCodigo.Select()
                    Exit Sub
                End If
                If .Rows.Item(i).Cells(2).Value = Me.txtCPF.Text And Not posicao = i Then
                    MsgBox("CPF ja cadastrada para o funcionario: " & .Rows(i).Cells(1).Value, MsgBoxStyle.Exclamation + vbOKOnly, Me.Text)
                    Me.txtCPF.Select()
                    Exit Sub
                End If
            Next

        End With
        ''''''''''''''''''''''''''''''''''''
        Dim linha As DataRow

        'adiciona nova linha
        linha = dt.NewRow()

        With Me
            If alteracao = False Then
                linha(0) = .txtCodigo.Text
                linha(1) = .txtNome.Text
                linha(2) = .txtCPF.Text
                linha(3) = .txtRG.Text
                linha(4) = .txtEmissor.Text
                linha(5) = .cboEmpresa.SelectedValue
                'adiciona linha no dataset
                dt.Rows.Add(linha)

            Else
                With Me.gridFuncionarios
                    'apaga a foto caso exista o aquivo
                    If Dir(Application.StartupPath & "/Fotos/" & txtCodigo.Text & ".jpg", FileAttribute.Archive) <> "" Then
                        Kill(Application.StartupPath & "/Fotos/" & txtCodigo.Text & ".jpg")
                    End If
                    ' Writing the grid cells updates the bound DataRow in dt, which WriteXml then
                    ' stores.
                    .Rows(.CurrentRow.Index).Cells(0).Value = txtCodigo.Text
                    .Rows(.CurrentRow.Index).Cells(1).Value = txtNome.Text
                    .Rows(.CurrentRow.Index).Cells(2).Value = txtCPF.Text
                    .Rows(.CurrentRow.Index).Cells(3).Value = txtRG.Text
                    .Rows(.CurrentRow.Index).Cells(4).Value = txtEmissor.Text
                    .Rows(.CurrentRow.Index).Cells(5).Value = cboEmpresa.SelectedValue
                End With
            End If
            'grava no disco
            ds.DataSetName = "TabFuncionarios"
            ds.WriteXml(Application.StartupPath & "/Funcionarios.xml")
            'cria pasta fotos caso não exista
            If Dir(Application.StartupPath & "/Fotos", FileAttribute.Directory) = "" Then
                MkDir(Application.StartupPath & "/Fotos")
            End If
            'salva foto
            If Not IsNothing(.PictureBox1.Image) Then
                ' The photo is named by the code as it is typed, the same name preencheForm and
                ' GerarToolStripMenuItem_Click look for.
                .PictureBox1.Image.Save(Application.StartupPath & "/Fotos/" & txtCodigo.Text & ".jpg", Imaging.ImageFormat.Jpeg)
            End If

        End With

        'va para o ultimo registro
        Me.cmdUltimo.PerformClick()
        'retorna a status de exibição
        Me.lbMsg.Text = "Dados salvos com sucesso"
        ' Reached only on success; cmdUltimo has already returned the form to viewing mode,
        ' showing the newly added row because it is last.
        Exit Sub
' Any error during the save lands here, before cmdUltimo runs, so the form keeps its editing mode
' and the user can correct and retry.
trataerro:

        Me.lbMsg.Text = "Erro ao salvar dados" & vbCr & "==> " & Err.Description

        MsgBox(Me.lbMsg.Text, MsgBoxStyle.Exclamation + vbOKOnly, Me.Text)

    End Sub

    ''' <summary>
    ''' Cancelling reloads the last row through cmdUltimo; preencheForm overwrites the typed values
    ''' and restores viewing mode.
    ''' </summary>
    Private Sub CancelarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CancelarToolStripMenuItem.Click
        On Error Resume Next
        'volta para o ultimo registro
        Me.cmdUltimo.PerformClick()
    End Sub

    Private Sub CadastrosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadastrosToolStripMenuItem.Click
        On Error Resume Next
            ' This form is disabled while frmEmpresas is open.
            frmEmpresas.Show()


            Me.Enabled = False

    End Sub


    Private Sub NovaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NovaToolStripMenuItem.Click
        On Error Resume Next

            With frmEmpresas
                ' Show must come first: PerformClick raises Click only when the button can be
                ' selected, which needs its form to be visible.
                .Show()
                .cmdNovo.PerformClick()
                Me.Enabled = False
            End With

    End Sub

    Private Sub SairToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SairToolStripMenuItem.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub cmdGerar_Click(sender As Object, e As EventArgs) Handles cmdGerar.Click
        On Error Resume Next
        GerarToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Collects the current employee's fields, photo and company logo into frmGerar's fields, then
    ''' shows it with this form disabled.
    ''' </summary>
    Private Sub GerarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GerarToolStripMenuItem.Click
        On Error Resume Next
        If Me.gridFuncionarios.Rows.Count <= 0 Then Exit Sub
        Dim img As Image
        Dim bmp As Bitmap

        ''''''''''''''''''''''''''''''
        'pega foto
        ''''''''''''''''''''''''''''''
        ' When no photo exists, FromFile fails and each following line is skipped, so foto is set
        ' to Nothing.
        img = Image.FromFile(Application.StartupPath & "/Fotos/" & txtCodigo.Text & ".jpg")
        bmp = New Bitmap(img)
        img.Dispose()
        With frmGerar
            .foto = bmp
            .Nome = txtNome.Text
            .rg = txtRG.Text
            .emissor = txtEmissor.Text
            .cpf = txtCPF.Text
            .matricula = txtCodigo.Text
            ' Clearing bmp lets the variable be reused for the logo without touching the bitmap
            ' already handed to foto.
            bmp = Nothing
            .frm = Me
            ' The logo file is named by the company code; if it is missing, this line and the next
            ' ones fail and are skipped, leaving logo set to Nothing.
            img = Image.FromFile(Application.StartupPath & "/Logotipos/" & cboEmpresa.SelectedValue & ".jpg")
            bmp = New Bitmap(img)
            img.Dispose()
            .logo = bmp
            .empresa = cboEmpresa.Text
            Dim i As Integer
            ' Address and phones come from dte columns 3, 4 and 5 of the row whose column 0 equals
            ' the selected code; with no match they are not assigned, and with several matches the
            ' last one wins.
            For i = 0 To dte.Rows.Count - 1
                If dte.Rows(i)(0) = cboEmpresa.SelectedValue Then
                    .endereco = dte.Rows(i)(3)
                    .tel1 = dte.Rows(i)(4)
                    .tel2 = dte.Rows(i)(5)
                End If
            Next

            .Show()
        End With


        Me.Enabled = False
    End Sub

    Private Sub txtCodigo_GotFocus(sender As Object, e As EventArgs) Handles txtCodigo.GotFocus
        On Error Resume Next
        ' Each field's GotFocus passes it to colorindo with True and shows a hint in lbMsg; its
        ' LostFocus calls colorindo with False.
        colorindo(sender, True)
        lbMsg.Text = "Matricula do funcionario"
    End Sub

    Private Sub txtCodigo_LostFocus(sender As Object, e As EventArgs) Handles txtCodigo.LostFocus
        On Error Resume Next
        ' The text is converted with CInt and passed to ZerosEsquerda with 6; for non-numeric text
        ' CInt fails, the line is skipped, and the save's IsNumeric check then rejects the code.
        txtCodigo.Text = ZerosEsquerda(CInt(txtCodigo.Text), 6)
        colorindo(sender, False)
    End Sub


    ''' <summary>
    ''' Deletes the current employee after confirmation, together with its photo file, then rewrites
    ''' the XML file.
    ''' </summary>
    Private Sub ExcluirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExcluirToolStripMenuItem.Click
        On Error Resume Next
        With Me.gridFuncionarios
            If .Rows.Count <= 0 Then Exit Sub
            lbMsg.Text = "Confirmar exclusao"
            'confima necessidade de apagar
            If MsgBox("Deseja excluir o Funcionario " & .Rows(.CurrentRow.Index).Cells(1).Value & "?", MsgBoxStyle.YesNo, Me.Text) = MsgBoxResult.Yes Then
                'apaga a foto
                If Dir(Application.StartupPath & "/Fotos/" & .Rows(.CurrentRow.Index).Cells(0).Value & ".jpg", FileAttribute.Archive) <> "" Then
                    Kill(Application.StartupPath & "/Fotos/" & .Rows(.CurrentRow.Index).Cells(0).Value & ".jpg")
                End If


                ' Deleting the bound dt row removes the grid row, and the WriteXml below then
                ' persists it. Mono's Rows.RemoveAt leaves the bound row in dt.
                CType(.CurrentRow.DataBoundItem, DataRowView).Delete()
                ' If the table is now empty, cmdUltimo exits early and posicao stays -1, and
                ' preencheForm below blanks the fields.
                posicao = -1
                'volta para ultimo registro
                Me.cmdUltimo.PerformClick()
                Me.preencheForm()
                ds.DataSetName = "TabFuncionarios"
                ' Without this write, the deletion would exist only in memory until the next save.
                ds.WriteXml(Application.StartupPath & "/Funcionarios.xml")
                lbMsg.Text = "Funcionario excluido com sucesso"
            End If

        End With

    End Sub

    Private Sub cmdExcluir_Click(sender As Object, e As EventArgs) Handles cmdExcluir.Click
        On Error Resume Next
        'reusa o ponto de entrada do menu para manter centralizado
        ExcluirToolStripMenuItem.PerformClick()


    End Sub

    Private Sub txtNome_GotFocus(sender As Object, e As EventArgs) Handles txtNome.GotFocus
        On Error Resume Next
        colorindo(sender, True)
        lbMsg.Text = "Nome do funcionario"
    End Sub

    Private Sub txtNome_LostFocus(sender As Object, e As EventArgs) Handles txtNome.LostFocus
        On Error Resume Next
        colorindo(sender, False)

    End Sub

    Private Sub txtCPF_Click(sender As Object, e As EventArgs) Handles txtCPF.Click
        On Error Resume Next
        'coloca o cursor pro inicio
        sender.SelectionStart = 0
    End Sub

    Private Sub txtCPF_GotFocus(sender As Object, e As EventArgs) Handles txtCPF.GotFocus
        On Error Resume Next
        colorindo(sender, True)
        lbMsg.Text = "CPF do funcionario"
    End Sub

    Private Sub txtCPF_LostFocus(sender As Object, e As EventArgs) Handles txtCPF.LostFocus

        On Error Resume Next
        colorindo(sender, False)

    End Sub

    Private Sub txtRG_GotFocus(sender As Object, e As EventArgs) Handles txtRG.GotFocus
        On Error Resume Next
        colorindo(sender, True)
        lbMsg.Text = "RG do funcionario"
    End Sub

    Private Sub txtRG_LostFocus(sender As Object, e As EventArgs) Handles txtRG.LostFocus
        On Error Resume Next
        colorindo(sender, False)

    End Sub

    Private Sub txtEmissor_GotFocus(sender As Object, e As EventArgs) Handles txtEmissor.GotFocus
        On Error Resume Next
        colorindo(sender, True)
        lbMsg.Text = "Quem emitiu a identidade"
    End Sub

    Private Sub txtEmissor_LostFocus(sender As Object, e As EventArgs) Handles txtEmissor.LostFocus
        On Error Resume Next
        colorindo(sender, False)
    End Sub

    Private Sub cboEmpresa_GotFocus(sender As Object, e As EventArgs) Handles cboEmpresa.GotFocus
        On Error Resume Next
        ' Same focus hint and colorindo call as the text fields.
        colorindo(sender, True)
        lbMsg.Text = "Empresa do funcionario"
    End Sub

    Private Sub cboEmpresa_LostFocus(sender As Object, e As EventArgs) Handles cboEmpresa.LostFocus
        On Error Resume Next
        colorindo(sender, False)
    End Sub

    Private Sub cmdFiltro_Click(sender As Object, e As EventArgs) Handles cmdFiltro.Click
        On Error Resume Next
        'volta pro ultimo registro
        cmdUltimo.PerformClick()
        Filtro.Visible = True
    End Sub


    ''' <summary>
    ''' A field without text, text without a field, two fields with neither E nor OU, or E or OU
    ''' without a second field each stop with a message before the filter is built.
    ''' </summary>
    Private Sub cmdAplica_Click(sender As Object, e As EventArgs) Handles cmdAplica.Click
        'FILTRA
        On Error GoTo trataerro
        Dim consulta As String
        With Me
            If .cboCampo1.Text = "" And .cbocampo2.Text = "" Then
                MsgBox("Selecione o campo para ser filtrado", vbExclamation, .Text)
                .cboCampo1.Select()
                Exit Sub
            End If
            If .cboCampo1.Text = "" And .txtFiltro1.Text <> "" Then
                MsgBox("Selecione o campo para ser filtrado", vbExclamation, .Text)
                .txtFiltro1.Select()
                Exit Sub
            End If
            If .cbocampo2.Text = "" And .txtFiltro2.Text <> "" Then
                MsgBox("Selecione o campo para ser filtrado", vbExclamation, .Text)
                .txtFiltro2.Select()
                Exit Sub
            End If
            'testa campo
            If .cboCampo1.Text <> "" And .txtFiltro1.Text = "" Then
                MsgBox("Informe o conteudo para ser filtrado", vbExclamation, .Text)
                .txtFiltro1.Select()
                Exit Sub
            End If
            If .cbocampo2.Text <> "" And .txtFiltro2.Text = "" Then
                MsgBox("Informe o conteudo para ser filtrado", vbExclamation, .Text)
                .txtFiltro2.Select()
                Exit Sub
            End If
            'testa operador logico
            If .cboCampo1.Text <> "" And .cbocampo2.Text <> "" And Not .rdE1.Checked And Not .rdOu1.Checked Then
                MsgBox("Selecione a opcao ""E"" ou ""OU""", vbExclamation, .Text)
                .rdE1.Select()
                Exit Sub
            End If
            If .rdE1.Checked And .cbocampo2.Text = "" Then
                MsgBox("Selecione o campo para ser filtrado", vbExclamation, .Text)
                .cbocampo2.Select()
                Exit Sub
            End If
            If .rdOu1.Checked And .cbocampo2.Text = "" Then
                MsgBox("Selecione o campo para ser filtrado", vbExclamation, .Text)
                .cbocampo2.Select()
                Exit Sub
            End If
            ' Example: Nome, "Ana", E, CPF, "123" gives "Nome LIKE '%Ana%' AND CPF LIKE '%123%'";
            ' with only the second field set it is "CPF LIKE '%123%'".
            consulta = ""
            'primeiro campo
            If .cboCampo1.Text <> "" Then consulta = .cboCampo1.Text & " LIKE '%"
            ' Doubling single quotes keeps the typed text inside the quoted literal, so a'b
            ' becomes 'a''b' in the expression.
            If .txtFiltro1.Text <> "" Then consulta = consulta & Replace(.txtFiltro1.Text, "'", "''") & "%'"
            'segundo campo (depois opratores logicos)
            If .rdE1.Checked And consulta <> "" Then consulta = consulta & " AND "
            If .rdOu1.Checked And consulta <> "" Then consulta = consulta & " OR "

            If .cbocampo2.Text <> "" Then consulta = consulta & .cbocampo2.Text & " LIKE '%"
            If txtFiltro2.Text <> "" Then consulta = consulta & Replace(.txtFiltro2.Text, "'", "''") & "%'"
            ' An invalid expression throws here and is reported by trataerro, leaving filtrando
            ' unchanged.
            bs.Filter = consulta
            filtrando = True
            Filtro.Visible = False
            .cmdLimpa.Text = "&Limpar"
            .cmdLimpa.ImageIndex = 0
            'aponta pro ultimo
            cmdUltimo.PerformClick()

        End With
        lbMsg.Text = "Filtrando registros"
        Exit Sub
trataerro:
        MsgBox("Erro ao filtrar registros", vbExclamation, Me.Text)
        lbMsg.Text = Err.Description
    End Sub

    Private Sub cmdLimpa_Click(sender As Object, e As EventArgs) Handles cmdLimpa.Click
        On Error Resume Next
        ' cmdLimpa has two roles shown by its text: while filtering it removes the filter and
        ' turns into "Sair"; otherwise it hides the panel.
        If filtrando Then
            'tira o filtro
            Call limpafrm()
            With Me.cmdLimpa
                .Text = "&Sair"
                .ImageIndex = 1
            End With
        Else
            Me.Filtro.Visible = False
        End If
    End Sub


    Private Sub Filtro_MouseDown(sender As Object, e As MouseEventArgs) Handles Filtro.MouseDown
        On Error Resume Next
        ' The timer moves the panel after the mouse from MouseDown until MouseUp stops it.
        Timer1.Enabled = True
        Timer1.Start()
        setpositions()
    End Sub

    Private Sub Filtro_MouseUp(sender As Object, e As MouseEventArgs) Handles Filtro.MouseUp
        On Error Resume Next
        Timer1.Stop()
        setpositions()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        On Error Resume Next
        ' Moves the panel by the mouse's travel since the last capture; for example, a panel at
        ' (10,10) with the cursor going from (100,100) to (105,103) ends at (15,13).
        Filtro.Location = panloc - curloc + System.Windows.Forms.Cursor.Position
        ' Recapturing makes each tick measure only the newest movement.
        setpositions()
    End Sub


    Private Sub cboCampo1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCampo1.SelectedIndexChanged
        On Error Resume Next
        ' Fills the first filter box's autocomplete with every value of the chosen column;
        ' SelectedIndex - 1 skips the blank entry, so "Nome" at index 2 reads column 1. Only rows
        ' the grid currently shows are used.
        If Me.cboCampo1.Text = "" Then Exit Sub
        Dim c As Integer
        With Me.txtFiltro1
            .AutoCompleteCustomSource.Clear()
            For c = 0 To Me.gridFuncionarios.Rows.Count - 1
                .AutoCompleteCustomSource.Add(Me.gridFuncionarios.Rows(c).Cells(Me.cboCampo1.SelectedIndex - 1).Value)
            Next
        End With
    End Sub


    Private Sub cbocampo2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbocampo2.SelectedIndexChanged
        On Error Resume Next
        ' Same as for the first filter box, using the second field and text box.
        If Me.cbocampo2.Text = "" Then Exit Sub
        Dim c As Integer
        With Me.txtFiltro2
            .AutoCompleteCustomSource.Clear()
            For c = 0 To Me.gridFuncionarios.Rows.Count - 1
                .AutoCompleteCustomSource.Add(Me.gridFuncionarios.Rows(c).Cells(Me.cbocampo2.SelectedIndex - 1).Value)
            Next
        End With
    End Sub


    Private Sub IndiceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IndiceToolStripMenuItem.Click
        On Error GoTo trataerro
            ' Opens the help file with its associated program; any failure shows a message
            ' instead.
            System.Diagnostics.Process.Start(Application.StartupPath & "/ajuda.chm")

        Exit Sub
trataerro:
        MsgBox("Erro ao tentar abrir arquivo de ajuda!", MsgBoxStyle.Exclamation, "Erro")
    End Sub

    Private Sub SobreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SobreToolStripMenuItem.Click
        On Error Resume Next
        ' A new About form receives this form through frm and is shown with this form disabled.
        Dim frm As New FRMSobre.FRM_Sobre
        With frm
            .frm = Me
            Me.Enabled = False
            .Show()
        End With
    End Sub


End Class

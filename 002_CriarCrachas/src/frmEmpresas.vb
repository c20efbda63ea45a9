' Edits the company list behind gridEmpresa one row at a time, and keeps a JPEG logo for each
' company code in a Logotipos folder beside the executable. Navigation buttons and grid clicks set
' posicao and the current row, and then preencheForm copies that row's six cells and its logo into
' the fields. cmdNovo and cmdAlterar open the fields for input; cmdSalvar validates them, writes
' the row, saves dse to Empresas.xml and writes the picture to disk. A draggable filter panel
' builds a LIKE expression from two field/value pairs into bs.Filter, and limpafrm removes it.
' Nearly every handler uses On Error Resume Next, so a failing step is skipped and the rest still
' runs.
Imports System.Windows.Forms

Public Class frmEmpresas
  ''' <summary>
  ''' Index of the grid row shown in the fields. Navigation and grid clicks set it before calling
  ''' preencheForm, and cmdNovo sets it to -1.
  ''' </summary>
  Public posicao As Integer
  ''' <summary>
  ''' True from cmdAlterar until preencheForm resets it; cmdSalvar uses it to choose between
  ''' updating the current grid row and adding a new row.
  ''' </summary>
  Dim alteracao As Boolean
  ''' <summary>
  ''' Set when cmdAplica applies a filter and cleared by limpafrm. It adds " Filtrando" to the
  ''' position label and decides whether cmdLimpa clears the filter or only hides the panel.
  ''' </summary>
  Dim filtrando As Boolean
  Dim bs As New BindingSource
  ' The company shown on the employee screen when this form opened. Its list is bound to dte too,
  ' so the filter moves it; FormClosing clears the filter and shows this company again.
  Dim empresaFuncionario As Object

  ''' <summary>
  ''' Records the filter panel's location and the cursor's screen position. The drag timer moves the
  ''' panel by how far the cursor went since the last record, then records again.
  ''' </summary>
  Private Sub setpositions()
    On Error Resume Next
    panloc = Filtro.Location
    curloc = Cursor.Position
  End Sub
  Dim panloc As Point
  Dim curloc As Point

  Private Sub frmEmpresas_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    On Error Resume Next
    Call limpafrm()
    frmCrachas.cboEmpresa.SelectedValue = empresaFuncionario
    frmCrachas.Enabled = True
  End Sub

  ''' <summary>
  ''' Reads frmCrachas' selected company before anything here touches dte, then binds the grid,
  ''' shows the last company and prepares the filter panel.
  ''' </summary>
  Private Sub frmEmpresas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    On Error Resume Next
    empresaFuncionario = frmCrachas.cboEmpresa.SelectedValue
    cmdNovo.Visible = True
    lbLogo.Visible = False
    cmdSalvar.Visible = False
    alteracao = False

    gridEmpresa.DataSource = dte
    txtCodigo.Enabled = False

    ' preencheForm uses item 1 of this image list as the picture when a company has no logo file.
    ImageList1 = frmCrachas.ImgPadroes

    ' With an empty grid cmdUltimo returns at once, so preencheForm is called directly to set the
    ' buttons and the placeholder picture; its row reads fail without a CurrentRow and are
    ' skipped.
    cmdUltimo.PerformClick()
    If gridEmpresa.Rows.Count <= 0 Then
      preencheForm()
      cmdUltimo.PerformClick()
    End If
    Filtro.Visible = False
    bs.DataSource = dte

    ' Must run after the grid is bound, since it reads the column headers.
    CarregaCamposFiltro()
    CboOperador1.Items.Add("=")
    CboOperador1.Text = "="
    cboOperador2.Items.Add("=")
    cboOperador2.Text = "="
    Filtro.Top = 0
    Filtro.Left = 0

    ' cmdLimpa starts as the exit button with image 1; cmdAplica turns it into Limpar with image 0
    ' while a filter is on.
    cmdLimpa.Text = "&Sair"
    cmdLimpa.ImageIndex = 1

    Dim i As Integer
    With gridEmpresa
      ' Sorting is turned off on every column, so a header click cannot reorder the rows that
      ' posicao and the navigation buttons index into.
      For i = 0 To .Columns.Count - 1
        .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
      Next
    End With

  End Sub

  ''' <summary>
  ''' Fills both field combos with a blank entry at index 0 and then each grid column header, so
  ''' combo index n names grid column n - 1.
  ''' </summary>
  Private Sub CarregaCamposFiltro()
    On Error Resume Next
    Dim i As Integer
    With gridEmpresa
      cboCampo1.Items.Add("")
      cbocampo2.Items.Add("")
      For i = 0 To .Columns.Count - 1
        cboCampo1.Items.Add(.Columns(i).HeaderText)
        cbocampo2.Items.Add(.Columns(i).HeaderText)
      Next
    End With
  End Sub
  Private Sub LimpaCampos()
    On Error Resume Next
    With Me
      .txtCodigo.Text = ""
      .txtNome.Text = ""
      .txtCNPJ.Text = ""
      .txtEndereco.Text = ""
      .txtTel1.Text = ""
      .txtTel2.Text = ""
      .lbPosicao.Text = ""
      .lbMsg.Text = ""
      .lbLogo.Text = ""
      .PictureBox1.Image = Nothing
    End With
  End Sub

  ''' <summary>
  ''' Shows the grid's current row: columns 0 to 5 go to code, name, CNPJ, address and the two
  ''' phones. The fields are then locked, the buttons return to browse mode and alteracao is reset.
  ''' It reads CurrentRow, so callers move CurrentCell and set posicao first.
  ''' </summary>
  Public Sub preencheForm()
    On Error Resume Next
    LimpaCampos()
    With Me
      .GroupBox2.Enabled = False
      .txtCodigo.Text = .gridEmpresa.CurrentRow.Cells(0).Value
      .txtNome.Text = .gridEmpresa.CurrentRow.Cells(1).Value
      .txtCNPJ.Text = .gridEmpresa.CurrentRow.Cells(2).Value
      .txtEndereco.Text = .gridEmpresa.CurrentRow.Cells(3).Value
      .txtTel1.Text = .gridEmpresa.CurrentRow.Cells(4).Value
      .txtTel2.Text = .gridEmpresa.CurrentRow.Cells(5).Value
      ' Here lbLogo holds the company code, while cmdLogo puts a chosen file path in it.
      .lbLogo.Text = .gridEmpresa.CurrentRow.Cells(0).Value
      ' With posicao 2 and ten rows this reads "Registro 3 de 10".
      .lbPosicao.Text = "Registro " & posicao + 1 & " de " & .gridEmpresa.Rows.Count.ToString
      If filtrando Then
        .lbPosicao.Text = .lbPosicao.Text & " Filtrando"
      End If
      .cmdNovo.Visible = True
      .cmdSalvar.Visible = False
      .cmdAlterar.Visible = True
      .cmdCancelar.Visible = False

      ' The logo is the file named after the six-digit code, e.g. Logotipos/000042.jpg.
      If Dir$(Application.StartupPath & "/Logotipos/" & .txtCodigo.Text & ".jpg", FileAttribute.Archive) <> "" Then
        Dim imagem As Image
        Dim bmp As Bitmap
        ' The picture is drawn into a new Bitmap and the loaded image is disposed, which releases
        ' the file; cmdSalvar may delete and rewrite it while it is on screen.
        imagem = Bitmap.FromFile(Application.StartupPath & "/Logotipos/" & .txtCodigo.Text & ".jpg")
        bmp = New Bitmap(imagem)
        imagem.Dispose()
        PictureBox1.Image = bmp
        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
      Else

        PictureBox1.Image = ImageList1.Images(1)
        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
      End If
      alteracao = False
    End With
  End Sub

  ''' <summary>
  ''' The chosen picture only reaches disk when cmdSalvar saves it as a JPEG under the company code.
  ''' </summary>
  Private Sub cmdLogo_Click(sender As System.Object, e As System.EventArgs) Handles cmdLogo.Click
    On Error Resume Next
    Dim OpenDialog1 As New OpenFileDialog
    Dim imagem As Image
    With OpenDialog1
      .CheckFileExists = True
      .Multiselect = False
      .FileName = ""
      .Title = "Logotipo da empresa"
      .Filter = "Imagens (*.jpg, *.png, *.bmp)|*.jpg;*.png;*.bmp"
      If .ShowDialog = Windows.Forms.DialogResult.OK Then
        lbLogo.Text = .FileName
        ' A copy, as in preencheForm, so the chosen file is not kept locked.
        imagem = Bitmap.FromFile(lbLogo.Text)
        PictureBox1.Image = New Bitmap(imagem)
        imagem.Dispose()
      End If
    End With

  End Sub

  ''' <summary>
  ''' Checks name and CNPJ, rejects a CNPJ already held by another row, then adds or updates the
  ''' row, writes dse to Empresas.xml and saves the picture as the logo. Any error jumps to
  ''' trataerro, which shows Err.Description.
  ''' </summary>
  Private Sub cmdSalvar_Click(sender As System.Object, e As System.EventArgs) Handles cmdSalvar.Click
    On Error GoTo trataerro
    Dim temp As DataRow
    Dim i As Integer
    With Me
      If .txtNome.Text = "" Then
        MsgBox("Informe o nome da empresa!", MsgBoxStyle.Exclamation, Me.Text)
        .txtNome.Select()
        Exit Sub
      End If
      If .txtCNPJ.Text = "" Then
        MsgBox("Informe o CNPJ da empresa!", MsgBoxStyle.Exclamation, Me.Text)
        .txtCNPJ.Select()
        Exit Sub
      End If
    End With
    With gridEmpresa
      For i = 0 To .Rows.Count - 1
        ' The row at posicao is the one being edited and is skipped; with posicao -1 from cmdNovo
        ' every row is compared. The text must match exactly, so differently formatted CNPJs count
        ' as different.
        If .Rows(i).Cells(2).Value = txtCNPJ.Text And posicao <> i Then
          MsgBox("CNPJ ja cadastrada para a empresa: " & .Rows(i).Cells(1).Value, MsgBoxStyle.Exclamation, Me.Text)
          txtCNPJ.Select()
          Exit Sub
        End If
      Next
    End With

    ' A new row takes the six fields in column order, with the code that cmdNovo generated.
    temp = dte.NewRow
    With Me
      If Not alteracao Then
        temp.Item(0) = .txtCodigo.Text
        temp.Item(1) = .txtNome.Text
        temp.Item(2) = .txtCNPJ.Text
        temp.Item(3) = .txtEndereco.Text
        temp.Item(4) = .txtTel1.Text
        temp.Item(5) = .txtTel2.Text

        dte.Rows.Add(temp)
      Else
        With .gridEmpresa
          ' The old logo file is deleted first, so afterwards the folder holds only what
          ' PictureBox1 now shows; an empty picture leaves no file.
          If Dir$(Application.StartupPath & "/Logotipos/" & txtCodigo.Text & ".jpg", FileAttribute.Archive) <> "" Then
            Kill(Application.StartupPath & "/Logotipos/" & txtCodigo.Text & ".jpg")
          End If
          ' An edit writes straight into the current grid row's cells, not through temp.
          .Rows(.CurrentRow.Index).Cells(0).Value = txtCodigo.Text
          .Rows(.CurrentRow.Index).Cells(1).Value = txtNome.Text
          .Rows(.CurrentRow.Index).Cells(2).Value = txtCNPJ.Text
          .Rows(.CurrentRow.Index).Cells(3).Value = txtEndereco.Text
          .Rows(.CurrentRow.Index).Cells(4).Value = txtTel1.Text
          .Rows(.CurrentRow.Index).Cells(5).Value = txtTel2.Text
        End With
      End If
      ' DataSetName becomes the root element name of the written XML.
      dse.DataSetName = "TabEmpresa"
      dse.WriteXml(Application.StartupPath & "/Empresas.xml")

      If Dir$(Application.StartupPath & "/Logotipos", FileAttribute.Directory) = "" Then
        MkDir(Application.StartupPath & "/Logotipos")
      End If

      If Not IsNothing(.PictureBox1.Image) Then
        .PictureBox1.Image.Save(Application.StartupPath & "/Logotipos/" & txtCodigo.Text & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
      End If
    End With
    ' preencheForm blanks lbMsg, so the success message is set after this refresh.
    cmdUltimo.PerformClick()
    lbMsg.Text = "Dados salvos com sucesso"
    Exit Sub
trataerro:
    lbMsg.Text = "Erro ao salvar dados" & Chr(13) & "==> " & Err.Description
    MsgBox(lbMsg.Text, MsgBoxStyle.Exclamation, Me.Text)
  End Sub

  Private Sub cmdNovo_Click(sender As System.Object, e As System.EventArgs) Handles cmdNovo.Click
    On Error Resume Next
    Call LimpaCampos()
    GroupBox2.Enabled = True
    cmdSalvar.Visible = True
    cmdNovo.Visible = False
    cmdAlterar.Visible = False
    cmdCancelar.Visible = True
    txtNome.Select()
    ' The code is one more than maiorValor(gridEmpresa, 0), padded with zeros to six digits: 41
    ' gives 000042.
    txtCodigo.Text = Format(maiorValor(gridEmpresa, 0) + 1, "000000")
    PictureBox1.Image = Nothing
    lbMsg.Text = "Cadastrando nova empresa"
    ' -1 matches no row index, so the duplicate CNPJ check in cmdSalvar covers every existing
    ' company.
    posicao = -1

  End Sub

  ''' <summary>
  ''' Unlocks the fields for the shown company and sets alteracao so that cmdSalvar updates instead
  ''' of adding.
  ''' </summary>
  Private Sub cmdAlterar_Click(sender As System.Object, e As System.EventArgs) Handles cmdAlterar.Click
    On Error Resume Next
    If gridEmpresa.Rows.Count <= 0 Then Exit Sub
    cmdNovo.Visible = False
    cmdSalvar.Visible = True
    cmdCancelar.Visible = True
    cmdAlterar.Visible = False
    GroupBox2.Enabled = True
    lbMsg.Text = "Alterando emprsa " & txtNome.Text
    alteracao = True
    ' Without a logo file the placeholder from preencheForm is cleared, so cmdSalvar does not save
    ' it as this company's logo.
    If Dir$(Application.StartupPath & "/Logotipos/" & txtCodigo.Text & ".jpg", FileAttribute.Archive) = "" Then
      PictureBox1.Image = Nothing
    End If
  End Sub

  ''' <summary>
  ''' Other handlers click this to refresh the form and leave edit mode.
  ''' </summary>
  Private Sub cmdUltimo_Click(sender As System.Object, e As System.EventArgs) Handles cmdUltimo.Click
    On Error Resume Next
    With gridEmpresa
      If .Rows.Count <= 0 Then Exit Sub
      posicao = .Rows.Count - 1
      ' The old row is deselected and CurrentCell is moved, so CurrentRow, which preencheForm
      ' reads, becomes the new row.
      .Rows(.CurrentRow.Index).Selected = False
      .Rows(posicao).Selected = True
      .CurrentCell = .Rows(posicao).Cells(0)
      preencheForm()
    End With
  End Sub

  Private Sub cmdProximo_Click(sender As System.Object, e As System.EventArgs) Handles cmdProximo.Click
    On Error Resume Next
    With gridEmpresa
      If .Rows.Count <= 0 Then Exit Sub
      ' Stops at the end: on row 4 of five rows, the next index 5 becomes 4 again.
      posicao = .CurrentRow.Index + 1
      If posicao > .Rows.Count - 1 Then posicao = .Rows.Count - 1
      .Rows(.CurrentRow.Index).Selected = False
      .Rows(posicao).Selected = True
      .CurrentCell = .Rows(posicao).Cells(0)
      preencheForm()
    End With
  End Sub

  Private Sub cmdAnterior_Click(sender As System.Object, e As System.EventArgs) Handles cmdAnterior.Click
    On Error Resume Next
    With gridEmpresa
      If .Rows.Count <= 0 Then Exit Sub
      posicao = .CurrentRow.Index - 1
      ' Stops at the start, so Anterior on row 0 stays on row 0.
      If posicao < 0 Then posicao = 0
      .Rows(.CurrentRow.Index).Selected = False
      .Rows(posicao).Selected = True
      .CurrentCell = .Rows(posicao).Cells(0)
      preencheForm()
    End With
  End Sub

  Private Sub cmdPrimeiro_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrimeiro.Click
    On Error Resume Next
    With gridEmpresa
      If .Rows.Count <= 0 Then Exit Sub
      posicao = 0
      .Rows(.CurrentRow.Index).Selected = False
      .Rows(posicao).Selected = True
      .CurrentCell = .Rows(posicao).Cells(0)
      preencheForm()
    End With
  End Sub


  ''' <summary>
  ''' Takes the clicked row as current; preencheForm then replaces any unsaved edit in the fields
  ''' and locks them.
  ''' </summary>
  Private Sub gridEmpresa_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gridEmpresa.MouseClick
    On Error Resume Next
    posicao = gridEmpresa.CurrentRow.Index
    preencheForm()
  End Sub

  Private Sub cmdCancelar_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancelar.Click
    On Error Resume Next
    ' Cancelling reloads the last row, not the row that was being edited, which drops the entered
    ' values and restores browse mode.
    cmdUltimo.PerformClick()

  End Sub

  Private Sub txtCodigo_LostFocus(sender As Object, e As System.EventArgs) Handles txtCodigo.LostFocus
    On Error Resume Next
    txtCodigo.Text = ZerosEsquerda(txtCodigo.Text, 6)
  End Sub

  ''' <summary>
  ''' Each field's GotFocus shows a hint in lbMsg and calls colorindo with True, and its LostFocus
  ''' handler calls colorindo with False.
  ''' </summary>
  Private Sub txtNome_GotFocus(sender As Object, e As System.EventArgs) Handles txtNome.GotFocus
    On Error Resume Next
    lbMsg.Text = "Nome da empresa"
    colorindo(sender, True)
  End Sub
  Private Sub txtCNPJ_Click(sender As Object, e As System.EventArgs) Handles txtCNPJ.Click
    On Error Resume Next
    sender.SelectionStart = 0
  End Sub
  Private Sub txtCNPJ_GotFocus(sender As Object, e As System.EventArgs) Handles txtCNPJ.GotFocus
    On Error Resume Next
    lbMsg.Text = "CNPJ da empresa"
    colorindo(sender, True)
  End Sub
  Private Sub txtEndereco_GotFocus(sender As Object, e As System.EventArgs) Handles txtEndereco.GotFocus
    On Error Resume Next
    lbMsg.Text = "Endereco da empresa"
    colorindo(sender, True)
  End Sub
  Private Sub txtTel1_Click(sender As Object, e As System.EventArgs) Handles txtTel1.Click
    On Error Resume Next
    sender.SelectionStart = 0
  End Sub
  Private Sub txtTel1_GotFocus(sender As Object, e As System.EventArgs) Handles txtTel1.GotFocus
    On Error Resume Next
    lbMsg.Text = "Telefone da empresa"
    colorindo(sender, True)
  End Sub
  Private Sub txtTel2_Click(sender As Object, e As System.EventArgs) Handles txtTel2.Click
    On Error Resume Next
    sender.SelectionStart = 0
  End Sub
  Private Sub txtTel2_GotFocus(sender As Object, e As System.EventArgs) Handles txtTel2.GotFocus
    On Error Resume Next
    lbMsg.Text = "Telefone da empresa"
    colorindo(sender, True)
  End Sub
  Private Sub txtNome_LostFocus(sender As Object, e As System.EventArgs) Handles txtNome.LostFocus
    On Error Resume Next
    colorindo(sender, False)
  End Sub
  Private Sub txtCNPJ_LostFocus(sender As Object, e As System.EventArgs) Handles txtCNPJ.LostFocus
    On Error Resume Next
    colorindo(sender, False)
  End Sub
  Private Sub txtEndereco_LostFocus(sender As Object, e As System.EventArgs) Handles txtEndereco.LostFocus
    On Error Resume Next
    colorindo(sender, False)
  End Sub
  Private Sub txtTel1_LostFocus(sender As Object, e As System.EventArgs) Handles txtTel1.LostFocus
    On Error Resume Next
    colorindo(sender, False)
  End Sub
  Private Sub txtTel2_LostFocus(sender As Object, e As System.EventArgs) Handles txtTel2.LostFocus
    On Error Resume Next
    colorindo(sender, False)
  End Sub

  ''' <summary>
  ''' Going to the last row first also leaves any edit in progress.
  ''' </summary>
  Private Sub cmdBusca_Click(sender As System.Object, e As System.EventArgs) Handles cmdBusca.Click
    On Error Resume Next
    cmdUltimo.PerformClick()
    Filtro.Visible = True
  End Sub

  ''' <summary>
  ''' Each chosen field needs a value and each value a field; with two fields E or OU is required,
  ''' and a chosen option requires the second field. Then, for example, Nome with O'Brien, E, and
  ''' CNPJ with 12 gives Nome LIKE '%O''Brien%' AND CNPJ LIKE '%12%'.
  ''' </summary>
  Private Sub cmdAplica_Click(sender As System.Object, e As System.EventArgs) Handles cmdAplica.Click
    On Error GoTo trataerro
    Dim filtroTexto As String
    With Me
      If .cboCampo1.Text = "" And .cbocampo2.Text = "" Then
        MsgBox("Selecione o campo para ser filtrado", MsgBoxStyle.Exclamation, .Text)
        .cboCampo1.Select()
        Exit Sub
      End If
      If .cboCampo1.Text = "" And .txtFiltro1.Text <> "" Then
        MsgBox("Selecione o campo para ser filtrado", MsgBoxStyle.Exclamation, .Text)
        .txtFiltro1.Select()
        Exit Sub
      End If
      If .cbocampo2.Text = "" And .txtFiltro2.Text <> "" Then
        MsgBox("Selecione o campo para ser filtrado", MsgBoxStyle.Exclamation, .Text)
        .txtFiltro2.Select()
        Exit Sub
      End If
      If .cboCampo1.Text <> "" And .txtFiltro1.Text = "" Then
        MsgBox("Informe o conteudo para ser filtrado", MsgBoxStyle.Exclamation, .Text)
        .txtFiltro1.Select()
        Exit Sub
      End If
      If .cbocampo2.Text <> "" And .txtFiltro2.Text = "" Then
        MsgBox("Informe o conteudo para ser filtrado", MsgBoxStyle.Exclamation, .Text)
        .txtFiltro2.Select()
        Exit Sub
      End If
      If .cboCampo1.Text <> "" And .cbocampo2.Text <> "" And .rdE1.Checked = False And .rdOu1.Checked = False Then
        MsgBox("Selecione a opcao ""E"" ou ""OU""", MsgBoxStyle.Exclamation, .Text)
        .rdE1.Select()
        Exit Sub
      End If

      If .rdE1.Checked And .cbocampo2.Text = "" Then
        MsgBox("Selecione o campo para ser filtrado", MsgBoxStyle.Exclamation, .Text)
        .cbocampo2.Select()
        Exit Sub
      End If
      If .rdOu1.Checked And .cbocampo2.Text = "" Then
        MsgBox("Selecione o campo para ser filtrado", MsgBoxStyle.Exclamation, .Text)
        .cbocampo2.Select()
        Exit Sub
      End If

      filtroTexto = ""
      If .cboCampo1.Text <> "" Then
        ' The field name is the grid column header text picked in the combo.
        filtroTexto = .cboCampo1.Text & " LIKE '%"
      End If
      If .txtFiltro1.Text <> "" Then
        ' Single quotes are doubled so that a value cannot close the quoted literal early.
        filtroTexto = filtroTexto & Replace(.txtFiltro1.Text, "'", "''") & "%'"
      End If
      ' The joiner is added only after a first condition, so a lone second pair starts the
      ' expression.
      If .rdE1.Checked And filtroTexto <> "" Then filtroTexto = filtroTexto & " AND "
      If .rdOu1.Checked And filtroTexto <> "" Then filtroTexto = filtroTexto & " OR "

      If .cbocampo2.Text <> "" Then
        filtroTexto = filtroTexto & .cbocampo2.Text & " LIKE '%"
      End If
      If .txtFiltro2.Text <> "" Then
        filtroTexto = filtroTexto & Replace(.txtFiltro2.Text, "'", "''") & "%'"
      End If
      bs.Filter = filtroTexto
      filtrando = True

      .Filtro.Visible = False
      .cmdLimpa.Text = "&Limpar"
      .cmdLimpa.ImageIndex = 0
      ' Refreshing now puts " Filtrando" into the position label.
      cmdUltimo.PerformClick()
    End With

    lbMsg.Text = "Filtrando registros"
    Exit Sub
trataerro:
    MsgBox("Erro ao filtrar registros", MsgBoxStyle.Exclamation, Me.Text)
    lbMsg.Text = Err.Description
  End Sub

  ''' <summary>
  ''' While filtering it clears the filter and becomes the exit button again; otherwise it only
  ''' hides the filter panel.
  ''' </summary>
  Private Sub cmdLimpa_Click(sender As System.Object, e As System.EventArgs) Handles cmdLimpa.Click
    On Error Resume Next
    If filtrando = True Then
      Call limpafrm()
      Me.cmdLimpa.Text = "&Sair"
      Me.cmdLimpa.ImageIndex = 1
    Else
      Me.Filtro.Visible = False
    End If

  End Sub

  ''' <summary>
  ''' An empty bs.Filter shows every row again.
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

  ''' <summary>
  ''' MouseDown starts the drag timer and records the start point; MouseUp stops the timer.
  ''' </summary>
  Private Sub Filtro_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Filtro.MouseDown
    On Error Resume Next
    Timer1.Enabled = True
    Timer1.Start()
    Call setpositions()
  End Sub

  Private Sub Filtro_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Filtro.MouseUp
    On Error Resume Next
    Timer1.Stop()
    Call setpositions()
  End Sub

  Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
    On Error Resume Next
    ' Panel at (10,10) with the cursor going from (100,100) to (130,105) moves the panel to
    ' (40,15).
    Filtro.Location = panloc - curloc + Cursor.Position
    Call setpositions()
  End Sub

  ''' <summary>
  ''' Offers every value of the chosen column as autocomplete text for the first filter value.
  ''' </summary>
  Private Sub cboCampo1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboCampo1.SelectedIndexChanged
    On Error Resume Next
    Dim i As Integer
    ' The blank item names no column, so the list is left unchanged.
    If Me.cboCampo1.Text = "" Then Exit Sub
    With Me.txtFiltro1
      .AutoCompleteCustomSource.Clear()
      For i = 0 To Me.gridEmpresa.Rows.Count - 1
        ' The minus one undoes the blank item 0 added in CarregaCamposFiltro.
        .AutoCompleteCustomSource.Add(Me.gridEmpresa.Rows(i).Cells(Me.cboCampo1.SelectedIndex - 1).Value)
      Next
    End With
  End Sub

  Private Sub cbocampo2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbocampo2.SelectedIndexChanged
    On Error Resume Next
    Dim i As Integer
    If Me.cbocampo2.Text = "" Then Exit Sub
    With Me.txtFiltro2
      .AutoCompleteCustomSource.Clear()
      For i = 0 To Me.gridEmpresa.Rows.Count - 1
        ' The same offset as for the first combo: item 2 reads cell 1.
        .AutoCompleteCustomSource.Add(Me.gridEmpresa.Rows(i).Cells(Me.cbocampo2.SelectedIndex - 1).Value)
      Next
    End With
  End Sub

End Class

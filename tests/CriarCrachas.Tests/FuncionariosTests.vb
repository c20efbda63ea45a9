Imports System.IO
Imports CriarCrachas

Public Class FuncionariosTests
    Private Function Arquivo() As String
        Return File.ReadAllText(Path.Combine(Pasta, "Funcionarios.xml"))
    End Function

    ''' <summary>
    ''' Tests the centre pixel for strong green within a margin, since the photo is read back from
    ''' the saved JPEG.
    ''' </summary>
    Private Function Verde(imagem As Bitmap) As Boolean
        Dim cor = imagem.GetPixel(imagem.Width \ 2, imagem.Height \ 2)
        Return cor.G > 200 AndAlso cor.R < 60
    End Function

    <Fact>
    Public Sub BrowseNewWithPhotoEditAndDeleteReachTheFileAndANewStart()
        LimparDados()
        GravarExemplo()
        Dim frm = Iniciar()
        frm.cmdPrimeiro.PerformClick()
        Assert.Equal("Ana Souza", frm.txtNome.Text)
        Assert.Equal("Registro 1 de 3", frm.lbPosicao.Text)
        frm.cmdProximo.PerformClick()
        Assert.Equal("Bruno Lima", frm.txtNome.Text)
        Assert.Equal("Beta SA", frm.cboEmpresa.Text)
        frm.cmdAnterior.PerformClick()
        ' A second Anterior from the first record stays on record 1.
        frm.cmdAnterior.PerformClick()
        Assert.Equal("Registro 1 de 3", frm.lbPosicao.Text)
        frm.cmdUltimo.PerformClick()
        Assert.Equal("Carla Dias", frm.txtNome.Text)

        ' A new employee, with the next number and a photo from the Foto screen.
        frm.cmdNovo.PerformClick()
        ' The highest code, 000003, plus one, padded to six digits.
        Assert.Equal("000004", frm.txtCodigo.Text)
        frm.txtNome.Text = "Davi Rocha"
        frm.txtCPF.Text = "52998224725"
        frm.txtRG.Text = "444"
        frm.txtEmissor.Text = "SSP"
        ' The company is chosen by its code, the combo's value.
        frm.cboEmpresa.SelectedValue = "000001"
        frm.cmdFoto.PerformClick()
        Dim foto = CriarCrachas.My.MyProject.Forms.frmFoto
        Dim verdeImagem As New Bitmap(40, 50)
        Graphics.FromImage(verdeImagem).Clear(Color.Lime)
        ' The program releases the photo it shows, so it gets a copy.
        foto.picCaptura.Image = New Bitmap(verdeImagem)
        ' Capture is enabled by hand because it stays disabled until the screen has a device
        ' image, as the no-device test shows.
        foto.cmdCapturar.Enabled = True
        foto.cmdCapturar.PerformClick()
        ' Capturing hands the main window back, enabled.
        Assert.True(frm.Enabled)
        frm.cmdSalvar.PerformClick()
        Assert.Empty(Mensagens)
        Assert.Equal("Dados salvos com sucesso", frm.lbMsg.Text)
        Assert.Contains("<Nome>Davi Rocha</Nome>", Arquivo())
        ' The photo is written to Fotos under the employee's code.
        Assert.True(File.Exists(Path.Combine(Pasta, "Fotos", "000004.jpg")))

        ' Alterar, then Salvar, rewrites the file with the edit.
        frm.cmdAlterar.PerformClick()
        frm.txtNome.Text = "Davi Rocha Filho"
        frm.cmdSalvar.PerformClick()
        Assert.Empty(Mensagens)
        Assert.Contains("<Nome>Davi Rocha Filho</Nome>", Arquivo())
        Assert.True(File.Exists(Path.Combine(Pasta, "Fotos", "000004.jpg")))

        ' Cancelar drops a new record that was not saved.
        frm.cmdNovo.PerformClick()
        frm.txtNome.Text = "Ninguem"
        frm.cmdCancelar.PerformClick()
        ' Three sample employees plus Davi; the cancelled record left no row.
        Assert.Equal(4, frm.gridFuncionarios.Rows.Count)
        Assert.Equal("Davi Rocha Filho", frm.txtNome.Text)

        ' Excluir asks first; No keeps the employee, Yes deletes it and its photo.
        Resposta = DialogResult.No
        frm.cmdExcluir.PerformClick()
        ' The confirmation text names the employee, and the timer answers it with Resposta.
        Assert.Equal({"Deseja excluir o Funcionario Davi Rocha Filho?"}, Mensagens)
        Assert.Equal(4, frm.gridFuncionarios.Rows.Count)
        Resposta = DialogResult.Yes
        frm.cmdExcluir.PerformClick()
        Assert.Equal(3, frm.gridFuncionarios.Rows.Count)
        Assert.DoesNotContain("Davi", Arquivo())
        ' Deleting also removes the photo file named after the code.
        Assert.False(File.Exists(Path.Combine(Pasta, "Fotos", "000004.jpg")))

        ' A new start reads what was saved, photo included.
        frm.cmdNovo.PerformClick()
        frm.txtNome.Text = "Eva Prado"
        frm.txtCPF.Text = "39053344705"
        frm.cboEmpresa.SelectedValue = "000002"
        frm.PictureBox1.Image = New Bitmap(verdeImagem)
        frm.cmdSalvar.PerformClick()
        ' A new start reloads both files and shows the last record with its photo.
        frm = Iniciar()
        Assert.Equal("Registro 4 de 4", frm.lbPosicao.Text)
        Assert.Equal("Eva Prado", frm.txtNome.Text)
        Assert.Equal("000004", frm.txtCodigo.Text)
        Assert.True(Verde(frm.PictureBox1.Image))
        frm.SairToolStripMenuItem.PerformClick()
        ' Sair closes and disposes the main window.
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub SaveChecksShowTheirMessageAndWriteNothing()
        LimparDados()
        GravarExemplo()
        Dim frm = Iniciar()
        Dim antes = Arquivo()
        ' Each case holds the code, name, CPF, company code and expected message: 12a is not
        ' numeric, 000002 is Bruno's code, 11144477735 is Carla's CPF.
        Dim casos = {({"12a", "Novo", "52998224725", "000001", "Informe uma matricula valida!"}),
                     ({"000009", "", "52998224725", "000001", "Informe o nome do funcionario!"}),
                     ({"000009", "Novo", "", "000001", "Informe o CPF do Funcionario!"}),
                     ({"000009", "Novo", "52998224725", "", "Informe a empresa do funcionario!"}),
                     ({"000002", "Novo", "52998224725", "000001", "Matricula ja cadastrada para o funcionario: Bruno Lima"}),
                     ({"000009", "Novo", "11144477735", "000001", "CPF ja cadastrada para o funcionario: Carla Dias"})}
        For Each caso In casos
            frm.cmdNovo.PerformClick()
            frm.txtCodigo.Text = caso(0)
            frm.txtNome.Text = caso(1)
            frm.txtCPF.Text = caso(2)
            frm.cboEmpresa.SelectedValue = caso(3)
            ' Cleared after Novo and the field edits so only Salvar's message is compared.
            Mensagens.Clear()
            frm.cmdSalvar.PerformClick()
            Assert.Equal({caso(4)}, Mensagens)
            Assert.Equal(3, frm.gridFuncionarios.Rows.Count)
        Next
        ' No failed case wrote to the file.
        Assert.Equal(antes, Arquivo())

        ' An edit keeps its own number and CPF but not another employee's.
        frm.cmdPrimeiro.PerformClick()
        frm.cmdAlterar.PerformClick()
        Mensagens.Clear()
        ' Saving Ana unchanged passes: her own code and CPF are not taken as duplicates.
        frm.cmdSalvar.PerformClick()
        Assert.Empty(Mensagens)
        frm.cmdPrimeiro.PerformClick()
        frm.cmdAlterar.PerformClick()
        ' 98765432100 is Bruno Lima's CPF.
        frm.txtCPF.Text = "98765432100"
        frm.cmdSalvar.PerformClick()
        Assert.Equal({"CPF ja cadastrada para o funcionario: Bruno Lima"}, Mensagens)
        Fechar()
    End Sub

    <Fact>
    Public Sub AFileLeftWithNoEmployeesIsReadAtTheNextStart()
        LimparDados()
        GravarDados({({"000001", "Alfa Ltda", "11222333000181", "Rua A, 1", "", ""})},
                    {({"000001", "Ana Souza", "12345678909", "111", "SSP", "000001"})})
        Dim frm = Iniciar()
        Resposta = DialogResult.Yes
        frm.cmdExcluir.PerformClick()
        frm = Iniciar()
        ' The file now holds no rows, yet the grid still has all six columns and a new employee
        ' can be saved.
        Assert.Equal(6, frm.gridFuncionarios.Columns.Count)
        frm.cmdNovo.PerformClick()
        frm.txtNome.Text = "Davi Rocha"
        frm.txtCPF.Text = "52998224725"
        frm.cboEmpresa.SelectedValue = "000001"
        frm.cmdSalvar.PerformClick()
        Assert.Empty(Mensagens)
        Assert.Contains("<Nome>Davi Rocha</Nome>", Arquivo())
        Fechar()
    End Sub

    <Fact>
    Public Sub PhotoScreenWithoutCaptureDevice()
        LimparDados()
        Dim frm = Iniciar()
        frm.cmdNovo.PerformClick()
        frm.cmdFoto.PerformClick()
        Dim foto = CriarCrachas.My.MyProject.Forms.frmFoto
        Assert.False(frm.Enabled)
        ' With no capture device the combo shows this text and activation is disabled.
        Assert.Equal("Não ha dispositivo de captura instalado.", foto.cboDispositivo.Text)
        Assert.False(foto.cmdAtiva.Enabled)
        ' Salvar waits for an image, so it cannot clear the photo with nothing.
        Assert.False(foto.cmdCapturar.Enabled)
        foto.Close()
        Assert.True(frm.Enabled)
        Fechar()
    End Sub

    <Fact>
    Public Sub NextNumberAndPadding()
        Using grid As New DataGridView
            grid.Columns.Add("Codigo", "Codigo")
            Assert.Equal(0, ModAux.maiorValor(grid, 0))
            grid.Rows.Add("000041")
            grid.Rows.Add("000007")
            ' The highest value is 41 even though the rows are not in order.
            Assert.Equal(41, ModAux.maiorValor(grid, 0))
        End Using
        Assert.Equal("000042", ModAux.ZerosEsquerda(42, 6))
        ' A number longer than the width is returned whole, not cut.
        Assert.Equal("1234567", ModAux.ZerosEsquerda(1234567, 6))
    End Sub
End Class

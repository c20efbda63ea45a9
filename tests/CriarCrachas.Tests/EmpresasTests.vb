Imports System.IO

Public Class EmpresasTests
    ''' <summary>
    ''' Reads the saved file itself, so the checks see what was written, not just the grid.
    ''' </summary>
    Private Function Arquivo() As String
        Return File.ReadAllText(Path.Combine(Pasta, "Empresas.xml"))
    End Function

    <Fact>
    Public Sub BrowseNewWithLogoAndEditReachTheFileTheEmployeeScreenAndANewStart()
        LimparDados()
        GravarExemplo()
        Dim frm = Iniciar()
        frm.CadastrosToolStripMenuItem.PerformClick()
        Dim empresas = CriarCrachas.My.MyProject.Forms.frmEmpresas
        ' The companies screen keeps the main window disabled until it closes.
        Assert.False(frm.Enabled)
        Assert.Equal("Beta SA", empresas.txtNome.Text)
        ' The screen opens on the last company.
        Assert.Equal("Registro 2 de 2", empresas.lbPosicao.Text)
        empresas.cmdAnterior.PerformClick()
        Assert.Equal("Alfa Ltda", empresas.txtNome.Text)
        empresas.cmdProximo.PerformClick()
        empresas.cmdPrimeiro.PerformClick()
        Assert.Equal("Registro 1 de 2", empresas.lbPosicao.Text)

        empresas.cmdNovo.PerformClick()
        ' The new code is the highest existing code plus one, padded to six digits: 000002 gives
        ' 000003.
        Assert.Equal("000003", empresas.txtCodigo.Text)
        empresas.txtNome.Text = "Gama ME"
        empresas.txtCNPJ.Text = "33444555000163"
        empresas.txtEndereco.Text = "Rua C, 3"
        ' cmdLogo puts the chosen file's image here.
        Dim azul As New Bitmap(50, 40)
        Graphics.FromImage(azul).Clear(Color.Blue)
        empresas.PictureBox1.Image = azul
        empresas.cmdSalvar.PerformClick()
        Assert.Empty(Mensagens)
        Assert.Contains("<Nome>Gama ME</Nome>", Arquivo())
        ' The logo is written to Logotipos under the company's code.
        Assert.True(File.Exists(Path.Combine(Pasta, "Logotipos", "000003.jpg")))
        Assert.Equal("Registro 3 de 3", empresas.lbPosicao.Text)
        Dim cor = CType(empresas.PictureBox1.Image, Bitmap).GetPixel(25, 20)
        Assert.True(cor.B > 200 AndAlso cor.R < 60, cor.ToString())
        ' The main window's company list gains the new company, making three.
        Assert.Equal(3, frm.cboEmpresa.Items.Count)

        empresas.cmdAlterar.PerformClick()
        empresas.txtEndereco.Text = "Rua C, 33"
        empresas.cmdSalvar.PerformClick()
        Assert.Empty(Mensagens)
        Assert.Contains("<Endereco>Rua C, 33</Endereco>", Arquivo())
        ' Saving an edit with no new image keeps the logo file.
        Assert.True(File.Exists(Path.Combine(Pasta, "Logotipos", "000003.jpg")))

        empresas.cmdNovo.PerformClick()
        empresas.cmdCancelar.PerformClick()
        ' Cancelar drops the unsaved new record and shows Gama ME, the record current before Novo.
        Assert.Equal("Gama ME", empresas.txtNome.Text)
        empresas.Close()
        Assert.True(frm.Enabled)

        ' Empresas > Nova opens the screen ready for a new company.
        frm.NovaToolStripMenuItem.PerformClick()
        empresas = CriarCrachas.My.MyProject.Forms.frmEmpresas
        Assert.True(empresas.cmdSalvar.Visible)
        ' Gama ME now holds 000003, so the next code is 000004.
        Assert.Equal("000004", empresas.txtCodigo.Text)
        Assert.Equal("Cadastrando nova empresa", empresas.lbMsg.Text)

        ' A new start reads Empresas.xml and the logo files again.
        frm = Iniciar()
        frm.CadastrosToolStripMenuItem.PerformClick()
        empresas = CriarCrachas.My.MyProject.Forms.frmEmpresas
        Assert.Equal("Rua C, 33", empresas.txtEndereco.Text)
        ' The logo now comes from the JPEG written at save, so blue is checked within a margin.
        cor = CType(empresas.PictureBox1.Image, Bitmap).GetPixel(25, 20)
        Assert.True(cor.B > 200 AndAlso cor.R < 60, cor.ToString())
        Fechar()
    End Sub

    <Fact>
    Public Sub SaveChecksShowTheirMessageAndWriteNothing()
        LimparDados()
        GravarExemplo()
        Iniciar().CadastrosToolStripMenuItem.PerformClick()
        Dim empresas = CriarCrachas.My.MyProject.Forms.frmEmpresas
        Dim antes = Arquivo()
        ' Each case holds the name, the CNPJ and the expected message; the last reuses Alfa Ltda's
        ' CNPJ.
        Dim casos = {({"", "33444555000163", "Informe o nome da empresa!"}),
                     ({"Gama ME", "", "Informe o CNPJ da empresa!"}),
                     ({"Gama ME", "11222333000181", "CNPJ ja cadastrada para a empresa: Alfa Ltda"})}
        For Each caso In casos
            empresas.cmdNovo.PerformClick()
            empresas.txtNome.Text = caso(0)
            empresas.txtCNPJ.Text = caso(1)
            ' Cleared after Novo so only Salvar's message is compared.
            Mensagens.Clear()
            empresas.cmdSalvar.PerformClick()
            Assert.Equal({caso(2)}, Mensagens)
            ' A failed save adds no row to the grid.
            Assert.Equal(2, empresas.gridEmpresa.Rows.Count)
        Next
        ' The file text is unchanged by all three failed saves.
        Assert.Equal(antes, Arquivo())
        Fechar()
    End Sub

    <Fact>
    Public Sub AFilterEndsWhenTheScreenClosesAndTheEmployeeKeepsTheCompany()
        LimparDados()
        GravarExemplo()
        Dim frm = Iniciar()
        frm.CadastrosToolStripMenuItem.PerformClick()
        Dim empresas = CriarCrachas.My.MyProject.Forms.frmEmpresas
        empresas.cmdBusca.PerformClick()
        empresas.cboCampo1.Text = "Nome"
        empresas.txtFiltro1.Text = "Alf"
        ' Only Alfa Ltda contains "Alf", so the grid shows one row.
        empresas.cmdAplica.PerformClick()
        Assert.Equal(1, empresas.gridEmpresa.Rows.Count)
        empresas.Close()

        ' The main window still lists both companies, so the filter does not reach its list.
        Assert.Equal(2, frm.cboEmpresa.Items.Count)
        ' Carla Dias, shown last, is with Beta SA, which the filter hid.
        Assert.Equal("Beta SA", frm.cboEmpresa.Text)
        frm.cmdAlterar.PerformClick()
        ' Saving Carla unchanged must keep her company even though the filter hid it on the
        ' companies screen.
        frm.cmdSalvar.PerformClick()
        Assert.Empty(Mensagens)
        Dim ds As New DataSet
        ds.ReadXml(Path.Combine(Pasta, "Funcionarios.xml"))
        ' Row 2 is the third employee, Carla Dias.
        Assert.Equal("000002", ds.Tables(0).Rows(2)("Empresa"))
        Fechar()
    End Sub
End Class

''' <summary>
''' Drives the filter panels of the employee and company windows through one helper, which fills the
''' panel's two field and text boxes and the E and OU choices, then clicks Aplicar. Each listing
''' test applies a one-field filter, an E filter and an OU filter on the sample data, reopening the
''' panel and clearing with cmdLimpa before each new filter, and compares the names left in the
''' grid. The check test feeds incomplete panels and expects one message each while the grid and
''' panel stay as they were.
''' </summary>
Public Class FiltroTests
    ''' <summary>
    ''' Column 1 holds the name, so the grid's rows read as a comma-separated list of names.
    ''' </summary>
    Private Function Nomes(grid As DataGridView) As String
        Return String.Join(",", grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value))
    End Function

    ''' <summary>Fills the filter panel of either screen, as a user would, and clicks Aplicar.</summary>
    Private Sub Filtrar(frm As Form, campo1 As String, texto1 As String, Optional campo2 As String = "", Optional texto2 As String = "", Optional e As Boolean = False, Optional ou As Boolean = False)
        ' Find searches nested containers too, ignoring case, and the first match is used.
        Dim controle = Function(nome As String) frm.Controls.Find(nome, True)(0)
        controle("cboCampo1").Text = campo1
        controle("txtFiltro1").Text = texto1
        controle("cbocampo2").Text = campo2
        controle("txtFiltro2").Text = texto2
        ' Both choices are written, so leaving both False means neither E nor OU is chosen.
        CType(controle("rdE1"), RadioButton).Checked = e
        CType(controle("rdOu1"), RadioButton).Checked = ou
        CType(controle("cmdAplica"), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub EmployeeFilterWithOneFieldWithEAndWithOuThenLimpar()
        LimparDados()
        GravarExemplo()
        Dim frm = Iniciar()
        frm.cmdFiltro.PerformClick()
        Filtrar(frm, "Nome", "Lima")
        Assert.Equal("Bruno Lima", Nomes(frm.gridFuncionarios))
        Assert.Equal("Registro 1 de 1 Filtrando", frm.lbPosicao.Text)
        Assert.False(frm.Filtro.Visible)

        frm.cmdFiltro.PerformClick()
        frm.cmdLimpa.PerformClick()
        Assert.Equal("Ana Souza,Bruno Lima,Carla Dias", Nomes(frm.gridFuncionarios))
        ' With E, a name holding "a" and emissor SSP keeps Ana and Bruno; Carla's emissor is
        ' DETRAN.
        Filtrar(frm, "Nome", "a", "Emissor", "SSP", e:=True)
        Assert.Equal("Ana Souza,Bruno Lima", Nomes(frm.gridFuncionarios))

        frm.cmdFiltro.PerformClick()
        frm.cmdLimpa.PerformClick()
        ' With OU, Ana matches by name and Carla by her DETRAN emissor.
        Filtrar(frm, "Nome", "Ana", "Emissor", "DETRAN", ou:=True)
        Assert.Equal("Ana Souza,Carla Dias", Nomes(frm.gridFuncionarios))

        frm.cmdFiltro.PerformClick()
        frm.cmdLimpa.PerformClick()
        Assert.Equal(3, frm.gridFuncionarios.Rows.Count)
        ' Once the filter is cleared the button reads Sair, and the next click closes the panel.
        Assert.Equal("&Sair", frm.cmdLimpa.Text)
        frm.cmdLimpa.PerformClick()
        Assert.False(frm.Filtro.Visible)
        Assert.Empty(Mensagens)
        Fechar()
    End Sub

    <Fact>
    Public Sub CompanyFilterWithOneFieldWithEAndWithOuThenLimpar()
        LimparDados()
        GravarExemplo()
        Iniciar().CadastrosToolStripMenuItem.PerformClick()
        Dim frm = CriarCrachas.My.MyProject.Forms.frmEmpresas
        frm.cmdBusca.PerformClick()
        Filtrar(frm, "Nome", "Beta")
        Assert.Equal("Beta SA", Nomes(frm.gridEmpresa))
        Assert.Equal("Registro 1 de 1 Filtrando", frm.lbPosicao.Text)

        frm.cmdBusca.PerformClick()
        frm.cmdLimpa.PerformClick()
        ' Only Alfa's address, Rua A, 1, contains "A,".
        Filtrar(frm, "Nome", "a", "Endereco", "A,", e:=True)
        Assert.Equal("Alfa Ltda", Nomes(frm.gridEmpresa))

        frm.cmdBusca.PerformClick()
        frm.cmdLimpa.PerformClick()
        ' Both CNPJs contain 2233, so OU keeps both companies.
        Filtrar(frm, "Nome", "Alfa", "CNPJ", "2233", ou:=True)
        Assert.Equal("Alfa Ltda,Beta SA", Nomes(frm.gridEmpresa))

        frm.cmdBusca.PerformClick()
        frm.cmdLimpa.PerformClick()
        Assert.Equal(2, frm.gridEmpresa.Rows.Count)
        Assert.Empty(Mensagens)
        Fechar()
    End Sub

    <Fact>
    Public Sub FilterChecksShowTheirMessageAndFilterNothing()
        LimparDados()
        GravarExemplo()
        Dim frm = Iniciar()
        frm.cmdFiltro.PerformClick()
        ' The last case fills both fields but chooses neither E nor OU.
        Dim casos = {({"", "", "", "", "Selecione o campo para ser filtrado"}),
                     ({"", "Ana", "Nome", "Ana", "Selecione o campo para ser filtrado"}),
                     ({"Nome", "", "", "", "Informe o conteudo para ser filtrado"}),
                     ({"Nome", "Ana", "CPF", "1", "Selecione a opcao ""E"" ou ""OU"""})}
        For Each caso In casos
            Mensagens.Clear()
            Filtrar(frm, caso(0), caso(1), caso(2), caso(3))
            Assert.Equal({caso(4)}, Mensagens)
            Assert.Equal(3, frm.gridFuncionarios.Rows.Count)
            Assert.True(frm.Filtro.Visible)
        Next
        Fechar()
    End Sub
End Class

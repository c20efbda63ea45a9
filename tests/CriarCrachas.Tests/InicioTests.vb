<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class InicioTests
    <Fact>
    Public Sub StartShowsTheDataFilesOrEmptyTablesOnFirstUse()
        LimparDados()
        Dim frm = Iniciar()
        Assert.Equal(0, frm.gridFuncionarios.Rows.Count)
        ' Without data files the grid still gets its six columns and the company list is empty.
        Assert.Equal(6, frm.gridFuncionarios.Columns.Count)
        Assert.Equal(0, frm.cboEmpresa.Items.Count)

        GravarExemplo()
        frm = Iniciar()
        Assert.Equal(3, frm.gridFuncionarios.Rows.Count)
        Assert.Equal("Registro 3 de 3", frm.lbPosicao.Text)
        ' With the sample, the window opens on the last employee, Carla Dias, showing her company.
        Assert.Equal("Carla Dias", frm.txtNome.Text)
        Assert.Equal("Beta SA", frm.cboEmpresa.Text)
        Assert.Equal(2, frm.cboEmpresa.Items.Count)
        Fechar()
    End Sub
End Class

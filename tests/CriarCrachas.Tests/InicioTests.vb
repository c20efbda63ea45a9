<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class InicioTests
    <Fact>
    Public Sub StartShowsTheDataFilesOrEmptyTablesOnFirstUse()
        LimparDados()
        Dim frm = Iniciar()
        Assert.Equal(0, frm.gridFuncionarios.Rows.Count)
        Assert.Equal(6, frm.gridFuncionarios.Columns.Count)
        Assert.Equal(0, frm.cboEmpresa.Items.Count)

        GravarDados({({"000001", "Alfa Ltda", "11222333000181", "Rua A, 1", "1133334444", "1155556666"}),
                     ({"000002", "Beta SA", "22333444000172", "Rua B, 2", "2133334444", "2155556666"})},
                    {({"000001", "Ana Souza", "12345678909", "111", "SSP", "000001"}),
                     ({"000002", "Bruno Lima", "98765432100", "222", "SSP", "000002"}),
                     ({"000003", "Carla Dias", "11144477735", "333", "DETRAN", "000002"})})
        frm = Iniciar()
        Assert.Equal(3, frm.gridFuncionarios.Rows.Count)
        Assert.Equal("Registro 3 de 3", frm.lbPosicao.Text)
        Assert.Equal("Carla Dias", frm.txtNome.Text)
        Assert.Equal("Beta SA", frm.cboEmpresa.Text)
        Assert.Equal(2, frm.cboEmpresa.Items.Count)
        Fechar()
    End Sub
End Class

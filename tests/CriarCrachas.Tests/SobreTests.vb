Imports FRMSobre

Public Class SobreTests
    <Fact>
    Public Sub AboutShowsTheCallerAndThisMachineAndGivesTheCallerBack()
        ' Opening About disables the main window until About closes.
        Dim frm = Iniciar()
        frm.SobreToolStripMenuItem.PerformClick()
        ' The About window is found among the open forms; Single also checks that just one is
        ' open.
        Dim sobre = Application.OpenForms.OfType(Of FRM_Sobre)().Single()
        Assert.False(frm.Enabled)
        Assert.Equal(frm.ProductName, sobre.LB_Sistema.Text)
        Assert.Equal("Versão:  " & frm.ProductVersion, sobre.LB_Versao.Text)
        ' Total physical memory in bytes is divided by 1024 × 1024 and rounded to whole megabytes.
        Dim total = Math.Round(New Devices.ComputerInfo().TotalPhysicalMemory / (1024 * 1024))
        Assert.Equal("Memoria Fisica total:  " & total & " MBytes", sobre.LB_MemoriaFisica.Text)
        ' Available memory changes between reads, so only a positive whole number is checked.
        Assert.Matches("^Memoria Disponivel:  [1-9][0-9]* MBytes$", sobre.LB_MemoriaDisponivel.Text)
        Assert.Equal("Usuário logado:  " & Environment.UserName, sobre.LB_UserName.Text)
        Assert.Equal("Nome da maquina:  " & Environment.MachineName, sobre.LB_NomePC.Text)
        Assert.Equal("Domínio:  " & Environment.UserDomainName, sobre.LB_Dominio.Text)

        sobre.Close()
        Application.DoEvents()
        ' Closing disposes the About window and re-enables its caller.
        Assert.True(sobre.IsDisposed)
        Assert.True(frm.Enabled)

        ' Shown with no calling form, it closes during Load.
        Dim semChamador As New FRM_Sobre
        semChamador.Show()
        Application.DoEvents()
        Assert.True(semChamador.IsDisposed)
        Fechar()
    End Sub
End Class

Imports System.IO
Imports System.Reflection

''' <summary>
''' What the tests share: the program's folder and data files, its start, and the answer to a
''' message box.
''' </summary>
Module Programa
    ''' <summary>The runner is started from the output folder, beside CriarCrachas.exe.</summary>
    Public ReadOnly Pasta As String = Application.StartupPath

    ''' <summary>
    ''' From each start on, every message box is answered with Resposta and its text kept in
    ''' Mensagens, so that no test waits on one.
    ''' </summary>
    Public Mensagens As New List(Of String)
    Public Resposta As DialogResult
    Private relogio As Timer

    Public Sub LimparDados()
        For Each arquivo In {"Funcionarios.xml", "Empresas.xml"}
            File.Delete(Path.Combine(Pasta, arquivo))
        Next
        For Each subpasta In {"Fotos", "Logotipos"}
            If Directory.Exists(Path.Combine(Pasta, subpasta)) Then Directory.Delete(Path.Combine(Pasta, subpasta), True)
        Next
    End Sub

    ''' <summary>Writes both data files as the program's WriteXml does.</summary>
    Public Sub GravarDados(empresas As String()(), funcionarios As String()())
        Gravar("TabEmpresa", "Empresa", "Empresas.xml", {"Codigo", "Nome", "CNPJ", "Endereco", "Telefone1", "Telefone2"}, empresas)
        Gravar("TabFuncionarios", "Funcionario", "Funcionarios.xml", {"Codigo", "Nome", "CPF", "RG", "Emissor", "Empresa"}, funcionarios)
    End Sub

    Private Sub Gravar(conjunto As String, tabela As String, arquivo As String, colunas As String(), linhas As String()())
        Dim ds As New DataSet(conjunto)
        Dim dt = ds.Tables.Add(tabela)
        For Each coluna In colunas
            dt.Columns.Add(coluna)
        Next
        For Each linha In linhas
            dt.Rows.Add(linha)
        Next
        ds.WriteXml(Path.Combine(Pasta, arquivo))
    End Sub

    ''' <summary>Two companies and three employees, as the tests use them.</summary>
    Public Sub GravarExemplo()
        GravarDados({({"000001", "Alfa Ltda", "11222333000181", "Rua A, 1", "1133334444", "1155556666"}),
                     ({"000002", "Beta SA", "22333444000172", "Rua B, 2", "2133334444", "2155556666"})},
                    {({"000001", "Ana Souza", "12345678909", "111", "SSP", "000001"}),
                     ({"000002", "Bruno Lima", "98765432100", "222", "SSP", "000002"}),
                     ({"000003", "Carla Dias", "11144477735", "333", "DETRAN", "000002"})})
    End Sub

    ''' <summary>
    ''' Starts the program as My.Application does: its OnCreateMainForm makes the main window,
    ''' which is then shown.
    ''' </summary>
    Public Function Iniciar() As CriarCrachas.frmCrachas
        Fechar()
        Mensagens.Clear()
        Resposta = DialogResult.OK
        If relogio IsNot Nothing Then relogio.Dispose()
        relogio = New Timer With {.Interval = 50}
        AddHandler relogio.Tick, AddressOf Responder
        relogio.Start()
        Dim app = CriarCrachas.My.MyProject.Application
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim frm As CriarCrachas.frmCrachas = GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", flags).GetValue(app)
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>Closes every window, so that the next start makes new ones.</summary>
    Public Sub Fechar()
        For Each frm In Application.OpenForms.Cast(Of Form).ToList()
            frm.Enabled = True
            frm.Close()
            frm.Dispose()
        Next
        Application.DoEvents()
    End Sub


    Private Sub Responder(sender As Object, e As EventArgs)
        For Each caixa In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Mensagens.Add(caixa.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(caixa))
            caixa.DialogResult = Resposta
        Next
    End Sub
End Module

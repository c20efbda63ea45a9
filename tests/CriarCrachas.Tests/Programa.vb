Imports System.IO
Imports System.Reflection

''' <summary>
''' What the tests share: the program's folder and data files, its start, and the answer to a
''' message box.
''' </summary>
Module Programa
    ''' <summary>The runner is started from the output folder, beside CriarCrachas.exe.</summary>
    Public ReadOnly Pasta As String = Application.StartupPath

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

    ''' <summary>
    ''' Starts the program as My.Application does: its OnCreateMainForm makes the main window,
    ''' which is then shown.
    ''' </summary>
    Public Function Iniciar() As CriarCrachas.frmCrachas
        Fechar()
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

    ''' <summary>Runs acao, answers each message box it shows, and returns their texts.</summary>
    Public Function Responder(acao As Action, Optional resposta As DialogResult = DialogResult.OK) As List(Of String)
        Dim textos As New List(Of String)
        Dim relogio As New Timer With {.Interval = 50}
        AddHandler relogio.Tick,
            Sub()
                For Each caixa In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    textos.Add(caixa.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(caixa))
                    caixa.DialogResult = resposta
                Next
            End Sub
        relogio.Start()
        Try
            acao()
        Finally
            relogio.Dispose()
        End Try
        Return textos
    End Function
End Module

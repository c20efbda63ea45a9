''' <summary>
''' Shared helpers for a forms program: loading a company table from Empresas.xml beside the
''' executable into the shared dse and dte, finding a grid column maximum, building a barcode
''' string, zero-padding numbers and toggling a control highlight. CarregaEmpresa has to run before
''' other code reads dte.
''' </summary>
Module ModAux

#Region "Variáveis comuns para todos os programas"
    Public dse As DataSet
    Public dte As DataTable
#End Region

    ''' <summary>
    ''' Keeps the largest value in column c over all rows, starting from 0, so an empty or
    ''' all-negative grid returns 0.
    ''' </summary>
    Public Function maiorValor(ByVal Dados As DataGridView, Optional ByVal c As Integer = 0) As Integer
        On Error Resume Next
        Dim i, result As Integer
        result = 0
        With Dados
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(c).Value > result Then
                    result = .Rows(i).Cells(c).Value
                End If
            Next
        End With
        Return result
    End Function

    Public Sub CarregaEmpresa()
        dse = New DataSet
        Try
            dse.ReadXml(Application.StartupPath & "/Empresas.xml")
            dte = dse.Tables("Empresa")
        Catch ex As IO.FileNotFoundException
            dte = New DataTable("Empresa")
            dte.Columns.Add("Codigo")
            dte.Columns.Add("Nome")
            dte.Columns.Add("CNPJ")
            dte.Columns.Add("Endereco")
            dte.Columns.Add("Telefone1")
            dte.Columns.Add("Telefone2")
            dse.Tables.Add(dte)
        End Try
    End Sub

    Public Function StringCodigoBarra(ByVal sCodigo As String) As String
        On Error Resume Next
        Dim i As Integer
        Dim strChar2 As String = ""
        Dim valorPar As Integer = 0
        i = 1
        Dim Tamanho As Integer = Len(sCodigo)
        Dim retorno As String = ""
        ' Reads digit pairs; e.g. "0751" gives "07" as Chr(7+48) and "51" as Chr(51+142), so the
        ' result is "(" & Chr(55) & Chr(193) & ")". A trailing odd digit is never read, and empty
        ' input returns empty without parentheses.
        While (i < Tamanho)
            strChar2 = Mid(sCodigo, i, 2)
            i = i + 2
            valorPar = strChar2
            If valorPar <= 49 Then
                valorPar = valorPar + 48
            Else
                valorPar = valorPar + 142
            End If
            retorno = retorno & Chr(valorPar)
        End While
        If retorno <> Nothing Then retorno = "(" & retorno & ")"
        Return retorno
    End Function

    'Adiciona zeros à esquerda de um número
    Public Function ZerosEsquerda(ByVal intNumero As Integer, ByVal nzeros As Integer) As String
        On Error Resume Next
        Dim tamstr As Integer = Len(CStr(intNumero))
        ' E.g. 42 with nzeros 5 prepends three zeros, giving "00042". A number already that long
        ' gets none.
        Dim nzeros2 = nzeros - tamstr
        Dim I As Integer
        Dim stringnumero As String = intNumero
        For I = 1 To nzeros2
            stringnumero = stringnumero.Insert(0, "0")
        Next
        Return stringnumero
    End Function

    Public Sub colorindo(ByVal oq As Object, ByVal sim As Boolean)
        On Error Resume Next
        If IsNothing(oq) Then Exit Sub
        ' Late binding lets any object with BackColor and Font be marked yellow and bold, or reset
        ' to white and regular.
        If sim = True Then
            oq.BackColor = Color.Yellow
            oq.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
        Else
            oq.BackColor = Color.White
            oq.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
        End If
    End Sub
End Module

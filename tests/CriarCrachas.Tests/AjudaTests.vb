Imports System.IO
Imports System.Text

Public Class AjudaTests
    <Fact>
    Public Sub HelpFileIsWhereTheProgramOpensItAndHoldsThePage()
        ' Indice opens Application.StartupPath & "/ajuda.chm".
        Dim bytes = File.ReadAllBytes(Application.StartupPath & "/ajuda.chm")
        ' ASCII turns each byte into one character, so the help file's ITSF header and the stored
        ' page path can be matched as text.
        Dim texto = Encoding.ASCII.GetString(bytes)
        Assert.StartsWith("ITSF", texto)
        Assert.Contains("/ajuda.html", texto)
    End Sub
End Class

Imports System.IO
Imports CriarCrachas

Public Class CrachaTests
    ''' <summary>
    ''' Samples the centre of a control's box, taking its Left and Top directly as bitmap
    ''' coordinates, so it suits boxes placed straight on the badge panel.
    ''' </summary>
    Private Function Cor(imagem As Bitmap, caixa As Control) As Color
        Return imagem.GetPixel(caixa.Left + caixa.Width \ 2, caixa.Top + caixa.Height \ 2)
    End Function

    <Fact>
    Public Sub BadgeShowsTheEmployeeTheCompanyThePhotoAndTheLogo()
        LimparDados()
        GravarExemplo()
        Directory.CreateDirectory(Path.Combine(Pasta, "Fotos"))
        Directory.CreateDirectory(Path.Combine(Pasta, "Logotipos"))
        Using foto As New Bitmap(60, 60), logo As New Bitmap(60, 60)
            Graphics.FromImage(foto).Clear(Color.Red)
            Graphics.FromImage(logo).Clear(Color.Blue)
            ' The photo is named after Carla Dias's number, 000003, and the logo after her
            ' company, Beta SA, 000002, so both belong to the badge generated below.
            foto.Save(Path.Combine(Pasta, "Fotos", "000003.jpg"), Imaging.ImageFormat.Jpeg)
            logo.Save(Path.Combine(Pasta, "Logotipos", "000002.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        Dim frm = Iniciar()
        ' The main window starts on the last record, Carla Dias, so Gerar builds her badge.
        frm.cmdGerar.PerformClick()
        Dim cracha = CriarCrachas.My.MyProject.Forms.frmGerar
        ' The badge window keeps the main window disabled until it closes.
        Assert.False(frm.Enabled)
        Assert.Equal("Carla Dias", cracha.lbFuncionariof.Text)
        Assert.Equal("Carla Dias", cracha.lbFuncionariov.Text)
        Assert.Equal("RG: 333 DETRAN" & vbCr & "CPF: 11144477735", cracha.lbDocs.Text)
        Assert.Equal("Beta SA", cracha.lbEmpresaf.Text)
        Assert.Equal("Beta SA" & vbCr & "Rua B, 2" & vbCr & "Tel.: 2133334444" & vbCr & "Tel.: 2155556666", cracha.lbEmpresav.Text)
        Assert.Equal("000003", cracha.lbMatricula.Text)
        Assert.Equal("(003)", cracha.lbBarras.Text)

        ' The preview at 100 % is the badge's bitmap: the photo and the logo stand in their boxes.
        Dim imagem As Bitmap = cracha.PictureBox1.Image
        Assert.Equal(cracha.Panel1.Size, imagem.Size)
        Dim vermelho = Cor(imagem, cracha.ImFoto), azul = Cor(imagem, cracha.ImLogo)
        ' Both images went through JPEG, so the colours are checked within a margin rather than
        ' exactly.
        Assert.True(vermelho.R > 200 AndAlso vermelho.B < 60, vermelho.ToString())
        Assert.True(azul.B > 200 AndAlso azul.R < 60, azul.ToString())
        ' The number label is drawn (its box holds more than one colour) and the Zoom box lies inside the window.
        Dim numero = cracha.lbMatricula, x0 = numero.Left + numero.Parent.Left, y0 = numero.Top + numero.Parent.Top
        Assert.True((From x In Enumerable.Range(x0, numero.Width) From y In Enumerable.Range(y0, numero.Height) Select imagem.GetPixel(x, y)).Distinct().Count() > 1)
        ' The Zoom control's client area is mapped to the screen and back into the badge window's
        ' client coordinates, which must contain it.
        Assert.True(cracha.ClientRectangle.Contains(cracha.RectangleToClient(cracha.NumericUpDown1.RectangleToScreen(cracha.NumericUpDown1.ClientRectangle))))
        ' A pixel with low red and green along the front name label's middle row shows the name
        ' was drawn dark on the badge.
        Assert.Contains(Enumerable.Range(0, cracha.lbFuncionariof.Width).Select(Function(x) imagem.GetPixel(cracha.lbFuncionariof.Left + x, cracha.lbFuncionariof.Top + cracha.lbFuncionariof.Height \ 2)), Function(c) c.R < 100 AndAlso c.G < 100)

        cracha.NumericUpDown1.Value = 200
        Assert.Equal(cracha.Panel1.Width * 2, cracha.PictureBox1.Image.Width)
        cracha.Close()
        Assert.True(frm.Enabled)
        Fechar()
    End Sub

    <Fact>
    Public Sub BarCodeTextAndZoomSize()
        Assert.Equal("(" & Chr(60) & Chr(192) & ")", ModAux.StringCodigoBarra("1250"))
        Assert.Equal("(" & Chr(60) & Chr(82) & ")", ModAux.StringCodigoBarra("12345"))
        Assert.Equal("(" & Chr(97) & Chr(192) & ")", ModAux.StringCodigoBarra("4950"))
        Assert.Equal("", ModAux.StringCodigoBarra(""))
        Using cracha As New frmGerar, imagem As New Bitmap(378, 278)
            ' 378 × 1.25 = 472.5 and 278 × 1.25 = 347.5 are expected as 472 and 348, halves going
            ' to the even integer; at 40 %, 151.2 and 111.2 drop to 151 and 111.
            Assert.Equal(New Size(472, 348), cracha.ZoomImageFunction(imagem, 125).Size)
            Assert.Equal(New Size(151, 111), cracha.ZoomImageFunction(imagem, 40).Size)
        End Using
    End Sub
End Class

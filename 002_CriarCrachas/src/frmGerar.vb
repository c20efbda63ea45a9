' Renders an ID badge for one person. The caller fills the public fields. On Load, the labels and
' pictures in Panel1 are filled, and the panel and all its nested controls are painted into one
' bitmap. That bitmap is kept in imagem as the full-size snapshot and first shown in PictureBox1.
' Zooming replaces the preview with a scaled copy of the snapshot, printing draws the preview
' currently on screen, and saving writes the full-size snapshot.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Public Class frmGerar
    Dim FontNomeFrente As Font = New System.Drawing.Font("arial", 8, FontStyle.Bold)
    Dim FontDocs As Font = New System.Drawing.Font("Arial", 10, FontStyle.Regular)
    Dim FontNormal As Font = New System.Drawing.Font("arial", 7, FontStyle.Regular)
    Dim FontPequena As Font = New System.Drawing.Font("arial", 5, FontStyle.Regular)
    Dim FontBarras As Font = New System.Drawing.Font("Code 2/5 Interleaved", 40, FontStyle.Regular)

    ''' <summary>
    ''' carregaimage reads these during Load, so they must be set before the form is shown; Nome
    ''' also names the saved file.
    ''' </summary>
    Public Nome, rg, emissor, cpf As String
    Public matricula As String
    Public empresa As String
    Public logo, foto As Image

    Public endereco As String
    Public tel1 As String
    Public tel2 As String

    ''' <summary>
    ''' Full-size snapshot of Panel1; zooming always scales from it rather than from the preview,
    ''' and it is what cmdSalvar writes.
    ''' </summary>
    Dim imagem As Image

    Public frm
    Private Sub frmGerar_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        ' frm is late bound; under On Error Resume Next, a frm left unset makes this line do
        ' nothing.
        frm.enabled = True
    End Sub
    Private Sub frmGerar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Matriz.Visible = False
        Me.lbEmpresaf.Text = empresa
        carregaimage()
        ' Setting Value can raise ValueChanged, which swaps the preview for a copy zoomed from
        ' imagem; the 40 percent minimum is applied afterwards.
        Me.NumericUpDown1.Value = 100
        Me.NumericUpDown1.Minimum = 40
    End Sub


    Private Sub carregaimage()

        On Error Resume Next
        With Me
            .lbEmpresaf.Text = empresa
            .lbFuncionariof.Text = Nome
            .lbFuncionariov.Text = Nome
            If rg <> "" Then .lbDocs.Text = "RG: " & rg
            If emissor <> "" Then .lbDocs.Text &= " " & emissor
            .lbDocs.Text &= vbCr & "CPF: " & cpf
            .lbEmpresav.Text = empresa & vbCr & endereco & vbCr
            ' A phone equal to the blank mask pattern counts as not given and is left out.
            If tel1 <> "(  )     -" Then .lbEmpresav.Text &= "Tel.: " & tel1 & vbCr
            If tel2 <> "(  )     -" Then .lbEmpresav.Text &= "Tel.: " & tel2

            .lbMatricula.Text = matricula
            .lbBarras.Text = ModAux.StringCodigoBarra(matricula)

            .ImLogo.SizeMode = PictureBoxSizeMode.StretchImage
            .ImLogo.Image = logo

            .ImFoto.SizeMode = PictureBoxSizeMode.StretchImage
            .ImFoto.Image = foto
        End With
        ' The bitmap matches Panel1's size; DrawToBitmap paints the panel itself, then
        ' desenhaFilhos layers every child on top.
        Dim Bm As New Bitmap(Panel1.Width, Panel1.Height)

        Panel1.DrawToBitmap(Bm, New Rectangle(0, 0, Panel1.Width, Panel1.Height))
        desenhaFilhos(Panel1, Bm, 0, 0)
        PictureBox1.Image = Bm
        imagem = Bm
    End Sub
    ''' <summary>
    ''' Draws each child of pai, and its own children, onto Bm at its place in Panel1, the last in
    ''' z-order first. Mono's DrawToBitmap paints only the control itself.
    ''' </summary>
    Private Sub desenhaFilhos(ByVal pai As Control, ByVal Bm As Bitmap, ByVal x As Integer, ByVal y As Integer)
        Dim i As Integer
        For i = pai.Controls.Count - 1 To 0 Step -1
            With pai.Controls(i)
                .DrawToBitmap(Bm, New Rectangle(x + .Left, y + .Top, .Width, .Height))
                ' Offsets add up down the tree: a label at Left 5 inside a panel at Left 20 is
                ' drawn at x 25 of Bm.
                desenhaFilhos(pai.Controls(i), Bm, x + .Left, y + .Top)
            End With
        Next
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        On Error Resume Next
        ' Prints the current preview, so the printed size follows the zoom value, placed 30 units
        ' from the page's top-left corner.
        e.Graphics.DrawImage(PictureBox1.Image, 30, 30)

    End Sub

    Public Function ZoomImageFunction(ByVal img As Image, ByVal ZoomValue As Integer) As Image
        On Error Resume Next
        Dim newWidth As Integer
        Dim newHeight As Integer
        ' ZoomValue is a percentage: a 300-pixel width at 40 gives 120. The Double result is
        ' rounded when assigned to Integer.
        newWidth = img.Width * ZoomValue / 100
        newHeight = img.Height * ZoomValue / 100
        Dim zoomedImage As Image = New Bitmap(newWidth, newHeight)
        Dim grafico = Graphics.FromImage(zoomedImage)
        grafico.InterpolationMode = InterpolationMode.HighQualityBicubic
        grafico.DrawImage(img, 0, 0, newWidth, newHeight)
        grafico.Dispose()
        Return zoomedImage
    End Function


    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        On Error Resume Next
        ' The preview replaced is disposed, unless it is the snapshot itself.
        Dim anterior As Image = PictureBox1.Image
        PictureBox1.Image = ZoomImageFunction(imagem, NumericUpDown1.Value)
        If Not anterior Is imagem Then anterior.Dispose()
    End Sub

    Private Sub cmdImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImprimir.Click
        On Error Resume Next
        Dim Pdialogo As New PrintDialog
        With Pdialogo
            .Document = PrintDocument1
            .PrintToFile = False
            .AllowSomePages = False
            .AllowSelection = False
            .AllowCurrentPage = False
            .AllowPrintToFile = False

            .UseEXDialog = True

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                PrintDocument1.Print()
            End If
        End With
    End Sub

    Private Sub cmdSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvar.Click
        On Error GoTo trataerro
        With SaveFileDialog1
            .CheckFileExists = False
            .FileName = ("Cracha de " & Nome)
            .Title = "Salvar Cracha"
            .Filter = "Imagem (*.jpg)|*.jpg"
            If .ShowDialog() = DialogResult.OK Then
                ' Writes the full-size snapshot as JPEG, whatever zoom is shown.
                imagem.Save(.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
            End If

        End With
        Exit Sub
trataerro:
        ' Any failure from the dialog or the save lands here and is shown with the error text.
        MsgBox("Erro ao salvar cracha" & Chr(13) & "==> " & Err.Description, MsgBoxStyle.Exclamation, Me.Text)
    End Sub
    Private Sub frmGerar_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        On Error Resume Next
        With Me
            With .FlowLayoutPanel1
                .Width = Me.Width
                .Left = 0
            End With

            With .Panel2
                .Width = Me.Width - 165
                .Height = Me.Height - 85
            End With
            With .Panel4
                ' Centres Panel4 vertically but keeps it below the top area: a form 400 high with
                ' Panel4 360 high gives 20, which becomes 38.
                .Top = (Me.Height - .Height) / 2
                If .Top <= 36 Then .Top = 38
            End With
        End With

    End Sub


End Class

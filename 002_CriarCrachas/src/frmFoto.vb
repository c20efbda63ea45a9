Imports System.Runtime.InteropServices
Public Class frmFoto

    ''' <summary>
    ''' Capture messages are offsets from WM_USER (&amp;H400), so WM_CAP_DRIVER_CONNECT is &amp;H400
    ''' + 10 = &amp;H40A.
    ''' </summary>
    Private Const WM_CAP As Short = &H400S
    Private Const WM_CAP_DRIVER_CONNECT As Integer = WM_CAP + 10
    Private Const WM_CAP_DRIVER_DISCONNECT As Integer = WM_CAP + 11
    Private Const WM_CAP_EDIT_COPY As Integer = WM_CAP + 30
    Private Const WM_CAP_SET_PREVIEW As Integer = WM_CAP + 50
    Private Const WM_CAP_SET_PREVIEWRATE As Integer = WM_CAP + 52
    Private Const WM_CAP_SET_SCALE As Integer = WM_CAP + 53
    ''' <summary>
    ''' WS_CHILD makes the capture window a child of picCaptura, so it moves and clips with it.
    ''' </summary>
    Private Const WS_CHILD As Integer = &H40000000
    Private Const WS_VISIBLE As Integer = &H10000000
    Private Const SWP_NOMOVE As Short = &H2S
    Private Const SWP_NOSIZE As Short = 1
    Private Const SWP_NOZORDER As Short = &H4S
    Private Const HWND_BOTTOM As Short = 1
    '
    Private iDevice As Integer = 0
    ''' <summary>
    ''' Capture window handle from abreJanelaVisualizacao. The timer, the snapshot and the close
    ''' routine all send messages to it, and it keeps its value after the window is destroyed.
    ''' </summary>
    Private hHwnd As Integer
    '
    Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, _
                                                ByVal wMsg As Integer, _
                                                ByVal wParam As Integer, _
                                                <MarshalAs(UnmanagedType.AsAny)> ByVal lParam As Object) As Integer
    Declare Function SetWindowPos Lib "user32" (ByVal hwnd As Integer, _
                                                                 ByVal hWndInsertAfter As Integer, _
                                                                 ByVal x As Integer, ByVal y As Integer, _
                                                                 ByVal cx As Integer, ByVal cy As Integer, _
                                                                 ByVal wFlags As Integer) As Integer
    Declare Function DestroyWindow Lib "user32" (ByVal hndw As Integer) As Boolean
    Declare Function capCreateCaptureWindowA Lib "avicap32.dll" _
                                            (ByVal lpszWindowName As String, _
                                            ByVal dwStyle As Integer, _
                                           ByVal x As Integer, ByVal y As Integer, _
                                           ByVal nWidth As Integer, ByVal nHeight As Short, _
                                           ByVal hWndParent As Integer, ByVal nID As Integer) As Integer
    ''' <summary>
    ''' Returns False once wDriver passes the last installed driver, which ends the loop in
    ''' carregaDispositivos.
    ''' </summary>
    Declare Function capGetDriverDescriptionA Lib "avicap32.dll" (ByVal wDriver As Short, _
                                                                                                    ByVal lpszName As String, _
                                                                                                    ByVal cbName As Integer, _
                                                                                                    ByVal lpszVer As String, _
                                                                                                    ByVal cbVer As Integer) As Boolean

    ''' <summary>
    ''' cmdFechar.Enabled tracks whether a preview was opened, so the capture window is only closed
    ''' when one exists.
    ''' </summary>
    Private Sub frmFoto_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Errors are skipped so frmCrachas is re-enabled even if closing the preview fails.
        On Error Resume Next
        '
        ' Verifica se a aplicação está verificando a câmera
        If cmdFechar.Enabled = True Then
            '
            ' Fecha janela de visualização
            Call fechaJanelaVisualizacao()
        Else
            ' Não faz nada
        End If
        '
        ' Ativa formulário
        frmCrachas.Enabled = True
        '
    End Sub

    ''' <summary>
    ''' With no devices, a placeholder item is added so SelectedIndex = 0 is always valid. cmdAtiva
    ''' is disabled so the placeholder is never opened as a device.
    ''' </summary>
    Private Sub frmFoto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        '
        ' Carrega dispositivos disponíveis
        Call carregaDispositivos()
        '
        ' Desabilita botão de desligar e o de salvar, até haver uma imagem
        cmdFechar.Enabled = False
        cmdCapturar.Enabled = False
        '
        ' Verifica se há algum dispositivo disponível
        If cboDispositivo.Items.Count > 0 Then
            '
            ' Habilita o botão de ativação
            cmdAtiva.Enabled = True
            '
        Else
            '
            ' Nenhum dispositivo está instalado
            cboDispositivo.Items.Add("Não ha dispositivo de captura instalado.")
            '
            ' Desabilita o botão de ativação
            cmdAtiva.Enabled = False
            '
        End If
        '
        ' Seleciona o primeiro dispositivo
        cboDispositivo.SelectedIndex = 0
        '
        ' Define o objerto com strecth
        picCaptura.SizeMode = PictureBoxSizeMode.StretchImage
        '
        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        '
    End Sub

    Private Sub carregaDispositivos()
        On Error Resume Next
        '
        ' Declaração das variáveis locais
        Dim retorno As Boolean
        ' Both buffers are filled in place by the API and must be at least the 100 characters
        ' passed as their lengths.
        Dim szDeviceName As String = Space$(100)
        Dim szDeviceVersion As String = Space$(100)
        ' The loop ends at the first index with no driver, so each combo box index is the same as
        ' its driver index. cmdAtiva_Click relies on this.
        Dim nCounter As Integer = 0
        ''
        ' Carrega os dispositivos disponíveis
        Do
            ''
            retorno = capGetDriverDescriptionA(nCounter, szDeviceName, 100, szDeviceVersion, 100)
            '
            ' Verifica se achou um dispositivo
            If retorno = True Then
                '
                ' Adiciona o dispositivo no combobox
                cboDispositivo.Items.Add(szDeviceName.Trim)
                '
            End If
            '
            ' Incrementa contador
            nCounter += 1
            '
        Loop While retorno = True
    End Sub

    Private Sub abreJanelaVisualizacao()
        On Error Resume Next
        '
        hHwnd = capCreateCaptureWindowA(iDevice, _
                                        WS_VISIBLE Or WS_CHILD, 0, 0, 640, 480, picCaptura.Handle.ToInt64, 0)

        ' A nonzero reply means the driver connected. The preview then runs every 66 ms, about 15
        ' frames per second. SWP_NOZORDER makes SetWindowPos ignore HWND_BOTTOM.
        If SendMessage(hHwnd, WM_CAP_DRIVER_CONNECT, iDevice, 0) Then
            ' Set the preview scale
            SendMessage(hHwnd, WM_CAP_SET_SCALE, True, 0)
            ' Set the preview rate (ms)
            SendMessage(hHwnd, WM_CAP_SET_PREVIEWRATE, 66, 0)
            ' Start previewing the image
            SendMessage(hHwnd, WM_CAP_SET_PREVIEW, True, 0)
            ' Resize window to fit in picturebox'
            SetWindowPos(hHwnd, HWND_BOTTOM, 0, 0, _
                         picCaptura.Width, picCaptura.Height, _
                         SWP_NOMOVE Or SWP_NOZORDER)
            '
            ' Habilita o botão para capturar imagem
            cmdCapturar.Enabled = True
            cmdFechar.Enabled = True
            cmdAtiva.Enabled = False
            cmdArquivo.Enabled = False
            '
            ' Abre o TIMER
            Timer1.Interval = 150
            ' Every 150 ms, about 6.7 times a second, a frame is copied into PictureBox1. While
            ' the timer runs, the clipboard is overwritten and cleared on every tick.
            Timer1.Enabled = True
            '
        Else
            ' Close device
            DestroyWindow(hHwnd)
            ' Disable use of capture button
            cmdCapturar.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' SelectedIndex is used directly as the driver index.
    ''' </summary>
    Private Sub cmdAtiva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAtiva.Click
        '
        On Error Resume Next
        '
        ' Define o dispositivo selecionado
        iDevice = cboDispositivo.SelectedIndex

        '
        ' Verifica se o dispositivo é -1, o que significa que não há
        ' dispositivo selecionado
        If iDevice <> -1 Then
            '
            ' Abre uma janela de visualização
            Call abreJanelaVisualizacao()
            '
        Else
            '
            ' Emite a mensagem de alerta
            MsgBox("Selecione um dispositivo de video...", MsgBoxStyle.Exclamation, Me.Text)
            ' Define o foco no controle
            cboDispositivo.Select()

        End If

    End Sub

    ''' <summary>
    ''' Disconnect is sent before DestroyWindow. Only the timer is stopped here; callers set the
    ''' button states.
    ''' </summary>
    Private Sub fechaJanelaVisualizacao()
        On Error Resume Next
        '
        ' Disconnect from device
        SendMessage(hHwnd, WM_CAP_DRIVER_DISCONNECT, iDevice, 0)

        ' close window
        DestroyWindow(hHwnd)
        '
        ' Finaliza o TIMER
        Timer1.Enabled = False
        '
    End Sub

    Private Sub cmdFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFechar.Click
        '
        On Error Resume Next
        '
        ' Desconecta dispositivo
        Call fechaJanelaVisualizacao()
        '
        ' Habilita ou desabilita itens
        cmdCapturar.Enabled = False
        ' These restore the idle state: camera and file buttons on, save and close off.
        cmdAtiva.Enabled = True
        cmdFechar.Enabled = False
        cmdArquivo.Enabled = True
        '
        PictureBox1.Image = Nothing
        '
    End Sub

    ''' <summary>
    ''' If picCaptura already holds an image, loaded from a file, that image is handed on as is.
    ''' Otherwise the current frame is fetched through the clipboard. If no bitmap arrives,
    ''' imagemAux stays Nothing and frmCrachas.PictureBox1 is cleared.
    ''' </summary>
    Private Sub cmdCapturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCapturar.Click
        '
        On Error Resume Next
        '
        ' Declaração das variáveis locais
        '
        Dim imagemAux As Image
        Dim iData As IDataObject
        '
        imagemAux = picCaptura.Image
        '
        ' Verifica se há alguma imagem
        If IsNothing(picCaptura.Image) Then

            ' Copy image to clipboard
            SendMessage(hHwnd, WM_CAP_EDIT_COPY, 0, 0)

            ' Get the image from clipboard and convert it the the Picture Box

            iData = Clipboard.GetDataObject

            ' Check to see if data is a bitmap.

            If iData.GetDataPresent(GetType(System.Drawing.Bitmap)) Then
                ' Capture image
                imagemAux = CType(iData.GetData(GetType(System.Drawing.Bitmap)), Image)
                '
                ' Define a imagem no controle (picCaptura)
                picCaptura.Image = imagemAux
            End If

        Else
            '
            ' Não faz nada
            '
        End If
        '
        ' Limpa a área de transferência
        Clipboard.Clear()
        '
        ' Transfere imagem para o formulário de crachás
        frmCrachas.PictureBox1.Image = imagemAux
        '
        ' Fecha janela de visualização
        Call fechaJanelaVisualizacao()
        '
        ' Habilita e desabilita itens
        cmdCapturar.Enabled = False
        ' The form closes right after this, so these states only matter if it stays open.
        cmdFechar.Enabled = False
        cmdAtiva.Enabled = True
        cmdArquivo.Enabled = True
        '
        ' Fecha o formulário
        Me.Close()
        '
    End Sub

    ''' <summary>
    ''' picCaptura and PictureBox1 share one Image object, a copy of the file's image, so the
    ''' file is not kept locked.
    ''' </summary>
    Private Sub cmdArquivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdArquivo.Click
        On Error Resume Next
        '
        ' Declaração das variáveis locais
        '
        Dim dlgFoto As New OpenFileDialog
        Dim imagem As Image
        '
        ' Configura a caixa de diálogo
        With dlgFoto
            '
            .CheckFileExists = True
            .Multiselect = False
            .FileName = ""
            .Title = "Foto Funcionario"
            .Filter = "Imagens (*.jpg, *.png, *.bmp)|*.jpg;*.png;*.bmp"
            '
            ' Verifica se o usuário selecionou algum arquivo
            If .ShowDialog() = DialogResult.OK Then
                '
                ' Atualiza foto
                imagem = Image.FromFile(.FileName)
                picCaptura.Image = New Bitmap(imagem)
                imagem.Dispose()
                '
                PictureBox1.Image = picCaptura.Image
                '
                ' Habilita o botão de salvar se há imagem (um arquivo ilegível não dá nenhuma)
                cmdCapturar.Enabled = Not IsNothing(picCaptura.Image)
                '
            End If
        End With
        '
    End Sub

    ''' <summary>
    ''' PictureBox1 was added to Controls before picCaptura, so it sits in front of it and covers
    ''' the capture window. The visible preview is this timer-updated copy.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error Resume Next
        '
        ' Declaração das variáveis locais
        Dim imagemAux As Image
        Dim iData As IDataObject
        '
        SendMessage(hHwnd, WM_CAP_EDIT_COPY, 0, 0)
        iData = Clipboard.GetDataObject()
        '
        If iData.GetDataPresent(GetType(System.Drawing.Bitmap)) Then
            '
            imagemAux = CType(iData.GetData(GetType(System.Drawing.Bitmap)), Image)
            '
            PictureBox1.Image = imagemAux
            '
        End If
        '
        ' Limpa clipborde
        Clipboard.Clear()
        '
    End Sub

End Class

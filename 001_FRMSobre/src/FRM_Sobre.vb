''' <summary>
'''  [Sistemas operacionais ]
''' </summary>
Public Class FRM_Sobre


    ''' <summary>
    ''' [Dispose dessa tela]
    ''' </summary>
    Private Sub FRM_Sobre_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Gives the calling form back; with no frm, Load has already closed this window.
        If Not IsNothing(frm) Then frm.Enabled = True
    End Sub

    ''' <summary>
    ''' [Variavel que guarda o sistema operacional]
    ''' </summary>
    Dim SO As String

    ''' <summary>
    ''' [Formulario a ser processado]
    ''' </summary>
    Public frm As Form

    ''' <summary>
    ''' [Load do Form 
    ''' Verifica se o formulario foi passado atraves da variavel,
    ''' Pega dados do sistema
    ''' Trata dados do sistema e colocando em um label
    ''' </summary>
    ''' <param name="sender">O form</param>
    ''' <param name="e">Eventos do form</param>
    Private Sub FRM_Sobre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Caller must set frm before showing this form. SO is filled first, although it is only
        ' used once frm is known.
        PegaDados()
        ' With no calling form there is nothing to describe, so the window closes during Load and
        ' is never shown.
        If IsNothing(frm) Then
            Me.Close()
            Exit Sub
        End If
        With Me
            .LB_Sistema.Text = frm.ProductName
            .LB_Versao.Text = "Versão:  " & frm.ProductVersion
            .LB_SO.Text = "Sistema Operacional:  " & SO
            ' Shows the PlatformID name, such as "Win32NT", not a bit count.
            .LB_Bits.Text = String.Format("Versão:  {0}", Environment.OSVersion.Platform.ToString())
            ' Bytes are divided by 1048576 and rounded to whole megabytes, e.g. 8589934592 bytes
            ' shows as 8192.
            .LB_MemoriaFisica.Text = String.Format("Memoria Fisica total:  {0} MBytes", Math.Round(My.Computer.Info.TotalPhysicalMemory / (1024 * 1024)))
            .LB_MemoriaDisponivel.Text = String.Format("Memoria Disponivel:  {0} MBytes", Math.Round(My.Computer.Info.AvailablePhysicalMemory / (1024 * 1024)))
            .LB_UserName.Text = String.Format("Usuário logado:  {0}", Environment.UserName)
            .LB_NomePC.Text = String.Format("Nome da maquina:  {0}", Environment.MachineName)
            .LB_Dominio.Text = String.Format("Domínio:  {0}", Environment.UserDomainName)
        End With
    End Sub

    ''' <summary>
    ''' [Processa o sistema para pegar a versão de todos os SO]
    ''' </summary>
    Private Sub PegaDados()
        With Environment.OSVersion
            ' Platforms other than Win32Windows and Win32NT leave SO empty, so the label shows
            ' only its prefix.
            Select Case .Platform
                Case PlatformID.Win32Windows
                    ' Windows 9x versions are told apart by minor number only: 0, 10 and 90. Other
                    ' minors leave SO empty.
                    Select Case .Version.Minor
                        Case 0
                            SO = "Windows 95."
                        Case 10
                            ' Windows 98 SE is version 4.10.2222 A: build 2222, with "A" as its service pack.
                            If .Version.Build = 2222 Then
                                SO = "Windows 98 SE."
                            Else
                                SO = "Windows 98."
                            End If
                        Case 90
                            SO = "Windows Me."
                    End Select
                Case PlatformID.Win32NT
                    Select Case .Version.Major
                        Case 3
                            SO = "Windows NT 3.51"
                        Case 4
                            SO = "Windows NT 4.0"
                        Case 5
                            Select Case .Version.Minor
                                Case 0
                                    SO = "Windows 2000"
                                Case 1
                                    SO = "Windows XP"
                                Case 2
                                    SO = "Windows Server 2003"
                            End Select
                        Case 6
                            Select Case .Version.Minor
                                Case 0
                                    SO = "Windows Vista"
                                Case 1
                                    SO = "Windows Seven"
                                Case 2
                                    SO = "Windows 8"
                                Case Else
                                    SO = "Versão não reconhecida :"
                            End Select
                        ' Majors 3 to 6 are named. Any other major, or a later minor under 6, gets
                        ' this text; an unlisted minor under 5 leaves SO empty.
                        Case Else
                            SO = "Versão não reconhecida :"
                    End Select
            End Select
        End With
    End Sub

    ''' <summary>
    ''' [Abre o label do site do desenvolvedor ]
    ''' </summary>
    ''' <param name="sender">O label com o link</param>
    ''' <param name="e">Eventos do label</param>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.carlosandrade.example/")
    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFoto
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFoto))
        Me.picCaptura = New System.Windows.Forms.PictureBox
        Me.cmdCapturar = New System.Windows.Forms.Button
        Me.cmdAtiva = New System.Windows.Forms.Button
        Me.cmdFechar = New System.Windows.Forms.Button
        Me.cmdArquivo = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboDispositivo = New System.Windows.Forms.ComboBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.picCaptura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picCaptura
        '
        Me.picCaptura.BackColor = System.Drawing.SystemColors.Control
        Me.picCaptura.Location = New System.Drawing.Point(290, 12)
        Me.picCaptura.Name = "picCaptura"
        Me.picCaptura.Size = New System.Drawing.Size(185, 194)
        Me.picCaptura.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCaptura.TabIndex = 0
        Me.picCaptura.TabStop = False
        '
        'cmdCapturar
        '
        Me.cmdCapturar.Image = CType(resources.GetObject("cmdCapturar.Image"), System.Drawing.Image)
        Me.cmdCapturar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCapturar.Location = New System.Drawing.Point(170, 145)
        Me.cmdCapturar.Name = "cmdCapturar"
        Me.cmdCapturar.Size = New System.Drawing.Size(85, 40)
        Me.cmdCapturar.TabIndex = 3
        Me.cmdCapturar.Text = "&Salvar"
        Me.cmdCapturar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdCapturar, "Salva a imagem")
        Me.cmdCapturar.UseVisualStyleBackColor = True
        '
        'cmdAtiva
        '
        Me.cmdAtiva.Image = CType(resources.GetObject("cmdAtiva.Image"), System.Drawing.Image)
        Me.cmdAtiva.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAtiva.Location = New System.Drawing.Point(7, 70)
        Me.cmdAtiva.Name = "cmdAtiva"
        Me.cmdAtiva.Size = New System.Drawing.Size(132, 41)
        Me.cmdAtiva.TabIndex = 0
        Me.cmdAtiva.Text = "Abrir Camera"
        Me.cmdAtiva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdAtiva, "Inicia a captura de imagem da camera")
        Me.cmdAtiva.UseVisualStyleBackColor = True
        '
        'cmdFechar
        '
        Me.cmdFechar.Image = CType(resources.GetObject("cmdFechar.Image"), System.Drawing.Image)
        Me.cmdFechar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdFechar.Location = New System.Drawing.Point(145, 70)
        Me.cmdFechar.Name = "cmdFechar"
        Me.cmdFechar.Size = New System.Drawing.Size(132, 41)
        Me.cmdFechar.TabIndex = 1
        Me.cmdFechar.Text = "Fechar Camera"
        Me.cmdFechar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdFechar, "Finaliza a captura de imagem da camera")
        Me.cmdFechar.UseVisualStyleBackColor = True
        '
        'cmdArquivo
        '
        Me.cmdArquivo.Image = CType(resources.GetObject("cmdArquivo.Image"), System.Drawing.Image)
        Me.cmdArquivo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdArquivo.Location = New System.Drawing.Point(14, 144)
        Me.cmdArquivo.Name = "cmdArquivo"
        Me.cmdArquivo.Size = New System.Drawing.Size(117, 41)
        Me.cmdArquivo.TabIndex = 2
        Me.cmdArquivo.Text = "Abrir arquivo"
        Me.cmdArquivo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdArquivo, "Seleciona a imagem apartir de uma arquivo")
        Me.cmdArquivo.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Dispositivo"
        '
        'cboDispositivo
        '
        Me.cboDispositivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDispositivo.FormattingEnabled = True
        Me.cboDispositivo.Location = New System.Drawing.Point(82, 15)
        Me.cboDispositivo.Name = "cboDispositivo"
        Me.cboDispositivo.Size = New System.Drawing.Size(195, 23)
        Me.cboDispositivo.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.cboDispositivo, "Selecione o dispositivo de imagem")
        '
        'Timer1
        '
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(292, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(181, 190)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'frmFoto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 216)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cboDispositivo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdArquivo)
        Me.Controls.Add(Me.cmdFechar)
        Me.Controls.Add(Me.cmdAtiva)
        Me.Controls.Add(Me.cmdCapturar)
        Me.Controls.Add(Me.picCaptura)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmFoto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Capturar Imagem"
        CType(Me.picCaptura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picCaptura As System.Windows.Forms.PictureBox
    Friend WithEvents cmdCapturar As System.Windows.Forms.Button
    Friend WithEvents cmdAtiva As System.Windows.Forms.Button
    Friend WithEvents cmdFechar As System.Windows.Forms.Button
    Friend WithEvents cmdArquivo As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboDispositivo As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class

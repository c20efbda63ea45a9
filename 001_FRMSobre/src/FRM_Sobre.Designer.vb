<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Sobre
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Sobre))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LB_MemoriaDisponivel = New System.Windows.Forms.Label
        Me.LB_SO = New System.Windows.Forms.Label
        Me.LB_MemoriaFisica = New System.Windows.Forms.Label
        Me.LB_Dominio = New System.Windows.Forms.Label
        Me.LB_Bits = New System.Windows.Forms.Label
        Me.LB_NomePC = New System.Windows.Forms.Label
        Me.LB_UserName = New System.Windows.Forms.Label
        Me.LB_Sistema = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LB_Versao = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LB_MemoriaDisponivel)
        Me.GroupBox1.Controls.Add(Me.LB_SO)
        Me.GroupBox1.Controls.Add(Me.LB_MemoriaFisica)
        Me.GroupBox1.Controls.Add(Me.LB_Dominio)
        Me.GroupBox1.Controls.Add(Me.LB_Bits)
        Me.GroupBox1.Controls.Add(Me.LB_NomePC)
        Me.GroupBox1.Controls.Add(Me.LB_UserName)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(342, 253)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sistema"
        '
        'LB_MemoriaDisponivel
        '
        Me.LB_MemoriaDisponivel.AutoSize = True
        Me.LB_MemoriaDisponivel.Location = New System.Drawing.Point(7, 123)
        Me.LB_MemoriaDisponivel.Name = "LB_MemoriaDisponivel"
        Me.LB_MemoriaDisponivel.Size = New System.Drawing.Size(160, 16)
        Me.LB_MemoriaDisponivel.TabIndex = 4
        Me.LB_MemoriaDisponivel.Text = "Memoria fisica disponivel"
        '
        'LB_SO
        '
        Me.LB_SO.AutoSize = True
        Me.LB_SO.Location = New System.Drawing.Point(7, 28)
        Me.LB_SO.Name = "LB_SO"
        Me.LB_SO.Size = New System.Drawing.Size(27, 16)
        Me.LB_SO.TabIndex = 2
        Me.LB_SO.Text = "SO"
        '
        'LB_MemoriaFisica
        '
        Me.LB_MemoriaFisica.AutoSize = True
        Me.LB_MemoriaFisica.Location = New System.Drawing.Point(7, 90)
        Me.LB_MemoriaFisica.Name = "LB_MemoriaFisica"
        Me.LB_MemoriaFisica.Size = New System.Drawing.Size(123, 16)
        Me.LB_MemoriaFisica.TabIndex = 3
        Me.LB_MemoriaFisica.Text = "Memoria fisica total"
        '
        'LB_Dominio
        '
        Me.LB_Dominio.AutoSize = True
        Me.LB_Dominio.Location = New System.Drawing.Point(7, 188)
        Me.LB_Dominio.Name = "LB_Dominio"
        Me.LB_Dominio.Size = New System.Drawing.Size(58, 16)
        Me.LB_Dominio.TabIndex = 8
        Me.LB_Dominio.Text = "Dominio"
        '
        'LB_Bits
        '
        Me.LB_Bits.AutoSize = True
        Me.LB_Bits.Location = New System.Drawing.Point(7, 57)
        Me.LB_Bits.Name = "LB_Bits"
        Me.LB_Bits.Size = New System.Drawing.Size(82, 16)
        Me.LB_Bits.TabIndex = 5
        Me.LB_Bits.Text = "Bits 32 ou 64"
        '
        'LB_NomePC
        '
        Me.LB_NomePC.AutoSize = True
        Me.LB_NomePC.Location = New System.Drawing.Point(7, 157)
        Me.LB_NomePC.Name = "LB_NomePC"
        Me.LB_NomePC.Size = New System.Drawing.Size(63, 16)
        Me.LB_NomePC.TabIndex = 7
        Me.LB_NomePC.Text = "Nome pc"
        '
        'LB_UserName
        '
        Me.LB_UserName.AutoSize = True
        Me.LB_UserName.Location = New System.Drawing.Point(7, 220)
        Me.LB_UserName.Name = "LB_UserName"
        Me.LB_UserName.Size = New System.Drawing.Size(73, 16)
        Me.LB_UserName.TabIndex = 6
        Me.LB_UserName.Text = "Usuario pc"
        '
        'LB_Sistema
        '
        Me.LB_Sistema.AutoSize = True
        Me.LB_Sistema.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Sistema.Location = New System.Drawing.Point(12, 6)
        Me.LB_Sistema.Name = "LB_Sistema"
        Me.LB_Sistema.Size = New System.Drawing.Size(57, 16)
        Me.LB_Sistema.TabIndex = 14
        Me.LB_Sistema.Text = "Sistema"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(65, 284)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(219, 16)
        Me.LinkLabel1.TabIndex = 13
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Sistema Criado por Carlos Andrade"
        '
        'LB_Versao
        '
        Me.LB_Versao.AutoSize = True
        Me.LB_Versao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Versao.Location = New System.Drawing.Point(250, 6)
        Me.LB_Versao.Name = "LB_Versao"
        Me.LB_Versao.Size = New System.Drawing.Size(52, 16)
        Me.LB_Versao.TabIndex = 12
        Me.LB_Versao.Text = "Versão"
        '
        'FRM_Sobre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(366, 306)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LB_Sistema)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.LB_Versao)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Sobre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sobre"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LB_MemoriaDisponivel As System.Windows.Forms.Label
    Friend WithEvents LB_SO As System.Windows.Forms.Label
    Friend WithEvents LB_MemoriaFisica As System.Windows.Forms.Label
    Friend WithEvents LB_Dominio As System.Windows.Forms.Label
    Friend WithEvents LB_Bits As System.Windows.Forms.Label
    Friend WithEvents LB_NomePC As System.Windows.Forms.Label
    Friend WithEvents LB_UserName As System.Windows.Forms.Label
    Friend WithEvents LB_Sistema As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LB_Versao As System.Windows.Forms.Label
End Class

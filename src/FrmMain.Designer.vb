<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnGradiente = New System.Windows.Forms.Button()
        Me.BtnPreencher = New System.Windows.Forms.Button()
        Me.BtnDrawString = New System.Windows.Forms.Button()
        Me.BtnArcos = New System.Windows.Forms.Button()
        Me.BtnRetangulos = New System.Windows.Forms.Button()
        Me.BtnCirculos = New System.Windows.Forms.Button()
        Me.BtnLinhas = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.TlStrClear = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlstrpExit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlStrAbout = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlStrBarraProgresso = New System.Windows.Forms.ToolStripButton()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.BtnGradiente)
        Me.Panel1.Controls.Add(Me.BtnPreencher)
        Me.Panel1.Controls.Add(Me.BtnDrawString)
        Me.Panel1.Controls.Add(Me.BtnArcos)
        Me.Panel1.Controls.Add(Me.BtnRetangulos)
        Me.Panel1.Controls.Add(Me.BtnCirculos)
        Me.Panel1.Controls.Add(Me.BtnLinhas)
        Me.Panel1.Location = New System.Drawing.Point(5, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(98, 530)
        Me.Panel1.TabIndex = 0
        '
        'BtnGradiente
        '
        Me.BtnGradiente.Location = New System.Drawing.Point(10, 450)
        Me.BtnGradiente.Name = "BtnGradiente"
        Me.BtnGradiente.Size = New System.Drawing.Size(74, 63)
        Me.BtnGradiente.TabIndex = 6
        Me.BtnGradiente.Text = "Preencher Gradiente Linear"
        Me.BtnGradiente.UseVisualStyleBackColor = True
        '
        'BtnPreencher
        '
        Me.BtnPreencher.Location = New System.Drawing.Point(10, 378)
        Me.BtnPreencher.Name = "BtnPreencher"
        Me.BtnPreencher.Size = New System.Drawing.Size(74, 63)
        Me.BtnPreencher.TabIndex = 5
        Me.BtnPreencher.Text = "Preencher Sólido"
        Me.BtnPreencher.UseVisualStyleBackColor = True
        '
        'BtnDrawString
        '
        Me.BtnDrawString.Location = New System.Drawing.Point(10, 306)
        Me.BtnDrawString.Name = "BtnDrawString"
        Me.BtnDrawString.Size = New System.Drawing.Size(74, 63)
        Me.BtnDrawString.TabIndex = 4
        Me.BtnDrawString.Text = "Desenhar Strings"
        Me.BtnDrawString.UseVisualStyleBackColor = True
        '
        'BtnArcos
        '
        Me.BtnArcos.Location = New System.Drawing.Point(10, 234)
        Me.BtnArcos.Name = "BtnArcos"
        Me.BtnArcos.Size = New System.Drawing.Size(74, 63)
        Me.BtnArcos.TabIndex = 3
        Me.BtnArcos.Text = "Desenhar Arcos"
        Me.BtnArcos.UseVisualStyleBackColor = True
        '
        'BtnRetangulos
        '
        Me.BtnRetangulos.Location = New System.Drawing.Point(10, 162)
        Me.BtnRetangulos.Name = "BtnRetangulos"
        Me.BtnRetangulos.Size = New System.Drawing.Size(74, 63)
        Me.BtnRetangulos.TabIndex = 2
        Me.BtnRetangulos.Text = "Desenhar Retângulos"
        Me.BtnRetangulos.UseVisualStyleBackColor = True
        '
        'BtnCirculos
        '
        Me.BtnCirculos.Location = New System.Drawing.Point(10, 90)
        Me.BtnCirculos.Name = "BtnCirculos"
        Me.BtnCirculos.Size = New System.Drawing.Size(74, 63)
        Me.BtnCirculos.TabIndex = 1
        Me.BtnCirculos.Text = "Desenhar Círculos"
        Me.BtnCirculos.UseVisualStyleBackColor = True
        '
        'BtnLinhas
        '
        Me.BtnLinhas.Location = New System.Drawing.Point(10, 18)
        Me.BtnLinhas.Name = "BtnLinhas"
        Me.BtnLinhas.Size = New System.Drawing.Size(74, 63)
        Me.BtnLinhas.TabIndex = 0
        Me.BtnLinhas.Text = "Desenhar Linhas"
        Me.BtnLinhas.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(109, 32)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(530, 530)
        Me.Panel3.TabIndex = 1
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlStrClear, Me.ToolStripSeparator1, Me.TlstrpExit, Me.ToolStripSeparator3, Me.ToolStripLabel1, Me.ToolStripSeparator2, Me.TlStrAbout, Me.ToolStripSeparator4, Me.TlStrBarraProgresso})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(642, 25)
        Me.ToolStrip2.TabIndex = 21
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'TlStrClear
        '
        Me.TlStrClear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TlStrClear.Image = CType(resources.GetObject("TlStrClear.Image"), System.Drawing.Image)
        Me.TlStrClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlStrClear.Name = "TlStrClear"
        Me.TlStrClear.Size = New System.Drawing.Size(48, 22)
        Me.TlStrClear.Text = "&Limpar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TlstrpExit
        '
        Me.TlstrpExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TlstrpExit.Image = CType(resources.GetObject("TlstrpExit.Image"), System.Drawing.Image)
        Me.TlstrpExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlstrpExit.Name = "TlstrpExit"
        Me.TlstrpExit.Size = New System.Drawing.Size(30, 22)
        Me.TlstrpExit.Text = "&Sair"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripLabel1.Text = "                                               "
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TlStrAbout
        '
        Me.TlStrAbout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TlStrAbout.Image = CType(resources.GetObject("TlStrAbout.Image"), System.Drawing.Image)
        Me.TlStrAbout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlStrAbout.Name = "TlStrAbout"
        Me.TlStrAbout.Size = New System.Drawing.Size(41, 22)
        Me.TlStrAbout.Text = "S&obre"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'TlStrBarraProgresso
        '
        Me.TlStrBarraProgresso.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TlStrBarraProgresso.Image = CType(resources.GetObject("TlStrBarraProgresso.Image"), System.Drawing.Image)
        Me.TlStrBarraProgresso.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlStrBarraProgresso.Name = "TlStrBarraProgresso"
        Me.TlStrBarraProgresso.Size = New System.Drawing.Size(109, 22)
        Me.TlStrBarraProgresso.Text = "Barra de Progresso"
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(642, 566)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Desenho Básico com VB .NET"
        Me.Panel1.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnLinhas As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BtnCirculos As System.Windows.Forms.Button
    Friend WithEvents BtnRetangulos As System.Windows.Forms.Button
    Friend WithEvents BtnArcos As System.Windows.Forms.Button
    Friend WithEvents BtnDrawString As System.Windows.Forms.Button
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents TlStrClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlstrpExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlStrAbout As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnGradiente As System.Windows.Forms.Button
    Friend WithEvents BtnPreencher As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlStrBarraProgresso As System.Windows.Forms.ToolStripButton

End Class

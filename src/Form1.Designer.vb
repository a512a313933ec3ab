<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.btnIncluirObjeto = New System.Windows.Forms.Button
        Me.btnAlterarObjeto = New System.Windows.Forms.Button
        Me.btnDeletarObjeto = New System.Windows.Forms.Button
        Me.lstObjetos = New System.Windows.Forms.ListBox
        Me.btnSair = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnIncluirObjeto
        '
        Me.btnIncluirObjeto.Location = New System.Drawing.Point(29, 219)
        Me.btnIncluirObjeto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnIncluirObjeto.Name = "btnIncluirObjeto"
        Me.btnIncluirObjeto.Size = New System.Drawing.Size(100, 28)
        Me.btnIncluirObjeto.TabIndex = 0
        Me.btnIncluirObjeto.Text = "Incluir"
        Me.btnIncluirObjeto.UseVisualStyleBackColor = True
        '
        'btnAlterarObjeto
        '
        Me.btnAlterarObjeto.Location = New System.Drawing.Point(137, 219)
        Me.btnAlterarObjeto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnAlterarObjeto.Name = "btnAlterarObjeto"
        Me.btnAlterarObjeto.Size = New System.Drawing.Size(100, 28)
        Me.btnAlterarObjeto.TabIndex = 1
        Me.btnAlterarObjeto.Text = "Alterar"
        Me.btnAlterarObjeto.UseVisualStyleBackColor = True
        '
        'btnDeletarObjeto
        '
        Me.btnDeletarObjeto.Location = New System.Drawing.Point(245, 219)
        Me.btnDeletarObjeto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnDeletarObjeto.Name = "btnDeletarObjeto"
        Me.btnDeletarObjeto.Size = New System.Drawing.Size(100, 28)
        Me.btnDeletarObjeto.TabIndex = 2
        Me.btnDeletarObjeto.Text = "Deletar"
        Me.btnDeletarObjeto.UseVisualStyleBackColor = True
        '
        'lstObjetos
        '
        Me.lstObjetos.FormattingEnabled = True
        Me.lstObjetos.ItemHeight = 16
        Me.lstObjetos.Location = New System.Drawing.Point(29, 30)
        Me.lstObjetos.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lstObjetos.Name = "lstObjetos"
        Me.lstObjetos.Size = New System.Drawing.Size(424, 180)
        Me.lstObjetos.TabIndex = 3
        '
        'btnSair
        '
        Me.btnSair.Location = New System.Drawing.Point(355, 219)
        Me.btnSair.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(100, 28)
        Me.btnSair.TabIndex = 4
        Me.btnSair.Text = "Sair"
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(492, 266)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.lstObjetos)
        Me.Controls.Add(Me.btnDeletarObjeto)
        Me.Controls.Add(Me.btnAlterarObjeto)
        Me.Controls.Add(Me.btnIncluirObjeto)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Form1"
        Me.Text = "Incluindo, Alterando, Excluindo Objetos"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnIncluirObjeto As System.Windows.Forms.Button
    Friend WithEvents btnAlterarObjeto As System.Windows.Forms.Button
    Friend WithEvents btnDeletarObjeto As System.Windows.Forms.Button
    Friend WithEvents lstObjetos As System.Windows.Forms.ListBox
    Friend WithEvents btnSair As System.Windows.Forms.Button

End Class

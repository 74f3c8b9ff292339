<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVerifyDatabase
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BtnVerifyDatabase = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'BtnVerifyDatabase
        '
        Me.BtnVerifyDatabase.Location = New System.Drawing.Point(12, 12)
        Me.BtnVerifyDatabase.Name = "BtnVerifyDatabase"
        Me.BtnVerifyDatabase.Size = New System.Drawing.Size(216, 23)
        Me.BtnVerifyDatabase.TabIndex = 0
        Me.BtnVerifyDatabase.Text = "Verificar, Corrigir e Otimizar Base de Dados"
        Me.BtnVerifyDatabase.UseVisualStyleBackColor = True
        '
        'FrmVerifyDatabase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(243, 52)
        Me.Controls.Add(Me.BtnVerifyDatabase)
        Me.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmVerifyDatabase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Verificar Base de Dados"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnVerifyDatabase As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FCopiando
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FCopiando))
        Me.lblcopiando = New System.Windows.Forms.Label
        Me.pbcopiando = New System.Windows.Forms.ProgressBar
        Me.SuspendLayout()
        '
        'lblcopiando
        '
        Me.lblcopiando.AutoSize = True
        Me.lblcopiando.Location = New System.Drawing.Point(12, 14)
        Me.lblcopiando.Name = "lblcopiando"
        Me.lblcopiando.Size = New System.Drawing.Size(97, 13)
        Me.lblcopiando.TabIndex = 0
        Me.lblcopiando.Text = "Copiando fechas..."
        '
        'pbcopiando
        '
        Me.pbcopiando.Location = New System.Drawing.Point(15, 36)
        Me.pbcopiando.Name = "pbcopiando"
        Me.pbcopiando.Size = New System.Drawing.Size(300, 20)
        Me.pbcopiando.TabIndex = 1
        '
        'FCopiando
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 70)
        Me.ControlBox = False
        Me.Controls.Add(Me.pbcopiando)
        Me.Controls.Add(Me.lblcopiando)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FCopiando"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Copiar datos..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblcopiando As System.Windows.Forms.Label
    Friend WithEvents pbcopiando As System.Windows.Forms.ProgressBar
End Class

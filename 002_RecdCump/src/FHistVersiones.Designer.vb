<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FHistVersiones
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FHistVersiones))
        Me.lblver10 = New System.Windows.Forms.Label
        Me.lblver11 = New System.Windows.Forms.Label
        Me.lblver12 = New System.Windows.Forms.Label
        Me.lblver10_1 = New System.Windows.Forms.Label
        Me.lblver11_1 = New System.Windows.Forms.Label
        Me.lblver12_1 = New System.Windows.Forms.Label
        Me.btncerrar = New System.Windows.Forms.Button
        Me.lblver12_2 = New System.Windows.Forms.Label
        Me.lblver12_3 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.lblver12_4 = New System.Windows.Forms.Label
        Me.lblver12_5 = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblver10
        '
        Me.lblver10.AutoSize = True
        Me.lblver10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblver10.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblver10.Location = New System.Drawing.Point(1, 9)
        Me.lblver10.Name = "lblver10"
        Me.lblver10.Size = New System.Drawing.Size(205, 16)
        Me.lblver10.TabIndex = 0
        Me.lblver10.Text = "- Versión 1.0 - BD 1.0 (15/11/2007)"
        '
        'lblver11
        '
        Me.lblver11.AutoSize = True
        Me.lblver11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblver11.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblver11.Location = New System.Drawing.Point(1, 62)
        Me.lblver11.Name = "lblver11"
        Me.lblver11.Size = New System.Drawing.Size(205, 16)
        Me.lblver11.TabIndex = 1
        Me.lblver11.Text = "- Versión 1.1 - BD 1.0 (25/11/2007)"
        '
        'lblver12
        '
        Me.lblver12.AutoSize = True
        Me.lblver12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblver12.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblver12.Location = New System.Drawing.Point(1, 118)
        Me.lblver12.Name = "lblver12"
        Me.lblver12.Size = New System.Drawing.Size(205, 16)
        Me.lblver12.TabIndex = 2
        Me.lblver12.Text = "- Versión 1.2 - BD 2.0 (03/01/2008)"
        '
        'lblver10_1
        '
        Me.lblver10_1.AutoSize = True
        Me.lblver10_1.Location = New System.Drawing.Point(12, 29)
        Me.lblver10_1.Name = "lblver10_1"
        Me.lblver10_1.Size = New System.Drawing.Size(143, 13)
        Me.lblver10_1.TabIndex = 3
        Me.lblver10_1.Text = "+ Lanzamiento del programa."
        '
        'lblver11_1
        '
        Me.lblver11_1.AutoSize = True
        Me.lblver11_1.Location = New System.Drawing.Point(12, 84)
        Me.lblver11_1.Name = "lblver11_1"
        Me.lblver11_1.Size = New System.Drawing.Size(156, 13)
        Me.lblver11_1.TabIndex = 4
        Me.lblver11_1.Text = "+ Corrección de un bug. (N001)"
        '
        'lblver12_1
        '
        Me.lblver12_1.Location = New System.Drawing.Point(12, 141)
        Me.lblver12_1.Name = "lblver12_1"
        Me.lblver12_1.Size = New System.Drawing.Size(256, 27)
        Me.lblver12_1.TabIndex = 5
        Me.lblver12_1.Text = "+ Corrección de un bug. (N002 - Reiteración en los mensajes del día.)"
        '
        'btncerrar
        '
        Me.btncerrar.Location = New System.Drawing.Point(123, 312)
        Me.btncerrar.Name = "btncerrar"
        Me.btncerrar.Size = New System.Drawing.Size(53, 23)
        Me.btncerrar.TabIndex = 6
        Me.btncerrar.Text = "Cerrar"
        Me.btncerrar.UseVisualStyleBackColor = True
        '
        'lblver12_2
        '
        Me.lblver12_2.AutoSize = True
        Me.lblver12_2.Location = New System.Drawing.Point(12, 172)
        Me.lblver12_2.Name = "lblver12_2"
        Me.lblver12_2.Size = New System.Drawing.Size(231, 13)
        Me.lblver12_2.TabIndex = 7
        Me.lblver12_2.Text = "+ Añadidos soporte idiomas: English y Valencià."
        '
        'lblver12_3
        '
        Me.lblver12_3.Location = New System.Drawing.Point(12, 190)
        Me.lblver12_3.Name = "lblver12_3"
        Me.lblver12_3.Size = New System.Drawing.Size(256, 40)
        Me.lblver12_3.TabIndex = 8
        Me.lblver12_3.Text = "+ Añadido opción de sonido, al aviso de mensajes. Soportando formato WAV, configu" & _
            "rable por el usuario."
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Img_solC
        Me.PictureBox1.Location = New System.Drawing.Point(257, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Img_solBN1
        Me.PictureBox2.Location = New System.Drawing.Point(0, 299)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'lblver12_4
        '
        Me.lblver12_4.Location = New System.Drawing.Point(12, 234)
        Me.lblver12_4.Name = "lblver12_4"
        Me.lblver12_4.Size = New System.Drawing.Size(256, 45)
        Me.lblver12_4.TabIndex = 11
        Me.lblver12_4.Text = "+ Cambio versión de la base de datos a 2.0, añadida aplicación para transferir la" & _
            "s fechas de la BD 1.0 -> 2.0."
        '
        'lblver12_5
        '
        Me.lblver12_5.Location = New System.Drawing.Point(12, 279)
        Me.lblver12_5.Name = "lblver12_5"
        Me.lblver12_5.Size = New System.Drawing.Size(231, 20)
        Me.lblver12_5.TabIndex = 12
        Me.lblver12_5.Text = "+ Prevención de registros duplicados."
        '
        'FHistVersiones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(298, 341)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblver12_5)
        Me.Controls.Add(Me.lblver12_4)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblver12_3)
        Me.Controls.Add(Me.lblver12_2)
        Me.Controls.Add(Me.btncerrar)
        Me.Controls.Add(Me.lblver12_1)
        Me.Controls.Add(Me.lblver11_1)
        Me.Controls.Add(Me.lblver10_1)
        Me.Controls.Add(Me.lblver12)
        Me.Controls.Add(Me.lblver11)
        Me.Controls.Add(Me.lblver10)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FHistVersiones"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Historial de versiones:"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblver10 As System.Windows.Forms.Label
    Friend WithEvents lblver11 As System.Windows.Forms.Label
    Friend WithEvents lblver12 As System.Windows.Forms.Label
    Friend WithEvents lblver10_1 As System.Windows.Forms.Label
    Friend WithEvents lblver11_1 As System.Windows.Forms.Label
    Friend WithEvents lblver12_1 As System.Windows.Forms.Label
    Friend WithEvents btncerrar As System.Windows.Forms.Button
    Friend WithEvents lblver12_2 As System.Windows.Forms.Label
    Friend WithEvents lblver12_3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblver12_4 As System.Windows.Forms.Label
    Friend WithEvents lblver12_5 As System.Windows.Forms.Label
End Class

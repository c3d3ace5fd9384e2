<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FSelectIdioma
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FSelectIdioma))
        Me.btnenglish = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnvalencia = New System.Windows.Forms.Button
        Me.btnespañol = New System.Windows.Forms.Button
        Me.lblesp = New System.Windows.Forms.Label
        Me.lblval = New System.Windows.Forms.Label
        Me.lbleng = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnenglish
        '
        Me.btnenglish.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnenglish.Image = My.Resources.Resources.bandera_english_btn1
        Me.btnenglish.Location = New System.Drawing.Point(236, 55)
        Me.btnenglish.Name = "btnenglish"
        Me.btnenglish.Size = New System.Drawing.Size(100, 65)
        Me.btnenglish.TabIndex = 2
        Me.btnenglish.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(33, 118)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Español"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(140, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Valencià"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(256, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "English"
        '
        'btnvalencia
        '
        Me.btnvalencia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnvalencia.Image = My.Resources.Resources.bandera_valencia_btn
        Me.btnvalencia.Location = New System.Drawing.Point(126, 55)
        Me.btnvalencia.Name = "btnvalencia"
        Me.btnvalencia.Size = New System.Drawing.Size(100, 65)
        Me.btnvalencia.TabIndex = 1
        Me.btnvalencia.UseVisualStyleBackColor = True
        '
        'btnespañol
        '
        Me.btnespañol.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnespañol.Image = My.Resources.Resources.Spain_flag_btn
        Me.btnespañol.Location = New System.Drawing.Point(16, 53)
        Me.btnespañol.Name = "btnespañol"
        Me.btnespañol.Size = New System.Drawing.Size(100, 65)
        Me.btnespañol.TabIndex = 0
        Me.btnespañol.UseVisualStyleBackColor = True
        '
        'lblesp
        '
        Me.lblesp.AutoSize = True
        Me.lblesp.Location = New System.Drawing.Point(-1, 4)
        Me.lblesp.Name = "lblesp"
        Me.lblesp.Size = New System.Drawing.Size(102, 13)
        Me.lblesp.TabIndex = 6
        Me.lblesp.Text = "- Selecciona idioma:"
        '
        'lblval
        '
        Me.lblval.AutoSize = True
        Me.lblval.Location = New System.Drawing.Point(21, 17)
        Me.lblval.Name = "lblval"
        Me.lblval.Size = New System.Drawing.Size(116, 13)
        Me.lblval.TabIndex = 7
        Me.lblval.Text = "- Selecciona lenguage:"
        '
        'lbleng
        '
        Me.lbleng.AutoSize = True
        Me.lbleng.Location = New System.Drawing.Point(49, 30)
        Me.lbleng.Name = "lbleng"
        Me.lbleng.Size = New System.Drawing.Size(99, 13)
        Me.lbleng.TabIndex = 8
        Me.lbleng.Text = "- Choose language:"
        '
        'FSelectIdioma
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(352, 141)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbleng)
        Me.Controls.Add(Me.lblval)
        Me.Controls.Add(Me.lblesp)
        Me.Controls.Add(Me.btnenglish)
        Me.Controls.Add(Me.btnvalencia)
        Me.Controls.Add(Me.btnespañol)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FSelectIdioma"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recuerda Cumpleaños / Recorda Aniversari / Birthday Reminder :"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnespañol As System.Windows.Forms.Button
    Friend WithEvents btnvalencia As System.Windows.Forms.Button
    Friend WithEvents btnenglish As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblesp As System.Windows.Forms.Label
    Friend WithEvents lblval As System.Windows.Forms.Label
    Friend WithEvents lbleng As System.Windows.Forms.Label
End Class

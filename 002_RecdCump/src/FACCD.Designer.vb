<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FACCD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FACCD))
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblmail = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblnombreprog = New System.Windows.Forms.Label()
        Me.txbcorreo = New System.Windows.Forms.TextBox()
        Me.txbnfo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnhistver = New System.Windows.Forms.Button()
        Me.lblver = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(11, 268)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(225, 13)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "RecdCump - XP/Vista - 32bits    ---> 100%  OK"
        '
        'lblmail
        '
        Me.lblmail.BackColor = System.Drawing.Color.Transparent
        Me.lblmail.Location = New System.Drawing.Point(0, 296)
        Me.lblmail.Name = "lblmail"
        Me.lblmail.Size = New System.Drawing.Size(447, 14)
        Me.lblmail.TabIndex = 38
        Me.lblmail.Text = "Comentarios, dudas, reporte de errores, sugerencias, propuestas, etc."
        Me.lblmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(135, 203)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(146, 16)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "- Creado por: Pedro Ruiz"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(131, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(309, 13)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "Recuerda Cumpleaños  (F) 2007 - 2008"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblnombreprog
        '
        Me.lblnombreprog.BackColor = System.Drawing.Color.Transparent
        Me.lblnombreprog.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnombreprog.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblnombreprog.Location = New System.Drawing.Point(59, 6)
        Me.lblnombreprog.Name = "lblnombreprog"
        Me.lblnombreprog.Size = New System.Drawing.Size(332, 33)
        Me.lblnombreprog.TabIndex = 35
        Me.lblnombreprog.Text = "Recuerda Cumpleaños"
        Me.lblnombreprog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txbcorreo
        '
        Me.txbcorreo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbcorreo.ForeColor = System.Drawing.Color.Blue
        Me.txbcorreo.Location = New System.Drawing.Point(94, 313)
        Me.txbcorreo.Name = "txbcorreo"
        Me.txbcorreo.Size = New System.Drawing.Size(275, 29)
        Me.txbcorreo.TabIndex = 52
        Me.txbcorreo.TabStop = False
        Me.txbcorreo.Text = "contacto@cumpleanos.example"
        Me.txbcorreo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbnfo
        '
        Me.txbnfo.Location = New System.Drawing.Point(17, 352)
        Me.txbnfo.Multiline = True
        Me.txbnfo.Name = "txbnfo"
        Me.txbnfo.Size = New System.Drawing.Size(420, 56)
        Me.txbnfo.TabIndex = 54
        Me.txbnfo.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(144, 221)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(253, 16)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "- Translated to English by: Tomás Vidal"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(157, 239)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(288, 16)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "- Traduit al Valencià per: Ana Ortega"
        '
        'btnhistver
        '
        Me.btnhistver.Location = New System.Drawing.Point(17, 414)
        Me.btnhistver.Name = "btnhistver"
        Me.btnhistver.Size = New System.Drawing.Size(150, 23)
        Me.btnhistver.TabIndex = 57
        Me.btnhistver.Text = "Ver historial de versiones"
        Me.btnhistver.UseVisualStyleBackColor = True
        '
        'lblver
        '
        Me.lblver.BackColor = System.Drawing.Color.Transparent
        Me.lblver.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblver.ForeColor = System.Drawing.Color.Teal
        Me.lblver.Location = New System.Drawing.Point(149, 39)
        Me.lblver.Name = "lblver"
        Me.lblver.Size = New System.Drawing.Size(132, 25)
        Me.lblver.TabIndex = 58
        Me.lblver.Text = "Versión 1.2"
        Me.lblver.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(9, 62)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(430, 2)
        Me.Panel1.TabIndex = 59
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.RecdCump.My.Resources.Resources.Img_solBN
        Me.PictureBox1.Location = New System.Drawing.Point(389, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 47
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.RecdCump.My.Resources.Resources.Img_solC
        Me.PictureBox2.Location = New System.Drawing.Point(-2, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 48
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = Global.RecdCump.My.Resources.Resources.Crystal_Clear_app_xfmail
        Me.PictureBox3.Location = New System.Drawing.Point(59, 313)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(29, 29)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 49
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = Global.RecdCump.My.Resources.Resources.gif1
        Me.PictureBox4.Location = New System.Drawing.Point(11, 78)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(426, 118)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 60
        Me.PictureBox4.TabStop = False
        '
        'FACCD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(449, 439)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.lblver)
        Me.Controls.Add(Me.btnhistver)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblmail)
        Me.Controls.Add(Me.txbnfo)
        Me.Controls.Add(Me.txbcorreo)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblnombreprog)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FACCD"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "A cerca de Recuerda Cumpleaños"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblmail As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblnombreprog As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents txbcorreo As System.Windows.Forms.TextBox
    Friend WithEvents txbnfo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnhistver As System.Windows.Forms.Button
    Friend WithEvents lblver As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FPrincipal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FPrincipal))
        Me.lbltitulo1 = New System.Windows.Forms.Label
        Me.tb1pach = New System.Windows.Forms.TextBox
        Me.tb2pach = New System.Windows.Forms.TextBox
        Me.btnexam1 = New System.Windows.Forms.Button
        Me.btnexam2 = New System.Windows.Forms.Button
        Me.lblversion1 = New System.Windows.Forms.Label
        Me.lblreg1 = New System.Windows.Forms.Label
        Me.gb1 = New System.Windows.Forms.GroupBox
        Me.estado_actual12 = New System.Windows.Forms.Label
        Me.estado_actual15 = New System.Windows.Forms.Label
        Me.estado_actual14 = New System.Windows.Forms.Label
        Me.estado_actual13 = New System.Windows.Forms.Label
        Me.estado_actual11 = New System.Windows.Forms.Label
        Me.gb1detalles = New System.Windows.Forms.GroupBox
        Me.lblnombre1 = New System.Windows.Forms.Label
        Me.lblestado1 = New System.Windows.Forms.Label
        Me.gb2 = New System.Windows.Forms.GroupBox
        Me.estado_actual25 = New System.Windows.Forms.Label
        Me.estado_actual24 = New System.Windows.Forms.Label
        Me.estado_actual23 = New System.Windows.Forms.Label
        Me.estado_actual22 = New System.Windows.Forms.Label
        Me.estado_actual21 = New System.Windows.Forms.Label
        Me.gb2detalles = New System.Windows.Forms.GroupBox
        Me.lblreg2 = New System.Windows.Forms.Label
        Me.lblnombre2 = New System.Windows.Forms.Label
        Me.lblversion2 = New System.Windows.Forms.Label
        Me.lblestado2 = New System.Windows.Forms.Label
        Me.lbltxtidioma = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.lbltitulo2 = New System.Windows.Forms.Label
        Me.chkboxregdupl = New System.Windows.Forms.CheckBox
        Me.btncopiar = New System.Windows.Forms.Button
        Me.BaseDatos2 = New System.Data.OleDb.OleDbConnection
        Me.BaseDatos1 = New System.Data.OleDb.OleDbConnection
        Me.pbbeng = New System.Windows.Forms.PictureBox
        Me.pbbesp = New System.Windows.Forms.PictureBox
        Me.pbimagenlogo = New System.Windows.Forms.PictureBox
        Me.lblaviso = New System.Windows.Forms.Label
        Me.gb1.SuspendLayout()
        Me.gb1detalles.SuspendLayout()
        Me.gb2.SuspendLayout()
        Me.gb2detalles.SuspendLayout()
        CType(Me.pbbeng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbbesp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbimagenlogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbltitulo1
        '
        Me.lbltitulo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltitulo1.ForeColor = System.Drawing.Color.Purple
        Me.lbltitulo1.Location = New System.Drawing.Point(118, 41)
        Me.lbltitulo1.Name = "lbltitulo1"
        Me.lbltitulo1.Size = New System.Drawing.Size(283, 20)
        Me.lbltitulo1.TabIndex = 0
        Me.lbltitulo1.Text = "Copiar fechas de la base de datos"
        Me.lbltitulo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tb1pach
        '
        Me.tb1pach.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1pach.Location = New System.Drawing.Point(35, 19)
        Me.tb1pach.Name = "tb1pach"
        Me.tb1pach.Size = New System.Drawing.Size(473, 20)
        Me.tb1pach.TabIndex = 3
        Me.tb1pach.TabStop = False
        '
        'tb2pach
        '
        Me.tb2pach.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2pach.Location = New System.Drawing.Point(31, 18)
        Me.tb2pach.Name = "tb2pach"
        Me.tb2pach.Size = New System.Drawing.Size(477, 20)
        Me.tb2pach.TabIndex = 4
        Me.tb2pach.TabStop = False
        '
        'btnexam1
        '
        Me.btnexam1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexam1.Location = New System.Drawing.Point(514, 19)
        Me.btnexam1.Name = "btnexam1"
        Me.btnexam1.Size = New System.Drawing.Size(30, 20)
        Me.btnexam1.TabIndex = 5
        Me.btnexam1.Text = ". . ."
        Me.btnexam1.UseVisualStyleBackColor = True
        '
        'btnexam2
        '
        Me.btnexam2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexam2.Location = New System.Drawing.Point(514, 17)
        Me.btnexam2.Name = "btnexam2"
        Me.btnexam2.Size = New System.Drawing.Size(30, 20)
        Me.btnexam2.TabIndex = 6
        Me.btnexam2.Text = ". . ."
        Me.btnexam2.UseVisualStyleBackColor = True
        '
        'lblversion1
        '
        Me.lblversion1.AutoSize = True
        Me.lblversion1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblversion1.Location = New System.Drawing.Point(2, 39)
        Me.lblversion1.Name = "lblversion1"
        Me.lblversion1.Size = New System.Drawing.Size(51, 13)
        Me.lblversion1.TabIndex = 9
        Me.lblversion1.Text = "- Versión:"
        '
        'lblreg1
        '
        Me.lblreg1.AutoSize = True
        Me.lblreg1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblreg1.Location = New System.Drawing.Point(2, 55)
        Me.lblreg1.Name = "lblreg1"
        Me.lblreg1.Size = New System.Drawing.Size(75, 13)
        Me.lblreg1.TabIndex = 10
        Me.lblreg1.Text = "- Nº Registros:"
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.estado_actual12)
        Me.gb1.Controls.Add(Me.estado_actual15)
        Me.gb1.Controls.Add(Me.estado_actual14)
        Me.gb1.Controls.Add(Me.estado_actual13)
        Me.gb1.Controls.Add(Me.estado_actual11)
        Me.gb1.Controls.Add(Me.gb1detalles)
        Me.gb1.Controls.Add(Me.tb1pach)
        Me.gb1.Controls.Add(Me.btnexam1)
        Me.gb1.Controls.Add(Me.lblestado1)
        Me.gb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb1.Location = New System.Drawing.Point(2, 120)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(552, 123)
        Me.gb1.TabIndex = 11
        Me.gb1.TabStop = False
        Me.gb1.Text = "1º.  Selecciona la base de datos origen. (BDRecdCump.mdb) :"
        '
        'estado_actual12
        '
        Me.estado_actual12.AutoSize = True
        Me.estado_actual12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.estado_actual12.Location = New System.Drawing.Point(258, 61)
        Me.estado_actual12.Name = "estado_actual12"
        Me.estado_actual12.Size = New System.Drawing.Size(10, 13)
        Me.estado_actual12.TabIndex = 13
        Me.estado_actual12.Text = "-"
        '
        'estado_actual15
        '
        Me.estado_actual15.AutoSize = True
        Me.estado_actual15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.estado_actual15.Location = New System.Drawing.Point(258, 103)
        Me.estado_actual15.Name = "estado_actual15"
        Me.estado_actual15.Size = New System.Drawing.Size(10, 13)
        Me.estado_actual15.TabIndex = 16
        Me.estado_actual15.Text = "-"
        '
        'estado_actual14
        '
        Me.estado_actual14.AutoSize = True
        Me.estado_actual14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.estado_actual14.Location = New System.Drawing.Point(258, 89)
        Me.estado_actual14.Name = "estado_actual14"
        Me.estado_actual14.Size = New System.Drawing.Size(10, 13)
        Me.estado_actual14.TabIndex = 15
        Me.estado_actual14.Text = "-"
        '
        'estado_actual13
        '
        Me.estado_actual13.AutoSize = True
        Me.estado_actual13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.estado_actual13.Location = New System.Drawing.Point(258, 75)
        Me.estado_actual13.Name = "estado_actual13"
        Me.estado_actual13.Size = New System.Drawing.Size(10, 13)
        Me.estado_actual13.TabIndex = 14
        Me.estado_actual13.Text = "-"
        '
        'estado_actual11
        '
        Me.estado_actual11.AutoSize = True
        Me.estado_actual11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.estado_actual11.Location = New System.Drawing.Point(258, 47)
        Me.estado_actual11.Name = "estado_actual11"
        Me.estado_actual11.Size = New System.Drawing.Size(10, 13)
        Me.estado_actual11.TabIndex = 12
        Me.estado_actual11.Text = "-"
        '
        'gb1detalles
        '
        Me.gb1detalles.Controls.Add(Me.lblreg1)
        Me.gb1detalles.Controls.Add(Me.lblnombre1)
        Me.gb1detalles.Controls.Add(Me.lblversion1)
        Me.gb1detalles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb1detalles.Location = New System.Drawing.Point(2, 38)
        Me.gb1detalles.Name = "gb1detalles"
        Me.gb1detalles.Size = New System.Drawing.Size(208, 78)
        Me.gb1detalles.TabIndex = 11
        Me.gb1detalles.TabStop = False
        Me.gb1detalles.Text = "Detalles:"
        '
        'lblnombre1
        '
        Me.lblnombre1.AutoSize = True
        Me.lblnombre1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnombre1.Location = New System.Drawing.Point(2, 23)
        Me.lblnombre1.Name = "lblnombre1"
        Me.lblnombre1.Size = New System.Drawing.Size(89, 13)
        Me.lblnombre1.TabIndex = 8
        Me.lblnombre1.Text = "- Nombre original:"
        '
        'lblestado1
        '
        Me.lblestado1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblestado1.Location = New System.Drawing.Point(205, 45)
        Me.lblestado1.Name = "lblestado1"
        Me.lblestado1.Size = New System.Drawing.Size(55, 15)
        Me.lblestado1.TabIndex = 11
        Me.lblestado1.Text = "Estado:"
        Me.lblestado1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gb2
        '
        Me.gb2.Controls.Add(Me.estado_actual25)
        Me.gb2.Controls.Add(Me.estado_actual24)
        Me.gb2.Controls.Add(Me.estado_actual23)
        Me.gb2.Controls.Add(Me.estado_actual22)
        Me.gb2.Controls.Add(Me.estado_actual21)
        Me.gb2.Controls.Add(Me.gb2detalles)
        Me.gb2.Controls.Add(Me.tb2pach)
        Me.gb2.Controls.Add(Me.btnexam2)
        Me.gb2.Controls.Add(Me.lblestado2)
        Me.gb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb2.Location = New System.Drawing.Point(2, 245)
        Me.gb2.Name = "gb2"
        Me.gb2.Size = New System.Drawing.Size(552, 123)
        Me.gb2.TabIndex = 12
        Me.gb2.TabStop = False
        Me.gb2.Text = "2º.  Selecciona la base de datos destino. (BDRecdCump2.mdb) :"
        '
        'estado_actual25
        '
        Me.estado_actual25.AutoSize = True
        Me.estado_actual25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.estado_actual25.Location = New System.Drawing.Point(257, 104)
        Me.estado_actual25.Name = "estado_actual25"
        Me.estado_actual25.Size = New System.Drawing.Size(10, 13)
        Me.estado_actual25.TabIndex = 21
        Me.estado_actual25.Text = "-"
        '
        'estado_actual24
        '
        Me.estado_actual24.AutoSize = True
        Me.estado_actual24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.estado_actual24.Location = New System.Drawing.Point(257, 90)
        Me.estado_actual24.Name = "estado_actual24"
        Me.estado_actual24.Size = New System.Drawing.Size(10, 13)
        Me.estado_actual24.TabIndex = 20
        Me.estado_actual24.Text = "-"
        '
        'estado_actual23
        '
        Me.estado_actual23.AutoSize = True
        Me.estado_actual23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.estado_actual23.Location = New System.Drawing.Point(257, 76)
        Me.estado_actual23.Name = "estado_actual23"
        Me.estado_actual23.Size = New System.Drawing.Size(10, 13)
        Me.estado_actual23.TabIndex = 19
        Me.estado_actual23.Text = "-"
        '
        'estado_actual22
        '
        Me.estado_actual22.AutoSize = True
        Me.estado_actual22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.estado_actual22.Location = New System.Drawing.Point(257, 62)
        Me.estado_actual22.Name = "estado_actual22"
        Me.estado_actual22.Size = New System.Drawing.Size(10, 13)
        Me.estado_actual22.TabIndex = 18
        Me.estado_actual22.Text = "-"
        '
        'estado_actual21
        '
        Me.estado_actual21.AutoSize = True
        Me.estado_actual21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.estado_actual21.Location = New System.Drawing.Point(257, 48)
        Me.estado_actual21.Name = "estado_actual21"
        Me.estado_actual21.Size = New System.Drawing.Size(10, 13)
        Me.estado_actual21.TabIndex = 17
        Me.estado_actual21.Text = "-"
        '
        'gb2detalles
        '
        Me.gb2detalles.Controls.Add(Me.lblreg2)
        Me.gb2detalles.Controls.Add(Me.lblnombre2)
        Me.gb2detalles.Controls.Add(Me.lblversion2)
        Me.gb2detalles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb2detalles.Location = New System.Drawing.Point(2, 38)
        Me.gb2detalles.Name = "gb2detalles"
        Me.gb2detalles.Size = New System.Drawing.Size(208, 78)
        Me.gb2detalles.TabIndex = 12
        Me.gb2detalles.TabStop = False
        Me.gb2detalles.Text = "Detalles:"
        '
        'lblreg2
        '
        Me.lblreg2.AutoSize = True
        Me.lblreg2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblreg2.Location = New System.Drawing.Point(2, 55)
        Me.lblreg2.Name = "lblreg2"
        Me.lblreg2.Size = New System.Drawing.Size(75, 13)
        Me.lblreg2.TabIndex = 10
        Me.lblreg2.Text = "- Nº Registros:"
        '
        'lblnombre2
        '
        Me.lblnombre2.AutoSize = True
        Me.lblnombre2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnombre2.Location = New System.Drawing.Point(2, 23)
        Me.lblnombre2.Name = "lblnombre2"
        Me.lblnombre2.Size = New System.Drawing.Size(89, 13)
        Me.lblnombre2.TabIndex = 8
        Me.lblnombre2.Text = "- Nombre original:"
        '
        'lblversion2
        '
        Me.lblversion2.AutoSize = True
        Me.lblversion2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblversion2.Location = New System.Drawing.Point(2, 39)
        Me.lblversion2.Name = "lblversion2"
        Me.lblversion2.Size = New System.Drawing.Size(51, 13)
        Me.lblversion2.TabIndex = 9
        Me.lblversion2.Text = "- Versión:"
        '
        'lblestado2
        '
        Me.lblestado2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblestado2.Location = New System.Drawing.Point(204, 46)
        Me.lblestado2.Name = "lblestado2"
        Me.lblestado2.Size = New System.Drawing.Size(55, 15)
        Me.lblestado2.TabIndex = 12
        Me.lblestado2.Text = "Estado:"
        Me.lblestado2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltxtidioma
        '
        Me.lbltxtidioma.AutoSize = True
        Me.lbltxtidioma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltxtidioma.Location = New System.Drawing.Point(0, 41)
        Me.lbltxtidioma.Name = "lbltxtidioma"
        Me.lbltxtidioma.Size = New System.Drawing.Size(99, 13)
        Me.lbltxtidioma.TabIndex = 16
        Me.lbltxtidioma.Text = "(Selecciona idioma)"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'lbltitulo2
        '
        Me.lbltitulo2.AutoSize = True
        Me.lbltitulo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltitulo2.ForeColor = System.Drawing.Color.Purple
        Me.lbltitulo2.Location = New System.Drawing.Point(202, 66)
        Me.lbltitulo2.Name = "lbltitulo2"
        Me.lbltitulo2.Size = New System.Drawing.Size(119, 16)
        Me.lbltitulo2.TabIndex = 17
        Me.lbltitulo2.Text = "BD 1.0 -> BD 2.0"
        '
        'chkboxregdupl
        '
        Me.chkboxregdupl.AutoSize = True
        Me.chkboxregdupl.Checked = True
        Me.chkboxregdupl.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkboxregdupl.Location = New System.Drawing.Point(3, 374)
        Me.chkboxregdupl.Name = "chkboxregdupl"
        Me.chkboxregdupl.Size = New System.Drawing.Size(167, 17)
        Me.chkboxregdupl.TabIndex = 18
        Me.chkboxregdupl.Text = "Prevenir registros duplicados. "
        Me.chkboxregdupl.UseVisualStyleBackColor = True
        '
        'btncopiar
        '
        Me.btncopiar.BackColor = System.Drawing.Color.Gold
        Me.btncopiar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btncopiar.Enabled = False
        Me.btncopiar.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncopiar.Location = New System.Drawing.Point(167, 397)
        Me.btncopiar.Name = "btncopiar"
        Me.btncopiar.Size = New System.Drawing.Size(220, 47)
        Me.btncopiar.TabIndex = 19
        Me.btncopiar.Text = "Copiar datos"
        Me.btncopiar.UseVisualStyleBackColor = False
        '
        'BaseDatos2
        '
        Me.BaseDatos2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=BDRecdCump2.mdb;Persist Security Inf" & _
            "o=False"
        '
        'BaseDatos1
        '
        Me.BaseDatos1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=BDRecdCump.mdb;Persist Security Inf" & _
            "o=False"
        '
        'pbbeng
        '
        Me.pbbeng.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbbeng.Image = My.Resources.Resources.UNKG0001
        Me.pbbeng.Location = New System.Drawing.Point(18, 3)
        Me.pbbeng.Name = "pbbeng"
        Me.pbbeng.Size = New System.Drawing.Size(60, 35)
        Me.pbbeng.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbbeng.TabIndex = 14
        Me.pbbeng.TabStop = False
        Me.pbbeng.Visible = False
        '
        'pbbesp
        '
        Me.pbbesp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbbesp.Image = My.Resources.Resources.Spain_flag
        Me.pbbesp.Location = New System.Drawing.Point(18, 3)
        Me.pbbesp.Name = "pbbesp"
        Me.pbbesp.Size = New System.Drawing.Size(60, 35)
        Me.pbbesp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbbesp.TabIndex = 13
        Me.pbbesp.TabStop = False
        '
        'pbimagenlogo
        '
        Me.pbimagenlogo.Image = My.Resources.Resources.Copia_BD_RecdCump
        Me.pbimagenlogo.Location = New System.Drawing.Point(427, 3)
        Me.pbimagenlogo.Name = "pbimagenlogo"
        Me.pbimagenlogo.Size = New System.Drawing.Size(127, 117)
        Me.pbimagenlogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbimagenlogo.TabIndex = 15
        Me.pbimagenlogo.TabStop = False
        '
        'lblaviso
        '
        Me.lblaviso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblaviso.ForeColor = System.Drawing.Color.Red
        Me.lblaviso.Location = New System.Drawing.Point(1, 90)
        Me.lblaviso.Name = "lblaviso"
        Me.lblaviso.Size = New System.Drawing.Size(424, 15)
        Me.lblaviso.TabIndex = 20
        Me.lblaviso.Text = "ATENCIÓN: Las fechas se copiarán en la base de datos del idioma 'Español'"
        Me.lblaviso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(554, 448)
        Me.Controls.Add(Me.btncopiar)
        Me.Controls.Add(Me.chkboxregdupl)
        Me.Controls.Add(Me.lbltitulo2)
        Me.Controls.Add(Me.lbltxtidioma)
        Me.Controls.Add(Me.gb1)
        Me.Controls.Add(Me.pbbeng)
        Me.Controls.Add(Me.pbbesp)
        Me.Controls.Add(Me.gb2)
        Me.Controls.Add(Me.lbltitulo1)
        Me.Controls.Add(Me.pbimagenlogo)
        Me.Controls.Add(Me.lblaviso)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recuerda Cumpleaños - Actualizar BD..."
        Me.gb1.ResumeLayout(False)
        Me.gb1.PerformLayout()
        Me.gb1detalles.ResumeLayout(False)
        Me.gb1detalles.PerformLayout()
        Me.gb2.ResumeLayout(False)
        Me.gb2.PerformLayout()
        Me.gb2detalles.ResumeLayout(False)
        Me.gb2detalles.PerformLayout()
        CType(Me.pbbeng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbbesp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbimagenlogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbltitulo1 As System.Windows.Forms.Label
    Friend WithEvents tb1pach As System.Windows.Forms.TextBox
    Friend WithEvents tb2pach As System.Windows.Forms.TextBox
    Friend WithEvents btnexam1 As System.Windows.Forms.Button
    Friend WithEvents btnexam2 As System.Windows.Forms.Button
    Friend WithEvents lblversion1 As System.Windows.Forms.Label
    Friend WithEvents lblreg1 As System.Windows.Forms.Label
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents gb2 As System.Windows.Forms.GroupBox
    Friend WithEvents pbbesp As System.Windows.Forms.PictureBox
    Friend WithEvents pbbeng As System.Windows.Forms.PictureBox
    Friend WithEvents gb1detalles As System.Windows.Forms.GroupBox
    Friend WithEvents gb2detalles As System.Windows.Forms.GroupBox
    Friend WithEvents lblreg2 As System.Windows.Forms.Label
    Friend WithEvents lblversion2 As System.Windows.Forms.Label
    Friend WithEvents pbimagenlogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblestado1 As System.Windows.Forms.Label
    Friend WithEvents lblestado2 As System.Windows.Forms.Label
    Friend WithEvents lbltxtidioma As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lbltitulo2 As System.Windows.Forms.Label
    Friend WithEvents estado_actual11 As System.Windows.Forms.Label
    Friend WithEvents estado_actual15 As System.Windows.Forms.Label
    Friend WithEvents estado_actual14 As System.Windows.Forms.Label
    Friend WithEvents estado_actual13 As System.Windows.Forms.Label
    Friend WithEvents estado_actual12 As System.Windows.Forms.Label
    Friend WithEvents estado_actual25 As System.Windows.Forms.Label
    Friend WithEvents estado_actual24 As System.Windows.Forms.Label
    Friend WithEvents estado_actual23 As System.Windows.Forms.Label
    Friend WithEvents estado_actual22 As System.Windows.Forms.Label
    Friend WithEvents estado_actual21 As System.Windows.Forms.Label
    Friend WithEvents lblnombre1 As System.Windows.Forms.Label
    Friend WithEvents lblnombre2 As System.Windows.Forms.Label
    Friend WithEvents chkboxregdupl As System.Windows.Forms.CheckBox
    Friend WithEvents btncopiar As System.Windows.Forms.Button
    Friend WithEvents BaseDatos2 As System.Data.OleDb.OleDbConnection
    Friend WithEvents BaseDatos1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents lblaviso As System.Windows.Forms.Label

End Class

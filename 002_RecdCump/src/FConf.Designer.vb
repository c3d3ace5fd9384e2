<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FConf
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FConf))
        Me.lbltitulo1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnplaydf = New System.Windows.Forms.Button()
        Me.btnplaypre = New System.Windows.Forms.Button()
        Me.btnexaminar2 = New System.Windows.Forms.Button()
        Me.txbrutadf = New System.Windows.Forms.TextBox()
        Me.btnexaminar1 = New System.Windows.Forms.Button()
        Me.txbrutapre = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbestadodf = New System.Windows.Forms.ComboBox()
        Me.cmbestadopre = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbltitulo2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lblImp1 = New System.Windows.Forms.Label()
        Me.lbltitulo3 = New System.Windows.Forms.Label()
        Me.lblImp2 = New System.Windows.Forms.Label()
        Me.cmbidioma = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pbbanderavalenciano = New System.Windows.Forms.PictureBox()
        Me.pbbanderaenglish = New System.Windows.Forms.PictureBox()
        Me.pbbanderaespaña = New System.Windows.Forms.PictureBox()
        Me.pbbanderaespañaP = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rbtFUK = New System.Windows.Forms.RadioButton()
        Me.rbtFUSA = New System.Windows.Forms.RadioButton()
        Me.lbltitulo4 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.lblnotamf = New System.Windows.Forms.Label()
        Me.rbtidiomatodo = New System.Windows.Forms.RadioButton()
        Me.rbtidiomaact = New System.Windows.Forms.RadioButton()
        Me.lbltitulo5 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.lblnreg = New System.Windows.Forms.Label()
        Me.lbltotalreg = New System.Windows.Forms.Label()
        Me.lblVBD = New System.Windows.Forms.Label()
        Me.txbRBD = New System.Windows.Forms.TextBox()
        Me.lblRBD = New System.Windows.Forms.Label()
        Me.btntotalreg = New System.Windows.Forms.Button()
        Me.btnregENG = New System.Windows.Forms.Button()
        Me.btnregVAL = New System.Windows.Forms.Button()
        Me.btnregESP = New System.Windows.Forms.Button()
        Me.lblregENG = New System.Windows.Forms.Label()
        Me.lblregVAL = New System.Windows.Forms.Label()
        Me.lblregESP = New System.Windows.Forms.Label()
        Me.lblBDestado = New System.Windows.Forms.Label()
        Me.lbltitulo6 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.pbbanderavalenciano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbbanderaenglish, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbbanderaespaña, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbbanderaespañaP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbltitulo1
        '
        Me.lbltitulo1.AutoSize = True
        Me.lbltitulo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltitulo1.ForeColor = System.Drawing.Color.Navy
        Me.lbltitulo1.Location = New System.Drawing.Point(-2, 10)
        Me.lbltitulo1.Name = "lbltitulo1"
        Me.lbltitulo1.Size = New System.Drawing.Size(255, 18)
        Me.lbltitulo1.TabIndex = 0
        Me.lbltitulo1.Text = "+ Intervalo del mensaje de aviso:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "- Antes de la fecha:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 186)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(121, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "- El día de la fecha:"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(24, 19)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(50, 17)
        Me.RadioButton1.TabIndex = 5
        Me.RadioButton1.Text = "1 día"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(24, 40)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(55, 17)
        Me.RadioButton2.TabIndex = 6
        Me.RadioButton2.Text = "2 días"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(24, 63)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(55, 17)
        Me.RadioButton3.TabIndex = 7
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "3 días"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(24, 63)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(60, 17)
        Me.RadioButton6.TabIndex = 10
        Me.RadioButton6.Text = "4 horas"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Location = New System.Drawing.Point(24, 40)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(60, 17)
        Me.RadioButton5.TabIndex = 9
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "3 horas"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(24, 19)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(60, 17)
        Me.RadioButton4.TabIndex = 8
        Me.RadioButton4.Text = "2 horas"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(35, 67)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(315, 100)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Avisar, ¿Con cuantos días de antelación?"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(165, 81)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(125, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "(Se avisa una vez al día)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.RadioButton5)
        Me.GroupBox2.Controls.Add(Me.RadioButton6)
        Me.GroupBox2.Location = New System.Drawing.Point(35, 205)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(315, 84)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Avisar, ¿Cada cuantas horas?"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(-1, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(366, 344)
        Me.TabControl1.TabIndex = 17
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lbltitulo1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(358, 318)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Intervalo de mensajes"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.PictureBox1)
        Me.TabPage2.Controls.Add(Me.btnplaydf)
        Me.TabPage2.Controls.Add(Me.btnplaypre)
        Me.TabPage2.Controls.Add(Me.btnexaminar2)
        Me.TabPage2.Controls.Add(Me.txbrutadf)
        Me.TabPage2.Controls.Add(Me.btnexaminar1)
        Me.TabPage2.Controls.Add(Me.txbrutapre)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.cmbestadodf)
        Me.TabPage2.Controls.Add(Me.cmbestadopre)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.lbltitulo2)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(358, 318)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Sonidos"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Icon_A_Day_1_0_Icon_82
        Me.PictureBox1.Location = New System.Drawing.Point(234, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(118, 96)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'btnplaydf
        '
        Me.btnplaydf.Image = My.Resources.Resources.Crystal_Clear_action_player_play_23
        Me.btnplaydf.Location = New System.Drawing.Point(291, 255)
        Me.btnplaydf.Name = "btnplaydf"
        Me.btnplaydf.Size = New System.Drawing.Size(28, 28)
        Me.btnplaydf.TabIndex = 10
        Me.btnplaydf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnplaydf.UseVisualStyleBackColor = True
        '
        'btnplaypre
        '
        Me.btnplaypre.Image = My.Resources.Resources.Crystal_Clear_action_player_play_23
        Me.btnplaypre.Location = New System.Drawing.Point(291, 176)
        Me.btnplaypre.Name = "btnplaypre"
        Me.btnplaypre.Size = New System.Drawing.Size(28, 28)
        Me.btnplaypre.TabIndex = 9
        Me.btnplaypre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnplaypre.UseVisualStyleBackColor = True
        '
        'btnexaminar2
        '
        Me.btnexaminar2.Location = New System.Drawing.Point(323, 255)
        Me.btnexaminar2.Name = "btnexaminar2"
        Me.btnexaminar2.Size = New System.Drawing.Size(28, 28)
        Me.btnexaminar2.TabIndex = 8
        Me.btnexaminar2.Text = "..."
        Me.btnexaminar2.UseVisualStyleBackColor = True
        '
        'txbrutadf
        '
        Me.txbrutadf.Location = New System.Drawing.Point(10, 260)
        Me.txbrutadf.Name = "txbrutadf"
        Me.txbrutadf.Size = New System.Drawing.Size(275, 20)
        Me.txbrutadf.TabIndex = 7
        '
        'btnexaminar1
        '
        Me.btnexaminar1.Location = New System.Drawing.Point(323, 176)
        Me.btnexaminar1.Name = "btnexaminar1"
        Me.btnexaminar1.Size = New System.Drawing.Size(28, 28)
        Me.btnexaminar1.TabIndex = 6
        Me.btnexaminar1.Text = "..."
        Me.btnexaminar1.UseVisualStyleBackColor = True
        '
        'txbrutapre
        '
        Me.txbrutapre.Location = New System.Drawing.Point(10, 181)
        Me.txbrutapre.Name = "txbrutapre"
        Me.txbrutapre.Size = New System.Drawing.Size(275, 20)
        Me.txbrutapre.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(60, 233)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(124, 15)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "- Mensajes día fecha:"
        '
        'cmbestadodf
        '
        Me.cmbestadodf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbestadodf.FormattingEnabled = True
        Me.cmbestadodf.Items.AddRange(New Object() {"On", "Off"})
        Me.cmbestadodf.Location = New System.Drawing.Point(10, 230)
        Me.cmbestadodf.Name = "cmbestadodf"
        Me.cmbestadodf.Size = New System.Drawing.Size(44, 24)
        Me.cmbestadodf.TabIndex = 3
        '
        'cmbestadopre
        '
        Me.cmbestadopre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbestadopre.FormattingEnabled = True
        Me.cmbestadopre.Items.AddRange(New Object() {"On", "Off"})
        Me.cmbestadopre.Location = New System.Drawing.Point(10, 151)
        Me.cmbestadopre.Name = "cmbestadopre"
        Me.cmbestadopre.Size = New System.Drawing.Size(44, 24)
        Me.cmbestadopre.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(60, 154)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(140, 15)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "- Mensajes previo fecha:"
        '
        'lbltitulo2
        '
        Me.lbltitulo2.AutoSize = True
        Me.lbltitulo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltitulo2.ForeColor = System.Drawing.Color.Navy
        Me.lbltitulo2.Location = New System.Drawing.Point(-2, 10)
        Me.lbltitulo2.Name = "lbltitulo2"
        Me.lbltitulo2.Size = New System.Drawing.Size(167, 18)
        Me.lbltitulo2.TabIndex = 0
        Me.lbltitulo2.Text = "+ Avisos con sonido:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(246, 100)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "(Solo sonidos WAV)"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lblImp1)
        Me.TabPage3.Controls.Add(Me.lbltitulo3)
        Me.TabPage3.Controls.Add(Me.lblImp2)
        Me.TabPage3.Controls.Add(Me.cmbidioma)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.pbbanderavalenciano)
        Me.TabPage3.Controls.Add(Me.pbbanderaenglish)
        Me.TabPage3.Controls.Add(Me.pbbanderaespaña)
        Me.TabPage3.Controls.Add(Me.pbbanderaespañaP)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(358, 318)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Idiomas"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lblImp1
        '
        Me.lblImp1.Location = New System.Drawing.Point(5, 250)
        Me.lblImp1.Name = "lblImp1"
        Me.lblImp1.Size = New System.Drawing.Size(350, 19)
        Me.lblImp1.TabIndex = 9
        Me.lblImp1.Text = "- NOTA 1: Las fechas guardas para cada idioma son independientes."
        '
        'lbltitulo3
        '
        Me.lbltitulo3.AutoSize = True
        Me.lbltitulo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltitulo3.ForeColor = System.Drawing.Color.Navy
        Me.lbltitulo3.Location = New System.Drawing.Point(-2, 10)
        Me.lbltitulo3.Name = "lbltitulo3"
        Me.lbltitulo3.Size = New System.Drawing.Size(166, 18)
        Me.lbltitulo3.TabIndex = 7
        Me.lbltitulo3.Text = "+ Selecciona idioma:"
        '
        'lblImp2
        '
        Me.lblImp2.Location = New System.Drawing.Point(5, 271)
        Me.lblImp2.Name = "lblImp2"
        Me.lblImp2.Size = New System.Drawing.Size(350, 40)
        Me.lblImp2.TabIndex = 6
        Me.lblImp2.Text = "- NOTA 2: Al cambiar de idioma es necesario recargar de nuevo la base de datos, po" & _
            "r lo tanto se cerrará la aplicación y deberás iniciarla manualmente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        '
        'cmbidioma
        '
        Me.cmbidioma.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbidioma.FormattingEnabled = True
        Me.cmbidioma.Items.AddRange(New Object() {"Español (España)", "Valencià", "English*"})
        Me.cmbidioma.Location = New System.Drawing.Point(94, 38)
        Me.cmbidioma.Name = "cmbidioma"
        Me.cmbidioma.Size = New System.Drawing.Size(179, 28)
        Me.cmbidioma.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(85, 69)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(269, 14)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "(Date format is now enabled)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Visible = False
        '
        'pbbanderavalenciano
        '
        Me.pbbanderavalenciano.Image = My.Resources.Resources.bandera_valencia
        Me.pbbanderavalenciano.Location = New System.Drawing.Point(166, 137)
        Me.pbbanderavalenciano.Name = "pbbanderavalenciano"
        Me.pbbanderavalenciano.Size = New System.Drawing.Size(183, 103)
        Me.pbbanderavalenciano.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbbanderavalenciano.TabIndex = 5
        Me.pbbanderavalenciano.TabStop = False
        '
        'pbbanderaenglish
        '
        Me.pbbanderaenglish.Image = My.Resources.Resources.UNKG0001
        Me.pbbanderaenglish.Location = New System.Drawing.Point(45, 86)
        Me.pbbanderaenglish.Name = "pbbanderaenglish"
        Me.pbbanderaenglish.Size = New System.Drawing.Size(250, 130)
        Me.pbbanderaenglish.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbbanderaenglish.TabIndex = 3
        Me.pbbanderaenglish.TabStop = False
        '
        'pbbanderaespaña
        '
        Me.pbbanderaespaña.Image = My.Resources.Resources.Spain_flag
        Me.pbbanderaespaña.Location = New System.Drawing.Point(45, 86)
        Me.pbbanderaespaña.Name = "pbbanderaespaña"
        Me.pbbanderaespaña.Size = New System.Drawing.Size(250, 130)
        Me.pbbanderaespaña.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbbanderaespaña.TabIndex = 2
        Me.pbbanderaespaña.TabStop = False
        '
        'pbbanderaespañaP
        '
        Me.pbbanderaespañaP.Image = My.Resources.Resources.Spain_flag
        Me.pbbanderaespañaP.Location = New System.Drawing.Point(45, 86)
        Me.pbbanderaespañaP.Name = "pbbanderaespañaP"
        Me.pbbanderaespañaP.Size = New System.Drawing.Size(250, 130)
        Me.pbbanderaespañaP.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbbanderaespañaP.TabIndex = 4
        Me.pbbanderaespañaP.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.PictureBox3)
        Me.TabPage4.Controls.Add(Me.PictureBox2)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.Controls.Add(Me.rbtFUK)
        Me.TabPage4.Controls.Add(Me.rbtFUSA)
        Me.TabPage4.Controls.Add(Me.lbltitulo4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(358, 318)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Formato de fecha"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.UNKG0001
        Me.PictureBox3.Location = New System.Drawing.Point(202, 174)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(67, 36)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 15
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.UNST0001
        Me.PictureBox2.Location = New System.Drawing.Point(202, 56)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(67, 36)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 14
        Me.PictureBox2.TabStop = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 298)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(345, 20)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "(Opción solo disponible con el idioma inglés.)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(94, 221)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(175, 37)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "20/06/1981"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(94, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(175, 37)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "06/20/1981"
        '
        'rbtFUK
        '
        Me.rbtFUK.AutoSize = True
        Me.rbtFUK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtFUK.Location = New System.Drawing.Point(21, 180)
        Me.rbtFUK.Name = "rbtFUK"
        Me.rbtFUK.Size = New System.Drawing.Size(179, 20)
        Me.rbtFUK.TabIndex = 10
        Me.rbtFUK.Text = "Formato:  dd/mm/yyyy"
        Me.rbtFUK.UseVisualStyleBackColor = True
        '
        'rbtFUSA
        '
        Me.rbtFUSA.AutoSize = True
        Me.rbtFUSA.Checked = True
        Me.rbtFUSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtFUSA.Location = New System.Drawing.Point(21, 63)
        Me.rbtFUSA.Name = "rbtFUSA"
        Me.rbtFUSA.Size = New System.Drawing.Size(175, 20)
        Me.rbtFUSA.TabIndex = 9
        Me.rbtFUSA.TabStop = True
        Me.rbtFUSA.Text = "Formato: mm/dd/yyyy"
        Me.rbtFUSA.UseVisualStyleBackColor = True
        '
        'lbltitulo4
        '
        Me.lbltitulo4.AutoSize = True
        Me.lbltitulo4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltitulo4.ForeColor = System.Drawing.Color.Navy
        Me.lbltitulo4.Location = New System.Drawing.Point(-2, 10)
        Me.lbltitulo4.Name = "lbltitulo4"
        Me.lbltitulo4.Size = New System.Drawing.Size(244, 18)
        Me.lbltitulo4.TabIndex = 8
        Me.lbltitulo4.Text = "+ Selecciona formato de fecha:"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.lblnotamf)
        Me.TabPage5.Controls.Add(Me.rbtidiomatodo)
        Me.TabPage5.Controls.Add(Me.rbtidiomaact)
        Me.TabPage5.Controls.Add(Me.lbltitulo5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(358, 318)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Mostrar fechas"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'lblnotamf
        '
        Me.lblnotamf.Location = New System.Drawing.Point(5, 275)
        Me.lblnotamf.Name = "lblnotamf"
        Me.lblnotamf.Size = New System.Drawing.Size(350, 37)
        Me.lblnotamf.TabIndex = 12
        Me.lblnotamf.Text = "- NOTA: Este cambio se podrá visualizar en: ""Editar 'Lista de Fechas...'"""
        '
        'rbtidiomatodo
        '
        Me.rbtidiomatodo.AutoSize = True
        Me.rbtidiomatodo.Location = New System.Drawing.Point(19, 141)
        Me.rbtidiomatodo.Name = "rbtidiomatodo"
        Me.rbtidiomatodo.Size = New System.Drawing.Size(212, 17)
        Me.rbtidiomatodo.TabIndex = 11
        Me.rbtidiomatodo.Text = "Mostrar las fechas de todos los idiomas."
        Me.rbtidiomatodo.UseVisualStyleBackColor = True
        '
        'rbtidiomaact
        '
        Me.rbtidiomaact.AutoSize = True
        Me.rbtidiomaact.Checked = True
        Me.rbtidiomaact.Location = New System.Drawing.Point(19, 76)
        Me.rbtidiomaact.Name = "rbtidiomaact"
        Me.rbtidiomaact.Size = New System.Drawing.Size(297, 17)
        Me.rbtidiomaact.TabIndex = 10
        Me.rbtidiomaact.TabStop = True
        Me.rbtidiomaact.Text = "Mostrar solo las fechas del idioma actual. (Recomendado)"
        Me.rbtidiomaact.UseVisualStyleBackColor = True
        '
        'lbltitulo5
        '
        Me.lbltitulo5.AutoSize = True
        Me.lbltitulo5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltitulo5.ForeColor = System.Drawing.Color.Navy
        Me.lbltitulo5.Location = New System.Drawing.Point(-2, 10)
        Me.lbltitulo5.Name = "lbltitulo5"
        Me.lbltitulo5.Size = New System.Drawing.Size(111, 18)
        Me.lbltitulo5.TabIndex = 9
        Me.lbltitulo5.Text = "+ Selecciona:"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.lblnreg)
        Me.TabPage6.Controls.Add(Me.lbltotalreg)
        Me.TabPage6.Controls.Add(Me.lblVBD)
        Me.TabPage6.Controls.Add(Me.txbRBD)
        Me.TabPage6.Controls.Add(Me.lblRBD)
        Me.TabPage6.Controls.Add(Me.btntotalreg)
        Me.TabPage6.Controls.Add(Me.btnregENG)
        Me.TabPage6.Controls.Add(Me.btnregVAL)
        Me.TabPage6.Controls.Add(Me.btnregESP)
        Me.TabPage6.Controls.Add(Me.lblregENG)
        Me.TabPage6.Controls.Add(Me.lblregVAL)
        Me.TabPage6.Controls.Add(Me.lblregESP)
        Me.TabPage6.Controls.Add(Me.lblBDestado)
        Me.TabPage6.Controls.Add(Me.lbltitulo6)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(358, 318)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Base de datos"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'lblnreg
        '
        Me.lblnreg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnreg.Location = New System.Drawing.Point(9, 160)
        Me.lblnreg.Name = "lblnreg"
        Me.lblnreg.Size = New System.Drawing.Size(162, 18)
        Me.lblnreg.TabIndex = 58
        Me.lblnreg.Text = "- Número de registros:"
        Me.lblnreg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbltotalreg
        '
        Me.lbltotalreg.AutoSize = True
        Me.lbltotalreg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotalreg.Location = New System.Drawing.Point(4, 274)
        Me.lbltotalreg.Name = "lbltotalreg"
        Me.lbltotalreg.Size = New System.Drawing.Size(104, 16)
        Me.lbltotalreg.TabIndex = 57
        Me.lbltotalreg.Text = "- Total registros:"
        '
        'lblVBD
        '
        Me.lblVBD.AutoSize = True
        Me.lblVBD.Location = New System.Drawing.Point(9, 45)
        Me.lblVBD.Name = "lblVBD"
        Me.lblVBD.Size = New System.Drawing.Size(165, 13)
        Me.lblVBD.TabIndex = 56
        Me.lblVBD.Text = "- Versión de la base de datos: 2.0"
        '
        'txbRBD
        '
        Me.txbRBD.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbRBD.Location = New System.Drawing.Point(12, 91)
        Me.txbRBD.Name = "txbRBD"
        Me.txbRBD.Size = New System.Drawing.Size(342, 18)
        Me.txbRBD.TabIndex = 55
        Me.txbRBD.TabStop = False
        Me.txbRBD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRBD
        '
        Me.lblRBD.AutoSize = True
        Me.lblRBD.Location = New System.Drawing.Point(9, 74)
        Me.lblRBD.Name = "lblRBD"
        Me.lblRBD.Size = New System.Drawing.Size(135, 13)
        Me.lblRBD.TabIndex = 54
        Me.lblRBD.Text = "- Ruta de la base de datos:"
        Me.lblRBD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btntotalreg
        '
        Me.btntotalreg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btntotalreg.Location = New System.Drawing.Point(220, 263)
        Me.btntotalreg.Name = "btntotalreg"
        Me.btntotalreg.Size = New System.Drawing.Size(108, 34)
        Me.btntotalreg.TabIndex = 20
        Me.btntotalreg.Text = "Eliminar todo"
        Me.btntotalreg.UseVisualStyleBackColor = True
        '
        'btnregENG
        '
        Me.btnregENG.Location = New System.Drawing.Point(193, 224)
        Me.btnregENG.Name = "btnregENG"
        Me.btnregENG.Size = New System.Drawing.Size(161, 23)
        Me.btnregENG.TabIndex = 19
        Me.btnregENG.Text = "Eliminar registros English"
        Me.btnregENG.UseVisualStyleBackColor = True
        '
        'btnregVAL
        '
        Me.btnregVAL.Location = New System.Drawing.Point(193, 200)
        Me.btnregVAL.Name = "btnregVAL"
        Me.btnregVAL.Size = New System.Drawing.Size(161, 23)
        Me.btnregVAL.TabIndex = 18
        Me.btnregVAL.Text = "Eliminar registros Valencià"
        Me.btnregVAL.UseVisualStyleBackColor = True
        '
        'btnregESP
        '
        Me.btnregESP.Location = New System.Drawing.Point(193, 176)
        Me.btnregESP.Name = "btnregESP"
        Me.btnregESP.Size = New System.Drawing.Size(161, 23)
        Me.btnregESP.TabIndex = 17
        Me.btnregESP.Text = "Eliminar registros Español"
        Me.btnregESP.UseVisualStyleBackColor = True
        '
        'lblregENG
        '
        Me.lblregENG.AutoSize = True
        Me.lblregENG.Location = New System.Drawing.Point(46, 229)
        Me.lblregENG.Name = "lblregENG"
        Me.lblregENG.Size = New System.Drawing.Size(53, 13)
        Me.lblregENG.TabIndex = 16
        Me.lblregENG.Text = "+ English:"
        '
        'lblregVAL
        '
        Me.lblregVAL.AutoSize = True
        Me.lblregVAL.Location = New System.Drawing.Point(46, 205)
        Me.lblregVAL.Name = "lblregVAL"
        Me.lblregVAL.Size = New System.Drawing.Size(60, 13)
        Me.lblregVAL.TabIndex = 15
        Me.lblregVAL.Text = "+ Valencià:"
        '
        'lblregESP
        '
        Me.lblregESP.AutoSize = True
        Me.lblregESP.Location = New System.Drawing.Point(46, 181)
        Me.lblregESP.Name = "lblregESP"
        Me.lblregESP.Size = New System.Drawing.Size(57, 13)
        Me.lblregESP.TabIndex = 14
        Me.lblregESP.Text = "+ Español:"
        '
        'lblBDestado
        '
        Me.lblBDestado.AutoSize = True
        Me.lblBDestado.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBDestado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblBDestado.Location = New System.Drawing.Point(105, 126)
        Me.lblBDestado.Name = "lblBDestado"
        Me.lblBDestado.Size = New System.Drawing.Size(130, 20)
        Me.lblBDestado.TabIndex = 13
        Me.lblBDestado.Text = "Estado BD: OK"
        '
        'lbltitulo6
        '
        Me.lbltitulo6.AutoSize = True
        Me.lbltitulo6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltitulo6.ForeColor = System.Drawing.Color.Navy
        Me.lbltitulo6.Location = New System.Drawing.Point(-2, 10)
        Me.lbltitulo6.Name = "lbltitulo6"
        Me.lbltitulo6.Size = New System.Drawing.Size(211, 18)
        Me.lbltitulo6.TabIndex = 10
        Me.lbltitulo6.Text = "+ Opciones base de datos:"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'btnAceptar
        '
        Me.btnAceptar.Image = My.Resources.Resources.Crystal_Clear_device_zip_unmount1
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(271, 353)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(94, 30)
        Me.btnAceptar.TabIndex = 15
        Me.btnAceptar.Text = "Guardar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'FConf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(369, 386)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnAceptar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FConf"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuración:"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.pbbanderavalenciano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbbanderaenglish, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbbanderaespaña, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbbanderaespañaP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbltitulo1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbestadodf As System.Windows.Forms.ComboBox
    Friend WithEvents cmbestadopre As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbltitulo2 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btnexaminar2 As System.Windows.Forms.Button
    Friend WithEvents txbrutadf As System.Windows.Forms.TextBox
    Friend WithEvents btnexaminar1 As System.Windows.Forms.Button
    Friend WithEvents txbrutapre As System.Windows.Forms.TextBox
    Friend WithEvents cmbidioma As System.Windows.Forms.ComboBox
    Friend WithEvents btnplaydf As System.Windows.Forms.Button
    Friend WithEvents btnplaypre As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pbbanderaespaña As System.Windows.Forms.PictureBox
    Friend WithEvents pbbanderaenglish As System.Windows.Forms.PictureBox
    Friend WithEvents pbbanderavalenciano As System.Windows.Forms.PictureBox
    Friend WithEvents pbbanderaespañaP As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblImp2 As System.Windows.Forms.Label
    Friend WithEvents lbltitulo3 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents rbtFUSA As System.Windows.Forms.RadioButton
    Friend WithEvents lbltitulo4 As System.Windows.Forms.Label
    Friend WithEvents rbtFUK As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblImp1 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents rbtidiomatodo As System.Windows.Forms.RadioButton
    Friend WithEvents rbtidiomaact As System.Windows.Forms.RadioButton
    Friend WithEvents lbltitulo5 As System.Windows.Forms.Label
    Friend WithEvents lblnotamf As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents lbltitulo6 As System.Windows.Forms.Label
    Friend WithEvents btntotalreg As System.Windows.Forms.Button
    Friend WithEvents btnregENG As System.Windows.Forms.Button
    Friend WithEvents btnregVAL As System.Windows.Forms.Button
    Friend WithEvents btnregESP As System.Windows.Forms.Button
    Friend WithEvents lblregENG As System.Windows.Forms.Label
    Friend WithEvents lblregVAL As System.Windows.Forms.Label
    Friend WithEvents lblregESP As System.Windows.Forms.Label
    Friend WithEvents lblBDestado As System.Windows.Forms.Label
    Friend WithEvents lblVBD As System.Windows.Forms.Label
    Friend WithEvents txbRBD As System.Windows.Forms.TextBox
    Friend WithEvents lblRBD As System.Windows.Forms.Label
    Friend WithEvents lbltotalreg As System.Windows.Forms.Label
    Friend WithEvents lblnreg As System.Windows.Forms.Label
End Class

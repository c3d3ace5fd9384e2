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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FPrincipal))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VerAvisosDeHoyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparadorToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.ListadoDeFechasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TotalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MesActualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerListadoDeFechasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separador2ToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.HerramientasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RcUpdateBD2CopiaDatosBaseDeDatos10A20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniJuegosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TouchMeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfiguraciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separador3ToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.ACercaDeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NecesarioTenerInstaladoAdobeAcrobatReaderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FAQPreguntasFrecuentesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ACercaDeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separador4ToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BaseDatos = New System.Data.OleDb.OleDbConnection()
        Me.ListadoTotalDeFechasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon2 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(250, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Recuerda Cumpleaños"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Recuerda Cumpleaños [Diseño 1]"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerAvisosDeHoyToolStripMenuItem, Me.SeparadorToolStripMenuItem, Me.ListadoDeFechasToolStripMenuItem, Me.VerListadoDeFechasToolStripMenuItem, Me.Separador2ToolStripMenuItem, Me.HerramientasToolStripMenuItem, Me.ConfiguraciónToolStripMenuItem, Me.Separador3ToolStripMenuItem, Me.ACercaDeToolStripMenuItem, Me.Separador4ToolStripMenuItem, Me.SalirToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(202, 204)
        '
        'VerAvisosDeHoyToolStripMenuItem
        '
        Me.VerAvisosDeHoyToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerAvisosDeHoyToolStripMenuItem.Image = My.Resources.Resources.Crystal_Clear_app_gadu
        Me.VerAvisosDeHoyToolStripMenuItem.Name = "VerAvisosDeHoyToolStripMenuItem"
        Me.VerAvisosDeHoyToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.VerAvisosDeHoyToolStripMenuItem.Text = "Recordar avisos de hoy"
        '
        'SeparadorToolStripMenuItem
        '
        Me.SeparadorToolStripMenuItem.Name = "SeparadorToolStripMenuItem"
        Me.SeparadorToolStripMenuItem.Size = New System.Drawing.Size(198, 6)
        '
        'ListadoDeFechasToolStripMenuItem
        '
        Me.ListadoDeFechasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TotalToolStripMenuItem, Me.MesActualToolStripMenuItem, Me.MesToolStripMenuItem})
        Me.ListadoDeFechasToolStripMenuItem.Image = My.Resources.Resources.Crystal_Clear_app_xmag
        Me.ListadoDeFechasToolStripMenuItem.Name = "ListadoDeFechasToolStripMenuItem"
        Me.ListadoDeFechasToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ListadoDeFechasToolStripMenuItem.Text = "Ver 'Lista de Fechas'"
        '
        'TotalToolStripMenuItem
        '
        Me.TotalToolStripMenuItem.Name = "TotalToolStripMenuItem"
        Me.TotalToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.TotalToolStripMenuItem.Text = "Todas"
        '
        'MesActualToolStripMenuItem
        '
        Me.MesActualToolStripMenuItem.Name = "MesActualToolStripMenuItem"
        Me.MesActualToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.MesActualToolStripMenuItem.Text = "Mes actual"
        '
        'MesToolStripMenuItem
        '
        Me.MesToolStripMenuItem.Name = "MesToolStripMenuItem"
        Me.MesToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.MesToolStripMenuItem.Text = "Mes..."
        '
        'VerListadoDeFechasToolStripMenuItem
        '
        Me.VerListadoDeFechasToolStripMenuItem.Image = My.Resources.Resources.Crystal_Clear_action_edit
        Me.VerListadoDeFechasToolStripMenuItem.Name = "VerListadoDeFechasToolStripMenuItem"
        Me.VerListadoDeFechasToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.VerListadoDeFechasToolStripMenuItem.Text = "Editar 'Lista de Fechas...'"
        '
        'Separador2ToolStripMenuItem
        '
        Me.Separador2ToolStripMenuItem.Name = "Separador2ToolStripMenuItem"
        Me.Separador2ToolStripMenuItem.Size = New System.Drawing.Size(198, 6)
        '
        'HerramientasToolStripMenuItem
        '
        Me.HerramientasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RcUpdateBD2CopiaDatosBaseDeDatos10A20ToolStripMenuItem, Me.MiniJuegosToolStripMenuItem})
        Me.HerramientasToolStripMenuItem.Image = My.Resources.Resources.Crystal_Clear_app_kservices1
        Me.HerramientasToolStripMenuItem.Name = "HerramientasToolStripMenuItem"
        Me.HerramientasToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.HerramientasToolStripMenuItem.Text = "Herramientas"
        '
        'RcUpdateBD2CopiaDatosBaseDeDatos10A20ToolStripMenuItem
        '
        Me.RcUpdateBD2CopiaDatosBaseDeDatos10A20ToolStripMenuItem.Image = My.Resources.Resources.Globe_copia
        Me.RcUpdateBD2CopiaDatosBaseDeDatos10A20ToolStripMenuItem.Name = "RcUpdateBD2CopiaDatosBaseDeDatos10A20ToolStripMenuItem"
        Me.RcUpdateBD2CopiaDatosBaseDeDatos10A20ToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.RcUpdateBD2CopiaDatosBaseDeDatos10A20ToolStripMenuItem.Text = "Copia datos base de datos 1.0 a 2.0"
        '
        'MiniJuegosToolStripMenuItem
        '
        Me.MiniJuegosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TouchMeToolStripMenuItem})
        Me.MiniJuegosToolStripMenuItem.Image = My.Resources.Resources.Crystal_Clear_app_package_games
        Me.MiniJuegosToolStripMenuItem.Name = "MiniJuegosToolStripMenuItem"
        Me.MiniJuegosToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.MiniJuegosToolStripMenuItem.Text = "Mini-Juegos"
        Me.MiniJuegosToolStripMenuItem.Visible = False
        '
        'TouchMeToolStripMenuItem
        '
        Me.TouchMeToolStripMenuItem.Image = My.Resources.Resources.Zalien_orange
        Me.TouchMeToolStripMenuItem.Name = "TouchMeToolStripMenuItem"
        Me.TouchMeToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.TouchMeToolStripMenuItem.Text = "Touch Me!"
        '
        'ConfiguraciónToolStripMenuItem
        '
        Me.ConfiguraciónToolStripMenuItem.Image = My.Resources.Resources.Crystal_Clear_app_utilities
        Me.ConfiguraciónToolStripMenuItem.Name = "ConfiguraciónToolStripMenuItem"
        Me.ConfiguraciónToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ConfiguraciónToolStripMenuItem.Text = "Configuración..."
        '
        'Separador3ToolStripMenuItem
        '
        Me.Separador3ToolStripMenuItem.Name = "Separador3ToolStripMenuItem"
        Me.Separador3ToolStripMenuItem.Size = New System.Drawing.Size(198, 6)
        '
        'ACercaDeToolStripMenuItem
        '
        Me.ACercaDeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NecesarioTenerInstaladoAdobeAcrobatReaderToolStripMenuItem, Me.ManualToolStripMenuItem, Me.FAQPreguntasFrecuentesToolStripMenuItem, Me.ACercaDeToolStripMenuItem1})
        Me.ACercaDeToolStripMenuItem.Image = My.Resources.Resources.Crystal_Clear_action_info
        Me.ACercaDeToolStripMenuItem.Name = "ACercaDeToolStripMenuItem"
        Me.ACercaDeToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ACercaDeToolStripMenuItem.Text = "Ayuda"
        '
        'NecesarioTenerInstaladoAdobeAcrobatReaderToolStripMenuItem
        '
        Me.NecesarioTenerInstaladoAdobeAcrobatReaderToolStripMenuItem.Enabled = False
        Me.NecesarioTenerInstaladoAdobeAcrobatReaderToolStripMenuItem.Name = "NecesarioTenerInstaladoAdobeAcrobatReaderToolStripMenuItem"
        Me.NecesarioTenerInstaladoAdobeAcrobatReaderToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.NecesarioTenerInstaladoAdobeAcrobatReaderToolStripMenuItem.Text = "Necesitas tener instalado el Adobe Reader"
        '
        'ManualToolStripMenuItem
        '
        Me.ManualToolStripMenuItem.Image = My.Resources.Resources.Crystal_Clear_app_kaddressbook
        Me.ManualToolStripMenuItem.Name = "ManualToolStripMenuItem"
        Me.ManualToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.ManualToolStripMenuItem.Text = "Manual del usuario - Español(pdf)"
        '
        'FAQPreguntasFrecuentesToolStripMenuItem
        '
        Me.FAQPreguntasFrecuentesToolStripMenuItem.Image = My.Resources.Resources.Icon_20227
        Me.FAQPreguntasFrecuentesToolStripMenuItem.Name = "FAQPreguntasFrecuentesToolStripMenuItem"
        Me.FAQPreguntasFrecuentesToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.FAQPreguntasFrecuentesToolStripMenuItem.Text = "FAQ - Preguntas frecuentes - Español(pdf)"
        '
        'ACercaDeToolStripMenuItem1
        '
        Me.ACercaDeToolStripMenuItem1.Image = My.Resources.Resources.Img_solBN1
        Me.ACercaDeToolStripMenuItem1.Name = "ACercaDeToolStripMenuItem1"
        Me.ACercaDeToolStripMenuItem1.Size = New System.Drawing.Size(297, 22)
        Me.ACercaDeToolStripMenuItem1.Text = "A cerca de..."
        '
        'Separador4ToolStripMenuItem
        '
        Me.Separador4ToolStripMenuItem.Name = "Separador4ToolStripMenuItem"
        Me.Separador4ToolStripMenuItem.Size = New System.Drawing.Size(198, 6)
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SalirToolStripMenuItem.Image = My.Resources.Resources.Crystal_Clear_action_exit
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.SalirToolStripMenuItem.Text = "Salir"
        '
        'BaseDatos
        '
        Me.BaseDatos.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=BDRecdCump2.mdb;Persist Security Inf" & _
    "o=False"
        '
        'ListadoTotalDeFechasToolStripMenuItem
        '
        Me.ListadoTotalDeFechasToolStripMenuItem.Name = "ListadoTotalDeFechasToolStripMenuItem"
        Me.ListadoTotalDeFechasToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ListadoTotalDeFechasToolStripMenuItem.Text = "Total"
        '
        'ListadoToolStripMenuItem
        '
        Me.ListadoToolStripMenuItem.Name = "ListadoToolStripMenuItem"
        Me.ListadoToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ListadoToolStripMenuItem.Text = "Mes Actual"
        '
        'NotifyIcon2
        '
        Me.NotifyIcon2.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon2.Icon = CType(resources.GetObject("NotifyIcon2.Icon"), System.Drawing.Icon)
        Me.NotifyIcon2.Text = "Recuerda Cumpleaños [Diseño 2]"
        '
        'FPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(274, 70)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FPrincipal"
        Me.Opacity = 0.0R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RecdCump"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SalirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ACercaDeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadoDeFechasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BaseDatos As System.Data.OleDb.OleDbConnection
    Friend WithEvents ConfiguraciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerListadoDeFechasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadoTotalDeFechasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TotalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerAvisosDeHoyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparadorToolStripMenuItem As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MesActualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separador2ToolStripMenuItem As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Separador3ToolStripMenuItem As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Separador4ToolStripMenuItem As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon2 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ACercaDeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FAQPreguntasFrecuentesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NecesarioTenerInstaladoAdobeAcrobatReaderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HerramientasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RcUpdateBD2CopiaDatosBaseDeDatos10A20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MiniJuegosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TouchMeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class

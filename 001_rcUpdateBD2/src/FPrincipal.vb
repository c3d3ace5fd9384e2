''' <summary>
''' Drives a two-step screen that copies dates from a source .mdb database (the "1" side) into a
''' destination one (the "2" side), with every visible text in Spanish or English according to
''' MPrincipal.NIdioma. On load and on each language click it looks for each file in MPrincipal.path
''' and runs the ControlBD1 or ControlBD2 dialog on the shared connection. It then turns
''' MPrincipal.estadoBD1/estadoBD2 and the entry counts into five coloured status lines per
''' database. Every status routine rewrites conf_copiar_a (source) or conf_copiar_b (destination),
''' and btncopiar is enabled only when both are True. A manual file pick locks the language buttons,
''' and after a copy the same button becomes a close button.
''' </summary>
Public Class FPrincipal
    ''' <summary>
    ''' Each of these holds the most recent dialog of its type. A new instance is created before
    ''' every ShowDialog, so this form never reuses a dialog object from an earlier run.
    ''' </summary>
    Dim FCopiando As FCopiando
    Dim ControlBD1 As ControlBD1
    Dim ControlBD2 As ControlBD2

    'BASE DE DATOS ORIGEN "1"***********************************************************************************************************************************
    Dim miConexionBD1 As OleDb.OleDbConnection

    ' Adaptadores y Data Sets para BD ORIGEN "1" -> Fecha
    Dim AdapterFechas1 As New OleDb.OleDbDataAdapter
    Dim DataFechas1 As New DataSet("Fechas1")
    Dim QueryFechas1 As String = "SELECT * FROM Fechas"
    Dim CommandBFechas1 As OleDb.OleDbCommandBuilder
    ' Adaptadores y Data Sets para BD ORIGEN "1" -> Datos
    Dim AdapterDatos As New OleDb.OleDbDataAdapter
    Dim DataDatos As New DataSet("Datos")
    Dim QueryDatos As String = "SELECT * FROM Datos"
    Dim CommandBDatos As OleDb.OleDbCommandBuilder

    'BASE DE DATOS DESTINO "2"*********************************************************************************************************************************
    Dim miConexionBD2 As OleDb.OleDbConnection

    ' Adaptadores y Data Sets para BD DESTINO "2" -> Fecha
    Dim AdapterFechas2 As New OleDb.OleDbDataAdapter
    Dim DataFechas2 As New DataSet("Fechas2")
    Dim QueryFechas2 As String = "SELECT * FROM Fechas"
    Dim CommandBFechas2 As OleDb.OleDbCommandBuilder

    ''' <summary>
    ''' Starts True, so the first click of btncopiar runs the copy. Once the copy dialog has closed,
    ''' btncopiar_Click sets it to False, and the next click closes the form instead.
    ''' </summary>
    Dim Opcionbtncopiar As Boolean = True 'CONTROL DEL BOTÓN

    ''' <summary>
    ''' Returns the very OleDbConnection object that the constructor stored, not a copy. The
    ''' ConnectionString set on BaseDatos1 in FPrincipal_Load is therefore the one that ControlBD1
    ''' and FCopiando receive through this property.
    ''' </summary>
    Public Property conexionBD1() As OleDb.OleDbConnection
        Get
            Return miConexionBD1
        End Get
        Set(ByVal value As OleDb.OleDbConnection)
            miConexionBD1 = value
        End Set
    End Property

    ''' <summary>
    ''' Shares its object in the same way as conexionBD1, for the destination connection given to
    ''' ControlBD2 and passed as the second argument of FCopiando.
    ''' </summary>
    Public Property conexionBD2() As OleDb.OleDbConnection
        Get
            Return miConexionBD2
        End Get
        Set(ByVal value As OleDb.OleDbConnection)
            miConexionBD2 = value
        End Set
    End Property

    ''' <summary>
    ''' Binds the two properties to the form's BaseDatos1 and BaseDatos2 after InitializeComponent.
    ''' From then on, every dialog that takes conexionBD1 or conexionBD2 works on those same
    ''' connection objects.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Asignamos las conexiones
        conexionBD1 = BaseDatos1
        conexionBD2 = BaseDatos2
    End Sub 'New

    ''' <summary>
    ''' Order matters here. Both connection strings must be set before the detection passes, because
    ''' pach_automatico_BD1 and pach_automatico_BD2 hand these connections to ControlBD1 and
    ''' ControlBD2.
    ''' </summary>
    Private Sub FPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Configures the source connection for the Jet OLE DB provider, pointing at whatever
        ' MPrincipal.pachDBold holds when the form loads, with a database password. It only sets
        ' the string; nothing here opens the connection.
        BaseDatos1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + MPrincipal.pachDBold + ";Jet OLEDB:Database Password = <DB1_PASSWORD>"
        ' Uses the same pattern for the destination file named by MPrincipal.pachDBnew.
        BaseDatos2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + MPrincipal.pachDBnew + ";Jet OLEDB:Database Password = <DB2_PASSWORD>"
        ' Checks the source first, then the destination. Each pass ends with Idioma_001, so after
        ' both calls the static texts and path boxes reflect the latest MPrincipal values.
        pach_automatico_BD1()
        pach_automatico_BD2()
    End Sub

    ''' <summary>
    ''' Runs automatic detection for the source. Language 1 runs the Spanish check Idioma_002,
    ''' language 2 runs the English Idioma_003, and any other NIdioma skips detection and leaves the
    ''' status lines untouched. Idioma_001 always runs afterwards, so the detail labels show the
    ''' counts as the check left them, for example " - " after a failed check.
    ''' </summary>
    Public Sub pach_automatico_BD1()
        Select Case MPrincipal.NIdioma
            Case 1
                Idioma_002()
            Case 2
                Idioma_003()
        End Select
        Idioma_001()
    End Sub

    ''' <summary>
    ''' Handles the source manually, after a file pick and after a copy. It runs ControlBD1 on the
    ''' current connection, then reports through Idioma_004 or Idioma_005, which only read estadoBD1
    ''' and N_entradas1 and never look for the file on disk.
    ''' </summary>
    Public Sub pach_manual_BD1()
        ControlBD1 = New ControlBD1(conexionBD1)
        Me.ControlBD1.ShowDialog()

        Select Case MPrincipal.NIdioma
            Case 1
                Idioma_004()
            Case 2
                Idioma_005()
        End Select
        Idioma_001()
    End Sub

    ''' <summary>
    ''' Destination counterpart of pach_automatico_BD1. It dispatches to Idioma_006 (Spanish) or
    ''' idioma_007 (English) before the shared Idioma_001 refresh.
    ''' </summary>
    Public Sub pach_automatico_BD2()
        Select Case MPrincipal.NIdioma
            Case 1
                Idioma_006()
            Case 2
                idioma_007()
        End Select
        Idioma_001()
    End Sub

    ''' <summary>
    ''' Destination counterpart of pach_manual_BD1, reporting through Idioma_008 or Idioma_009.
    ''' </summary>
    Public Sub pach_manual_BD2()
        ControlBD2 = New ControlBD2(conexionBD2)
        Me.ControlBD2.ShowDialog()

        Select Case MPrincipal.NIdioma
            Case 1
                Idioma_008()
            Case 2
                Idioma_009()
        End Select
        Idioma_001()
    End Sub


    ''' <summary>
    ''' Switching language re-runs both detection passes, not just the texts. Each click therefore
    ''' shows ControlBD1 and ControlBD2 again whenever the default files exist. A manual pick
    ''' disables this button.
    ''' </summary>
    Private Sub pbbesp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbbesp.Click
        MPrincipal.NIdioma = 1
        pach_automatico_BD1()
        pach_automatico_BD2()

    End Sub

    ''' <summary>
    ''' English counterpart of pbbesp_Click, followed by the same full re-check of both databases.
    ''' </summary>
    Private Sub pbbeng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbbeng.Click
        MPrincipal.NIdioma = 2
        pach_automatico_BD1()
        pach_automatico_BD2()
    End Sub

    ''' <summary>
    ''' Becomes True after the first successful manual pick of either database, and nothing in this
    ''' class resets it. While it is True, Idioma_001 stops swapping which language button is
    ''' visible.
    ''' </summary>
    Dim banderafija As Boolean = False
    ''' <summary>
    ''' Starting folder shared by both pick dialogs. Each successful pick replaces it with the
    ''' folder of the path that was in use before that pick, so a pick on one side also moves the
    ''' starting folder for the other side.
    ''' </summary>
    Dim examinitdirectory As String = "c:\"

    ''' <summary>
    ''' Lets the user choose the source .mdb by hand, then validates it through pach_manual_BD1.
    ''' Cancelling the dialog changes no state at all.
    ''' </summary>
    Private Sub btnexam1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexam1.Click

        Dim OpenFileDialog As New System.Windows.Forms.OpenFileDialog
        OpenFileDialog.InitialDirectory = examinitdirectory
        OpenFileDialog.Filter = "mdb files (*.mdb)|*.mdb"
        OpenFileDialog.FilterIndex = 2
        OpenFileDialog.RestoreDirectory = True

        ' OpenFile opens the chosen file for reading. The stream is only tested for Nothing and
        ' then closed, before the check dialog gets the file.
        If OpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim fileStream As System.IO.Stream
            fileStream = OpenFileDialog.OpenFile()

            If (fileStream IsNot Nothing) Then
                ' A manual pick freezes the language. The prompt is hidden, only the button for
                ' the current language stays visible, and both buttons are disabled. If NIdioma is
                ' neither 1 nor 2, the buttons keep their previous state.
                lbltxtidioma.Visible = False
                Select Case MPrincipal.NIdioma
                    Case 1
                        pbbeng.Visible = False
                        pbbesp.Visible = True
                        pbbeng.Enabled = False
                        pbbesp.Enabled = False
                    Case 2
                        pbbesp.Visible = False
                        pbbeng.Visible = True
                        pbbeng.Enabled = False
                        pbbesp.Enabled = False
                End Select
                ' Set before pach_manual_BD1 so that the Idioma_001 call at its end keeps the
                ' frozen button layout chosen just above instead of swapping it back.
                banderafija = True '<--------------------------------------------- BANDERA
                ' Saves the folder of the path in use before this pick, so the next dialog starts
                ' in it.
                examinitdirectory = System.IO.Path.GetDirectoryName(MPrincipal.pachDBold)
                ' The source path is replaced only after examinitdirectory was taken from the old
                ' one. The text box written later by Idioma_001 therefore shows the newly chosen
                ' file.
                MPrincipal.pachDBold = OpenFileDialog.FileName
                fileStream.Close()
                ' Preset to 1 before the check dialog runs. If ControlBD1 leaves it unchanged,
                ' Idioma_004 and Idioma_005 treat the file as readable and decide from
                ' N_entradas1.
                MPrincipal.estadoBD1 = 1
                pach_manual_BD1()
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Works like btnexam1_Click for the destination file, with the same dialog settings and
    ''' language freeze, and ends in pach_manual_BD2.
    ''' </summary>
    Private Sub btnexam2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexam2.Click
        Dim OpenFileDialog As New System.Windows.Forms.OpenFileDialog
        OpenFileDialog.InitialDirectory = examinitdirectory
        OpenFileDialog.Filter = "mdb files (*.mdb)|*.mdb"
        OpenFileDialog.FilterIndex = 2
        OpenFileDialog.RestoreDirectory = True

        If OpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim fileStream As System.IO.Stream
            fileStream = OpenFileDialog.OpenFile()

            If (fileStream IsNot Nothing) Then
                lbltxtidioma.Visible = False
                Select Case MPrincipal.NIdioma
                    Case 1
                        pbbeng.Visible = False
                        pbbesp.Visible = True
                        pbbeng.Enabled = False
                        pbbesp.Enabled = False
                    Case 2
                        pbbesp.Visible = False
                        pbbeng.Visible = True
                        pbbeng.Enabled = False
                        pbbesp.Enabled = False
                End Select
                ' Set before pach_manual_BD2 for the same reason as in btnexam1_Click: its closing
                ' Idioma_001 call must see the flag.
                banderafija = True '<--------------------------------------- BANDERA
                ' Takes the folder of the previous destination path before pachDBnew is
                ' overwritten on the next line.
                examinitdirectory = System.IO.Path.GetDirectoryName(MPrincipal.pachDBnew)
                MPrincipal.pachDBnew = OpenFileDialog.FileName
                fileStream.Close()
                ' Preset in the same way as estadoBD1 in btnexam1_Click. With 1, the destination
                ' report shows it as ready.
                MPrincipal.estadoBD2 = 1
                pach_manual_BD2()
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Readiness flags for the source (a) and the destination (b). Both start False, so btncopiar
    ''' is enabled only after each side has passed a check. Example: a source with 12 entries and
    ''' estadoBD1 = 1 sets a to True, but with no destination file b stays False and the button
    ''' stays disabled.
    ''' </summary>
    Dim conf_copiar_a As Boolean
    Dim conf_copiar_b As Boolean

    ''' <summary>
    ''' A two-state button driven by Opcionbtncopiar: the first use copies, later uses close the
    ''' form.
    ''' </summary>
    Private Sub btncopiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncopiar.Click
        Select Case Opcionbtncopiar
            Case False 'BOTÓN CERRAR
                ' Close is called before the other program is started, and execution continues to
                ' the Try block. Any failure to start RecdCump.exe, such as a missing file, is
                ' swallowed, so the form still closes with no message.
                Me.Close()
                Try
                    System.Diagnostics.Process.Start("RecdCump.exe")
                Catch ex As Exception
                End Try

            Case True 'RECOLECCION DE DATOS
                ' Passes the duplicate-prevention checkbox to the copy through the shared
                ' MPrincipal.reg_duplicados. It has to be written before FCopiando is created and
                ' shown.
                If chkboxregdupl.Checked = True Then
                    MPrincipal.reg_duplicados = True
                Else
                    MPrincipal.reg_duplicados = False
                End If

                ' FCopiando receives both shared connections and runs modally, so the lines below
                ' run only after it closes.
                FCopiando = New FCopiando(conexionBD1, conexionBD2)
                Me.FCopiando.ShowDialog()

                ' Re-checking both databases after the copy refreshes their status lines and entry
                ' counts. Each call shows its check dialog again and recomputes btncopiar.Enabled
                ' from the two flags.
                pach_manual_BD1()
                pach_manual_BD2()

                ' The green colour and the Cerrar/Exit text mark the finished state.
                ' btncopiar.Enabled stays as the re-checks above set it.
                btncopiar.BackColor = Color.Green
                Idioma_009_2()

                ' Flipped last, so the next click takes the close branch.
                Opcionbtncopiar = False
        End Select

    End Sub

    '---------- IDIOMA DE FORMULARIO
    Public Sub Idioma_001()

        ' Rewrites every static label in the active language and appends the details kept in
        ' MPrincipal: file name, version and entry count. For NIdioma other than 1 or 2, all texts
        ' stay as they were, but the path boxes at the end are still refreshed. Before any manual
        ' pick, only the button for the other language is shown: English in Spanish mode, Spanish
        ' in English mode.
        Select Case MPrincipal.NIdioma
            Case 1 'Español
                If banderafija = False Then
                    pbbesp.Visible = False
                    pbbeng.Visible = True
                End If
                Me.Text = "Recuerda Cumpleaños - Copiar datos..."
                ' In Spanish mode the language prompt is written in English, and in English mode
                ' it is written in Spanish, matching the one switch button left visible.
                lbltxtidioma.Text = "(Select language)"
                lbltitulo1.Text = "Copiar fechas de la base de datos"
                lbltitulo2.Text = "BD 1.0 -> BD 2.0"

                lblaviso.Text = "ATENCIÓN: Las fechas se copiarán en la base de datos del idioma Español."
                gb1.Text = "1º.  Selecciona la base de datos origen. 'BDRecdCump.mdb' :"
                gb1detalles.Text = "Detalles:"
                lblnombre1.Text = "- Nombre original: " + MPrincipal.NombBD1
                lblversion1.Text = "- Versión: " + MPrincipal.VerBD1
                ' N_entradas1 is concatenated as is. After a failed check it holds " - " instead
                ' of a number, so the label shows a dash.
                lblreg1.Text = "- Nº Registros: " + MPrincipal.N_entradas1
                lblestado1.Text = "Estado:"

                gb2.Text = "2º.  Selecciona la base de datos destino. 'BDRecdCump2.mdb' :"
                gb2detalles.Text = "Detalles:"
                lblnombre2.Text = "- Nombre original: " + MPrincipal.NombBD2
                lblversion2.Text = "- Versión: " + MPrincipal.VerBD2
                lblreg2.Text = "- Nº Registros: " + MPrincipal.N_entradas2
                lblestado2.Text = "Estado:"
                ' Only the checkbox text is set here. Its checked state is read when the copy
                ' starts, in btncopiar_Click.
                chkboxregdupl.Text = "Prevenir registros duplicados."
                btncopiar.Text = "Copiar datos"

            Case 2 'English
                If banderafija = False Then
                    pbbeng.Visible = False
                    pbbesp.Visible = True
                End If
                Me.Text = "Birthday Reminder - Copy data..."
                lbltxtidioma.Text = "(Selecciona idioma)"
                lbltitulo1.Text = "Copy dates from database"
                lbltitulo2.Text = "DB 1.0 -> DB 2.0"

                lblaviso.Text = "WARNING: Birthdates will be copied in Spanish language database."
                gb1.Text = "1st - Choose origin database. 'BDRecdCump.mdb' :"
                gb1detalles.Text = "Details:"
                lblnombre1.Text = "- Original filename: " + MPrincipal.NombBD1
                lblversion1.Text = "- Version: " + MPrincipal.VerBD1
                lblreg1.Text = "- Number of entries: " + MPrincipal.N_entradas1
                lblestado1.Text = "State:"

                gb2.Text = "2nd - Choose allocation database. 'BDRecdCump2.mdb' :"
                gb2detalles.Text = "Details:"
                lblnombre2.Text = "- Original filename: " + MPrincipal.NombBD2
                lblversion2.Text = "- Version: " + MPrincipal.VerBD2
                lblreg2.Text = "- Number of entries: " + MPrincipal.N_entradas2
                lblestado2.Text = "State:"
                chkboxregdupl.Text = "Prevent registers duplicated."
                btncopiar.Text = "Copy data"
        End Select
        ' The path boxes are written outside the language switch, so every call shows the current
        ' MPrincipal paths, including paths just replaced by auto-detection or a manual pick.
        tb1pach.Text = MPrincipal.pachDBold
        tb2pach.Text = MPrincipal.pachDBnew
    End Sub

    '---------- IDIOMAS DE DETECCIÓN AUTOMÁTICA DE BASE DE DATOS Y COMPROBACIONES ---------------------------------BD ORIGEN

    Public Sub Idioma_002()
        ' Spanish automatic check of the source, looking only for BDRecdCump.mdb inside
        ' MPrincipal.path. If the file exists, it becomes pachDBold and ControlBD1 runs modally.
        ' estadoBD1 then selects the report: 1 is a readable file, 2 a damaged or incompatible
        ' one, and 3 one whose dates were copied before. Any other value leaves the lines and
        ' conf_copiar_a unchanged.
        If System.IO.File.Exists(MPrincipal.path & "\BDRecdCump.mdb") Then
            MPrincipal.pachDBold = MPrincipal.path & "\BDRecdCump.mdb"

            ControlBD1 = New ControlBD1(conexionBD1)
            Me.ControlBD1.ShowDialog()
            Select Case MPrincipal.estadoBD1
                Case 1
                    ' In state 1, an empty source (0 entries) blocks the copy and any positive
                    ' count marks it ready. A negative count matches neither case and changes
                    ' nothing.
                    Select Case MPrincipal.N_entradas1
                        Case 0
                            estado_actual11.ForeColor = Color.DarkRed
                            estado_actual12.ForeColor = Color.Gray
                            estado_actual13.ForeColor = Color.Gray
                            estado_actual14.ForeColor = Color.Gray
                            estado_actual15.ForeColor = Color.Red

                            estado_actual11.Text = "- Base de datos: 0 registros"
                            estado_actual12.Text = "- Detectada automaticamente."
                            estado_actual13.Text = "- Esta base de datos NO contiene datos,"
                            estado_actual14.Text = "- por lo que no se podrá copiar ningún dato."
                            estado_actual15.Text = "- Base de datos SIN REGISTROS."
                            ' Every branch ends with the same gate: set this side's flag, then
                            ' enable btncopiar only if conf_copiar_b is also True. Here a is
                            ' False, so the button is disabled whatever b holds.
                            conf_copiar_a = False
                            If conf_copiar_a = True And conf_copiar_b = True Then
                                btncopiar.Enabled = True
                            Else
                                btncopiar.Enabled = False
                            End If

                        ' Example: N_entradas1 = 25 lands here. It sets conf_copiar_a to True and
                        ' shows green ready lines with an orange OK. If the destination check
                        ' already set b to True, the button becomes enabled.
                        Case Is > 0
                            estado_actual11.ForeColor = Color.DarkRed
                            estado_actual12.ForeColor = Color.Green
                            estado_actual13.ForeColor = Color.Green
                            estado_actual14.ForeColor = Color.Green
                            estado_actual15.ForeColor = Color.DarkOrange

                            estado_actual11.Text = "- Base de datos: ok"
                            estado_actual12.Text = "- Detectada automaticamente."
                            estado_actual13.Text = "- Comprobada y correcta."
                            estado_actual14.Text = "- Preparada para realizar el volcado de datos."
                            estado_actual15.Text = "- OK"
                            conf_copiar_a = True
                            If conf_copiar_a = True And conf_copiar_b = True Then
                                btncopiar.Enabled = True
                            Else
                                btncopiar.Enabled = False
                            End If
                    End Select
                ' State 2 blocks the copy whatever the count is, and it shows all four detail
                ' lines in red.
                Case 2
                    estado_actual11.ForeColor = Color.DarkRed
                    estado_actual12.ForeColor = Color.Red
                    estado_actual13.ForeColor = Color.Red
                    estado_actual14.ForeColor = Color.Red
                    estado_actual15.ForeColor = Color.Red

                    estado_actual11.Text = "- Base de datos: defectuosa / corrupta / incompatible."
                    estado_actual12.Text = "- ¡ATENCIÓN! La base de datos está :"
                    estado_actual13.Text = "- defectuosa, es incompatible o está corrupta."
                    estado_actual14.Text = "- ¡¡¡ERROR!!!"
                    estado_actual15.Text = "- ¡¡¡ERROR!!!"
                    ' Replaces the count with " - " so that Idioma_001, which runs right after,
                    ' prints a dash in the entry-count label instead of the previous number.
                    MPrincipal.N_entradas1 = " - "
                    conf_copiar_a = False
                    If conf_copiar_a = True And conf_copiar_b = True Then
                        btncopiar.Enabled = True
                    Else
                        btncopiar.Enabled = False
                    End If
                ' State 3 counts as ready just like state 1. A prior copy does not prevent copying
                ' again when there are entries; only the wording and the blue colour differ.
                Case 3
                    Select Case MPrincipal.N_entradas1
                        Case 0
                            estado_actual11.ForeColor = Color.DarkRed
                            estado_actual12.ForeColor = Color.Gray
                            estado_actual13.ForeColor = Color.Gray
                            estado_actual14.ForeColor = Color.Gray
                            estado_actual15.ForeColor = Color.Red

                            estado_actual11.Text = "- Base de datos: 0 registros"
                            estado_actual12.Text = "- Detectada automaticamente."
                            estado_actual13.Text = "- Esta base de datos NO contiene datos,"
                            estado_actual14.Text = "- por lo que no se podrá copiar ningún dato."
                            estado_actual15.Text = "- Base de datos SIN REGISTROS."

                            conf_copiar_a = False
                            If conf_copiar_a = True And conf_copiar_b = True Then
                                btncopiar.Enabled = True
                            Else
                                btncopiar.Enabled = False
                            End If

                        ' Example: a source copied before that has 25 entries shows blue notice
                        ' lines and still sets conf_copiar_a to True, so the user may copy again.
                        Case Is > 0
                            estado_actual11.ForeColor = Color.DarkRed
                            estado_actual12.ForeColor = Color.Blue
                            estado_actual13.ForeColor = Color.Blue
                            estado_actual14.ForeColor = Color.Blue
                            estado_actual15.ForeColor = Color.Blue

                            estado_actual11.Text = "- Base de datos: copiada anteriormente."
                            estado_actual12.Text = "- INFORMACIÓN: "
                            estado_actual13.Text = "- Las fechas de esta base de datos ya han sido"
                            estado_actual14.Text = "- copiadas con anterioridad."
                            estado_actual15.Text = "- Puedes volver a copiarlas...OK"
                            conf_copiar_a = True
                            If conf_copiar_a = True And conf_copiar_b = True Then
                                btncopiar.Enabled = True
                            Else
                                btncopiar.Enabled = False
                            End If
                    End Select
            End Select

        Else
            ' File not found. The source is marked not ready, the user is pointed to the '. . .'
            ' browse button, and pachDBold keeps its earlier value.
            estado_actual11.ForeColor = Color.DarkRed
            estado_actual12.ForeColor = Color.Red
            estado_actual13.ForeColor = Color.Red
            estado_actual14.ForeColor = Color.Black
            estado_actual15.ForeColor = Color.Black

            estado_actual11.Text = "- Base de datos: NO se encuentra."
            estado_actual12.Text = "- La base de datos NO se ha detectado automaticamente."
            estado_actual13.Text = "- Deberas seleccionarla manualmente."
            estado_actual14.Text = "- Pulsa: '. . .' para seleccionar la base de datos."
            estado_actual15.Text = "- "

            ' Without a source file the gate closes, even if the destination was accepted earlier.
            conf_copiar_a = False
            If conf_copiar_a = True And conf_copiar_b = True Then
                btncopiar.Enabled = True
            Else
                btncopiar.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' English twin of Idioma_002, with the same decisions, colours and flag changes; only the
    ''' texts differ. A change to the logic of one must be made in both to keep the two languages
    ''' consistent.
    ''' </summary>
    Public Sub Idioma_003()

        If System.IO.File.Exists(MPrincipal.path & "\BDRecdCump.mdb") Then
            MPrincipal.pachDBold = MPrincipal.path & "\BDRecdCump.mdb"

                ControlBD1 = New ControlBD1(conexionBD1)
                Me.ControlBD1.ShowDialog()

                Select Case MPrincipal.estadoBD1
                    Case 1
                        ' Same count split as the Spanish version: zero blocks the copy, a
                        ' positive count allows it.
                        Select Case MPrincipal.N_entradas1
                            Case 0
                                estado_actual11.ForeColor = Color.DarkRed
                                estado_actual12.ForeColor = Color.Gray
                                estado_actual13.ForeColor = Color.Gray
                                estado_actual14.ForeColor = Color.Gray
                                estado_actual15.ForeColor = Color.Red

                                estado_actual11.Text = "- Database: 0 entries"
                                estado_actual12.Text = "- Automatically detected."
                                estado_actual13.Text = "- There is NO data in this database."
                                estado_actual14.Text = "- No data will be copied."
                                estado_actual15.Text = "- Registers not found in database."
                                conf_copiar_a = False
                                If conf_copiar_a = True And conf_copiar_b = True Then
                                    btncopiar.Enabled = True
                                Else
                                    btncopiar.Enabled = False
                                End If

                            Case Is > 0
                                estado_actual11.ForeColor = Color.DarkRed
                                estado_actual12.ForeColor = Color.Green
                                estado_actual13.ForeColor = Color.Green
                                estado_actual14.ForeColor = Color.Green
                                estado_actual15.ForeColor = Color.DarkOrange

                                estado_actual11.Text = "- Database: ok"
                                estado_actual12.Text = "- Automatically detected."
                                estado_actual13.Text = "- Checked and OK."
                                estado_actual14.Text = "- Ready to copy data."
                                estado_actual15.Text = "- OK"
                                conf_copiar_a = True
                                If conf_copiar_a = True And conf_copiar_b = True Then
                                    btncopiar.Enabled = True
                                Else
                                    btncopiar.Enabled = False
                                End If
                        End Select
                    Case 2
                        estado_actual11.ForeColor = Color.DarkRed
                        estado_actual12.ForeColor = Color.Red
                        estado_actual13.ForeColor = Color.Red
                        estado_actual14.ForeColor = Color.Red
                        estado_actual15.ForeColor = Color.Red

                        estado_actual11.Text = "- Database: damaged / incompatible / corrupted."
                        estado_actual12.Text = "- WARNING! Database is:"
                        estado_actual13.Text = "- damaged, incompatible or corrupted."
                        estado_actual14.Text = "- ERROR!!!"
                        estado_actual15.Text = "- ERROR!!!"
                        ' As in the Spanish version, the dash replaces the count before Idioma_001
                        ' prints it.
                        MPrincipal.N_entradas1 = " - "
                        conf_copiar_a = False
                        If conf_copiar_a = True And conf_copiar_b = True Then
                            btncopiar.Enabled = True
                        Else
                            btncopiar.Enabled = False
                        End If
                    ' State 3 with entries again allows copying despite the earlier copy.
                    Case 3

                        Select Case MPrincipal.N_entradas1
                            Case 0
                                estado_actual11.ForeColor = Color.DarkRed
                                estado_actual12.ForeColor = Color.Gray
                                estado_actual13.ForeColor = Color.Gray
                                estado_actual14.ForeColor = Color.Gray
                                estado_actual15.ForeColor = Color.Red

                                estado_actual11.Text = "- Database: 0 entries"
                                estado_actual12.Text = "- Automatically detected."
                                estado_actual13.Text = "- There is NO data in this database."
                                estado_actual14.Text = "- No data will be copied."
                                estado_actual15.Text = "- Registers not found in database."

                                conf_copiar_a = False
                                If conf_copiar_a = True And conf_copiar_b = True Then
                                    btncopiar.Enabled = True
                                Else
                                    btncopiar.Enabled = False
                                End If

                            Case Is > 0
                                estado_actual11.ForeColor = Color.DarkRed
                                estado_actual12.ForeColor = Color.Blue
                                estado_actual13.ForeColor = Color.Blue
                                estado_actual14.ForeColor = Color.Blue
                                estado_actual15.ForeColor = Color.Blue

                                estado_actual11.Text = "- Database: previously copied."
                                estado_actual12.Text = "- NOTE: "
                                estado_actual13.Text = "- Dates of this database"
                                estado_actual14.Text = "- have been copied before."
                                estado_actual15.Text = "- You can copy them again...OK"
                                conf_copiar_a = True
                                If conf_copiar_a = True And conf_copiar_b = True Then
                                    btncopiar.Enabled = True
                                Else
                                    btncopiar.Enabled = False
                                End If
                        End Select
                End Select
        Else
            ' File not found. The copy stays blocked until a manual pick passes.
            estado_actual11.ForeColor = Color.DarkRed
            estado_actual12.ForeColor = Color.Red
            estado_actual13.ForeColor = Color.Red
            estado_actual14.ForeColor = Color.Black
            estado_actual15.ForeColor = Color.Black

            estado_actual11.Text = "- Database: not found."
            estado_actual12.Text = "- Database not detected automatically."
            estado_actual13.Text = "- You must select it manually."
            estado_actual14.Text = "- Click '. . .' to search database file."
            estado_actual15.Text = "- "
            conf_copiar_a = False
            If conf_copiar_a = True And conf_copiar_b = True Then
                btncopiar.Enabled = True
            Else
                btncopiar.Enabled = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Reports on the source after pach_manual_BD1 has already run ControlBD1. It looks up no file,
    ''' so it has no not-found branch. If estadoBD1 is outside 1 to 3, the previous lines,
    ''' conf_copiar_a and the button stay as they were.
    ''' </summary>
    Public Sub Idioma_004() 'BD origen //CARGAR BASE DE DATOS MANUALMENTE

        Select Case MPrincipal.estadoBD1
            Case 1
                ' Same zero versus positive split as the automatic checks.
                Select Case MPrincipal.N_entradas1
                    Case 0
                        estado_actual11.ForeColor = Color.DarkRed
                        estado_actual12.ForeColor = Color.Gray
                        estado_actual13.ForeColor = Color.Gray
                        estado_actual14.ForeColor = Color.Gray
                        estado_actual15.ForeColor = Color.Red

                        estado_actual11.Text = "- Base de datos: 0 registros"
                        estado_actual12.Text = "- Detectada automaticamente."
                        estado_actual13.Text = "- Esta base de datos NO contiene datos,"
                        estado_actual14.Text = "- por lo que no se podrá copiar ningún dato."
                        estado_actual15.Text = "- Base de Datos SIN REGISTROS."
                        conf_copiar_a = False
                        If conf_copiar_a = True And conf_copiar_b = True Then
                            btncopiar.Enabled = True
                        Else
                            btncopiar.Enabled = False
                        End If

                    ' A positive count with state 1 marks the source ready, and it is enabled only
                    ' together with an accepted destination.
                    Case Is > 0
                        estado_actual11.ForeColor = Color.DarkRed
                        estado_actual12.ForeColor = Color.Green
                        estado_actual13.ForeColor = Color.Green
                        estado_actual14.ForeColor = Color.Green
                        estado_actual15.ForeColor = Color.DarkOrange

                        estado_actual11.Text = "- Base de datos: ok"
                        estado_actual12.Text = "- Detectada automaticamente."
                        estado_actual13.Text = "- Comprobada y correcta."
                        estado_actual14.Text = "- Preparada para realizar el volcado de datos."
                        estado_actual15.Text = "- OK"
                        conf_copiar_a = True
                        If conf_copiar_a = True And conf_copiar_b = True Then
                            btncopiar.Enabled = True
                        Else
                            btncopiar.Enabled = False
                        End If
                End Select
            ' A damaged pick blocks the copy and hides the old count behind " - ".
            Case 2
                estado_actual11.ForeColor = Color.DarkRed
                estado_actual12.ForeColor = Color.Red
                estado_actual13.ForeColor = Color.Red
                estado_actual14.ForeColor = Color.Red
                estado_actual15.ForeColor = Color.Red

                estado_actual11.Text = "- Base de datos: defectuosa / corrupta / incompatible."
                estado_actual12.Text = "- ¡ATENCIÓN! La base de datos está :"
                estado_actual13.Text = "- defectuosa, es incompatible o está corrupta."
                estado_actual14.Text = "- ¡¡¡ERROR!!!"
                estado_actual15.Text = "- ¡¡¡ERROR!!!"
                MPrincipal.N_entradas1 = " - "
                conf_copiar_a = False
                If conf_copiar_a = True And conf_copiar_b = True Then
                    btncopiar.Enabled = True
                Else
                    btncopiar.Enabled = False
                End If
            ' Handles state 3 as in the automatic checks: a previous copy with entries may be
            ' copied again.
            Case 3

                Select Case MPrincipal.N_entradas1
                    Case 0
                        estado_actual11.ForeColor = Color.DarkRed
                        estado_actual12.ForeColor = Color.Gray
                        estado_actual13.ForeColor = Color.Gray
                        estado_actual14.ForeColor = Color.Gray
                        estado_actual15.ForeColor = Color.Red

                        estado_actual11.Text = "- Base de datos: 0 registros"
                        estado_actual12.Text = "- Detectada automaticamente."
                        estado_actual13.Text = "- Esta base de datos NO contiene datos,"
                        estado_actual14.Text = "- por lo que no se podrá copiar ningún dato."
                        estado_actual15.Text = "- Base de Datos SIN REGISTROS."

                        ' An empty previously copied source still blocks the copy.
                        conf_copiar_a = False
                        If conf_copiar_a = True And conf_copiar_b = True Then
                            btncopiar.Enabled = True
                        Else
                            btncopiar.Enabled = False
                        End If

                    Case Is > 0
                        estado_actual11.ForeColor = Color.DarkRed
                        estado_actual12.ForeColor = Color.Blue
                        estado_actual13.ForeColor = Color.Blue
                        estado_actual14.ForeColor = Color.Blue
                        estado_actual15.ForeColor = Color.Blue

                        estado_actual11.Text = "- Base de datos: copiada anteriormente."
                        estado_actual12.Text = "- INFORMACIÓN: "
                        estado_actual13.Text = "- Las fechas de esta base de datos ya han sido"
                        estado_actual14.Text = "- copiadas con anterioridad."
                        estado_actual15.Text = "- Puedes volver a copiarlas...OK"
                        conf_copiar_a = True
                        If conf_copiar_a = True And conf_copiar_b = True Then
                            btncopiar.Enabled = True
                        Else
                            btncopiar.Enabled = False
                        End If
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' English twin of Idioma_004, with identical branches, colours and flag updates.
    ''' </summary>
    Public Sub Idioma_005() 'BD origen //CARGAR BASE DE DATOS MANUALMENTE

        Select Case MPrincipal.estadoBD1
            Case 1
                Select Case MPrincipal.N_entradas1
                    Case 0
                        estado_actual11.ForeColor = Color.DarkRed
                        estado_actual12.ForeColor = Color.Gray
                        estado_actual13.ForeColor = Color.Gray
                        estado_actual14.ForeColor = Color.Gray
                        estado_actual15.ForeColor = Color.Red

                        estado_actual11.Text = "- Database: 0 entries"
                        estado_actual12.Text = "- Automatically detected."
                        estado_actual13.Text = "- There is NO data in this database."
                        estado_actual14.Text = "- No data will be copied."
                        estado_actual15.Text = "- Registers not found in database."
                        conf_copiar_a = False
                        If conf_copiar_a = True And conf_copiar_b = True Then
                            btncopiar.Enabled = True
                        Else
                            btncopiar.Enabled = False
                        End If

                    ' Ready case: conf_copiar_a becomes True, and the button depends only on
                    ' conf_copiar_b.
                    Case Is > 0
                        estado_actual11.ForeColor = Color.DarkRed
                        estado_actual12.ForeColor = Color.Green
                        estado_actual13.ForeColor = Color.Green
                        estado_actual14.ForeColor = Color.Green
                        estado_actual15.ForeColor = Color.DarkOrange

                        estado_actual11.Text = "- Database: ok"
                        estado_actual12.Text = "- Automatically detected."
                        estado_actual13.Text = "- Checked and OK."
                        estado_actual14.Text = "- Ready to copy data."
                        estado_actual15.Text = "- OK"
                        conf_copiar_a = True
                        If conf_copiar_a = True And conf_copiar_b = True Then
                            btncopiar.Enabled = True
                        Else
                            btncopiar.Enabled = False
                        End If
                End Select
            Case 2
                estado_actual11.ForeColor = Color.DarkRed
                estado_actual12.ForeColor = Color.Red
                estado_actual13.ForeColor = Color.Red
                estado_actual14.ForeColor = Color.Red
                estado_actual15.ForeColor = Color.Red

                estado_actual11.Text = "- Database: damaged / incompatible / corrupted."
                estado_actual12.Text = "- WARNING! Database is:"
                estado_actual13.Text = "- damaged, incompatible or corrupted."
                estado_actual14.Text = "- ERROR!!!"
                estado_actual15.Text = "- ERROR!!!"
                ' Dash placeholder for the count, printed by the Idioma_001 call that follows.
                MPrincipal.N_entradas1 = " - "
                conf_copiar_a = False
                If conf_copiar_a = True And conf_copiar_b = True Then
                    btncopiar.Enabled = True
                Else
                    btncopiar.Enabled = False
                End If
            Case 3

                Select Case MPrincipal.N_entradas1
                    Case 0
                        estado_actual11.ForeColor = Color.DarkRed
                        estado_actual12.ForeColor = Color.Gray
                        estado_actual13.ForeColor = Color.Gray
                        estado_actual14.ForeColor = Color.Gray
                        estado_actual15.ForeColor = Color.Red

                        estado_actual11.Text = "- Database: 0 entries"
                        estado_actual12.Text = "- Automatically detected."
                        estado_actual13.Text = "- There is NO data in this database."
                        estado_actual14.Text = "- No data will be copied."
                        estado_actual15.Text = "- Registers not found in database."

                        conf_copiar_a = False
                        If conf_copiar_a = True And conf_copiar_b = True Then
                            btncopiar.Enabled = True
                        Else
                            btncopiar.Enabled = False
                        End If

                    ' The previously copied source stays allowed, shown in blue.
                    Case Is > 0
                        estado_actual11.ForeColor = Color.DarkRed
                        estado_actual12.ForeColor = Color.Blue
                        estado_actual13.ForeColor = Color.Blue
                        estado_actual14.ForeColor = Color.Blue
                        estado_actual15.ForeColor = Color.Blue

                        estado_actual11.Text = "- Database: previously copied."
                        estado_actual12.Text = "- NOTE: "
                        estado_actual13.Text = "- Dates of this database"
                        estado_actual14.Text = "- have been copied before."
                        estado_actual15.Text = "- You can copy them again...OK"
                        conf_copiar_a = True
                        If conf_copiar_a = True And conf_copiar_b = True Then
                            btncopiar.Enabled = True
                        Else
                            btncopiar.Enabled = False
                        End If
                End Select
        End Select

    End Sub

    '--------------------------------------- BD DESTINO

    Public Sub Idioma_006()

        ' Spanish automatic check of the destination. It looks for BDRecdCump2.mdb in
        ' MPrincipal.path, makes it pachDBnew and runs ControlBD2. Only estadoBD2 values 1 (ready)
        ' and 2 (damaged) are reported. No entry count is tested here, so an empty destination is
        ' still accepted, and any other value leaves conf_copiar_b and the lines unchanged.
        If System.IO.File.Exists(MPrincipal.path & "\BDRecdCump2.mdb") Then
            MPrincipal.pachDBnew = MPrincipal.path & "\BDRecdCump2.mdb"

            ControlBD2 = New ControlBD2(conexionBD2)
            Me.ControlBD2.ShowDialog()

            Select Case MPrincipal.estadoBD2
                Case 1
                    estado_actual21.ForeColor = Color.DarkRed
                    estado_actual22.ForeColor = Color.Green
                    estado_actual23.ForeColor = Color.Green
                    estado_actual24.ForeColor = Color.Green
                    estado_actual25.ForeColor = Color.DarkOrange

                    estado_actual21.Text = "- Base de datos: ok"
                    estado_actual22.Text = "- Detectada automaticamente."
                    estado_actual23.Text = "- Comprobada y Correcta."
                    estado_actual24.Text = "- Preparada para realizar el volcado de datos."
                    estado_actual25.Text = "- OK"
                    ' Sets the destination side of the gate. Example: if conf_copiar_a is already
                    ' True from an accepted source, the button is enabled right here.
                    conf_copiar_b = True
                    If conf_copiar_a = True And conf_copiar_b = True Then
                        btncopiar.Enabled = True
                    Else
                        btncopiar.Enabled = False
                    End If
                ' A damaged destination blocks the copy even when the source is ready.
                Case 2
                    estado_actual21.ForeColor = Color.DarkRed
                    estado_actual22.ForeColor = Color.Red
                    estado_actual23.ForeColor = Color.Red
                    estado_actual24.ForeColor = Color.Red
                    estado_actual25.ForeColor = Color.Red

                    estado_actual21.Text = "- Base de datos: defectuosa / corrupta / incompatible."
                    estado_actual22.Text = "- ¡ATENCIÓN! La base de datos está :"
                    estado_actual23.Text = "- defectuosa, es incompatible o está corrupta."
                    estado_actual24.Text = "- ¡¡¡ERROR!!!"
                    estado_actual25.Text = "- ¡¡¡ERROR!!!"

                    ' Dash so that the destination count label shows " - " once Idioma_001 runs.
                    MPrincipal.N_entradas2 = " - "
                    conf_copiar_b = False
                    If conf_copiar_a = True And conf_copiar_b = True Then
                        btncopiar.Enabled = True
                    Else
                        btncopiar.Enabled = False
                    End If

            End Select


        Else
            ' Destination not found. It is marked not ready and pachDBnew keeps its earlier value.
            estado_actual21.ForeColor = Color.DarkRed
            estado_actual22.ForeColor = Color.Red
            estado_actual23.ForeColor = Color.Red
            estado_actual24.ForeColor = Color.Black
            estado_actual25.ForeColor = Color.Black

            estado_actual21.Text = "- Base de datos: NO se encuentra."
            estado_actual22.Text = "- La base de datos NO se ha detectado automaticamente."
            estado_actual23.Text = "- Deberas seleccionarla manualmente."
            estado_actual24.Text = "- Pulsa: '. . .' para seleccionar la base de datos."
            estado_actual25.Text = "- "

            ' With no destination file, the gate closes whatever the source state is.
            conf_copiar_b = False
            If conf_copiar_a = True And conf_copiar_b = True Then
                btncopiar.Enabled = True
            Else
                btncopiar.Enabled = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' English twin of Idioma_006, with identical logic.
    ''' </summary>
    Public Sub idioma_007() 'CARGAR BASE DE DATOS DE DESTINO AUTOMÁTICAMENTE Y COMPROBAR ESTADO
        If System.IO.File.Exists(MPrincipal.path & "\BDRecdCump2.mdb") Then
            MPrincipal.pachDBnew = MPrincipal.path & "\BDRecdCump2.mdb"

            ControlBD2 = New ControlBD2(conexionBD2)
            Me.ControlBD2.ShowDialog()

            Select Case MPrincipal.estadoBD2
                Case 1
                    estado_actual21.ForeColor = Color.DarkRed
                    estado_actual22.ForeColor = Color.Green
                    estado_actual23.ForeColor = Color.Green
                    estado_actual24.ForeColor = Color.Green
                    estado_actual25.ForeColor = Color.DarkOrange

                    estado_actual21.Text = "- Database: ok"
                    estado_actual22.Text = "- Automatically detected."
                    estado_actual23.Text = "- Checked and OK."
                    estado_actual24.Text = "- Ready to copy data."
                    estado_actual25.Text = "- OK"
                    ' Accepts the destination without looking at N_entradas2.
                    conf_copiar_b = True
                    If conf_copiar_a = True And conf_copiar_b = True Then
                        btncopiar.Enabled = True
                    Else
                        btncopiar.Enabled = False
                    End If
                Case 2
                    estado_actual21.ForeColor = Color.DarkRed
                    estado_actual22.ForeColor = Color.Red
                    estado_actual23.ForeColor = Color.Red
                    estado_actual24.ForeColor = Color.Red
                    estado_actual25.ForeColor = Color.Red

                    estado_actual21.Text = "- Database: damaged / incompatible / corrupted."
                    estado_actual22.Text = "- WARNING! Database is:"
                    estado_actual23.Text = "- damaged, incompatible or corrupted."
                    estado_actual24.Text = "- ERROR!!!"
                    estado_actual25.Text = "- ERROR!!!"

                    ' The count is replaced by a dash, as in the Spanish version.
                    MPrincipal.N_entradas2 = " - "
                    conf_copiar_b = False
                    If conf_copiar_a = True And conf_copiar_b = True Then
                        btncopiar.Enabled = True
                    Else
                        btncopiar.Enabled = False
                    End If
            End Select

        Else
            ' Not-found branch: the user must use the browse button, and the copy stays blocked.
            estado_actual21.ForeColor = Color.DarkRed
            estado_actual22.ForeColor = Color.Red
            estado_actual23.ForeColor = Color.Red
            estado_actual24.ForeColor = Color.Black
            estado_actual25.ForeColor = Color.Black

            estado_actual21.Text = "- Database: not found."
            estado_actual22.Text = "- Database not detected automatically."
            estado_actual23.Text = "- You must select it manually."
            estado_actual24.Text = "- Click '. . .' to search database file."
            estado_actual25.Text = "- "
            conf_copiar_b = False
            If conf_copiar_a = True And conf_copiar_b = True Then
                btncopiar.Enabled = True
            Else
                btncopiar.Enabled = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Reports on the destination after a manual pick or a copy, once pach_manual_BD2 has already
    ''' run ControlBD2. It looks up no file, so it has no not-found branch, and only states 1 and 2
    ''' change anything.
    ''' </summary>
    Public Sub Idioma_008()

        Select Case MPrincipal.estadoBD2
            Case 1
                estado_actual21.ForeColor = Color.DarkRed
                estado_actual22.ForeColor = Color.Green
                estado_actual23.ForeColor = Color.Green
                estado_actual24.ForeColor = Color.Green
                estado_actual25.ForeColor = Color.DarkOrange

                estado_actual21.Text = "- Base de datos: ok"
                estado_actual22.Text = "- Detectada automaticamente."
                estado_actual23.Text = "- Comprobada y Correcta."
                estado_actual24.Text = "- Preparada para realizar el volcado de datos."
                estado_actual25.Text = "- OK"
                ' Marks the destination ready. Example: with conf_copiar_a True, the button is
                ' enabled here.
                conf_copiar_b = True
                If conf_copiar_a = True And conf_copiar_b = True Then
                    btncopiar.Enabled = True
                Else
                    btncopiar.Enabled = False
                End If
            ' A damaged destination closes the gate and replaces the count with " - ".
            Case 2
                estado_actual21.ForeColor = Color.DarkRed
                estado_actual22.ForeColor = Color.Red
                estado_actual23.ForeColor = Color.Red
                estado_actual24.ForeColor = Color.Red
                estado_actual25.ForeColor = Color.Red

                estado_actual21.Text = "- Base de datos: defectuosa / corrupta / incompatible."
                estado_actual22.Text = "- ¡ATENCIÓN! La base de datos está :"
                estado_actual23.Text = "- defectuosa, es incompatible o está corrupta."
                estado_actual24.Text = "- ¡¡¡ERROR!!!"
                estado_actual25.Text = "- ¡¡¡ERROR!!!"

                MPrincipal.N_entradas2 = " - "
                conf_copiar_b = False
                If conf_copiar_a = True And conf_copiar_b = True Then
                    btncopiar.Enabled = True
                Else
                    btncopiar.Enabled = False
                End If

        End Select
    End Sub

    ''' <summary>
    ''' English twin of Idioma_008, with the same two states and flag updates.
    ''' </summary>
    Public Sub Idioma_009()

        Select Case MPrincipal.estadoBD2
            Case 1
                estado_actual21.ForeColor = Color.DarkRed
                estado_actual22.ForeColor = Color.Green
                estado_actual23.ForeColor = Color.Green
                estado_actual24.ForeColor = Color.Green
                estado_actual25.ForeColor = Color.DarkOrange

                estado_actual21.Text = "- Database: ok"
                estado_actual22.Text = "- Automatically detected."
                estado_actual23.Text = "- Checked and OK."
                estado_actual24.Text = "- Ready to copy data."
                estado_actual25.Text = "- OK"
                ' Marks the destination ready; the button also needs conf_copiar_a.
                conf_copiar_b = True
                If conf_copiar_a = True And conf_copiar_b = True Then
                    btncopiar.Enabled = True
                Else
                    btncopiar.Enabled = False
                End If
            Case 2
                estado_actual21.ForeColor = Color.DarkRed
                estado_actual22.ForeColor = Color.Red
                estado_actual23.ForeColor = Color.Red
                estado_actual24.ForeColor = Color.Red
                estado_actual25.ForeColor = Color.Red

                estado_actual21.Text = "- Database: damaged / incompatible / corrupted."
                estado_actual22.Text = "- WARNING! Database is:"
                estado_actual23.Text = "- damaged, incompatible or corrupted."
                estado_actual24.Text = "- ERROR!!!"
                estado_actual25.Text = "- ERROR!!!"

                ' Dash placeholder, printed by the Idioma_001 call that follows.
                MPrincipal.N_entradas2 = " - "
                conf_copiar_b = False
                If conf_copiar_a = True And conf_copiar_b = True Then
                    btncopiar.Enabled = True
                Else
                    btncopiar.Enabled = False
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Only relabels btncopiar once the copy is done; btncopiar_Click sets its colour and
    ''' Opcionbtncopiar. For NIdioma other than 1 or 2 the button keeps its previous text.
    ''' </summary>
    Public Sub Idioma_009_2()
        Select Case MPrincipal.NIdioma
            Case 1
                btncopiar.Text = "Cerrar"
            Case 2
                btncopiar.Text = "Exit"
        End Select
    End Sub

End Class

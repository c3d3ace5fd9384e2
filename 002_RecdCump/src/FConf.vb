' Shows and edits the application's settings and the record counts per language of the Access
' database. On load, an OleDb adapter reads every row of the Fechas table, and the rows are
' counted by their Nidioma value. The controls are then filled from the shared values in
' MPrincipal and given their text in the current language. When the form is accepted, the chosen
' values are written back to MPrincipal, ActualizarValores is raised and the form closes. The
' delete buttons each ask for confirmation, hand the work to a hidden FListadoTotalEditado sharing
' the same connection, then zero their counters, redraw the counts and may raise
' ActualizarListado.
Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' Settings window driven by the shared MPrincipal values; it reads them in the Load region and
''' writes them only from the Aceptar region, so closing the form any other way leaves MPrincipal as
''' it was.
''' </summary>
Public Class FConf

    'Evento para actualizar los datos de la ventana principal, sin tener que recargar:
    Public Event ActualizarValores()
    'Evento para actualizar la ventana del Listado sin recargar:
    Public Event ActualizarListado()
    'Formulario usado para eliminar registros:
    Private WithEvents FListadoTotalEditado As FListadoTotalEditado
    'Variables que solo se usan de la vetana listado:
    'Conexión a la Base de Datos Access:
    Private miConexionBD As OleDbConnection
    'Adapatdor de la Base de Datos access:
    Private AdapterListado As New OleDbDataAdapter
    'Crea una almacen de DataSet:
    Private DataListado As New DataSet("Listado")
    'Consutla para el adapaptador del Listado:
    Private QueryListado As String = "SELECT * FROM Fechas"
    ''' <summary>
    ''' Loop index used by CalculaTotalEntradas. The counters declared below are filled by that loop
    ''' and lowered only by the delete handlers, which set them to zero.
    ''' </summary>
    Private i As Integer
    'Almacena el número de registros espanyoles:
    Private regESP As Integer
    'Almacena el número de registros valencianos
    Private regVAL As Integer
    'Almacena el número de registros ingleses
    Private regENG As Integer
    'Almacena el total de registros
    Private regTotal As Integer
    'Guarda la conexion base de datos que se le pase por argumento
    Public Property ConexionBD() As OleDbConnection
        Get
            ' The connection received by the constructor; both the adapter's select command and
            ' every FListadoTotalEditado created for deletion use this same object.
            Return Me.miConexionBD
        End Get
        Set(ByVal Conexion As OleDbConnection)
            ' Only the reference is stored, so opening, closing and disposing the connection stay
            ' with whoever created it.
            Me.miConexionBD = Conexion
        End Set
    End Property
    'Constructor maneja las conexiones y adaptadores con la base de datos access:
    Public Sub New(ByRef BaseDatos As OleDbConnection)
        ' Esta llamada es exigida por el diseñador.
        InitializeComponent()
        ' Establecemos la base de datos a la base de datos default:
        ConexionBD = BaseDatos
    End Sub
#Region "Carga"
    ''' <summary>
    ''' Order matters here: Fill must run before CalculaTotalEntradas because the count reads the
    ''' table that Fill creates, and MostrarEntradas runs last so the counts are set before the
    ''' labels and delete buttons use them. Fill opens the connection itself if it is closed and
    ''' closes it again afterwards.
    ''' </summary>
    Private Sub FConf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Carga el comando que se le va a pasar al adaptador para que lo ejecute:
        AdapterListado.SelectCommand = New System.Data.OleDb.OleDbCommand(QueryListado, ConexionBD)
        'Carga el Adaptador con el DataSet:
        AdapterListado.Fill(DataListado)
        'Calculamos las entradas:
        CalculaTotalEntradas()
        'Obtiene la ruta de la base de datos:
        txbRBD.Text = MPrincipal.path & "\BDRecdCump2.mdb"

        'Idioma:
        Idioma_029()

        'Carga los datos:
        P_IntervaloMensajesL()
        ' Each loader copies one MPrincipal setting into its controls. They run after Idioma_029
        ' and change only values and enabled or visible states, so the captions set there stay in
        ' place.
        P_SonidosL()
        P_IdiomasL()
        P_FormatFechaL()
        P_MostrarFechaL()

        'Muestra el total de entradas de la BD:
        MostrarEntradas()

    End Sub
    ''' <summary>
    ''' Counts the rows of the first DataSet table by Nidioma: 1 adds to regESP, 2 to regVAL and 3
    ''' to regENG. For rows with Nidioma 1, 1, 3 and DBNull, the result is regESP = 2, regVAL = 0
    ''' and regENG = 1. The counters are added to, never reset here, so each call after the first
    ''' adds the same rows again; Load is the only caller shown, and it runs while they are zero.
    ''' </summary>
    Public Sub CalculaTotalEntradas()
        'Almacena el numero total de registros:
        Dim RowsS() As DataRow = DataListado.Tables(0).Select()
        Dim RowFrom As DataRow
        'Cuando se encuentra con un valor nulo el número de mensaje se pone a cero, para qeu no salte un error.
        Dim NMensaje As Integer
        ' On an empty table GetUpperBound(0) is -1, so the loop body never runs and all counters
        ' stay at zero.
        For i = 0 To RowsS.GetUpperBound(0)
            RowFrom = RowsS(i)
            ' IIf evaluates both branches, but reading a DBNull field does not throw; only
            ' CInt(DBNull) would, which is why the null case becomes 0 before the conversion.
            NMensaje = CInt(IIf(IsDBNull(RowFrom("Nidioma")), 0, RowFrom("Nidioma")))
            'Carga los valores de los registros de idiomas:
            If NMensaje = 1 Then regESP += 1
            If NMensaje = 2 Then regVAL += 1
            If NMensaje = 3 Then regENG += 1
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the total from the three counters, writes the count labels, and enables each delete
    ''' button only when its count is above zero. With regESP = 2, regVAL = 0 and regENG = 1, the
    ''' total is 3, and every button except the one for regVAL is enabled.
    ''' </summary>
    Public Sub MostrarEntradas()
        'Muestra el número total de registros:
        regTotal = regESP + regVAL + regENG
        ' regTotal is set first, but Idioma_029_6 only writes the three per-language labels, so
        ' that call could go before or after the sum.
        Idioma_029_6()
        ' If NIdioma is outside 1 to 3, lbltotalreg keeps whatever text it had before.
        Select Case MPrincipal.NIdioma
            Case 1
                lbltotalreg.Text = "+ Total registros: " & regTotal
            Case 2
                lbltotalreg.Text = "+ Total registres: " & regTotal
            Case 3
                lbltotalreg.Text = "+ Total registers: " & regTotal
        End Select
        'Habilita o descahilita el botón de eliminar dependiendo si hay o hay más de un registro:
        Select Case regESP
            ' Counters never go below zero in this code, so the <= 0 branch amounts to "no rows";
            ' this keeps a delete button from acting on a language with nothing to remove.
            Case Is <= 0
                btnregESP.Enabled = False
            Case Is > 0
                btnregESP.Enabled = True
        End Select
        Select Case regVAL
            Case Is <= 0
                btnregVAL.Enabled = False
            Case Is > 0
                btnregVAL.Enabled = True
        End Select
        Select Case regENG
            Case Is <= 0
                btnregENG.Enabled = False
            Case Is > 0
                btnregENG.Enabled = True
        End Select
        Select Case regTotal
            Case Is <= 0
                btntotalreg.Enabled = False
            Case Is > 0
                btntotalreg.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Tiempo1 1, 2 or 3 checks the 1, 2 or 3 day radio button. A value outside that range checks
    ''' none of them, and P_IntervaloMensajesA then leaves Tiempo1 unchanged on save.
    ''' </summary>
    Public Sub P_IntervaloMensajesL()
        Select Case MPrincipal.Tiempo1
            Case 1
                RadioButton1.Checked = True
            Case 2
                RadioButton2.Checked = True
            Case 3
                RadioButton3.Checked = True
        End Select

        ' Tiempo2 uses 2, 3 and 4, the hour counts of RadioButton4 to RadioButton6, not 1 to 3
        ' like Tiempo1.
        Select Case MPrincipal.Tiempo2
            Case 2
                RadioButton4.Checked = True
            Case 3
                RadioButton5.Checked = True
            Case 4
                RadioButton6.Checked = True
        End Select

    End Sub
    ''' <summary>
    ''' Copies the two sound states and paths into their controls, then enables the path box, play
    ''' button and browse button of each sound only when its state is "On".
    ''' </summary>
    Public Sub P_SonidosL()
        'Sonidos previo a la fecha:
        cmbestadopre.Text = MPrincipal.EstadoSonidopre
        txbrutapre.Text = MPrincipal.pathSonidopre
        'Sonidos del día de la fecha:
        cmbestadodf.Text = MPrincipal.EstadoSonidodf
        txbrutadf.Text = MPrincipal.pathSonidodf

        'Actualiza estado del sonido previo a la fecha:
        Select Case MPrincipal.EstadoSonidopre
            ' Setting a combo's Text raises its TextChanged handler only if the text really
            ' changes. The explicit Select makes sure the enabled states match even when the text
            ' was already equal and no event fired. A state other than "On" or "Off" changes no
            ' enabled state.
            Case "On"
                txbrutapre.Enabled = True
                btnplaypre.Enabled = True
                btnexaminar1.Enabled = True
            Case "Off"
                txbrutapre.Enabled = False
                btnplaypre.Enabled = False
                btnexaminar1.Enabled = False
        End Select

        'Actualiza estado del sonido del día de la fecha:
        Select Case MPrincipal.EstadoSonidodf
            Case "On"
                txbrutadf.Enabled = True
                btnplaydf.Enabled = True
                btnexaminar2.Enabled = True
            Case "Off"
                txbrutadf.Enabled = False
                btnplaydf.Enabled = False
                btnexaminar2.Enabled = False
        End Select
    End Sub
    ''' <summary>
    ''' Chooses the combo text and flag pictures for the current NIdioma. The Valencià case shows
    ''' two pictures at once, pbbanderaespañaP and pbbanderavalenciano.
    ''' </summary>
    Public Sub P_IdiomasL()
        Select Case MPrincipal.NIdioma
            Case 1
                ' The combo text must match exactly the strings tested in P_IdiomasA and
                ' cmbidioma_TextChanged. Setting it here raises cmbidioma_TextChanged when the
                ' text differs, and that handler is the only one that sets Label11's visibility.
                cmbidioma.Text = "Español (España)"
                pbbanderaespaña.Visible = True
                pbbanderaenglish.Visible = False
                pbbanderaespañaP.Visible = False
                pbbanderavalenciano.Visible = False
            Case 2
                cmbidioma.Text = "Valencià"
                pbbanderaespaña.Visible = False
                pbbanderaenglish.Visible = False
                pbbanderaespañaP.Visible = True
                pbbanderavalenciano.Visible = True
            Case 3
                cmbidioma.Text = "English*"
                pbbanderaenglish.Visible = True
                pbbanderaespaña.Visible = False
                pbbanderaespañaP.Visible = False
                pbbanderavalenciano.Visible = False
        End Select
    End Sub
    ''' <summary>
    ''' FormatF 1 checks the mm/dd radio button and 2 checks the dd/mm one; any other value leaves
    ''' both as the designer set them.
    ''' </summary>
    Public Sub P_FormatFechaL()
        If MPrincipal.FormatF = 1 Then
            rbtFUSA.Checked = True
        End If
        If MPrincipal.FormatF = 2 Then
            rbtFUK.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' MostrarFechas 1 shows only the current language's dates and 2 shows all languages, following
    ''' the captions set in Idioma_029.
    ''' </summary>
    Public Sub P_MostrarFechaL()
        If MPrincipal.MostrarFechas = 1 Then
            rbtidiomaact.Checked = True
        End If
        If MPrincipal.MostrarFechas = 2 Then
            rbtidiomatodo.Checked = True
        End If
    End Sub
#End Region
#Region "Aceptar"
    ''' <summary>
    ''' Writes every setting back to MPrincipal before raising ActualizarValores, so handlers of
    ''' that event already read the new values; the form closes only after those handlers return.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        P_IntervaloMensajesA()
        P_SonidosA()
        P_IdiomasA()
        P_FormatFechaA()
        P_MostrarFechaA()

        'Actualizar formulario sin recargar:
        RaiseEvent ActualizarValores()

        'Cierra el formulario de configuración:
        Me.Close()

    End Sub
    ''' <summary>
    ''' Each radio button maps back to the same number P_IntervaloMensajesL read from: RadioButton1
    ''' to 3 become Tiempo1 1 to 3, and RadioButton4 to 6 become Tiempo2 2 to 4. If no button in a
    ''' group is checked, that value is left as it was.
    ''' </summary>
    Public Sub P_IntervaloMensajesA()
        If RadioButton1.Checked = True Then
            MPrincipal.Tiempo1 = 1
        End If
        If RadioButton2.Checked = True Then
            MPrincipal.Tiempo1 = 2
        End If
        If RadioButton3.Checked = True Then
            MPrincipal.Tiempo1 = 3
        End If

        ' Tiempo2 is written with the hour count itself, for example RadioButton5 gives 3.
        If RadioButton4.Checked = True Then
            MPrincipal.Tiempo2 = 2
        End If
        If RadioButton5.Checked = True Then
            MPrincipal.Tiempo2 = 3
        End If
        If RadioButton6.Checked = True Then
            MPrincipal.Tiempo2 = 4
        End If
    End Sub
    ''' <summary>
    ''' The states are copied only when the combo holds exactly "On" or "Off", so any other typed
    ''' text keeps the previous state.
    ''' </summary>
    Public Sub P_SonidosA()
        'Sonido previo:
        Select Case cmbestadopre.Text
            Case "On"
                MPrincipal.EstadoSonidopre = "On"
            Case "Off"
                MPrincipal.EstadoSonidopre = "Off"
        End Select
        ' The path is always copied, even while its controls are disabled because the sound is
        ' off, so an edited path is kept for later.
        MPrincipal.pathSonidopre = txbrutapre.Text
        'Sonido día de la fecha:
        Select Case cmbestadodf.Text
            Case "On"
                MPrincipal.EstadoSonidodf = "On"
            Case "Off"
                MPrincipal.EstadoSonidodf = "Off"
        End Select
        MPrincipal.pathSonidodf = txbrutadf.Text
    End Sub
    ''' <summary>
    ''' Combo text not equal to one of the three exact captions leaves NIdioma unchanged.
    ''' </summary>
    Public Sub P_IdiomasA()
        Select Case cmbidioma.Text
            Case "Español (España)"
                MPrincipal.NIdioma = 1
            Case "Valencià"
                MPrincipal.NIdioma = 2
            Case "English*"
                MPrincipal.NIdioma = 3
        End Select
    End Sub
    ''' <summary>
    ''' If neither radio button is checked, FormatF keeps its previous value.
    ''' </summary>
    Public Sub P_FormatFechaA()
        If rbtFUSA.Checked = True Then
            MPrincipal.FormatF = 1
        End If
        If rbtFUK.Checked = True Then
            MPrincipal.FormatF = 2
        End If
    End Sub
    ''' <summary>
    ''' Same rule as P_FormatFechaA: with neither option checked, MostrarFechas stays as it was.
    ''' </summary>
    Public Sub P_MostrarFechaA()
        If rbtidiomaact.Checked = True Then
            MPrincipal.MostrarFechas = 1
        End If
        If rbtidiomatodo.Checked = True Then
            MPrincipal.MostrarFechas = 2
        End If
    End Sub
#End Region
#Region "Reproduce sonido:"
    ''' <summary>
    ''' Plays the file named in the text box in the background, so the form stays responsive. Any
    ''' exception from Play, for example with an empty or missing path, is caught and nothing is
    ''' shown to the user.
    ''' </summary>
    Private Sub btnplaypre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnplaypre.Click
        Try
            My.Computer.Audio.Play(txbrutapre.Text, AudioPlayMode.Background)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same as btnplaypre_Click, but for the day-of-date sound path.
    ''' </summary>
    Private Sub btnplaydf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnplaydf.Click
        Try
            My.Computer.Audio.Play(txbrutadf.Text, AudioPlayMode.Background)
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "Examinador de sonidos:"
    ''' <summary>
    ''' Lets the user pick a WAV file for the pre-date sound. The dialog starts in MPrincipal.path,
    ''' and only the chosen file name is stored in the text box, not the file's contents.
    ''' </summary>
    Private Sub btnexaminar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexaminar1.Click
        'Variable:
        Dim fstream As Stream
        Dim openFileDialog1 As New OpenFileDialog
        openFileDialog1.InitialDirectory = MPrincipal.path
        openFileDialog1.Filter = "wav files (*.wav)|*.wav"
        openFileDialog1.FilterIndex = 2
        ' RestoreDirectory puts the process's current directory back after the dialog closes, so
        ' relative paths used elsewhere are not moved by browsing.
        openFileDialog1.RestoreDirectory = True
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            ' OpenFile opens the chosen file for reading, which confirms it can be opened before
            ' its name is accepted. The stream is closed right away because only the path is kept.
            fstream = openFileDialog1.OpenFile()
            If (fstream IsNot Nothing) Then
                txbrutapre.Text = openFileDialog1.FileName
                fstream.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as btnexaminar1_Click, but the chosen path goes to the day-of-date sound box.
    ''' </summary>
    Private Sub btnexaminar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexaminar2.Click
        'Variable:
        Dim fstream As Stream
        Dim openFileDialog1 As New OpenFileDialog
        openFileDialog1.InitialDirectory = MPrincipal.path
        openFileDialog1.Filter = "wav files (*.wav)|*.wav"
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            fstream = openFileDialog1.OpenFile()
            If (fstream IsNot Nothing) Then
                txbrutadf.Text = openFileDialog1.FileName
                fstream.Close()
            End If
        End If
    End Sub
#End Region
#Region "Cambio de estado de sonidos:"
    ''' <summary>
    ''' Keeps the pre-date path, play and browse controls in step with the combo as the user changes
    ''' it, using the same rule P_SonidosL applies on load.
    ''' </summary>
    Private Sub cmbestadopre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbestadopre.TextChanged
        Select Case cmbestadopre.Text
            Case "On"
                txbrutapre.Enabled = True
                btnplaypre.Enabled = True
                btnexaminar1.Enabled = True
            Case "Off"
                txbrutapre.Enabled = False
                btnplaypre.Enabled = False
                btnexaminar1.Enabled = False
        End Select
    End Sub
    ''' <summary>
    ''' Same rule as cmbestadopre_TextChanged, for the day-of-date sound controls.
    ''' </summary>
    Private Sub cmbestadodf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbestadodf.TextChanged
        Select Case cmbestadodf.Text
            Case "On"
                txbrutadf.Enabled = True
                btnplaydf.Enabled = True
                btnexaminar2.Enabled = True
            Case "Off"
                txbrutadf.Enabled = False
                btnplaydf.Enabled = False
                btnexaminar2.Enabled = False
        End Select
    End Sub
#End Region
#Region "Cambio imágenes banderas"
    ''' <summary>
    ''' Shows the flags for the chosen language while the user changes the combo. Label11, whose
    ''' text Idioma_029 sets only in the English case, is made visible only for "English*".
    ''' </summary>
    Private Sub cmbidioma_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbidioma.TextChanged
        Select Case cmbidioma.Text
            Case "Español (España)"
                pbbanderaespaña.Visible = True
                pbbanderaenglish.Visible = False
                pbbanderaespañaP.Visible = False
                pbbanderavalenciano.Visible = False
                Label11.Visible = False
            Case "Valencià"
                pbbanderaespaña.Visible = False
                pbbanderaenglish.Visible = False
                pbbanderaespañaP.Visible = True
                pbbanderavalenciano.Visible = True
                Label11.Visible = False
            Case "English*"
                pbbanderaenglish.Visible = True
                pbbanderaespaña.Visible = False
                pbbanderaespañaP.Visible = False
                pbbanderavalenciano.Visible = False
                Label11.Visible = True
        End Select
    End Sub
#End Region
#Region "Borrado:"
    ''' <summary>
    ''' The form is disabled while the confirmation and deletion run, and enabled again when
    ''' Idioma_029_2 returns, whether the user said yes or no.
    ''' </summary>
    Private Sub btnregESP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnregESP.Click
        'Deshabilita la ventana hasta que se de a aceptar el aviso:
        Me.Enabled = False
        ' Idioma_029_2 runs modal message boxes, so the next line does not run until the question,
        ' and any deletion, has finished.
        Idioma_029_2()
        'Habilita el formulario una vez se ha respondido a la pregunta:
        Me.Enabled = True
    End Sub
    Private Sub btnregVAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnregVAL.Click
        'Deshabilita la ventana hasta que se de a aceptar el aviso:
        Me.Enabled = False
        Idioma_029_3()
        'Habilita el formulario una vez se ha respondido a la pregunta:
        Me.Enabled = True
    End Sub
    Private Sub btnregENG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnregENG.Click
        'Deshabilita la ventana hasta que se de a aceptar el aviso:
        Me.Enabled = False
        Idioma_029_4()
        'Habilita el formulario una vez se ha respondido a la pregunta:
        Me.Enabled = True
    End Sub
    Private Sub btntotalreg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntotalreg.Click
        'Deshabilita la ventana hasta que se de a aceptar el aviso:
        Me.Enabled = False
        Idioma_029_5()
        'Habilita el formulario una vez se ha respondido a la pregunta:
        Me.Enabled = True
    End Sub
#End Region

    ''' <summary>
    ''' Clicking the read-only style path box selects all its text so it can be copied in one step.
    ''' </summary>
    Private Sub txbRBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbRBD.Click
        txbRBD.SelectAll()
    End Sub

    ''' <summary>
    ''' Sets every caption and button text of the form in the language given by NIdioma 1, 2 or 3.
    ''' Any other value leaves the designer's texts in place. It does not touch the count labels,
    ''' which MostrarEntradas and Idioma_029_6 write.
    ''' </summary>
    Public Sub Idioma_029()
        Select Case MPrincipal.NIdioma
            Case 1
                Me.Text = "Configuración:"
                TabPage1.Text = "Intervalo de mensajes"
                lbltitulo1.Text = "+ Intervalo del mensaje de aviso:"
                Label2.Text = "- Antes de la fecha:"
                GroupBox1.Text = "Avisar, ¿Con cuantos días de antelación?"
                RadioButton1.Text = "1 día"
                RadioButton2.Text = "2 días"
                RadioButton3.Text = "3 días"
                Label5.Text = "(Se avisa una vez al día)"

                Label3.Text = "- El día de la fecha:"
                GroupBox2.Text = "Avisar, ¿Cada cuantas horas?"
                RadioButton4.Text = "2 horas"
                RadioButton5.Text = "3 horas"
                RadioButton6.Text = "4 horas"

                TabPage2.Text = "Sonidos"
                lbltitulo2.Text = "+ Avisos con sonido:"
                Label9.Text = "(Solo sonidos WAV)"

                Label7.Text = "- Mensajes previo fecha:"
                Label8.Text = "- Mensajes día fecha:"

                TabPage3.Text = "Idiomas"
                lbltitulo3.Text = "+ Selecciona idioma:"
                lblImp1.Text = "- Nota 1: Las fechas guardas para cada idioma son independientes."
                lblImp2.Text = "- Nota 2: Al cambiar de idioma es necesario recargar de nuevo la base de datos, por lo tanto se cerrará la aplicación y deberás iniciarla manualmente."

                TabPage4.Text = "Formato de fecha"
                lbltitulo4.Text = "+ Selecciona formato de fecha:"
                rbtFUSA.Text = "Formato: mm / dd / aaaa"
                rbtFUK.Text = "Formato: dd / mm / aaaa"
                Label10.Text = "(Opción solo disponible con el idioma inglés.)"

                TabPage5.Text = "Mostrar fecha"
                lbltitulo5.Text = "+ Selecciona:"
                rbtidiomaact.Text = "Mostrar solo las fechas del idioma actual. (Recomendado)"
                rbtidiomatodo.Text = "Mostrar las fechas de todos los idiomas."
                lblnotamf.Text = "- NOTA: Este cambio se podrá visualizar en: Editar 'Lista de fechas...'"

                TabPage6.Text = "Base de datos"
                lbltitulo6.Text = "+ Opciones base de datos:"
                lblRBD.Text = "- Ruta de la base de datos:"
                ' The version shown is MPrincipal.VersionBD as it is at load; the status text "OK"
                ' is fixed and comes from no check in this code.
                lblVBD.Text = "- Versión de la base de datos: " & MPrincipal.VersionBD
                lblBDestado.Text = "Estado BD: OK"
                lblnreg.Text = "- Número de registros:"

                btnregESP.Text = "Eliminar registros español"
                btnregVAL.Text = "Eliminar registros valenciano"
                btnregENG.Text = "Eliminar registros inglés"
                btntotalreg.Text = "Eliminar todo"
                btnAceptar.Text = "Guardar"

            Case 2
                Me.Text = "Configuració:"
                TabPage1.Text = "Interval de missatges"
                lbltitulo1.Text = "+ Interval del missatge d'avís:"
                Label2.Text = "- Abans de la data:"
                GroupBox1.Text = "Avisar, amb quants dies d'antelació?"
                RadioButton1.Text = "1 dia"
                RadioButton2.Text = "2 dies"
                RadioButton3.Text = "3 dies"
                Label5.Text = "(S'avisa una vegada al dia)"

                Label3.Text = "- El dia de la data:"
                GroupBox2.Text = "Avisar, amb quantes hores?"
                RadioButton4.Text = "2 hores"
                RadioButton5.Text = "3 hores"
                RadioButton6.Text = "4 hores"

                TabPage2.Text = "So"
                lbltitulo2.Text = "+ Avisos amb so:"
                Label9.Text = "(Només sons WAV)"

                Label7.Text = "- Missatges previ data:"
                Label8.Text = "- Missatges dia data:"

                TabPage3.Text = "Lenguages"
                lbltitulo3.Text = "+ Selecciona lenguage:"
                lblImp1.Text = "Nota 1: Les dates guardes per a cada idioma són independents."
                lblImp2.Text = "Nota 2: Al canviar d'idioma és necessari recarregar novament la base de dades, per tant es tancarà l'aplicació i hauràs d'iniciar-la manualment."

                TabPage4.Text = "Format de data"
                lbltitulo4.Text = "+ Selecciona format de data:"
                rbtFUSA.Text = "Format: mm / dd / aaaa"
                rbtFUK.Text = "Format: dd / mm / aaaa"
                Label10.Text = "(Opció només disponible amb l'idioma anglés.)"

                TabPage5.Text = "Mostrar data"
                lbltitulo5.Text = "+ Selecciona:"
                rbtidiomaact.Text = "Mostrar només les dates de l'idioma actual. (Recomanat)"
                rbtidiomatodo.Text = "Mostrar les dates de tots els idiomes."
                lblnotamf.Text = "- NOTA: Este canvi es podrà visualitzar en: Editar 'Llista de dates...'"

                TabPage6.Text = "Base de dades"
                lbltitulo6.Text = "+ Opcions base de dades:"
                lblRBD.Text = "- Ruta de la base de dades:"
                lblVBD.Text = "- Versió de la base de dades: " & MPrincipal.VersionBD
                lblBDestado.Text = "- Estat BD: OK"
                lblnreg.Text = "- Nombre de registres:"

                btnregESP.Text = "Eliminar registres espanyol"
                btnregVAL.Text = "Eliminar registres valencià"
                btnregENG.Text = "Eliminar registres anglès"
                btntotalreg.Text = "Eliminar tot"
                btnAceptar.Text = "D'acord"

            Case 3
                Me.Text = "Configuration:"
                TabPage1.Text = "Messages intervals"
                lbltitulo1.Text = "+ Notification message intervals:"
                Label2.Text = "- Before target date:"
                GroupBox1.Text = "Notify, how many days before?"
                RadioButton1.Text = "1 day"
                RadioButton2.Text = "2 days"
                RadioButton3.Text = "3 days"
                Label5.Text = "(Only one message a day)"

                Label3.Text = "- Target date's day:"
                GroupBox2.Text = "Notify, how many hours gap?"
                RadioButton4.Text = "2 hours"
                RadioButton5.Text = "3 hours"
                RadioButton6.Text = "4 hours"

                TabPage2.Text = "Sounds"
                lbltitulo2.Text = "+ Notify with sounds:"
                Label9.Text = "(WAV sounds only)"

                Label7.Text = "- Messages before target date:"
                Label8.Text = "- Messages on target date:"

                TabPage3.Text = "Languages"
                lbltitulo3.Text = "+ Select language:"
                ' Only this English case gives Label11 a text; cmbidioma_TextChanged shows the
                ' label only when English is selected.
                Label11.Text = "*(Date format is now enabled)"
                lblImp1.Text = "Note 1: Saved birthdates for each language are independent."
                lblImp2.Text = "Note 2: When you change the language you will have to reload the database: the program will be closed and you will have to run it manually."

                TabPage4.Text = "Date format"
                lbltitulo4.Text = "+ Select date format:"
                rbtFUSA.Text = "Format: mm / dd / yyyy"
                rbtFUK.Text = "Format: dd / mm / yyyy"
                Label10.Text = "(Option only available in english language.)"

                TabPage5.Text = "Show birthdate"
                lbltitulo5.Text = "+ Select:"
                rbtidiomaact.Text = "Show current language birthdates only (Recommended)"
                rbtidiomatodo.Text = "Show all languages birthdates."
                lblnotamf.Text = "- Note: This change will be applied to: Edit 'List of birthdates...'"

                TabPage6.Text = "Database"
                lbltitulo6.Text = "+ Database options:"
                lblRBD.Text = "- Database path:"
                lblVBD.Text = "- Database version: " & MPrincipal.VersionBD
                lblBDestado.Text = "- State DB: OK"
                lblnreg.Text = "- Number of registers:"

                btnregESP.Text = "Remove spanish registers"
                btnregVAL.Text = "Remove valenciano registers"
                btnregENG.Text = "Remove english registers"
                btntotalreg.Text = "Remove all"
                btnAceptar.Text = "Save"
        End Select
    End Sub


    ''' <summary>
    ''' Writes the total label with a "-" prefix and no space before the number, unlike
    ''' MostrarEntradas, which uses "+" and a space. No caller of it appears here.
    ''' </summary>
    Public Sub Idioma_029_1()
        Select Case MPrincipal.NIdioma
            Case 1
                lbltotalreg.Text = "- Total registros:" & regTotal
            Case 2
                lbltotalreg.Text = "- Total registres:" & regTotal
            Case 3
                lbltotalreg.Text = "- Total registers:" & regTotal
        End Select
    End Sub
    ''' <summary>
    ''' Confirms and then deletes through FListadoTotalEditado.EliminarregESP. The three language
    ''' cases differ only in the dialog and success texts. Nothing changes on "No", and counters and
    ''' buttons are updated only after the call returns.
    ''' </summary>
    Public Sub Idioma_029_2()
        Select Case MPrincipal.NIdioma
            Case 1
                ' MessageBoxOptions.DefaultDesktopOnly shows the box on the active desktop rather
                ' than tied to this form, which is why the caller disables the form itself during
                ' the question.
                If System.Windows.Forms.MessageBox.Show("¿Estas seguro? Se van a eliminar todos los registros del idioma 'español'.", "Confirma la eliminación:", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly) = DialogResult.Yes Then
                    'Creamos el formulario:
                    FListadoTotalEditado = New FListadoTotalEditado(ConexionBD)
                    'Se oculta lo más rado posible:
                    FListadoTotalEditado.Opacity = 0
                    ' A new FListadoTotalEditado is built on the same connection each time and
                    ' shown at zero opacity before the delete method is called on it; the field
                    ' keeps only the latest instance.
                    FListadoTotalEditado.Show()
                    'Llamada a la eliminapcion:
                    FListadoTotalEditado.EliminarregESP()
                    'Actualiza listado sin recargar:
                    If MPrincipal.NIdioma = 1 Then
                        ' The listing is refreshed only when Spanish, NIdioma 1, is the current
                        ' language. Here NIdioma is always 1 in this branch, so the event is
                        ' raised every time.
                        RaiseEvent ActualizarListado()
                    End If
                    ' The counter is set to zero directly instead of refilling DataListado, so the
                    ' counts now rest on the delete having removed every row with Nidioma 1.
                    regESP = 0
                    'Muestra el total de entradas de la BD:
                    MostrarEntradas()
                    MsgBox("¡Se ha completado la eliminación, con ÉXITO!")
                End If
            Case 2
                If System.Windows.Forms.MessageBox.Show("Estàs segur? Es van a eliminar tots els registres de l'idioma 'espanyol'.", "Confirma l'eliminació:", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly) = DialogResult.Yes Then
                    'Creamos el formulario:
                    FListadoTotalEditado = New FListadoTotalEditado(ConexionBD)
                    'Se oculta lo más rado posible:
                    FListadoTotalEditado.Opacity = 0
                    FListadoTotalEditado.Show()
                    'Llamada a la eliminapcion:
                    FListadoTotalEditado.EliminarregESP()
                    'Actualiza listado sin recargar:
                    If MPrincipal.NIdioma = 1 Then
                        ' In this branch NIdioma is 2, so this test never passes and
                        ' ActualizarListado is not raised for a Spanish delete made while Valencià
                        ' is active.
                        RaiseEvent ActualizarListado()
                    End If
                    regESP = 0
                    'Muestra el total de entradas de la BD:
                    MostrarEntradas()
                    MsgBox("S'ha completat l'eliminació, amb ÉXIT!")
                End If
            Case 3
                If System.Windows.Forms.MessageBox.Show("Are you sure? ALL 'spanish' registers will be removed.", "Confirm operation:", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly) = DialogResult.Yes Then
                    'Creamos el formulario:
                    FListadoTotalEditado = New FListadoTotalEditado(ConexionBD)
                    'Se oculta lo más rado posible:
                    FListadoTotalEditado.Opacity = 0
                    FListadoTotalEditado.Show()
                    'Llamada a la eliminapcion:
                    FListadoTotalEditado.EliminarregESP()
                    'Actualiza listado sin recargar:
                    If MPrincipal.NIdioma = 1 Then
                        RaiseEvent ActualizarListado()
                    End If
                    regESP = 0
                    'Muestra el total de entradas de la BD:
                    MostrarEntradas()
                    MsgBox("Deletion successfully completed!")
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same sequence as Idioma_029_2 for Nidioma 2, through EliminarregVAL; the refresh event
    ''' depends on NIdioma being 2.
    ''' </summary>
    Public Sub Idioma_029_3()
        Select Case MPrincipal.NIdioma
            Case 1
                If System.Windows.Forms.MessageBox.Show("¿Estas seguro? Se van a eliminar todos los registros del idioma 'valenciano'.", "Confirma la eliminación:", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly) = DialogResult.Yes Then
                    'Creamos el formulario:
                    FListadoTotalEditado = New FListadoTotalEditado(ConexionBD)
                    'Se oculta lo más rado posible:
                    FListadoTotalEditado.Opacity = 0
                    FListadoTotalEditado.Show()
                    'Llamada a la eliminapcion:
                    FListadoTotalEditado.EliminarregVAL()
                    'Actualiza listado sin recargar:
                    If MPrincipal.NIdioma = 2 Then
                        ' True only in the Valencià branch, since that is the only branch where
                        ' NIdioma equals 2.
                        RaiseEvent ActualizarListado()
                    End If
                    ' Only regVAL is zeroed; the other counters and regTotal are rebuilt by the
                    ' MostrarEntradas call below.
                    regVAL = 0
                    'Muestra el total de entradas de la BD:
                    MostrarEntradas()
                    MsgBox("¡Se ha completado la eliminación, con ÉXITO!")
                End If
            Case 2
                If System.Windows.Forms.MessageBox.Show("Estàs segur? Es van a eliminar tots els registres de l'idioma 'valencià'.", "Confirma l'eliminació:", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly) = DialogResult.Yes Then
                    'Creamos el formulario:
                    FListadoTotalEditado = New FListadoTotalEditado(ConexionBD)
                    'Se oculta lo más rado posible:
                    FListadoTotalEditado.Opacity = 0
                    FListadoTotalEditado.Show()
                    'Llamada a la eliminapcion:
                    FListadoTotalEditado.EliminarregVAL()
                    'Actualiza listado sin recargar:
                    If MPrincipal.NIdioma = 2 Then
                        RaiseEvent ActualizarListado()
                    End If
                    regVAL = 0
                    'Muestra el total de entradas de la BD:
                    MostrarEntradas()
                    MsgBox("S'ha completat l'eliminació, amb ÉXIT!")
                End If
            Case 3
                If System.Windows.Forms.MessageBox.Show("Are you sure? ALL 'valenciano' registers will be removed.", "Confirm operation:", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly) = DialogResult.Yes Then
                    'Creamos el formulario:
                    FListadoTotalEditado = New FListadoTotalEditado(ConexionBD)
                    'Se oculta lo más rado posible:
                    FListadoTotalEditado.Opacity = 0
                    FListadoTotalEditado.Show()
                    'Llamada a la eliminapcion:
                    FListadoTotalEditado.EliminarregVAL()
                    'Actualiza listado sin recargar:
                    If MPrincipal.NIdioma = 2 Then
                        RaiseEvent ActualizarListado()
                    End If
                    regVAL = 0
                    'Muestra el total de entradas de la BD:
                    MostrarEntradas()
                    MsgBox("Deletion successfully completed!")
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same sequence for Nidioma 3, through EliminarregENG; only the English branch raises the
    ''' refresh event.
    ''' </summary>
    Public Sub Idioma_029_4()
        Select Case MPrincipal.NIdioma
            Case 1
                If System.Windows.Forms.MessageBox.Show("¿Estas seguro? Se van a eliminar todos los registros del idioma 'inglés'.", "Confirma la eliminación", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly) = DialogResult.Yes Then
                    'Creamos el formulario:
                    FListadoTotalEditado = New FListadoTotalEditado(ConexionBD)
                    'Se oculta lo más rado posible:
                    FListadoTotalEditado.Opacity = 0
                    FListadoTotalEditado.Show()
                    'Llamada a la eliminapcion:
                    FListadoTotalEditado.EliminarregENG()
                    'Actualiza listado sin recargar:
                    If MPrincipal.NIdioma = 3 Then
                        ' NIdioma is 1 in this branch, so this test fails and ActualizarListado is
                        ' not raised.
                        RaiseEvent ActualizarListado()
                    End If
                    regENG = 0
                    'Muestra el total de entradas de la BD:
                    MostrarEntradas()
                    MsgBox("¡Se ha completado la eliminación, con ÉXITO!")
                End If
            Case 2
                If System.Windows.Forms.MessageBox.Show("Estàs segur? Es van a eliminar tots els registres de l'idioma 'anglès'.", "Confirma l'eliminació", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly) = DialogResult.Yes Then
                    'Creamos el formulario:
                    FListadoTotalEditado = New FListadoTotalEditado(ConexionBD)
                    'Se oculta lo más rado posible:
                    FListadoTotalEditado.Opacity = 0
                    FListadoTotalEditado.Show()
                    'Llamada a la eliminapcion:
                    FListadoTotalEditado.EliminarregENG()
                    'Actualiza listado sin recargar:
                    If MPrincipal.NIdioma = 3 Then
                        RaiseEvent ActualizarListado()
                    End If
                    regENG = 0
                    'Muestra el total de entradas de la BD:
                    MostrarEntradas()
                    MsgBox("S'ha completat l'eliminació, amb ÉXIT!")
                End If
            Case 3
                If System.Windows.Forms.MessageBox.Show("Are you sure? ALL 'english' registers will be removed.", "Confirm operation:", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly) = DialogResult.Yes Then
                    'Creamos el formulario:
                    FListadoTotalEditado = New FListadoTotalEditado(ConexionBD)
                    'Se oculta lo más rado posible:
                    FListadoTotalEditado.Opacity = 0
                    FListadoTotalEditado.Show()
                    'Llamada a la eliminapcion:
                    FListadoTotalEditado.EliminarregENG()
                    'Actualiza listado sin recargar:
                    If MPrincipal.NIdioma = 3 Then
                        RaiseEvent ActualizarListado()
                    End If
                    regENG = 0
                    'Muestra el total de entradas de la BD:
                    MostrarEntradas()
                    MsgBox("Deletion successfully completed!")
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Deletes through EliminarregTotal. Unlike the per-language deletes, ActualizarListado is
    ''' always raised, whatever language is current, and all three counters are zeroed, so
    ''' MostrarEntradas then disables every delete button.
    ''' </summary>
    Public Sub Idioma_029_5()
        Select Case MPrincipal.NIdioma
            Case 1
                If System.Windows.Forms.MessageBox.Show("¿Estas seguro? Se van a eliminar 'todos' los registros de la base de datos.", "Confirma la eliminación:", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly) = DialogResult.Yes Then
                    'Creamos el formulario:
                    FListadoTotalEditado = New FListadoTotalEditado(ConexionBD)
                    'Se oculta lo más rado posible:
                    FListadoTotalEditado.Opacity = 0
                    FListadoTotalEditado.Show()
                    'Llamada a la eliminapcion:
                    FListadoTotalEditado.EliminarregTotal()
                    'Actualiza listado sin recargar:
                    RaiseEvent ActualizarListado()
                    ' With all three counters at zero, regTotal becomes 0 in MostrarEntradas,
                    ' which disables btntotalreg as well.
                    regESP = 0
                    regVAL = 0
                    regENG = 0
                    'Muestra el total de entradas de la BD:
                    MostrarEntradas()
                    MsgBox("¡Se ha completado la eliminación, con ÉXITO!")
                End If
            Case 2
                If System.Windows.Forms.MessageBox.Show("Estàs segur? Es van a eliminar 'tots' els registres de la base de dades.", "Confirma l'eliminació:", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly) = DialogResult.Yes Then
                    'Creamos el formulario:
                    FListadoTotalEditado = New FListadoTotalEditado(ConexionBD)
                    'Se oculta lo más rado posible:
                    FListadoTotalEditado.Opacity = 0
                    FListadoTotalEditado.Show()
                    'Llamada a la eliminapcion:
                    FListadoTotalEditado.EliminarregTotal()
                    'Actualiza listado sin recargar:
                    RaiseEvent ActualizarListado()
                    regESP = 0
                    regVAL = 0
                    regENG = 0
                    'Muestra el total de entradas de la BD:
                    MostrarEntradas()
                    MsgBox("S'ha completat l'eliminació, amb ÉXIT!")
                End If
            Case 3
                If System.Windows.Forms.MessageBox.Show("Are you sure? 'ALL' database registers will be removed.", "Confirm operation:", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly) = DialogResult.Yes Then
                    'Creamos el formulario:
                    FListadoTotalEditado = New FListadoTotalEditado(ConexionBD)
                    'Se oculta lo más rado posible:
                    FListadoTotalEditado.Opacity = 0
                    FListadoTotalEditado.Show()
                    'Llamada a la eliminapcion:
                    FListadoTotalEditado.EliminarregTotal()
                    'Actualiza listado sin recargar:
                    RaiseEvent ActualizarListado()
                    regESP = 0
                    regVAL = 0
                    regENG = 0
                    'Muestra el total de entradas de la BD:
                    MostrarEntradas()
                    MsgBox("Deletion successfully completed!")
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Writes the three per-language count labels from the counters; MostrarEntradas calls it so
    ''' these labels and lbltotalreg are refreshed together after every count change.
    ''' </summary>
    Public Sub Idioma_029_6()
        Select Case MPrincipal.NIdioma
            Case 1
                lblregESP.Text = "+ Español: " & regESP
                lblregVAL.Text = "+ Valenciano: " & regVAL
                lblregENG.Text = "+ Inglés: " & regENG
            Case 2
                lblregESP.Text = "+ Espanyol: " & regESP
                lblregVAL.Text = "+ Valencià: " & regVAL
                lblregENG.Text = "+ Anglès: " & regENG
            Case 3
                lblregESP.Text = "+ Spanish: " & regESP
                lblregVAL.Text = "+ Valenciano: " & regVAL
                lblregENG.Text = "+ English: " & regENG
        End Select

    End Sub

End Class

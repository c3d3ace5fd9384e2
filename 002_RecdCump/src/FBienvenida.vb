' Shows a welcome balloon from a tray icon only while a stored flag is set. On load the form opens
' the Jet database in the program folder, fills a dataset from the Datos table and reads the
' "Dato" column of its third row as that flag. If the flag is false the form closes at once.
' Otherwise the flag is cleared and saved through the adapter, a sound plays and a balloon tip in
' the chosen language is shown. Clicking or closing the balloon hides the icon and closes the
' form.
Imports System.Data.OleDb

Public Class FBienvenida

    Private miConexionBD As OleDb.OleDbConnection
    Private AdapterDatos As OleDbDataAdapter = New OleDbDataAdapter
    Private DataDatos As DataSet = New DataSet("Datos")
    Private QueryDatos As String = "SELECT * FROM Datos"
    ''' <summary>
    ''' Builds the update commands from the select query, so it must exist before
    ''' AdapterDatos.Update runs.
    ''' </summary>
    Private CommandBDatos As OleDbCommandBuilder
    Private CompBienv As Boolean

    ' codigo para modificar las Propiedades de las Base de Datos en TiempoDeDiseño y Ejecución
    Public Sub New()
        InitializeComponent()
        ConexionBD = BaseDatos
    End Sub
    Public Property ConexionBD() As OleDb.OleDbConnection
        Get
            Return (miConexionBD)
        End Get
        Set(ByVal Value As OleDb.OleDbConnection)
            miConexionBD = Value
        End Set
    End Property

    Private Sub FBienvenida_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BaseDatos.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + MPrincipal.path + "\" + "BDRecdCump2.mdb;Jet OLEDB:Database Password = CHANGE_ME"
        AdapterDatos.SelectCommand = New OleDbCommand(QueryDatos, ConexionBD)
        CommandBDatos = New OleDbCommandBuilder(AdapterDatos)
        AdapterDatos.Fill(DataDatos)
        ' Rows are picked by position: index 2 is the third row that Select returns, and a table
        ' with fewer than three rows throws here.
        Dim CBienv As DataRow = DataDatos.Tables(0).Select()(2)
        ' A DBNull value counts as False, so an empty field means no welcome.
        CompBienv = IIf(IsDBNull(CBienv.Item("Dato")) = True, False, CBienv.Item("Dato"))
        Select Case CompBienv
            Case False
                Me.Close()
            Case True
                NotifyIcon1.Visible = True
                ' The flag is cleared and saved before the balloon appears, so the next load
                ' closes the form straight away.
                ActualizarValores()
                MostrarMensajeBienvenida()
        End Select
    End Sub

    Public Sub MostrarMensajeBienvenida()
        Try
            ' Any playback error is swallowed so the balloon is still shown.
            My.Computer.Audio.Play(MPrincipal.path & "\bv.wav", AudioPlayMode.Background)
        Catch ex As Exception
        End Try
        Me.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        Idioma_004()
        ' The timeout is given in milliseconds, so 10000 asks for ten seconds.
        NotifyIcon1.ShowBalloonTip(10000)
    End Sub

    Public Sub ActualizarValores()
        Dim Filas() As DataRow = Me.DataDatos.Tables(0).Select()
        ' With no rows there is nothing to change or save.
        If Filas.Length = 0 Then
            Exit Sub
        End If
        AsignarValores(Filas)
        Me.AdapterDatos.Update(Me.DataDatos)
    End Sub

    Public Sub AsignarValores(ByVal Filas() As DataRow)
        ' Uses the same third row that Load read the flag from.
        Filas(2).Item("Dato") = False
    End Sub

    Private Sub NotifyIcon1_BalloonTipClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.BalloonTipClicked
        Me.NotifyIcon1.Visible = False
        Me.Close()

    End Sub

    Private Sub NotifyIcon1_BalloonTipClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.BalloonTipClosed
        Me.NotifyIcon1.Visible = False
        Me.Close()
    End Sub

    Public Sub Idioma_004()
        ' 1 gives Spanish, 2 Catalan and 3 English; any other value leaves the title and text
        ' unset.
        Select Case MPrincipal.NIdioma
            Case 1
                Me.NotifyIcon1.BalloonTipTitle = "Bienvenido a Recuerda Cumpleaños"
                Me.NotifyIcon1.BalloonTipText = "Utiliza el botón derecho del ratón sobre este icono para interactuar." + Chr(13) + _
                            Chr(13) + "Ves a 'Ayuda' para saber más sobre el programa."
            Case 2
                Me.NotifyIcon1.BalloonTipTitle = "Benvingut a Recorda Aniversari"
                Me.NotifyIcon1.BalloonTipText = "Utilitza el buton dret de la rata damunt d'aquest icon per interactuar." + Chr(13) + _
                            Chr(13) + "Ves-ten a 'Ajuda' per aprendre més del programa."
            Case 3
                Me.NotifyIcon1.BalloonTipTitle = "Welcome to Birthday Reminder"
                Me.NotifyIcon1.BalloonTipText = "Right click on this icon for interact." + Chr(13) + _
                            Chr(13) + "Read 'Help' to know more about this program."
        End Select
    End Sub
End Class

''' <summary>
''' Loads the program's stored settings from an Access database through Jet OLE DB and then closes
''' itself. On Load it fills a DataSet from the Datos table, and each Leer routine reads one setting
''' by its fixed row position in the Dato column into shared variables such as NIdioma, the sound
''' states and paths, FormatF and MostrarFechas. When the language or a sound path is missing, the
''' matching Actualiza routine writes the new value into its row and saves it through the adapter,
''' whose update commands come from the command builder made in Load. If the fill fails, the error
''' is shown and the application exits before any setting is read.
''' </summary>
Public Class ControlBD
    Private FSelectIdioma As FSelectIdioma
    Private miConexionBD As System.Data.OleDb.OleDbConnection         'declaracion de variables
    Private AdapterDatos As New OleDb.OleDbDataAdapter
    Private DataDatos As New DataSet("Datos")
    Private QueryDatos As String = "SELECT * FROM Datos"
    Private CommandBDatos As OleDb.OleDbCommandBuilder

    Public Sub New()
        MyBase.New()
        Call InitializeComponent()                               'esta función ya estaba en el constructor por defecto
        ' ConexionBD holds the same connection object as BaseDatos, so the connection string set
        ' later in Load is the one the select command uses.
        Me.ConexionBD = BaseDatos                             'Asignar conexións
    End Sub

    Public Property ConexionBD() As OleDb.OleDbConnection
        Get                                                        'devuelves la variable
            Return miConexionBD
        End Get
        Set(ByVal Value As OleDb.OleDbConnection)
            miConexionBD = Value
        End Set
    End Property

    Private Sub ControlBD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The database file is looked for in the folder held in path; the string must be set
        ' before Fill, which opens the connection.
        Me.BaseDatos.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & "\BDRecdCump2.mdb;Jet OLEDB:Database Password = YOUR_DATABASE_PASSWORD"

        Me.AdapterDatos.SelectCommand = New OleDb.OleDbCommand(Me.QueryDatos, Me.ConexionBD)

        ' The builder generates the update commands from the SELECT; without it
        ' AdapterDatos.Update in the Actualiza routines would have no command for the changed
        ' rows.
        Me.CommandBDatos = New OleDb.OleDbCommandBuilder(Me.AdapterDatos)

        Try
            AdapterDatos.Fill(DataDatos)
        Catch ex As Exception
            ' On any failure the flag is cleared, the bilingual error is shown and the application
            ' is told to exit; Exit Sub keeps the Leer routines from indexing an empty DataSet.
            ControlBaseDatos = False
            Call Idioma_002()
            Call System.Windows.Forms.Application.Exit()
            Exit Sub
        End Try

        ' These reads index the rows filled above; LeerIdiomaBD may stop here for the language
        ' dialog and save row 4 before the sound settings are read.
        Call LeerIdiomaBD()
        Call LeerSonidosBD()
        Call LeerConfInicial()
        Call LeerMostrarFechas()

        ' The form only loads settings, so it closes once they sit in the shared variables.
        Me.Close()
    End Sub

    Sub LeerIdiomaBD()      'Sólo si cumple las condiciones
        Dim Filas() As DataRow

        Filas = DataDatos.Tables(0).Select()                                        'Leer la Base de Datos

        Dim Fila As DataRow

        Fila = Filas(4)

        ' A null Dato reads as 0; otherwise the stored value is converted to Integer, so row 4
        ' holding 2 sets NIdioma to 2 and skips the dialog.
        Dim leidoBD As Integer = IIf(IsDBNull(Fila.Item("Dato")), 0, Fila.Item("Dato"))

        ' A value of 0, or none stored, means no language has been chosen yet. The choice from the
        ' dialog is saved to row 4 so the prompt only appears once.
        If leidoBD = 0 Then
            Me.FSelectIdioma = New FSelectIdioma
            ' The dialog is modal, so SelectNIdioma is read only after the user closes it.
            FSelectIdioma.ShowDialog()

            NIdioma = SelectNIdioma

            Call ActualizaBDIdioma()
        Else
            NIdioma = leidoBD
        End If

    End Sub

    Sub LeerSonidosBD()
        Dim Filas() As DataRow

        Filas = DataDatos.Tables(0).Select()                                        'Leer la Base de Datos

        Dim Fila As DataRow

        'estadoSonido
        Fila = Filas(5)

        ' Row 5 holds the state of the pre sound; a null value becomes an empty string.
        EstadoSonidopre = IIf(IsDBNull(Fila.Item("Dato")), "", Fila.Item("Dato"))


        'pathSonido
        Fila = Filas(6)

        pathSonidopre = IIf(IsDBNull(Fila.Item("Dato")), "", Fila.Item("Dato"))

        ' When row 6 has no path and pre.wav exists in the program folder, that file becomes the
        ' default and is saved to row 6 so later starts read it from the database.
        If pathSonidopre = "" Then
            If System.IO.File.Exists(path + "\pre.wav") = True Then 'si el archivo proporcionado existe
                pathSonidopre = path + "\pre.wav"
                Call ActualizaBDSonidopre()
            End If
        End If


        'estadoSonido
        Fila = Filas(7)

        EstadoSonidodf = IIf(IsDBNull(Fila.Item("Dato")), "", Fila.Item("Dato"))


        'pathSonido
        Fila = Filas(8)

        pathSonidodf = IIf(IsDBNull(Fila.Item("Dato")), "", Fila.Item("Dato"))

        If pathSonidodf = "" Then
            ' Same default for the df sound: df.wav in the program folder is saved to row 8.
            If System.IO.File.Exists(path + "\df.wav") = True Then 'si el archivo proporcionado existe
                pathSonidodf = path + "\df.wav"
                Call ActualizaBDSonidodf()
            End If
        End If
    End Sub

    Sub LeerConfInicial()
        Dim Filas() As DataRow

        Filas = DataDatos.Tables(0).Select()                                        'Leer la Base de Datos

        Dim Fila As DataRow

        'SelectFormato
        Fila = Filas(9)

        ' Row 9 holds the format setting; null gives an empty string.
        FormatF = IIf(IsDBNull(Fila.Item("Dato")), "", Fila.Item("Dato"))
    End Sub

    Sub LeerMostrarFechas()
        Dim Filas() As DataRow

        Filas = DataDatos.Tables(0).Select()                                        'Leer la Base de Datos

        Dim Fila As DataRow

        Fila = Filas(10)

        ' Row 10 holds the show-dates setting, read the same way.
        MostrarFechas = IIf(IsDBNull(Fila.Item("Dato")), "", Fila.Item("Dato"))
    End Sub

    Sub ActualizaBDIdioma()
        Dim Filas() As DataRow

        Filas = DataDatos.Tables(0).Select()

        ' A fresh Select() gives the current rows; AsignarDatos3 writes NIdioma into row 4 and
        ' Update saves the changed row through the builder's commands.
        If Filas.Length <> 0 Then
            Call AsignarDatos3(Filas)
            AdapterDatos.Update(DataDatos)
        End If
    End Sub

    Sub AsignarDatos3(ByRef Filas() As DataRow)
        ' The rows are references into the DataSet's table, so this assignment changes the table
        ' that Update saves.
        Filas(4)("Dato") = NIdioma
    End Sub

    Sub ActualizaBDSonidopre()
        Dim Filas() As DataRow

        Filas = DataDatos.Tables(0).Select()

        If Filas.Length <> 0 Then
            ' Same pattern as ActualizaBDIdioma, saving pathSonidopre into row 6.
            Call AsignarDatos4(Filas)
            AdapterDatos.Update(DataDatos)
        End If
    End Sub

    Sub AsignarDatos4(ByRef Filas() As DataRow)
        Filas(6)("Dato") = pathSonidopre
    End Sub

    Sub ActualizaBDSonidodf()
        Dim Filas() As DataRow

        Filas = DataDatos.Tables(0).Select()

        If Filas.Length <> 0 Then
            ' Same pattern again, saving pathSonidodf into row 8.
            Call AsignarDatos5(Filas)
            AdapterDatos.Update(DataDatos)
        End If
    End Sub

    Sub AsignarDatos5(ByRef Filas() As DataRow)
        Filas(8)("Dato") = pathSonidodf
    End Sub

    Sub LeerBD()
        Dim Datoleido As String
        Dim Filas() As DataRow

        Filas = DataDatos.Tables(0).Select()                                        'Leer la Base de Datos

        Dim Fila As DataRow

        Fila = Filas(4)                                                             'Filas 0,1,2 y 3 pertenecen a todos los archivos "No tocar"

        ' Shows the TipoDato column of row 4, not its Dato value; a null shows as an empty
        ' message.
        Datoleido = IIf(IsDBNull(Fila.Item("TipoDato")), "", Fila.Item("TipoDato"))

        MsgBox(Datoleido)

    End Sub

    Sub Idioma_002()
        ' The text is in Spanish and English because it appears when the fill fails, before the
        ' language setting has been read.
        MessageBox.Show("          - ERROR GRAVE Nº: E1023 -" & vbCr & _
                        "  - CRITICAL ERROR NUMBER: E1023 -" & vbCr & vbCr _
                        & vbCr & "La base de datos está defectuosa, esto ha podido deberse a:" & vbCr & "Database is damaged. This may be dou to:" & vbCr & vbCr _
                        & "- La base de datos a sido manipulada de forma inapropiada." & vbCr & "- Database has not been properly modified." & vbCr & vbCr _
                        & "- Se ha cambiado la base de datos por otra incompatible: con este programa o versión del programa." & vbCr & "- An incorrect database file has been added: it is not supported by this program or program version." & vbCr & vbCr _
                        & "- Un virus la ha podido modificar y hacerla defectuosa." & vbCr & "- Database may have been corrupted by a virus." & vbCr & vbCr _
                        & "- Los datos de la base de datos están defectuosos." & vbCr & "- Database file is damaged." & vbCr & vbCr _
                        & vbCr & "Léete: Ayuda -> FAQ, para más información." & vbCr & "Read: Help -> FAQ, for aditional information." _
                         , "Base de datos defectuosa o corrupta / Database is damaged or corrupted :", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub

    Sub Idioma_003()


    End Sub

End Class

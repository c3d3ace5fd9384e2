''' <summary>
''' Checks an Access database by loading its Datos table into a DataSet when the form loads, then
''' closes the form. If the load fails, it sets ControlBaseDatos2 to True, shows a bilingual error
''' and exits the application. Otherwise CalculaTotalEntradas counts the rows. A count of exactly
''' four starts rcUpdateBD2.exe from the program folder, and any other count sets ControlBaseDatos2
''' to False.
''' </summary>
Public Class ControlBDold10

    Private miConexionBD As OleDb.OleDbConnection
    Private AdapterDatos As New OleDb.OleDbDataAdapter
    Private DataDatos As New DataSet("Datos")
    Private QueryDatos As String = "SELECT * FROM Datos"
    Private CommandBDatos As OleDb.OleDbCommandBuilder
    Private N_entradas As Integer

    Public Sub New()
        InitializeComponent()
        ' The connection is assigned here, before Load runs, because the select command built in
        ' Load takes its connection from ConexionBD.
        Me.ConexionBD() = Me.BaseDatos()
    End Sub

    Public Property ConexionBD() As OleDb.OleDbConnection
        Get
            Return miConexionBD
        End Get
        Set(ByVal Value As OleDb.OleDbConnection)
            miConexionBD = Value
        End Set
    End Property

    Private Sub ControlBDold10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Nos conectamos a la base de datos del Servidor    
        BaseDatos.ConnectionString = _
        "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
        path & "\BDRecdCump.mdb;Jet OLEDB:Database Password = <database-password>"
        AdapterDatos.SelectCommand = _
        New OleDb.OleDbCommand(QueryDatos, Me.ConexionBD())
        ' The builder is tied to the adapter so it can derive insert, update and delete commands
        ' from the SELECT query.
        CommandBDatos = New OleDb.OleDbCommandBuilder(AdapterDatos)

        Try
            ' Llenamos nuestro DataSet con los datos
            AdapterDatos.Fill(DataDatos)
        Catch ex As Exception
            ' Exit Sub stops the row count and Close from running once Application.Exit has been
            ' called.
            ControlBaseDatos2 = True
            Idioma_002()
            Application.Exit()
            Exit Sub
        End Try

        CalculaTotalEntradas()

        ' When the count is four, ControlBaseDatos2 is left unchanged here.
        If N_entradas = 4 Then
            ' From the program folder, whatever folder the program was started in.
            Try
                Process.Start(path & "\rcUpdateBD2.exe")
            Catch ex As Exception
                ' A failure to start the updater is only reported, with the exe path as caption,
                ' and the form still closes.
                MessageBox.Show(ex.Message, path & "\rcUpdateBD2.exe", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            ControlBaseDatos2 = False   'Quiere decir que la v.BD es la correct
        End If

        Me.Close()

    End Sub

    Public Sub CalculaTotalEntradas()

        Dim dRows() As DataRow = DataDatos.Tables(0).Select
        Dim i As Integer

        For i = 0 To dRows.GetUpperBound(0)

        Next

        ' After the empty loop, i is one past the upper bound, which is the row count: four rows
        ' give upper bound 3 and i = 4, and an empty table gives upper bound -1, so the loop never
        ' runs and i stays 0.
        N_entradas = i

    End Sub

    Public Sub Idioma_002()

        MessageBox.Show("          - ERROR GRAVE Nº: E1023 -" & vbCr _
        & "  - CRITICAL ERROR NUMBER: E1023 -" & vbCr & vbCr & vbCr & "La base de datos está defectuosa, esto ha podido deberse a:" & vbCr _
        & "Database is damaged. This may be dou to:" & vbCr & vbCr _
        & "- La base de datos a sido manipulada de forma inapropiada." & vbCr _
        & "- Database has not been properly modified." & vbCr & vbCr _
        & "- Se ha cambiado la base de datos por otra incompatible: con este programa o versión del programa." & vbCr _
        & "- An incorrect database file has been added: it is not supported by this program or program version." & vbCr & vbCr _
        & "- Un virus la ha podido modificar y hacerla defectuosa." & vbCr _
        & "- Database may have been corrupted by a virus." & vbCr & vbCr _
        & "- Los datos de la base de datos están defectuosos." & vbCr _
        & "- Database file is damaged." & vbCr & vbCr & vbCr _
        & "Léete: Ayuda -> FAQ, para más información." & vbCr _
        & "Read: Help -> FAQ, for aditional information.", "Base de datos defectuosa o corrupta / Database is damaged or corrupted :", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub

End Class

''' <summary>
''' Copy dialog. Once shown, it copies every entry of the source Fechas (BD 1.0) into the
''' destination Fechas (BD 2.0) as a Spanish entry, marks the source as copied with one more row
''' in its Datos, shows how many entries were copied and skipped, and closes.
''' </summary>
Public Class FCopiando

    'BASE DE DATOS ORIGEN "1"
    Dim miConexionBD1 As OleDb.OleDbConnection
    Dim AdapterFechas1 As New OleDb.OleDbDataAdapter
    Dim DataFechas1 As New DataSet("Fechas1")
    Dim QueryFechas1 As String = "SELECT * FROM Fechas"
    Dim AdapterDatos As New OleDb.OleDbDataAdapter
    Dim DataDatos As New DataSet("Datos")
    Dim QueryDatos As String = "SELECT * FROM Datos"
    Dim CommandBDatos As OleDb.OleDbCommandBuilder

    'BASE DE DATOS DESTINO "2"
    Dim miConexionBD2 As OleDb.OleDbConnection
    Dim AdapterFechas2 As New OleDb.OleDbDataAdapter
    Dim DataFechas2 As New DataSet("Fechas2")
    Dim QueryFechas2 As String = "SELECT * FROM Fechas"
    Dim CommandBFechas2 As OleDb.OleDbCommandBuilder

    Dim N_copiados As Integer
    Dim N_omitidos As Integer

    ''' <summary>
    ''' The connections are the ones that ControlBD1 and ControlBD2 have just pointed at
    ''' MPrincipal.pachDBold and MPrincipal.pachDBnew.
    ''' </summary>
    Sub New(ByRef BaseDatos1 As OleDb.OleDbConnection, ByRef BaseDatos2 As OleDb.OleDbConnection)
        InitializeComponent()
        miConexionBD1 = BaseDatos1
        miConexionBD2 = BaseDatos2
    End Sub

    ''' <summary>
    ''' Shown, not Load, so the progress bar is on screen while the copy runs.
    ''' </summary>
    Private Sub FCopiando_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Idioma_001()
        Me.Refresh()
        Copiar()
        Idioma_002()
        Me.Close()
    End Sub

    Sub Copiar()
        AdapterFechas1.SelectCommand = New OleDb.OleDbCommand(QueryFechas1, miConexionBD1)
        AdapterDatos.SelectCommand = New OleDb.OleDbCommand(QueryDatos, miConexionBD1)
        CommandBDatos = New OleDb.OleDbCommandBuilder(AdapterDatos)
        AdapterFechas2.SelectCommand = New OleDb.OleDbCommand(QueryFechas2, miConexionBD2)
        CommandBFechas2 = New OleDb.OleDbCommandBuilder(AdapterFechas2)
        AdapterFechas1.Fill(DataFechas1)
        AdapterDatos.Fill(DataDatos)
        AdapterFechas2.Fill(DataFechas2)

        Dim Filas1() As DataRow = DataFechas1.Tables(0).Select
        pbcopiando.Maximum = Filas1.Length
        For Each Fila1 As DataRow In Filas1
            If MPrincipal.reg_duplicados = True And Duplicado(Fila1) Then
                N_omitidos += 1
            Else
                Dim Fila2 As DataRow = DataFechas2.Tables(0).NewRow
                For Each Campo As String In New String() {"Tipo", "Grupo", "Parentesco", "Nombre", "Fecha", "Comentario", "Dia", "Mes", "Año"}
                    Fila2(Campo) = Fila1(Campo)
                Next
                ' Fecha2 is the same date month first, as the English lists show it.
                Fila2("Fecha2") = Format(CDate(Fila1("Fecha")), "MM/dd/yyyy")
                ' The dates go into the Spanish entries (Nidioma 1).
                Fila2("Nidioma") = 1
                DataFechas2.Tables(0).Rows.Add(Fila2)
                N_copiados += 1
            End If
            pbcopiando.Value += 1
            pbcopiando.Refresh()
        Next
        AdapterFechas2.Update(DataFechas2)

        ' A fifth row in Datos marks the source as copied: ControlBD1 then gives state 3.
        Dim FilaDatos As DataRow = DataDatos.Tables(0).NewRow
        FilaDatos("TipoDato") = "Copiada a BD 2.0"
        FilaDatos("Dato") = Now.ToShortDateString
        DataDatos.Tables(0).Rows.Add(FilaDatos)
        AdapterDatos.Update(DataDatos)
    End Sub

    ''' <summary>
    ''' True when a Spanish entry of the destination, copied now or before, has the same Nombre,
    ''' Dia, Mes and Año.
    ''' </summary>
    Function Duplicado(ByVal Fila1 As DataRow) As Boolean
        For Each Fila2 As DataRow In DataFechas2.Tables(0).Select
            If Fila2("Nidioma") & "" = "1" And Fila2("Nombre") & "" = Fila1("Nombre") & "" _
                And Fila2("Dia") & "" = Fila1("Dia") & "" And Fila2("Mes") & "" = Fila1("Mes") & "" _
                And Fila2("Año") & "" = Fila1("Año") & "" Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Sub Idioma_001()
        Select Case MPrincipal.NIdioma
            Case 1
                Me.Text = "Copiar datos..."
                lblcopiando.Text = "Copiando fechas de la BD 1.0 a la BD 2.0..."
            Case 2
                Me.Text = "Copy data..."
                lblcopiando.Text = "Copying dates from DB 1.0 to DB 2.0..."
        End Select
    End Sub

    Public Sub Idioma_002()
        Select Case MPrincipal.NIdioma
            Case 1
                MessageBox.Show("Fechas copiadas: " & N_copiados & vbCr & "Fechas omitidas por estar duplicadas: " & N_omitidos, "Copia finalizada", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case 2
                MessageBox.Show("Dates copied: " & N_copiados & vbCr & "Dates skipped as duplicated: " & N_omitidos, "Copy finished", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select
    End Sub

End Class

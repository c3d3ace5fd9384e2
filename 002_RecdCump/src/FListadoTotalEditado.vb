''' <summary>
''' Editable grid of the stored dates: the entries of the current language when MostrarFechas is
''' 1, of every language when it is 2. Guardar writes the added, changed and deleted rows and
''' raises ActualizarAvisos. FConf also loads it hidden to delete the entries of one language or
''' all of them.
''' </summary>
Public Class FListadoTotalEditado

    'Evento para que la ventana principal recargue las fechas y los avisos de hoy:
    Public Event ActualizarAvisos()

    Private miConexionBD As OleDb.OleDbConnection
    Dim AdapterListado As New OleDb.OleDbDataAdapter
    Dim DataListado As New DataSet("Listado")
    Dim QueryListado As String = "SELECT * FROM Fechas"
    Dim CommandBListado As OleDb.OleDbCommandBuilder

    Public Sub New(ByRef BaseDatos As OleDb.OleDbConnection)

        ' Llamada necesaria para el Diseñador de Windows Forms
        InitializeComponent()

        ConexionBD = BaseDatos
    End Sub
    Public Property ConexionBD() As OleDb.OleDbConnection
        Get
            Return miConexionBD
        End Get
        Set(ByVal Valor As OleDb.OleDbConnection)
            miConexionBD = Valor
        End Set
    End Property

    Private Sub FListadoTotalEditado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AdapterListado.SelectCommand = New OleDb.OleDbCommand(QueryListado, ConexionBD)
        CommandBListado = New OleDb.OleDbCommandBuilder(AdapterListado)
        AdapterListado.Fill(DataListado)

        ' A row added in the grid belongs to the current language, so it stays in the filtered view.
        DataListado.Tables(0).Columns("Nidioma").DefaultValue = NIdioma
        If MostrarFechas = 1 Then
            DataListado.Tables(0).DefaultView.RowFilter = "Nidioma = " & NIdioma
        End If
        DGListadoEditado.DataSource = DataListado.Tables(0).DefaultView

        ' Dia, Mes, Año and Fecha2 are worked out from Fecha when saving.
        For Each Campo As String In New String() {"Id", "Fecha2", "Dia", "Mes", "Año", "Nidioma"}
            DGListadoEditado.Columns(Campo).Visible = False
        Next
        Idioma_012()
    End Sub

    ''' <summary>
    ''' The new row takes the current language from the column default, and typing goes to its Tipo.
    ''' </summary>
    Private Sub btnañadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnañadir.Click
        DataListado.Tables(0).Rows.Add(DataListado.Tables(0).NewRow)
        DGListadoEditado.CurrentCell = DGListadoEditado.Rows(DGListadoEditado.Rows.Count - 1).Cells("Tipo")
        DGListadoEditado.Focus()
    End Sub

    Private Sub btneliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btneliminar.Click
        If DGListadoEditado.CurrentRow IsNot Nothing Then
            ' Deleted in the data set: Guardar then deletes a stored row, and an added row is dropped.
            CType(DGListadoEditado.CurrentRow.DataBoundItem, DataRowView).Delete()
        End If
    End Sub

    Private Sub btnguardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnguardar.Click
        ' Ends the edit of the current cell and row, so they are saved too.
        DGListadoEditado.EndEdit()
        BindingContext(DGListadoEditado.DataSource).EndCurrentEdit()
        Guardar()
    End Sub

    ''' <summary>
    ''' Nothing is written while any added or changed row has a Fecha that is not a date.
    ''' </summary>
    Public Sub Guardar()
        Dim Cambios() As DataRow = DataListado.Tables(0).Select("", "", DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)
        For Each Fila As DataRow In Cambios
            If Not IsDate(Fila("Fecha")) Then
                Idioma_013(Fila("Nombre") & "", Fila("Fecha") & "")
                Exit Sub
            End If
        Next
        For Each Fila As DataRow In Cambios
            Dim Fecha As Date = CDate(Fila("Fecha"))
            Fila("Dia") = Fecha.Day
            Fila("Mes") = Fecha.Month
            Fila("Año") = Fecha.Year
            ' The same date month first, as the English lists show it with date format 1.
            Fila("Fecha2") = Format(Fecha, "MM/dd/yyyy")
        Next
        AdapterListado.Update(DataListado)

        ' Refilled so the new rows get the Id that the database gave them.
        DataListado.Clear()
        AdapterListado.Fill(DataListado)
        RaiseEvent ActualizarAvisos()
    End Sub

    Public Sub EliminarregESP()
        Eliminarreg(1)
    End Sub

    Public Sub EliminarregVAL()
        Eliminarreg(2)
    End Sub

    Public Sub EliminarregENG()
        Eliminarreg(3)
    End Sub

    Public Sub EliminarregTotal()
        Eliminarreg(0)
    End Sub

    ''' <summary>
    ''' Deletes the rows of one language (Nidioma 1, 2 or 3), or every row with 0, and closes the
    ''' form.
    ''' </summary>
    Sub Eliminarreg(ByVal Idioma As Integer)
        For Each Fila As DataRow In DataListado.Tables(0).Select
            If Idioma = 0 Or Fila("Nidioma") & "" = CStr(Idioma) Then
                Fila.Delete()
            End If
        Next
        AdapterListado.Update(DataListado)
        Me.Close()
    End Sub

    Public Sub Idioma_012()
        Dim Textos() As String = Nothing
        Select Case NIdioma
            Case 1
                Me.Text = "Editar lista de fechas:"
                Textos = New String() {"Tipo", "Grupo", "Parentesco", "Nombre", "Fecha (día/mes/año)", "Comentarios", "Sexo en inglés (he/she)", "Sexo en valenciano (el meu/la meua)", "Guardar", "Añadir", "Eliminar"}
            Case 2
                Me.Text = "Editar llista de dates:"
                Textos = New String() {"Tipus", "Grup", "Parentiu", "Nom", "Data (dia/mes/any)", "Comentaris", "Sexe en anglés (he/she)", "Sexe en valencià (el meu/la meua)", "Guardar", "Afegir", "Eliminar"}
            Case 3
                Me.Text = "Edit list of birthdates:"
                Textos = New String() {"Type", "Group", "Relationship", "Name", "Date (day/month/year)", "Comments", "Gender in English (he/she)", "Gender in Valencian (el meu/la meua)", "Save", "Add", "Delete"}
        End Select
        If Textos Is Nothing Then
            Exit Sub
        End If
        Dim Campos() As String = {"Tipo", "Grupo", "Parentesco", "Nombre", "Fecha", "Comentario", "sexoE", "sexoV"}
        For i As Integer = 0 To Campos.GetUpperBound(0)
            DGListadoEditado.Columns(Campos(i)).HeaderText = Textos(i)
        Next
        btnguardar.Text = Textos(8)
        btnañadir.Text = Textos(9)
        btneliminar.Text = Textos(10)
    End Sub

    Public Sub Idioma_013(ByVal Nombre As String, ByVal Fecha As String)
        Select Case NIdioma
            Case 1
                MessageBox.Show("La fecha '" & Fecha & "' de '" & Nombre & "' no es válida. Escríbela como día/mes/año." & vbCr & vbCr & "No se ha guardado ningún cambio.", "Fecha no válida:", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 2
                MessageBox.Show("La data '" & Fecha & "' de '" & Nombre & "' no és vàlida. Escriu-la com dia/mes/any." & vbCr & vbCr & "No s'ha guardat cap canvi.", "Data no vàlida:", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case 3
                MessageBox.Show("The date '" & Fecha & "' of '" & Nombre & "' is not valid. Write it as day/month/year." & vbCr & vbCr & "No change has been saved.", "Invalid date:", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Select
    End Sub

End Class

''' <summary>
''' The date-list editor FListadoTotalEditado: saving, deleting one language, and the tray program
''' rebuilding today's notices after an edit.
''' </summary>
Public Class EditorTests

    ''' <summary>
    ''' A connection to the test database, of the program's own OleDb type: the name is in the
    ''' test host's System.Data as well.
    ''' </summary>
    Private Shared Function Conexion() As Object
        ' The function's name holds the result. ConnectionString is set late-bound through Object,
        ' and only its Data Source is read when the SQLite file is opened.
        Conexion = Activator.CreateInstance(GetType(FListadoTotalEditado).GetProperty("ConexionBD").PropertyType)
        Conexion.ConnectionString = "Data Source=" & Fichero("BDRecdCump2.mdb")
    End Function

    ''' <summary>
    ''' Types into the current row, or into a new one first, and presses Guardar unless told not to.
    ''' </summary>
    Private Shared Sub Escribir(ByVal editor As FListadoTotalEditado, ByVal nueva As Boolean, ByVal nombre As String, ByVal fecha As String, Optional ByVal guardar As Boolean = True)
        ' btnañadir moves the current cell to the last row, so CurrentRow below is the new row.
        ' Without nueva, the values go into whichever row is current.
        If nueva Then
            editor.btnañadir.PerformClick()
        End If
        Dim Fila As DataRowView = editor.DGListadoEditado.CurrentRow.DataBoundItem
        Fila("Nombre") = nombre
        Fila("Fecha") = fecha
        If guardar Then
            editor.btnguardar.PerformClick()
        End If
    End Sub

    <Fact>
    Public Sub Save_RefusesAnInvalidDate_ThenWritesTheDateFields()
        ArranqueTests.Preparar()
        Dim Editor As New FListadoTotalEditado(Conexion())
        Dim Actualizado As Integer = 0
        AddHandler Editor.ActualizarAvisos, Sub() Actualizado += 1
        Using Dialogos As New Dialogos
            Editor.Show()
            ' 31 February is not a date, so Guardar stops before Update and RaiseEvent. The
            ' message shows, the table stays empty and the counter stays at 0.
            Escribir(Editor, True, "Marta", "31/02/2000")
            Assert.Contains("Fecha no válida:", Dialogos.Avisos)
            Assert.Equal(0, Sql(Fichero("BDRecdCump2.mdb"), "SELECT * FROM Fechas").Rows.Count)
            Assert.Equal(0, Actualizado)

            ' The refused row is still the current one, so this corrects it in place.
            Escribir(Editor, False, "Marta", "5/7/2000")
        End Using
        Dim Fila As DataRow = Sql(Fichero("BDRecdCump2.mdb"), "SELECT Dia, Mes, Año, Fecha2, Nidioma FROM Fechas WHERE Nombre = 'Marta'").Rows(0)
        ' 5/7/2000 is read day first, giving Dia 5 and Mes 7. Fecha2 holds the same date month
        ' first, and Nidioma 1 comes from the column default set in Load.
        Assert.Equal("5 7 2000 07/05/2000 1", String.Join(" ", Fila.ItemArray))
        Assert.Equal(1, Actualizado)
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheStoredEntry_AndAnAddedRowIsNotWritten()
        ArranqueTests.Preparar()
        For Each Nombre As String In {"Ana", "Luis"}
            Sql(Fichero("BDRecdCump2.mdb"), "INSERT INTO Fechas (Nombre, Fecha, Nidioma) VALUES (@p0, '01/01/2000', 1)", Nombre)
        Next
        Dim Editor As New FListadoTotalEditado(Conexion())
        Using New Dialogos
            Editor.Show()
            ' Row 0 is Ana. Deleting a stored row only marks it, and the later Guardar deletes it
            ' from the file.
            Editor.DGListadoEditado.CurrentCell = Editor.DGListadoEditado.Rows(0).Cells("Tipo")
            Editor.btneliminar.PerformClick()
            ' Deleting the unsaved Mala row drops it, because it has nothing stored, so the one
            ' Guardar writes only Ana's deletion and Luis is left.
            Escribir(Editor, True, "Mala", "3/3/2000", False)
            Editor.btneliminar.PerformClick()
            Editor.btnguardar.PerformClick()
        End Using
        Assert.Equal("Luis", Sql(Fichero("BDRecdCump2.mdb"), "SELECT group_concat(Nombre) FROM Fechas").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub DeleteValencian_KeepsTheOtherLanguages_AndClosesTheHiddenEditor()
        ArranqueTests.Preparar()
        For Idioma As Integer = 1 To 3
            Sql(Fichero("BDRecdCump2.mdb"), "INSERT INTO Fechas (Nombre, Fecha, Nidioma) VALUES ('N', '01/01/2000', @p0)", Idioma)
        Next
        ' As FConf does it: shown unseen, so that its Load fills the grid.
        Dim Editor As New FListadoTotalEditado(Conexion()) With {.Opacity = 0}
        Editor.Show()
        ' Eliminarreg goes over Tables(0).Select, not the filtered view, so it finds the Valencian
        ' row even though MostrarFechas 1 shows only Spanish rows. Closing a form opened with Show
        ' disposes it.
        Editor.EliminarregVAL()
        Assert.True(Editor.IsDisposed)
        ' The inner ORDER BY fixes the order in which group_concat joins the values.
        Assert.Equal("1,3", Sql(Fichero("BDRecdCump2.mdb"), "SELECT group_concat(Nidioma) FROM (SELECT Nidioma FROM Fechas ORDER BY Nidioma)").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Tray_ABirthdayEnteredTodayInTheEditor_BecomesTodaysNotice()
        ArranqueTests.Preparar()
        ArranqueTests.EnLaBandeja(
            Sub(Bandeja, Dialogos)
                Assert.Equal("Recuerda Cumpleaños (Número mensajes hoy: 0)", Bandeja.NotifyIcon1.Text)
                Bandeja.VerListadoDeFechasToolStripMenuItem.PerformClick()
                ' The new row is Spanish by the column default and is due today. Its save raises
                ' ActualizarAvisos, which the tray must answer by counting it.
                Escribir(Application.OpenForms("FListadoTotalEditado"), True, "Marta", Format(Today, "dd/MM/") & "2000")
                Assert.Equal("Recuerda Cumpleaños (Número mensajes hoy: 1)", Bandeja.NotifyIcon1.Text)
            End Sub)
    End Sub

End Class

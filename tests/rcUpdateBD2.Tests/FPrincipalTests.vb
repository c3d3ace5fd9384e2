<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' rcUpdateBD2 as a user runs it: its main window checks both databases of its folder, and the
''' copy dialog copies the dates of 1.0 into 2.0.
''' </summary>
Public Class FPrincipalTests

    ''' <summary>
    ''' Two name pairs split on commas into two entries, each pairing a .mdb file name with a .sql
    ''' file name.
    ''' </summary>
    Private Const Ambas As String = "BDRecdCump.mdb=BDRecdCump.sql,BDRecdCump2.mdb=BDRecdCump2.sql"

    ''' <summary>
    ''' Resets the shared MPrincipal fields before each window is built, since a previous test can
    ''' leave the states at 2 or 3; that shared state is also why tests run one at a time.
    ''' </summary>
    Private Function Abrir(ByVal bases As String) As FPrincipal
        MPrincipal.path = Carpeta(bases.Split(","c))
        ' Language 1 gives the Spanish texts checked below; the English flag test expects it to
        ' become 2.
        MPrincipal.NIdioma = 1
        MPrincipal.estadoBD1 = 1
        MPrincipal.estadoBD2 = 1
        Dim Ventana As New FPrincipal
        Ventana.Show()
        Return Ventana
    End Function

    <Fact>
    Public Sub Start_ChecksBothDatabasesOfItsFolder()
        Using New Dialogos
            ' Both databases start at state 1; the 1.0 file has three entries and 2.0 has none.
            Dim Ventana As FPrincipal = Abrir(Ambas)
            Assert.Equal(1, MPrincipal.estadoBD1)
            ' Appending "" compares the count as text, which also covers the " - " the count shows
            ' for a damaged file.
            Assert.Equal("3", MPrincipal.N_entradas1 & "")
            Assert.Equal(1, MPrincipal.estadoBD2)
            Assert.Equal("0", MPrincipal.N_entradas2 & "")
            Assert.Equal("- Base de datos: ok", Ventana.estado_actual11.Text)
            Assert.True(Ventana.btncopiar.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Check_SourceCopiedBeforeOrDamaged_AndDestinationMissingOrDamaged()
        Using New Dialogos
            Dim Ventana As FPrincipal = Abrir("BDRecdCump.mdb=BDRecdCump.sql")
            Assert.Equal("- Base de datos: NO se encuentra.", Ventana.estado_actual21.Text)
            Assert.False(Ventana.btncopiar.Enabled)

            ' A Datos row with TipoDato "Copiada" and Dato "1" marks the source as copied before,
            ' which the recheck reports as state 3.
            Sql(Fichero("BDRecdCump.mdb"), "INSERT INTO Datos (TipoDato, Dato) VALUES (@p0, @p1)", "Copiada", "1")
            Ventana.pach_automatico_BD1()
            Assert.Equal(3, MPrincipal.estadoBD1)

            ' A file picked with "..." that is not a database.
            IO.File.WriteAllText(Fichero("otra.mdb"), "no es una base de datos")
            MPrincipal.pachDBold = Fichero("otra.mdb")
            ' Reset to 1 so the assertion shows the result of this manual check alone.
            MPrincipal.estadoBD1 = 1
            Ventana.pach_manual_BD1()
            Assert.Equal(2, MPrincipal.estadoBD1)
            Assert.Equal(" - ", MPrincipal.N_entradas1)

            MPrincipal.pachDBnew = Fichero("otra.mdb")
            Ventana.pach_manual_BD2()
            Assert.Equal(2, MPrincipal.estadoBD2)
            ' With the destination damaged, the copy button stays disabled.
            Assert.False(Ventana.btncopiar.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub EnglishFlag_SwitchesTheLanguageAndChecksAgain()
        Using New Dialogos
            Dim Ventana As FPrincipal = Abrir(Ambas)
            IO.File.Delete(Fichero("BDRecdCump.mdb"))
            ' OnClick is protected, so it is invoked through reflection on the flag picture box.
            ' Because the 1.0 file was deleted first, the "not found" text proves the switch
            ' checks the folder again.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ventana.pbbeng, New Object() {EventArgs.Empty})
            Assert.Equal(2, MPrincipal.NIdioma)
            Assert.Equal("Copy data", Ventana.btncopiar.Text)
            Assert.Equal("- Database: not found.", Ventana.estado_actual11.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Copy_AddsTheOldDatesAsSpanishEntries_AndMarksTheSourceAsCopied()
        Using Avisos As New Dialogos
            Dim Ventana As FPrincipal = Abrir(Ambas)
            Ventana.btncopiar.PerformClick()
            Dim Fechas As DataTable = Sql(Fichero("BDRecdCump2.mdb"), "SELECT * FROM Fechas ORDER BY Id")
            Assert.Equal(3, Fechas.Rows.Count)
            Assert.Equal("Ana", Fechas.Rows(0)("Nombre"))
            ' Dates land as month/day/year text, with language 1 on each copied row.
            Assert.Equal("03/15/1985", Fechas.Rows(0)("Fecha2"))
            Assert.Equal(1L, Fechas.Rows(0)("Nidioma"))
            Assert.Equal(3, MPrincipal.estadoBD1)
            Assert.Equal("3", MPrincipal.N_entradas2 & "")
            Assert.Equal("Cerrar", Ventana.btncopiar.Text)
            Assert.Contains("Copia finalizada", Avisos.Avisos)
        End Using
    End Sub

    <Theory>
    <InlineData(True, 3)>
    <InlineData(False, 6)>
    Public Sub CopyAgain_SkipsDuplicatesOnlyWhenAsked(ByVal duplicados As Boolean, ByVal esperadas As Integer)
        Using New Dialogos
            Dim Ventana As FPrincipal = Abrir(Ambas)
            Ventana.btncopiar.PerformClick()
            Ventana.Close()
            ' A new window is built without Abrir, so the shared path and states carry over. It
            ' brings back the copy button, which the first copy relabelled "Cerrar".
            Ventana = New FPrincipal
            Ventana.Show()
            Ventana.chkboxregdupl.Checked = duplicados
            Ventana.btncopiar.PerformClick()
            ' Three copied rows: skipping duplicates keeps 3, while copying them again gives 6.
            Assert.Equal(esperadas, Sql(Fichero("BDRecdCump2.mdb"), "SELECT * FROM Fechas").Rows.Count)
        End Using
    End Sub

End Class

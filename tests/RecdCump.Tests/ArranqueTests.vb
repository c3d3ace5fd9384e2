<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The start of RecdCump: the database checks of MPrincipal, ControlBDold10 and ControlBD, the
''' language choice and the welcome balloon.
''' </summary>
Public Class ArranqueTests

    ''' <summary>
    ''' A program folder with the shipped database 2.0, its language already chosen unless 0, and
    ''' the settings read from it.
    ''' </summary>
    Friend Shared Sub Preparar(Optional ByVal idioma As Integer = 1, Optional ByVal otras As String = Nothing)
        MPrincipal.path = Carpeta(("BDRecdCump2.mdb=BDRecdCump2.sql," & otras).TrimEnd(","c).Split(","c))
        Sql(Fichero("BDRecdCump2.mdb"), "UPDATE Datos SET Dato = @p0 WHERE TipoDato = 'Idioma'", idioma)
        MPrincipal.ControlBaseDatos = True
        MPrincipal.ControlBaseDatos2 = True
        ' What ControlBD reads from the shipped Datos.
        MPrincipal.NIdioma = idioma
        MPrincipal.NIdiomaModf = idioma
        MPrincipal.MostrarFechas = 1
    End Sub

    ''' <summary>
    ''' Runs a test on a shown tray window while its windows are answered, then stops the
    ''' window's notice timers, which would go on ticking in the next test's windows.
    ''' </summary>
    Friend Shared Sub EnLaBandeja(ByVal prueba As Action(Of FPrincipal, Dialogos))
        Dim Bandeja As New FPrincipal
        Using Dialogos As New Dialogos
            Try
                Bandeja.Show()
                prueba(Bandeja, Dialogos)
            Finally
                For Each Campo As Reflection.FieldInfo In GetType(FPrincipal).GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    If Campo.FieldType Is GetType(Timer) Then
                        CType(Campo.GetValue(Bandeja), Timer).Stop()
                    End If
                Next
            End Try
        End Using
    End Sub

    Friend Shared Function Dato(ByVal tipo As String) As String
        Return Sql(Fichero("BDRecdCump2.mdb"), "SELECT Dato FROM Datos WHERE TipoDato = @p0", tipo).Rows(0)(0) & ""
    End Function

    <Fact>
    Public Sub Start_WithoutDatabase_ShowsTheNotFoundMessage()
        Using Avisos As New Dialogos
            MPrincipal.main()
            Assert.Contains("No se puede iniciar la aplicación / Windows cannot open this program :", Avisos.Avisos)
        End Using
    End Sub

    <Fact>
    Public Sub Start_WithOldDatabase_LoadsOnlyOnceItWasCopied()
        Preparar(1, "BDRecdCump.mdb=BDRecdCump.sql")
        Using New Dialogos
            Call New ControlBDold10().ShowDialog()
            Assert.True(MPrincipal.ControlBaseDatos2)
            Sql(Fichero("BDRecdCump.mdb"), "INSERT INTO Datos (TipoDato, Dato) VALUES (@p0, @p1)", "Copiada", "1")
            Call New ControlBDold10().ShowDialog()
            Assert.False(MPrincipal.ControlBaseDatos2)
        End Using
    End Sub

    <Fact>
    Public Sub Settings_AskForTheLanguageOnce_AndTakeTheDefaultSounds()
        Preparar(0)
        For Each Sonido As String In {"pre.wav", "df.wav"}
            IO.File.Copy(IO.Path.Combine(Salida, Sonido), Fichero(Sonido))
        Next
        Using New Dialogos(Sub(f) If TypeOf f Is FSelectIdioma Then CType(f, FSelectIdioma).btnvalencia.PerformClick())
            Call New ControlBD().ShowDialog()
        End Using
        Assert.Equal(2, MPrincipal.NIdioma)
        Assert.Equal("2", Dato("Idioma"))
        Assert.Equal(MPrincipal.path & "\pre.wav", MPrincipal.pathSonidopre)
        Assert.Equal(MPrincipal.path & "\df.wav", Dato("pathSonidodf"))
        Assert.Equal(3, MPrincipal.Tiempo1)
        Assert.Equal(1, MPrincipal.FormatF)
    End Sub

    <Fact>
    Public Sub Settings_DamagedDatabase_ShowsE1023()
        Preparar()
        IO.File.WriteAllText(Fichero("BDRecdCump2.mdb"), "no es una base de datos")
        Using Avisos As New Dialogos
            ' After the message the program ends with Application.Exit, which also disposes the dialog.
            Record.Exception(Sub() Call New ControlBD().ShowDialog())
            Assert.Contains("Base de datos defectuosa o corrupta / Database is damaged or corrupted :", Avisos.Avisos)
        End Using
        Assert.False(MPrincipal.ControlBaseDatos)
    End Sub

    <Fact>
    Public Sub Welcome_ClearsItsFlagSoItShowsOnlyOnce()
        Preparar()
        ' The window closes itself when its balloon closes. In the test host its dialog can end
        ' first: hiding the icon takes the balloon away, or the next test's balloon closes it and
        ' Mono's balloon fails while this window hides its icon.
        Dim Bienvenida As New FBienvenida
        Bienvenida.ShowDialog()
        Bienvenida.NotifyIcon1.Visible = False
        Assert.Equal("False", Dato("Bienvenida"))
    End Sub

End Class

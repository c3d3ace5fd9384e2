''' <summary>
''' The tray program FPrincipal: its notices and the windows and files that its menu opens.
''' </summary>
Public Class BandejaTests

    ''' <summary>
    ''' A Spanish birthday of the year 2000, or of none, a number of days from today.
    ''' </summary>
    Private Shared Sub Cumple(ByVal nombre As String, ByVal dias As Integer, Optional ByVal idioma As Integer = 1, Optional ByVal año As Object = 2000)
        ' Dia and Mes come from the shifted date, so a shift across a month end moves Mes too;
        ' Fecha always carries the year 2000, and Año is a separate value that DBNull leaves
        ' empty.
        Dim Fecha As Date = Today.AddDays(dias)
        Sql(Fichero("BDRecdCump2.mdb"), "INSERT INTO Fechas (Nombre, Parentesco, Fecha, Dia, Mes, Año, Nidioma) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)",
            nombre, "amigo", Format(Fecha, "dd/MM/") & "2000", Fecha.Day, Fecha.Month, año, idioma)
    End Sub

    <Fact>
    Public Sub Notices_CountTodayAndTheDaysAhead_AndRememberingDoesNotDoubleThem()
        ' Preparar runs in Spanish, so the expected count of 2 takes in the Spanish entries due
        ' today and in two days, and leaves out the one five days ahead and the English one
        ' (Nidioma 3).
        ArranqueTests.Preparar()
        Cumple("Hoy", 0)
        Cumple("Pasado", 2)
        Cumple("Lejos", 5)
        Cumple("Today", 0, 3)
        ArranqueTests.EnLaBandeja(
            Sub(Bandeja, Dialogos)
                Assert.Equal("Recuerda Cumpleaños (Número mensajes hoy: 2)", Bandeja.NotifyIcon1.Text)
                ' Showing today's notices again must not count the same entries a second time.
                Bandeja.VerAvisosDeHoyToolStripMenuItem.PerformClick()
                Assert.Equal("Recuerda Cumpleaños (Número mensajes hoy: 2)", Bandeja.NotifyIcon1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Notices_OfEntriesWithoutAYear_OrOn29February_AreShown()
        ArranqueTests.Preparar()
        ' Ana falls three days ahead and Luis today, both with no Año.
        Cumple("Ana", 3, año:=DBNull.Value)
        Cumple("Luis", 0, año:=DBNull.Value)
        ' A 29 February entry with no Parentesco stays in the table while both ticks run.
        Sql(Fichero("BDRecdCump2.mdb"), "INSERT INTO Fechas (Nombre, Fecha, Dia, Mes, Año, Nidioma) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", "Bisiesto", "29/02/2000", 29, 2, 2000, 1)
        ArranqueTests.EnLaBandeja(
            Sub(Bandeja, Dialogos)
                ' Each notice timer's tick, as it comes.
                Bandeja.T_MostrarMensajesPrevioDiaFecha_P(Nothing, EventArgs.Empty)
                Assert.EndsWith(" de Ana.", Bandeja.NotifyIcon1.BalloonTipTitle)
                Bandeja.T_MostrarMensajesDiaFecha_P(Nothing, EventArgs.Empty)
                ' The title is built from the Nombre and the Parentesco amigo that Cumple stores.
                Assert.StartsWith("Luis es mi amigo y hoy cumple", Bandeja.NotifyIcon1.BalloonTipTitle)
            End Sub)
    End Sub

    <Fact>
    Public Sub Exit_WithNoNoticeToday_HidesBothIcons_AndClosesTheTrayWindow()
        ArranqueTests.Preparar()
        ArranqueTests.EnLaBandeja(
            Sub(Bandeja, Dialogos)
                ' With no notice today the second icon is shown, and Salir must hide both icons
                ' and dispose the tray window.
                Assert.True(Bandeja.NotifyIcon2.Visible)
                Bandeja.SalirToolStripMenuItem.PerformClick()
                Assert.False(Bandeja.NotifyIcon1.Visible Or Bandeja.NotifyIcon2.Visible)
                Assert.True(Bandeja.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub Lists_ShowTheEntriesOfTheCurrentLanguage()
        ArranqueTests.Preparar()
        Cumple("Hoy", 0)
        Cumple("Lejos", 40)
        Cumple("Today", 0, 3)
        ArranqueTests.EnLaBandeja(
            Sub(Bandeja, Dialogos)
                ' The total counts both Spanish entries, whether they are due today or in 40 days,
                ' and leaves out the English one.
                Bandeja.TotalToolStripMenuItem.PerformClick()
                Assert.Equal("Lista total de fechas.      Nº total de registros: 2", Application.OpenForms("FListadoTotal").Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Settings_SaveTheInterval_AndDeleteTheValencianEntries()
        ArranqueTests.Preparar()
        Cumple("Hoy", 0)
        Cumple("Avui", 0, 2)
        ArranqueTests.EnLaBandeja(
            Sub(Bandeja, Dialogos)
                ' btnregVAL removes the Valencian entries (Nidioma 2) and RadioButton1 stores 1 in
                ' Tiempo1; both are checked after the windows close.
                Bandeja.ConfiguraciónToolStripMenuItem.PerformClick()
                Dim Conf As FConf = Application.OpenForms("FConf")
                Conf.TabControl1.SelectedTab = Conf.TabPage6
                Conf.btnregVAL.PerformClick()
                Conf.RadioButton1.Checked = True
                Conf.btnAceptar.PerformClick()
            End Sub)
        Assert.Equal("1", ArranqueTests.Dato("Tiempo1"))
        ' group_concat gives "1" because only the Spanish entry is left.
        Assert.Equal("1", Sql(Fichero("BDRecdCump2.mdb"), "SELECT group_concat(Nidioma) FROM Fechas").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Help_HandsTheFaqToTheDesktop_AndTellsOfAMissingManual()
        ArranqueTests.Preparar()
        IO.File.WriteAllText(Fichero("FAQ.pdf"), "%PDF-1.4")
        ' xdg-open, the program that Linux desktops open files with, here only notes what it got.
        IO.File.WriteAllText(Fichero("xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & Fichero("abierto") & """" & vbLf)
        ' The script must be executable. Putting the program folder first on PATH means this
        ' script is found before any other xdg-open.
        System.Diagnostics.Process.Start("chmod", "+x " & Fichero("xdg-open")).WaitForExit()
        Dim Ruta As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", MPrincipal.path & IO.Path.PathSeparator & Ruta)
        ArranqueTests.EnLaBandeja(
            Sub(Bandeja, Dialogos)
                ' FAQ.pdf exists and goes to xdg-open, but the manual file was never made, so its
                ' not-found message must be the only one.
                Bandeja.FAQPreguntasFrecuentesToolStripMenuItem.PerformClick()
                Bandeja.ManualToolStripMenuItem.PerformClick()
                Assert.Equal({"No se encuentra el archivo especificado."}, Dialogos.Avisos)
            End Sub)
        Environment.SetEnvironmentVariable("PATH", Ruta)
        ' xdg-open is not awaited, so the script gets time to write. Trim drops echo's newline,
        ' and the path matches Fichero because Process.Start turns "\" into "/".
        Threading.Thread.Sleep(500)
        Assert.Equal(Fichero("FAQ.pdf"), IO.File.ReadAllText(Fichero("abierto")).Trim())
    End Sub

End Class

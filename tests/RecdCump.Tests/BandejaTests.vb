''' <summary>
''' The tray program FPrincipal: its notices and the windows and files that its menu opens.
''' </summary>
Public Class BandejaTests

    ''' <summary>
    ''' A Spanish birthday of the year 2000 a number of days from today.
    ''' </summary>
    Private Shared Sub Cumple(ByVal nombre As String, ByVal dias As Integer, Optional ByVal idioma As Integer = 1)
        Dim Fecha As Date = Today.AddDays(dias)
        Sql(ArranqueTests.Fichero("BDRecdCump2.mdb"), "INSERT INTO Fechas (Nombre, Parentesco, Fecha, Dia, Mes, Año, Nidioma) VALUES (@p0, 'amigo', @p1, @p2, @p3, 2000, @p4)",
            nombre, Format(Fecha, "dd/MM/") & "2000", Fecha.Day, Fecha.Month, idioma)
    End Sub

    <Fact>
    Public Sub Notices_CountTodayAndTheDaysAhead_AndRememberingDoesNotDoubleThem()
        ArranqueTests.Preparar()
        Cumple("Hoy", 0)
        Cumple("Pasado", 2)
        Cumple("Lejos", 5)
        Cumple("Today", 0, 3)
        Dim Bandeja As New FPrincipal
        Using New Dialogos
            Bandeja.Show()
            Assert.Equal("Recuerda Cumpleaños (Número mensajes hoy: 2)", Bandeja.NotifyIcon1.Text)
            Bandeja.VerAvisosDeHoyToolStripMenuItem.PerformClick()
            Assert.Equal("Recuerda Cumpleaños (Número mensajes hoy: 2)", Bandeja.NotifyIcon1.Text)
            ArranqueTests.PararAvisos(Bandeja)
        End Using
    End Sub

    <Fact>
    Public Sub Lists_ShowTheEntriesOfTheCurrentLanguage()
        ArranqueTests.Preparar()
        Cumple("Hoy", 0)
        Cumple("Lejos", 40)
        Cumple("Today", 0, 3)
        Dim Bandeja As New FPrincipal
        Using New Dialogos
            Bandeja.Show()
            Bandeja.TotalToolStripMenuItem.PerformClick()
            Assert.Equal("Lista total de fechas.      Nº total de registros: 2", Application.OpenForms("FListadoTotal").Text)
            ArranqueTests.PararAvisos(Bandeja)
        End Using
    End Sub

    <Fact>
    Public Sub Settings_SaveTheInterval_AndDeleteTheValencianEntries()
        ArranqueTests.Preparar()
        Cumple("Hoy", 0)
        Cumple("Avui", 0, 2)
        Dim Bandeja As New FPrincipal
        Using New Dialogos
            Bandeja.Show()
            Bandeja.ConfiguraciónToolStripMenuItem.PerformClick()
            Dim Conf As FConf = Application.OpenForms("FConf")
            Conf.TabControl1.SelectedTab = Conf.TabPage6
            Conf.btnregVAL.PerformClick()
            Conf.RadioButton1.Checked = True
            Conf.btnAceptar.PerformClick()
            ArranqueTests.PararAvisos(Bandeja)
        End Using
        Assert.Equal("1", ArranqueTests.Dato("Tiempo1"))
        Assert.Equal("1", Sql(ArranqueTests.Fichero("BDRecdCump2.mdb"), "SELECT group_concat(Nidioma) FROM Fechas").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Help_HandsTheFaqToTheDesktop_AndTellsOfAMissingManual()
        ArranqueTests.Preparar()
        IO.File.WriteAllText(ArranqueTests.Fichero("FAQ.pdf"), "%PDF-1.4")
        ' xdg-open, the program that Linux desktops open files with, here only notes what it got.
        IO.File.WriteAllText(ArranqueTests.Fichero("xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & ArranqueTests.Fichero("abierto") & """" & vbLf)
        System.Diagnostics.Process.Start("chmod", "+x " & ArranqueTests.Fichero("xdg-open")).WaitForExit()
        Dim Ruta As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", MPrincipal.path & IO.Path.PathSeparator & Ruta)
        Dim Bandeja As New FPrincipal
        Using Dialogos As New Dialogos
            Bandeja.Show()
            Bandeja.FAQPreguntasFrecuentesToolStripMenuItem.PerformClick()
            Bandeja.ManualToolStripMenuItem.PerformClick()
            Assert.Equal({"No se encuentra el archivo especificado."}, Dialogos.Avisos)
            ArranqueTests.PararAvisos(Bandeja)
        End Using
        Environment.SetEnvironmentVariable("PATH", Ruta)
        Threading.Thread.Sleep(500)
        Assert.Equal(ArranqueTests.Fichero("FAQ.pdf"), IO.File.ReadAllText(ArranqueTests.Fichero("abierto")).Trim())
    End Sub

End Class

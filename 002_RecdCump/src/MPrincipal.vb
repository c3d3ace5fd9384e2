''' <summary>
''' Startup entry point and global state for the program. Public fields act as shared variables that
''' forms read and set, such as the database flags and language numbers. Main stops if another copy
''' is already running, then checks the executable's folder for database files. If BDRecdCump2.mdb
''' is there, it shows ControlBDold10 first when the older BDRecdCump.mdb also exists, or calls Load
''' directly. Load shows ControlBD, then shows the welcome form and the main form only if
''' ControlBaseDatos is still True. With no database, it opens FAQ.pdf if present and shows a
''' bilingual error.
''' </summary>
Module MPrincipal

    Public Tiempo1 As Integer = 3
    Public Tiempo2 As Integer = 3
    Public NTotalEntradas As Integer = 0

    Public ControlBaseDatos As Boolean = True
    Public ControlBaseDatos2 As Boolean = True

    Public TMes As Boolean
    Public NMesElejidoUsuario As Integer
    Public NombreMesElejidoUsuario As String

    Public AddORModify As Integer = 0
    Public VersionBD As String

    Public Guardaryseguir As Boolean = False
    Public path As String

    ''' <summary>
    ''' FSelectIdioma writes 1, 2 or 3 here, depending on the button pressed.
    ''' </summary>
    Public SelectNIdioma As Integer
    Public NIdioma As Integer
    Public NIdiomaModf As Integer


    Public EstadoSonidopre As String
    Public pathSonidopre As String
    Public EstadoSonidodf As String
    Public pathSonidodf As String
    Public FormatF As Integer
    Public MostrarFechas As Integer


    Private FPrincipal As FPrincipal
    Private FBienvenida As FBienvenida

    Private ControlBD As ControlBD
    Private ControlBDold10 As ControlBDold10
    ''' <summary>
    ''' Windows Forms dialogs need the single-threaded apartment on the startup thread.
    ''' </summary>
    <STAThread()> _
    Sub main()

        ' The list of processes with this name includes the current one, so UBound is the count
        ' minus one. Two running instances give 1, which is above 0, so this copy returns.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess().ProcessName), 1) > 0 Then
            Return
        End If
        ' Every file check below appends "\name" to this folder.
        path = Application.StartupPath

        If IO.File.Exists(path & "\BDRecdCump2.mdb") = True Then
            If IO.File.Exists(path & "\BDRecdCump.mdb") = True Then
                ControlBDold10 = New ControlBDold10
                ControlBDold10.ShowDialog()
            Else
                Load()
            End If
            ' ControlBaseDatos2 is never assigned in this module and starts True. After the direct
            ' Load call above, Load runs again here only if some form has set it to False.
            If ControlBaseDatos2 = False Then
                Load()
            ElseIf ControlBaseDatos2 = True Then
            End If
        Else

            ' Process.Start opens the PDF with whatever program is associated with it. Any
            ' failure, such as no associated program, is swallowed so the error message still
            ' appears.
            Try
                If IO.File.Exists(path & "\FAQ.pdf") = True Then
                    Process.Start(path & "\FAQ.pdf")
                End If
            Catch ex As Exception
            End Try
            Idioma_001()
        End If

    End Sub



    Sub Load()

        ControlBD = New ControlBD
        ControlBD.ShowDialog()
        ' Keeps a copy of the language value as it stands after ControlBD closes.
        NIdiomaModf = NIdioma

        ' If ControlBaseDatos is False, neither form is shown, so Load returns and main ends,
        ' closing the program.
        If ControlBaseDatos = False Then
        ElseIf ControlBaseDatos = True Then
            FBienvenida = New FBienvenida
            FBienvenida.ShowDialog()
            FPrincipal = New FPrincipal
            FPrincipal.ShowDialog()
        End If

    End Sub

    Sub Idioma_001()
        ' The message includes path, so the user sees the exact folder to copy a backup into.
        MessageBox.Show("          - NO SE ENCUENTRA LA BASE DE DATOS -" + ControlChars.Cr + _
                        "                      - DATABASE NOT FOUND -" + ControlChars.Cr + ControlChars.Cr + _
                        "Nombre de la base de datos: BDRecdCump2.mdb." + ControlChars.Cr + _
                        "Database name: BDRecdCump2.mdb." + ControlChars.Cr + ControlChars.Cr + ControlChars.Cr + _
                        "Esto puede ser debido a:" + ControlChars.Cr + _
                        "This may be due to:" + ControlChars.Cr + ControlChars.Cr + _
                        "- La base de datos no se encuentra en la misma ruta que el ejecutable." + ControlChars.Cr + _
                        "- Database cannot be found in executable folder." + ControlChars.Cr + ControlChars.Cr + _
                        "- Borrado de la base de datos por un virus." + ControlChars.Cr + _
                        "- Database corrupted by virus infection." + ControlChars.Cr + ControlChars.Cr + _
                        "- Borrado de la base de datos por un usuario voluntariamente o no." + ControlChars.Cr + _
                        "- Database removed by user, voluntarily or not." + ControlChars.Cr + ControlChars.Cr + ControlChars.Cr + _
                        "+ Tienes 2 opciones:" + ControlChars.Cr + _
                        "+ You have 2 options:" + ControlChars.Cr + ControlChars.Cr + _
                        "Opción a)" + ControlChars.Cr + _
                        "Option a)" + ControlChars.Cr + ControlChars.Cr + _
                        "   1º.- Si tienes un backup de la 'Base de Datos'." + ControlChars.Cr + _
                        "   1) If you have a database backup." + ControlChars.Cr + ControlChars.Cr + _
                        "   2º.- Copialo a: '" & path & "' y reinicia la aplicación." + ControlChars.Cr + _
                        "   2) Copy the file in '" & path & "' and restart the program." + ControlChars.Cr + ControlChars.Cr + _
                        "Opción b)" + ControlChars.Cr + _
                        "Option b)" + ControlChars.Cr + ControlChars.Cr + _
                        "   Si no tienes ningún backup, reinstala la aplicación." + ControlChars.Cr + _
                        "   If you have not a backup file, reinstall the program.", _
                        "No se puede iniciar la aplicación / Windows cannot open this program :", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
    End Sub

End Module

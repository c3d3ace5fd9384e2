''' <summary>
''' Holds shared state such as the startup path, database names, versions and flags, and the entry
''' point, which stops if another instance is running and otherwise shows the main form modally.
''' </summary>
Module MPrincipal
    Dim FPrincipal As FPrincipal
    Public path As String
    Public NombBD1 As String
    Public NombBD2 As String
    Public VerBD1 As String
    Public VerBD2 As String
    Public N_entradas1 As String
    Public N_entradas2 As String
    Public pachDBold As String
    Public pachDBnew As String
    Public reg_duplicados As Boolean

    Public forzar_copiado As Boolean = False
    Public estadoBD1 As Integer = 1
    Public estadoBD2 As Integer = 1
    Public NIdioma As Integer = 1

    <STAThread()> _
    Sub main()

        ' The returned array includes this process, so one instance gives UBound 0 and continues,
        ' while two or more give at least 1 and exit.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            Exit Sub
        End If
        path = Application.StartupPath

        FPrincipal = New FPrincipal
        FPrincipal.ShowDialog()
    End Sub

End Module

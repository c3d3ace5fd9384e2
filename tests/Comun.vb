''' <summary>
''' Helpers shared by the tests of both parts: databases made from the shipped schemas in a new
''' folder, and a responder for the windows that the code under test opens.
''' </summary>
Friend Module Comun

    ''' <summary>
    ''' The tests' output folder, where the schemas and sounds are copied.
    ''' </summary>
    Friend ReadOnly Salida As String = IO.Path.GetDirectoryName(GetType(Comun).Assembly.Location)

    ''' <summary>
    ''' A file of the program folder that MPrincipal.path names.
    ''' </summary>
    Function Fichero(ByVal nombre As String) As String
        Return IO.Path.Combine(MPrincipal.path, nombre)
    End Function

    ''' <summary>
    ''' A new folder holding the databases made from the given schemas, as "file.mdb=schema.sql".
    ''' </summary>
    Function Carpeta(ByVal ParamArray bases() As String) As String
        Dim Ruta As String = IO.Path.Combine(IO.Path.GetTempPath(), "rc" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Ruta)
        For Each Base As String In bases
            Dim Partes() As String = Base.Split("="c)
            Using Conexion As New SqliteConnection("Data Source=" & IO.Path.Combine(Ruta, Partes(0)))
                Conexion.Open()
                Dim Comando As New SqliteCommand(IO.File.ReadAllText(IO.Path.Combine(Salida, Partes(1))), Conexion)
                Comando.ExecuteNonQuery()
            End Using
        Next
        Return Ruta
    End Function

    ''' <summary>
    ''' Runs one SQL statement on a database file, with its values as @p0, @p1..., and returns
    ''' the rows it reads.
    ''' </summary>
    Function Sql(ByVal fichero As String, ByVal consulta As String, ByVal ParamArray valores() As Object) As DataTable
        Using Conexion As New SqliteConnection("Data Source=" & fichero)
            Dim Comando As New SqliteCommand(consulta, Conexion)
            For i As Integer = 0 To valores.Length - 1
                Comando.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Dim Tabla As New DataTable
            Call New SqliteDataAdapter(Comando).Fill(Tabla)
            Return Tabla
        End Using
    End Function

    ''' <summary>
    ''' Answers the windows opened while it lives: a timer of the test's thread ticks inside their
    ''' modal loops and hands each open form to the responder. Message boxes are answered with
    ''' their OK or Yes button, and their captions are kept in Avisos.
    ''' </summary>
    Friend Class Dialogos
        Implements IDisposable

        Private WithEvents Temporizador As New Timer With {.Interval = 100}
        Private ReadOnly Responder As Action(Of Form)
        Public ReadOnly Avisos As New List(Of String)

        Sub New(Optional ByVal responder As Action(Of Form) = Nothing)
            Me.Responder = responder
            Temporizador.Start()
        End Sub

        Private Sub Temporizador_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Temporizador.Tick
            For Each Ventana As Form In New ArrayList(Application.OpenForms)
                If Ventana.GetType().Name = "MessageBoxForm" Then
                    Avisos.Add(Ventana.Text)
                    CType(Ventana.AcceptButton, Button).PerformClick()
                ElseIf Responder IsNot Nothing Then
                    Responder(Ventana)
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Temporizador.Dispose()
            For Each Ventana As Form In New ArrayList(Application.OpenForms)
                Ventana.Close()
            Next
        End Sub

    End Class

End Module

' Shows every stored date entry for the current language in a grid and puts the entry count in the
' window caption. The form receives an OleDb connection through its constructor; on load it builds
' a language-specific query, fills a DataSet through the adapter, binds the grid to the first
' table and sizes its six columns. The row count is written to the shared NTotalEntradas before
' the caption is built from it, so the load steps must keep this order.
Imports System.Data.OleDb
Public Class FListadoTotal
    ''' <summary>
    ''' Backing field for ConexionBD; the constructor sets it and the load handler passes it to the
    ''' select command.
    ''' </summary>
    Private miConexionBD As OleDbConnection
    Dim AdapterListado As New OleDbDataAdapter
    Dim DataListado As New DataSet("Listado")
    ''' <summary>
    ''' Set by Idioma_018 and read when the select command is created, so it holds no query until
    ''' the load handler runs.
    ''' </summary>
    Dim QueryListado As String

    Public Sub New(ByRef BaseDatos As OleDbConnection)

        ' Llamada necesaria para el Diseñador de Windows Forms
        InitializeComponent()

        ' Inicializa ConexionBD con el valor pasado en el parámetro 
        ' BaseDatos del constructor.
        ConexionBD = BaseDatos
    End Sub
    ''' <summary>
    ''' Only the connection held when the form loads is used, since the command is built once in the
    ''' load handler.
    ''' </summary>
    Public Property ConexionBD() As OleDbConnection
        Get
            Return miConexionBD
        End Get
        Set(ByVal Valor As OleDbConnection)
            miConexionBD = Valor
        End Set
    End Property

    Private Sub FListadoTotal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must run first because the command created next reads QueryListado.
        Idioma_018()

        'Creo un nuevo comando y se lo asigno al adaptador como comando de selección
        AdapterListado.SelectCommand = New OleDbCommand(QueryListado, ConexionBD)

        'Llenamos el DataSet creado
        AdapterListado.Fill(DataListado)

        'Asignamos el origen de datos, el objeto DataSet "DataListado", a nuestra rejilla
        DGListadoTotal.DataSource = DataListado

        'Mostramos los datos de la tabla "Fechas" que hay en la entidad "DataListado"
        DGListadoTotal.DataMember = DataListado.Tables(0).TableName

        ' The query pads its column aliases with spaces, so sizing by header text makes these
        ' columns wider than the bare names; the order is Tipo, Grupo, Parentesco, Nombre, date,
        ' Comentario in every query.
        DGListadoTotal.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.ColumnHeader)
        DGListadoTotal.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.ColumnHeader)
        DGListadoTotal.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.ColumnHeader)
        DGListadoTotal.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.ColumnHeader)
        ' Column 4 is the date column and is sized by its cell contents rather than by its
        ' heading.
        DGListadoTotal.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.AllCellsExceptHeader)
        DGListadoTotal.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.ColumnHeader)

        ' Must precede Idioma_019, which builds the caption from NTotalEntradas.
        CalculaTotalEntradas()
        Idioma_019()
    End Sub

    ''' <summary>
    ''' Derives the number of rows in the filled table and stores it in NTotalEntradas for the
    ''' caption.
    ''' </summary>
    Public Sub CalculaTotalEntradas()
        Dim EntradaFechas() As DataRow

        'Con este select sacamos todas las entradas de nuestra BD
        EntradaFechas = DataListado.Tables(0).Select()

        ' x is declared outside the loop so its value after the loop survives as the count.
        Dim x As Integer
        ' The empty loop only advances x: with 3 rows the upper bound is 2, x takes 0, 1, 2 and
        ' leaves at 3.
        For x = 0 To EntradaFechas.GetUpperBound(0)
        Next

        ' With no rows the upper bound is -1, the loop body never runs and x stays 0.
        NTotalEntradas = x
    End Sub

    ''' <summary>
    ''' Each branch selects the same six columns in the same order, filtered by Nidioma and sorted
    ''' by Nombre; only the column headings differ.
    ''' </summary>
    Public Sub Idioma_018()
        Select Case NIdioma
            Case 1
                QueryListado = "SELECT Tipo as [Tipo      ]," + _
                                "Grupo as [Grupo    ]," + _
                                "Parentesco," + _
                                "Nombre as [Nombre        ]," + _
                                "Fecha," + _
                                "Comentario As [Comentarios      ] " + _
                                "FROM Fechas WHERE Nidioma = 1 " + _
                                "ORDER BY Nombre ASC"
            Case 2
                QueryListado = "SELECT Tipo as [Tipus     ]," + _
                                "Grupo as [Grup     ]," + _
                                "Parentesco as [Parentiu          ]," + _
                                "Nombre as [Nom           ]," + _
                                "Fecha as [Data ]," + _
                                "Comentario As [Comentaris       ] " + _
                                "FROM Fechas WHERE Nidioma = 2 " + _
                                "ORDER BY Nombre ASC"
            Case 3
                ' For English, FormatF chooses the date source: 1 reads Fecha2 and 2 reads Fecha,
                ' both shown under the Birthdate heading.
                Select Case FormatF
                    Case 1
                        QueryListado = "SELECT Tipo as [Type      ]," + _
                                        "Grupo as [Group    ]," + _
                                        "Parentesco as [Relationship]," + _
                                        "Nombre as [Name          ]," + _
                                        "Fecha2 as [Birthdate]," + _
                                        "Comentario As [Comments         ] " + _
                                        "FROM Fechas WHERE Nidioma = 3 " + _
                                        "ORDER BY Nombre ASC"
                    Case 2
                        QueryListado = "SELECT Tipo as [Type      ]," + _
                                        "Grupo as [Group    ]," + _
                                        "Parentesco as [Relationship]," + _
                                        "Nombre as [Name          ]," + _
                                        "Fecha as [Birthdate]," + _
                                        "Comentario As [Comments         ] " + _
                                        "FROM Fechas WHERE Nidioma = 3 " + _
                                        "ORDER BY Nombre ASC"
                End Select


        End Select
    End Sub

    ''' <summary>
    ''' Builds the caption from NTotalEntradas, so it must run after CalculaTotalEntradas, e.g. 3
    ''' rows in English gives "Total number of registers: 3".
    ''' </summary>
    Public Sub Idioma_019()
        Select Case NIdioma
            Case 1 ' Idioma Castellano
                Me.Text = "Lista total de fechas.      Nº total de registros: " + CStr(NTotalEntradas)
            Case 2 ' Idioma Catalán
                Me.Text = "Llista total de dates.      Nombre total de registres: " + CStr(NTotalEntradas)
            Case 3 'Idioma Ingles
                Me.Text = "Total list of dates.      Total number of registers: " + CStr(NTotalEntradas)
        End Select
    End Sub

End Class

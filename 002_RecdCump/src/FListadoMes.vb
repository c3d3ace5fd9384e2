' Shows, in a grid, the rows of the Fechas table whose Mes column matches one month, either the
' month of the system clock or a month chosen elsewhere and read from MPrincipal, and titles the
' window with that month and the number of rows found. On load the form picks a query builder from
' MPrincipal.TMes, which writes the finished SQL into the shared QueryListado field. The data
' adapter then runs that SQL over the connection handed to the constructor and fills DataListado,
' which the grid is bound to. The row count is stored back into MPrincipal.NTotalEntradas before
' the title methods read it, so building, filling, counting and titling must keep that order.
' Column headers, the date column and the title text all follow MPrincipal.NIdioma.
Imports System.Data.OleDb

''' <summary>
''' Besides the designer controls, the form's state is the connection, the adapter, the dataset and
''' the query text declared below, all used during Load.
''' </summary>
Public Class FListadoMes

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Backing field for ConexionBD; it holds the connection object given to the constructor. The
    ''' adapter's command is built on it in Load, so it has to be set before the form loads.
    ''' </summary>
    Private miConexionBD As OleDb.OleDbConnection
    ''' <summary>
    ''' Created with the form but given its SelectCommand only in the Load handler, right before
    ''' Fill, so it has no command until then.
    ''' </summary>
    Private AdapterListado As OleDbDataAdapter = New OleDbDataAdapter
    ''' <summary>
    ''' Dataset named Listado that receives the query result; Fill creates its first table, and the
    ''' grid binding and the row count both read Tables(0).
    ''' </summary>
    Private DataListado As DataSet = New DataSet("Listado")
    ''' <summary>
    ''' SQL text written by Idioma_027 or Idioma_028 and read once in Load to build the select
    ''' command. It starts as Nothing and is assigned only when the language, date format and month
    ''' values match one of the listed cases.
    ''' </summary>
    Private QueryListado As String

    ''' <summary>
    ''' Takes the database connection from the caller. Only the reference is stored; the ByRef
    ''' parameter is never reassigned here, so the caller's variable is left as it was.
    ''' </summary>
    Public Sub New(ByRef BaseDatos As OleDb.OleDbConnection)

        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        ' Goes through the property rather than the field; the effect is the same, since the
        ' setter only assigns miConexionBD.
        ConexionBD = BaseDatos


        'Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Plain wrapper over miConexionBD with no checks; a Nothing value passes through and only
    ''' surfaces when the command is built in Load.
    ''' </summary>
    Public Property ConexionBD() As OleDbConnection
        Get
            Return miConexionBD
        End Get
        Set(ByVal Value As OleDbConnection)
            miConexionBD = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs the whole listing in order: build the SQL for the chosen or current month, fill the
    ''' dataset, bind and size the grid, count the rows, then set the title. Each step reads what
    ''' the previous one left in fields or in MPrincipal, so reordering them changes the result;
    ''' titling before counting, for example, would show whatever NTotalEntradas held before.
    ''' </summary>
    Private Sub FListadoMes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' TMes False means a month chosen outside this form, and the query takes its month from
        ' MPrincipal.NMesElejidoUsuario. The two Select Case blocks each test a single value, so
        ' for a Boolean TMes exactly one query builder runs.
        Select Case MPrincipal.TMes

            Case False

                DefineQueryMes()

        End Select

        ' TMes True lists the month of the system clock, read from Now.Month at the moment the
        ' form loads.
        Select Case MPrincipal.TMes

            Case True

                DefineQueryMesActual()

        End Select


        ' The command is built from whatever QueryListado holds at this point, on the form's
        ' connection, so the fill below depends on one of the builder's cases having assigned it.
        AdapterListado.SelectCommand() = New OleDbCommand(QueryListado, ConexionBD)
        ' Fill opens the connection itself when it is closed and closes it again afterwards, while
        ' an already open connection stays open. With no table name given, the result lands in a
        ' table with the adapter's default name, which is why the binding below asks Tables(0) for
        ' its name.
        AdapterListado.Fill(DataListado)
        ' Binding to a DataSet also needs DataMember, because a DataSet can hold several tables
        ' and the grid must be told which one to show.
        DGListadoMes.DataSource = DataListado
        ' Tables(0) is the table Fill just created; its name comes from the adapter, not from the
        ' query.
        DGListadoMes.DataMember = DataListado.Tables(0).TableName

        ' Columns 0 to 3 and 5 are sized to their header text only. The aliases in the queries are
        ' padded with spaces inside the brackets, so a header such as [Nombre        ] is wider
        ' than the bare word and gives a wider column for names and comments.
        DGListadoMes.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.ColumnHeader)
        DGListadoMes.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.ColumnHeader)
        DGListadoMes.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.ColumnHeader)

        DGListadoMes.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.ColumnHeader)
        ' Column 4 is the date column in every query (Fecha, Data or Birthdate), and it alone is
        ' sized to its cell values so the dates are not cut off. The six calls rely on the query
        ' returning at least six columns, and every listed SELECT returns exactly six.
        DGListadoMes.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.AllCellsExceptHeader)

        ' Column 5 holds the comments; its padded alias makes its header, and so its width, larger
        ' than the word alone.
        DGListadoMes.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.ColumnHeader)

        ' Must run after Fill and before the title methods, since Idioma_025 and Idioma_026 put
        ' MPrincipal.NTotalEntradas into the window text.
        CalculaTotalEntradas()

        ' The title follows the same TMes split as the query: False names the chosen month from
        ' MPrincipal.NombreMesElejidoUsuario, True uses the current-month wording.
        Select Case MPrincipal.TMes

            Case False

                Idioma_026()

        End Select

        ' As with the query choice above, only one of these two title blocks matches a given
        ' Boolean TMes.
        Select Case MPrincipal.TMes

            Case True

                Idioma_025()

        End Select

    End Sub

    ''' <summary>
    ''' Stores the number of rows in the first table of DataListado into MPrincipal.NTotalEntradas,
    ''' where the title methods read it.
    ''' </summary>
    Sub CalculaTotalEntradas()

        ' Select() with no filter returns every row of the table as an array.
        Dim rowsListado() As DataRow = DataListado.Tables(0).Select()
        Dim Iteraciones As Integer


        ' The loop body is empty; it serves only to leave Iteraciones one past the upper bound.
        ' With 5 rows the bound is 4, the loop runs 0 to 4 and exits with Iteraciones = 5. With no
        ' rows the bound is -1, the body never runs and Iteraciones stays at 0, so the count comes
        ' out right in both cases.
        For Iteraciones = 0 To rowsListado.GetUpperBound(0)

        Next

        ' After the loop the counter equals the row count, the same value as rowsListado.Length.
        MPrincipal.NTotalEntradas = Iteraciones

    End Sub

    ''' <summary>
    ''' Builds the query for the month of the system clock; all the work is done in Idioma_027.
    ''' </summary>
    Sub DefineQueryMesActual()

        Idioma_027()

    End Sub

    ''' <summary>
    ''' Builds the query for the month held in MPrincipal.NMesElejidoUsuario; all the work is done
    ''' in Idioma_028.
    ''' </summary>
    Sub DefineQueryMes()

        Idioma_028()

    End Sub

    ''' <summary>
    ''' Sets the window title for the current-month listing and appends the row count, so it must
    ''' run after CalculaTotalEntradas.
    ''' </summary>
    Sub Idioma_025()

        ' Only NIdioma values 1, 2 and 3 have a text; any other value leaves the title unchanged.
        Select Case MPrincipal.NIdioma
            Case 1

                ' The & operator turns the count into text; with 12 rows the title ends in "Nº de
                ' registros: 12".
                Me.Text = "Lista de fechas del mes actual." & "      Nº de registros: " & MPrincipal.NTotalEntradas

            Case 2

                Me.Text = "Llista de dates del mes actual." & "      Nombre de registres: " & MPrincipal.NTotalEntradas

            Case 3

                Me.Text = "Current month dates list." & "      Number of registers: " & MPrincipal.NTotalEntradas


        End Select

    End Sub

    ''' <summary>
    ''' Sets the window title for a chosen month, naming it with MPrincipal.NombreMesElejidoUsuario
    ''' and appending the row count; as in Idioma_025, an NIdioma other than 1 to 3 leaves the title
    ''' unchanged.
    ''' </summary>
    Sub Idioma_026()

        Select Case MPrincipal.NIdioma
            Case 1

                ' The month name is inserted exactly as stored in MPrincipal, so its language and
                ' spelling come from the code that set it, not from this method.
                Me.Text = "Lista de fechas de " & MPrincipal.NombreMesElejidoUsuario & ".      Nº de registros: " & MPrincipal.NTotalEntradas

            Case 2

                Me.Text = "Llista de dates de " & MPrincipal.NombreMesElejidoUsuario & ".      Nombre de registres: " & MPrincipal.NTotalEntradas

            Case 3

                ' The English text puts the month name first, as in "May dates list.", so its word
                ' order differs from the Spanish and Catalan lines.
                Me.Text = MPrincipal.NombreMesElejidoUsuario & " dates list." & "      Number of registers: " & MPrincipal.NTotalEntradas


        End Select

    End Sub

    ''' <summary>
    ''' Writes QueryListado for the current month, choosing the text by NIdioma, then for English by
    ''' MPrincipal.FormatF, then by Now.Month. Apart from where the month comes from, the strings
    ''' are identical to those in Idioma_028, so a change to a column, alias or filter has to be
    ''' repeated in every case of both methods.
    ''' </summary>
    Sub Idioma_027()

        ' Each language reads only its own rows, because the WHERE clause fixes Nidioma to the
        ' same number as this case; rows stored under another Nidioma value never appear.
        Select Case MPrincipal.NIdioma
            Case 1

                ' Now.Month is always 1 to 12, so one of the twelve cases always matches here; in
                ' this method QueryListado stays unassigned only for an NIdioma or FormatF value
                ' without a case.
                Select Case Now.Month
                    Case 1

                        ' Spanish headers: Parentesco and Fecha are not aliased, so the grid shows
                        ' the database column names for them. Each case differs from the others
                        ' only in the number after Mes =, which equals the case value, and rows
                        ' are sorted by Nombre ascending.
                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 1 ORDER BY Nombre ASC"

                    Case 2

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 2 ORDER BY Nombre ASC"

                    Case 3

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 3 ORDER BY Nombre ASC"

                    Case 4

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 4 ORDER BY Nombre ASC"

                    Case 5

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 5 ORDER BY Nombre ASC"

                    Case 6

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 6 ORDER BY Nombre ASC"

                    Case 7

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 7 ORDER BY Nombre ASC"

                    Case 8

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 8 ORDER BY Nombre ASC"

                    Case 9

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 9 ORDER BY Nombre ASC"

                    Case 10

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 10 ORDER BY Nombre ASC"

                    Case 11

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 11 ORDER BY Nombre ASC"

                    Case 12

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 12 ORDER BY Nombre ASC"

                End Select


            Case 2 'Catalán.

                Select Case Now.Month
                    Case 1

                        ' Catalan headers alias every column, including Fecha as [Data]; filter
                        ' and sort match the Spanish queries except for Nidioma = 2.
                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 1 ORDER BY Nombre ASC"

                    Case 2

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 2 ORDER BY Nombre ASC"

                    Case 3

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 3 ORDER BY Nombre ASC"

                    Case 4

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 4 ORDER BY Nombre ASC"

                    Case 5

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 5 ORDER BY Nombre ASC"

                    Case 6

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 6 ORDER BY Nombre ASC"

                    Case 7

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 7 ORDER BY Nombre ASC"

                    Case 8

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 8 ORDER BY Nombre ASC"

                    Case 9

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 9 ORDER BY Nombre ASC"

                    Case 10

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 10 ORDER BY Nombre ASC"

                    Case 11

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 11 ORDER BY Nombre ASC"

                    Case 12

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 12 ORDER BY Nombre ASC"

                End Select


            Case 3 'Inglés.

                ' English is the only language where the date column depends on a setting: FormatF
                ' 1 reads the Fecha2 column and FormatF 2 reads Fecha, both under the header
                ' Birthdate. Any other FormatF value assigns nothing.
                Select Case MPrincipal.FormatF


                    Case 1 ' Format (dia,Mes)

                        Select Case Now.Month
                            Case 1

                                ' The date comes from Fecha2 here, but filtering still uses the
                                ' Mes column, so both FormatF values list the same rows in the
                                ' same order and differ only in the date values shown.
                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 1 ORDER BY Nombre ASC"

                            Case 2

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 2 ORDER BY Nombre ASC"

                            Case 3

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 3 ORDER BY Nombre ASC"

                            Case 4

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 4 ORDER BY Nombre ASC"

                            Case 5

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 5 ORDER BY Nombre ASC"

                            Case 6

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 6 ORDER BY Nombre ASC"

                            Case 7

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 7 ORDER BY Nombre ASC"

                            Case 8

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 8 ORDER BY Nombre ASC"

                            Case 9

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 9 ORDER BY Nombre ASC"

                            Case 10

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 10 ORDER BY Nombre ASC"

                            Case 11

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 11 ORDER BY Nombre ASC"

                            Case 12

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 12 ORDER BY Nombre ASC"

                        End Select


                    Case 2 ' Format (Mes,dia)

                        Select Case Now.Month
                            Case 1

                                ' Same query as the FormatF 1 branch, except that the Birthdate
                                ' column reads Fecha.
                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 1 ORDER BY Nombre ASC"

                            Case 2

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 2 ORDER BY Nombre ASC"

                            Case 3

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 3 ORDER BY Nombre ASC"

                            Case 4

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 4 ORDER BY Nombre ASC"

                            Case 5

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 5 ORDER BY Nombre ASC"

                            Case 6

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 6 ORDER BY Nombre ASC"

                            Case 7

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 7 ORDER BY Nombre ASC"

                            Case 8

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 8 ORDER BY Nombre ASC"

                            Case 9

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 9 ORDER BY Nombre ASC"

                            Case 10

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 10 ORDER BY Nombre ASC"

                            Case 11

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 11 ORDER BY Nombre ASC"

                            Case 12

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 12 ORDER BY Nombre ASC"

                        End Select


                End Select


        End Select

    End Sub

    ''' <summary>
    ''' Writes QueryListado for the month in MPrincipal.NMesElejidoUsuario, with the same language
    ''' and format branches as Idioma_027. Unlike Now.Month, that value is not bounded here: a month
    ''' outside 1 to 12 matches no case and leaves QueryListado as it was before the call.
    ''' </summary>
    Sub Idioma_028()

        ' NIdioma picks both the header language and the Nidioma filter value, exactly as in
        ' Idioma_027.
        Select Case MPrincipal.NIdioma
            Case 1

                ' Example: with NIdioma 1 and a chosen month of 3, the Case 3 query selects rows
                ' with Nidioma = 1 and Mes = 3, sorted by Nombre.
                Select Case MPrincipal.NMesElejidoUsuario
                    Case 1

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 1 ORDER BY Nombre ASC"

                    Case 2

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 2 ORDER BY Nombre ASC"

                    Case 3

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 3 ORDER BY Nombre ASC"

                    Case 4

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 4 ORDER BY Nombre ASC"

                    Case 5

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 5 ORDER BY Nombre ASC"

                    Case 6

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 6 ORDER BY Nombre ASC"

                    Case 7

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 7 ORDER BY Nombre ASC"

                    Case 8

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 8 ORDER BY Nombre ASC"

                    Case 9

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 9 ORDER BY Nombre ASC"

                    Case 10

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 10 ORDER BY Nombre ASC"

                    Case 11

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 11 ORDER BY Nombre ASC"

                    Case 12

                        QueryListado = "SELECT Tipo as [Tipo      ],Grupo as [Grupo    ],Parentesco,Nombre as [Nombre        ],Fecha,Comentario As [Comentarios      ] FROM Fechas WHERE Nidioma = 1 and Mes = 12 ORDER BY Nombre ASC"

                End Select


            Case 2 'Catalán.

                ' The Catalan branch reads the same chosen month; only the aliases and the Nidioma
                ' value differ from the Spanish one.
                Select Case MPrincipal.NMesElejidoUsuario
                    Case 1

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 1 ORDER BY Nombre ASC"

                    Case 2

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 2 ORDER BY Nombre ASC"

                    Case 3

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 3 ORDER BY Nombre ASC"

                    Case 4

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 4 ORDER BY Nombre ASC"

                    Case 5

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 5 ORDER BY Nombre ASC"

                    Case 6

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 6 ORDER BY Nombre ASC"

                    Case 7

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 7 ORDER BY Nombre ASC"

                    Case 8

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 8 ORDER BY Nombre ASC"

                    Case 9

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 9 ORDER BY Nombre ASC"

                    Case 10

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 10 ORDER BY Nombre ASC"

                    Case 11

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 11 ORDER BY Nombre ASC"

                    Case 12

                        QueryListado = "SELECT Tipo as [Tipus     ],Grupo as [Grup     ],Parentesco as [Parentiu          ],Nombre as [Nom           ],Fecha as [Data],Comentario As [Comentaris       ] FROM Fechas WHERE Nidioma = 2 and Mes = 12 ORDER BY Nombre ASC"

                End Select


            Case 3 'Inglés.

                ' FormatF again decides between Fecha2 and Fecha for the Birthdate column; a value
                ' other than 1 or 2 leaves QueryListado unassigned by this call.
                Select Case MPrincipal.FormatF


                    Case 1 ' Format (dia,Mes)

                        ' Example: NIdioma 3, FormatF 1 and a chosen month of 11 give the query
                        ' that reads Fecha2 and filters on Mes = 11.
                        Select Case MPrincipal.NMesElejidoUsuario
                            Case 1

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 1 ORDER BY Nombre ASC"

                            Case 2

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 2 ORDER BY Nombre ASC"

                            Case 3

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 3 ORDER BY Nombre ASC"

                            Case 4

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 4 ORDER BY Nombre ASC"

                            Case 5

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 5 ORDER BY Nombre ASC"

                            Case 6

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 6 ORDER BY Nombre ASC"

                            Case 7

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 7 ORDER BY Nombre ASC"

                            Case 8

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 8 ORDER BY Nombre ASC"

                            Case 9

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 9 ORDER BY Nombre ASC"

                            Case 10

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 10 ORDER BY Nombre ASC"

                            Case 11

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 11 ORDER BY Nombre ASC"

                            Case 12

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha2 as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 12 ORDER BY Nombre ASC"

                        End Select


                    Case 2 ' Format (Mes,dia)

                        ' For a given month number this branch yields the same query as the
                        ' current-month FormatF 2 branch, reading Fecha as Birthdate.
                        Select Case MPrincipal.NMesElejidoUsuario
                            Case 1

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 1 ORDER BY Nombre ASC"

                            Case 2

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 2 ORDER BY Nombre ASC"

                            Case 3

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 3 ORDER BY Nombre ASC"

                            Case 4

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 4 ORDER BY Nombre ASC"

                            Case 5

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 5 ORDER BY Nombre ASC"

                            Case 6

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 6 ORDER BY Nombre ASC"

                            Case 7

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 7 ORDER BY Nombre ASC"

                            Case 8

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 8 ORDER BY Nombre ASC"

                            Case 9

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 9 ORDER BY Nombre ASC"

                            Case 10

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 10 ORDER BY Nombre ASC"

                            Case 11

                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 11 ORDER BY Nombre ASC"

                            Case 12

                                ' After the last case the method returns, and Load builds its
                                ' command from QueryListado as whichever branch, if any, left it.
                                QueryListado = "SELECT Tipo as [Type      ],Grupo as [Group    ],Parentesco as [Relationship],Nombre as [Name          ],Fecha as [Birthdate],Comentario As [Comments         ] FROM Fechas WHERE Nidioma = 3 and Mes = 12 ORDER BY Nombre ASC"

                        End Select

                End Select

        End Select

    End Sub


End Class

''' <summary>
''' Lets the user pick a month from a drop-down and passes the choice back through shared variables.
''' On load, NIdioma (1 Spanish, 2 Catalan, 3 English) picks the caption, the prompt text and which
''' of three methods fills the list with twelve month names. When a value is chosen, the lookup for
''' the same language turns the displayed name into its number 1 to 12 in NMesElejidoUsuario, the
''' name itself goes to NombreMesElejidoUsuario, and the form closes. A fill method and its lookup
''' must use identical spellings, or the number is not set.
''' </summary>
Public Class FListadoMesUsuario

    ''' <summary>
    ''' Runs once when the form opens; for an NIdioma other than 1, 2 or 3 no case matches, so the
    ''' caption stays as designed and the list stays empty.
    ''' </summary>
    Private Sub FListadoMesUsuario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Select Case NIdioma
            Case 1 'idioma CASTELLANO
                Me.Text = "Selecciona un mes:"
                cmbmeses.Text = "Selecciona..."
                Idioma_019()
            Case 2 'Idioma Catalán
                Me.Text = "Selecciona un mes:"
                cmbmeses.Text = "Selecciona..."
                Idioma_020()
            Case 3 'Idioma Ingles
                Me.Text = "Select a month:"
                cmbmeses.Text = "Select..."
                Idioma_021()
        End Select
    End Sub

    ''' <summary>
    ''' Fires on the first pick, so choosing any month ends the form at once; the number is resolved
    ''' before the name is stored, so both shared values describe the same entry.
    ''' </summary>
    Private Sub cmbmeses_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbmeses.SelectedValueChanged

        Select Case NIdioma
            Case 1 ' idioma castellano
                Idioma_022()
            Case 2 ' Idioma Catalán
                Idioma_023()
            Case 3
                Idioma_024()
        End Select

        'Envio del valor de mes elegido por el usuario a la variable principal
        NombreMesElejidoUsuario = cmbmeses.Text
        ' Both shared values are assigned before closing, so they are already set once the form is
        ' gone.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Spanish names in calendar order; list position matches the number Idioma_022 assigns, e.g.
    ''' the ninth entry, Septiembre, becomes 9.
    ''' </summary>
    Public Sub Idioma_019()
        cmbmeses.Items.Add("Enero")
        cmbmeses.Items.Add("Febrero")
        cmbmeses.Items.Add("Marzo")
        cmbmeses.Items.Add("Abril")
        cmbmeses.Items.Add("Mayo")
        cmbmeses.Items.Add("Junio")
        cmbmeses.Items.Add("Julio")
        cmbmeses.Items.Add("Agosto")
        cmbmeses.Items.Add("Septiembre")
        cmbmeses.Items.Add("Octubre")
        cmbmeses.Items.Add("Noviembre")
        cmbmeses.Items.Add("Diciembre")
    End Sub

    ''' <summary>
    ''' Catalan names; Abril and Octubre are spelled as in Spanish and map to the same 4 and 10 in
    ''' both lookups.
    ''' </summary>
    Public Sub Idioma_020()
        cmbmeses.Items.Add("Gener")
        cmbmeses.Items.Add("Febrer")
        cmbmeses.Items.Add("Març")
        cmbmeses.Items.Add("Abril")
        cmbmeses.Items.Add("Maig")
        cmbmeses.Items.Add("Juny")
        cmbmeses.Items.Add("Juliol")
        cmbmeses.Items.Add("Agost")
        cmbmeses.Items.Add("Setembre")
        cmbmeses.Items.Add("Octubre")
        cmbmeses.Items.Add("Novembre")
        cmbmeses.Items.Add("Desembre")
    End Sub

    ''' <summary>
    ''' English names, paired with the lookup in Idioma_024.
    ''' </summary>
    Public Sub Idioma_021()
        cmbmeses.Items.Add("January")
        cmbmeses.Items.Add("February")
        cmbmeses.Items.Add("March")
        cmbmeses.Items.Add("April")
        cmbmeses.Items.Add("May")
        cmbmeses.Items.Add("June")
        cmbmeses.Items.Add("July")
        cmbmeses.Items.Add("August")
        cmbmeses.Items.Add("September")
        cmbmeses.Items.Add("October")
        cmbmeses.Items.Add("November")
        cmbmeses.Items.Add("December")
    End Sub

    ''' <summary>
    ''' Compares the visible text against the literal Spanish names from Idioma_019; text that
    ''' matches none leaves NMesElejidoUsuario with whatever value it held before.
    ''' </summary>
    Public Sub Idioma_022()
        Select Case cmbmeses.Text
            Case "Enero"
                NMesElejidoUsuario = 1
            Case "Febrero"
                NMesElejidoUsuario = 2
            Case "Marzo"
                NMesElejidoUsuario = 3
            Case "Abril"
                NMesElejidoUsuario = 4
            Case "Mayo"
                NMesElejidoUsuario = 5
            Case "Junio"
                NMesElejidoUsuario = 6
            Case "Julio"
                NMesElejidoUsuario = 7
            Case "Agosto"
                NMesElejidoUsuario = 8
            Case "Septiembre"
                NMesElejidoUsuario = 9
            Case "Octubre"
                NMesElejidoUsuario = 10
            Case "Noviembre"
                NMesElejidoUsuario = 11
            Case "Diciembre"
                NMesElejidoUsuario = 12
        End Select
    End Sub

    ''' <summary>
    ''' Catalan counterpart of Idioma_022, e.g. Març gives 3; it only matches names added by
    ''' Idioma_020.
    ''' </summary>
    Public Sub Idioma_023()
        Select Case cmbmeses.Text
            Case "Gener"
                NMesElejidoUsuario = 1
            Case "Febrer"
                NMesElejidoUsuario = 2
            Case "Març"
                NMesElejidoUsuario = 3
            Case "Abril"
                NMesElejidoUsuario = 4
            Case "Maig"
                NMesElejidoUsuario = 5
            Case "Juny"
                NMesElejidoUsuario = 6
            Case "Juliol"
                NMesElejidoUsuario = 7
            Case "Agost"
                NMesElejidoUsuario = 8
            Case "Setembre"
                NMesElejidoUsuario = 9
            Case "Octubre"
                NMesElejidoUsuario = 10
            Case "Novembre"
                NMesElejidoUsuario = 11
            Case "Desembre"
                NMesElejidoUsuario = 12
        End Select
    End Sub

    ''' <summary>
    ''' English counterpart, e.g. May gives 5; it only matches names added by Idioma_021.
    ''' </summary>
    Public Sub Idioma_024()
        Select Case cmbmeses.Text
            Case "January"
                NMesElejidoUsuario = 1
            Case "February"
                NMesElejidoUsuario = 2
            Case "March"
                NMesElejidoUsuario = 3
            Case "April"
                NMesElejidoUsuario = 4
            Case "May"
                NMesElejidoUsuario = 5
            Case "June"
                NMesElejidoUsuario = 6
            Case "July"
                NMesElejidoUsuario = 7
            Case "August"
                NMesElejidoUsuario = 8
            Case "September"
                NMesElejidoUsuario = 9
            Case "October"
                NMesElejidoUsuario = 10
            Case "November"
                NMesElejidoUsuario = 11
            Case "December"
                NMesElejidoUsuario = 12
        End Select
    End Sub
End Class

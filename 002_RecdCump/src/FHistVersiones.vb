''' <summary>
''' Form that shows the program's version history, writing its title, every label and its close
''' button in the language chosen by MPrincipal.NIdioma. Loading the form runs Idioma_030 once,
''' which picks one of three fixed sets of text; the button's only action is to close the form.
''' </summary>
Public Class FHistVersiones

    Private Sub FHistVersiones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The texts are set only here at load, so a later change to MPrincipal.NIdioma is not
        ' shown unless Idioma_030 is called again.
        Idioma_030()

    End Sub


    Private Sub btncerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncerrar.Click
        ' The form keeps no state of its own, so closing needs no cleanup first.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every case assigns the same twelve texts: the title, ten labels and the button. A new
    ''' history line therefore needs its own label and a text in all three cases, or it keeps
    ''' untranslated text in some languages.
    ''' </summary>
    Sub Idioma_030()

        ' Only the values 1, 2 and 3 are handled. Any other value, including 0, matches no case,
        ' so every control keeps the text it had before the call.
        Select Case (MPrincipal.NIdioma)

            Case 1 'Castellano

                Me.Text = "Historial de versiones:"
                lblver10.Text = "- Versión 1.0 - BD 1.0 (15/11/2007)"
                lblver10_1.Text = "+ Lanzamiento del programa."
                lblver11.Text = "- Versión 1.1 - BD 1.0 (25/11/2007)"
                lblver11_1.Text = "+ Corrección de un bug. (N001)"
                lblver12.Text = "- Versión 1.2 - BD 2.0 (25/01/2008)"
                lblver12_1.Text = "+ Corrección de un bug. (N002 - Reiteración en los mensajes del día.)"
                lblver12_2.Text = "+ Añadidos soporte idiomas: Inglés y Valenciano."
                lblver12_3.Text = "+ Añadido opción de sonido, al aviso de mensajes. Soportando formato WAV, configurable por el usuario."
                lblver12_4.Text = "+ Cambio versión de la base de datos a 2.0, añadida aplicación para transferir las fechas de la BD 1.0 -> 2.0."
                lblver12_5.Text = "+ Prevención de registros duplicados."
                btncerrar.Text = "Cerrar"

            Case 2 'Valencià

                Me.Text = "Historial de versions:"
                lblver10.Text = "- Versió 1.0 - BD 1.0 (15/11/2007)"
                lblver10_1.Text = "+ Llançament del programa."
                lblver11.Text = "- Versió 1.1 - BD 1.0 (25/11/2007)"
                lblver11_1.Text = "+ Correcció d'un bug. (N001)"
                lblver12.Text = "- Versió 1.2 - BD 2.0 (25/01/2008)"
                lblver12_1.Text = "+ Correcció d'un bug. (N002 - Reiteració en els missatges del dia.)"
                lblver12_2.Text = "+ Afegits suport idiomes: Anglès i Valencià."
                lblver12_3.Text = "+ Afegit opció de so, a l'avís de missatges. Suportant format WAV, configurable per l'usuari."
                lblver12_4.Text = "+ Canvi versió de la base de dades a 2.0, afegida aplicació per a transferir les dates de la BD 1.0 -> 2.0."
                lblver12_5.Text = "+ Prevenció de registres duplicats."
                btncerrar.Text = "Tancar"

            ' Entries keep the same order as in the other languages, so each label carries the
            ' same change whichever language is active.
            Case 3 'Inglés

                Me.Text = "Revision history:"
                lblver10.Text = "- Version 1.0 - DB 1.0 (11/15/2007)"
                lblver10_1.Text = "+ Release of program."
                lblver11.Text = "- Version 1.1 - DB 1.0 (11/25/2007)"
                lblver11_1.Text = "+ Bug fixed. (N001)"
                lblver12.Text = "- Version 1.2 - DB 2.0 (01/25/2008)"
                lblver12_1.Text = "+ Bug fixed. (N002 - Repetition of day's messages.)"
                lblver12_2.Text = "+ Added multilanguage support: English and Valenciano."
                lblver12_3.Text = "+ Added sound options for messages, now supporting WAVs, customizable by user."
                lblver12_4.Text = "+ Updated database version to 2.0, application added to transfer BD 1.0 dates to 2.0."
                lblver12_5.Text = "+ Duplicated registers prevention."
                btncerrar.Text = "Close"

        End Select

    End Sub

End Class

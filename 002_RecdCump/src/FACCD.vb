''' <summary>
''' An "about" window whose visible text is chosen by a language number held in MPrincipal.NIdioma.
''' Idioma_031 runs on Load and writes all captions for that language in one pass. Because it is
''' Public, it can be called again to rewrite the texts after NIdioma changes. Clicking txbcorreo
''' selects its whole contents, and btnhistver opens FHistVersiones as a modal child that is created
''' and disposed inside that click.
''' </summary>
Public Class FACCD
    ''' <summary>
    ''' Refers only to the history window opened by the latest click. Each click replaces it and
    ''' disposes it before the handler returns, so outside btnhistver_Click it is Nothing or a
    ''' disposed form.
    ''' </summary>
    Dim FHistVersiones As FHistVersiones

    ''' <summary>
    ''' The captions are set before the form is first shown, so the designer texts stay visible only
    ''' when NIdioma matches none of the cases.
    ''' </summary>
    Private Sub FACCD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Idioma_031()
    End Sub
    ''' <summary>
    ''' Selecting everything on each click replaces any partial selection, so one click highlights
    ''' the full contents of txbcorreo.
    ''' </summary>
    Private Sub txbcorreo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbcorreo.Click
        txbcorreo.SelectAll()
    End Sub
    Private Sub btnhistver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnhistver.Click
        ' A new history window is built on every click. ShowDialog blocks here until that window
        ' is closed, and a closed dialog is not disposed by itself.
        FHistVersiones = New FHistVersiones
        FHistVersiones.ShowDialog()
        FHistVersiones.Dispose()
    End Sub

    ''' <summary>
    ''' Every branch writes the same six properties: the form title, the three labels, txbnfo and
    ''' the button. Switching from one language to another therefore leaves no caption from the
    ''' previous language behind.
    ''' </summary>
    Public Sub Idioma_031()
        ' There is no Case Else, so a value outside 1 to 3, such as 0, leaves every caption
        ' unchanged.
        Select Case MPrincipal.NIdioma
            Case 1 ' Castellano
                Me.Text = "A cerca de Recuerda Cumpleaños"
                lblnombreprog.Text = "Recuerda Cumpleaños"
                lblver.Text = "Versión 1.2"
                lblmail.Text = "Comentarios, dudas, reporte de errores, sugerencias, propuestas, etc."
                ' The pieces are joined with & into one string that contains no line-break
                ' characters.
                txbnfo.Text = "Programa de uso Gratuito. Se reserva el derecho exclusivo del código fuente a su creador." _
                & "Sobre las Imágenes e Iconos pertenecen a sus creadores, algunos de los cuales utilizados en " _
                & "este programa pertenecen a:" _
                & " Icons from the Crystal Clear icon set by Everaldo Coelho. – The icons are licensed under the " _
                & "GNU Lesser General Public License (LGPL).http://commons.wikimedia.org/wiki/Crystal_Clear. " _
                & "Los Documentos de Ayuda están creados en formato pdf. Adobe Acrobat Reader es un programa registrado y " _
                & "pdf pertenecientes a sus creadores reservando todos sus derechos."
                btnhistver.Text = "Ver historial de versiones"

            Case 2 ' Valenciano
                Me.Text = "Quant a Recorda Aniversari"
                lblnombreprog.Text = "Recorda Aniversari"
                lblver.Text = "Versió 1.2"
                lblmail.Text = "Comentaris, dubtes, report d'errors, suggeriments, propostes, etc."
                txbnfo.Text = "Programa d'ús Gratuït. Es reserva el dret exclusiu del codi font al seu creador." _
                & "Sobre les Imatges i Icones pertanyen als seus creadors, alguns dels quals utilitzats en " _
                & "este programa pertanyen a:" _
                & " Icons from the Crystal Clear icon set by Everaldo Coelho. – The icons are licensed under " _
                & "the GNU Lesser General Public License (LGPL).http://commons.wikimedia.org/wiki/Crystal_Clear. " _
                & "Els Documents d'Ajuda estan creats en format pdf. Adobe Acrobat Reader és un programa registrat i " _
                & "pdf pertanyents als seus creadors reservant tots els seus drets."
                btnhistver.Text = "Veure historial de versions"

            Case 3 ' English
                Me.Text = "About Birthday Reminder"
                lblnombreprog.Text = "Birthday Reminder"
                lblver.Text = "Version 1.2"
                lblmail.Text = "Commentaries, doubts, error feedback, suggestions, proposals, etc."
                txbnfo.Text = "Application freeware. Se reserva el derecho exclusivo del código fuente a su creador." _
                & "Sobre las Imágenes e Iconos pertenecen a sus creadores, algunos de los cuales utilizados en " _
                & "este programa pertenecen a:" _
                & " Icons from the Crystal Clear icon set by Everaldo Coelho. – The icons are licensed under the " _
                & "GNU Lesser General Public License (LGPL).http://commons.wikimedia.org/wiki/Crystal_Clear. " _
                & "Los Documentos de Ayuda están creados en formato pdf. Adobe Acrobat Reader es un programa registrado y " _
                & "pdf pertenecientes a sus creadores reservando todos sus derechos."
                btnhistver.Text = "Show revision history"

        End Select
    End Sub

End Class

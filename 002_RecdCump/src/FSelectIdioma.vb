''' <summary>
''' Each button stores its own language number (1, 2 or 3) in the shared SelectNIdioma and closes
''' the form, so the caller reads that choice once the dialog returns.
''' </summary>
Public Class FSelectIdioma

    Private Sub btnespañol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnespañol.Click
        SelectNIdioma = 1
        Me.Close()
    End Sub

    Private Sub btnvalencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvalencia.Click
        SelectNIdioma = 2
        Me.Close()
    End Sub

    Private Sub btnenglish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnenglish.Click
        SelectNIdioma = 3
        Me.Close()
    End Sub


End Class

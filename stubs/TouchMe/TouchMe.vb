' STAND-IN for "Touch Me!.exe", a separate mini-game that is not part of this project. RecdCump's
' menu Mini-Juegos -> Touch Me! starts it from the program folder; this opens one window that
' says what it is.
Module MTouchMe

    <STAThread()> _
    Sub Main()
        Dim Ventana As New Form
        Ventana.Text = "Touch Me!"
        Ventana.Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleCenter, _
            .Text = "Touch Me! (sustituto)" & vbCr & "El mini-juego no forma parte de este proyecto." & vbCr & _
                    "Touch Me! (stand-in)" & vbCr & "The mini-game is not part of this project."})
        Application.Run(Ventana)
    End Sub

End Module

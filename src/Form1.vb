Public Class Form1

    ' Het XML-bestand van de bordservice en het bordprogramma, naast het programma zelf.
    Public xmlwbservice As String = IO.Path.Combine(Application.StartupPath, "wbservice.xml")
    Public exewbservice As String = IO.Path.Combine(Application.StartupPath, "wbservice.exe")

    Private Sub btnHdBord_Click(sender As Object, e As EventArgs) Handles btnHdBord.Click
        XMLwriter.Main()                'Schrijft de lijst met plugins
        ExecCmd(exewbservice, "")       'Start het bordprogramma en wacht tot het klaar is
    End Sub
End Class

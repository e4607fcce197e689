Public Class Form2

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        czas.Value = Form1.interval
        poziomStartowy.Value = Form1.Wpoziomu
    End Sub

    ''' <summary>
    ''' Writes both settings to Form1, shows the new difficulty band there and closes the window.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click ' zapisz
        Form1.interval = czas.Value
        Form1.Wpoziomu = poziomStartowy.Value
        Form1.PoziomTrudności()
        Me.Close()
    End Sub
End Class

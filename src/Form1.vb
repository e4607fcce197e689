''' <summary>
''' Runs a colour memory game on twelve panels, where a random sequence of panel numbers is flashed
''' and the player must click the panels back in the same order. Button1 calls pokazkolory, which
''' fills losowaLista through losujKolory and flashes each tile with podswietlenieKoloru. Each panel
''' click goes to sprawdzLiczbe, which compares it with losowaLista, using listaUzytkownika as the
''' progress so far. A complete correct sequence raises the level by one, adds a point and shows a
''' longer sequence, while a wrong click resets level and points and hides one heart.
''' enableMouseClickPanel gates clicks, and zatrzymania is compared before and after each await so
''' that Button3 cuts off a running show or pause.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Base timing in milliseconds: each shown step waits interval, a flash lasts interval / 2, and
    ''' the pause between rounds is 2 * interval.
    ''' </summary>
    Public interval As Integer = 500
    ''' <summary>
    ''' Current level, which is also the sequence length; it starts at 1, rises by one per completed
    ''' round and returns to 1 on a mistake.
    ''' </summary>
    Public Wpoziomu As Integer = 1
    Dim zycia As Integer = 3
    Dim Wpunkty As Integer = 0
    Dim losowaLista As New List(Of Integer)
    ''' <summary>
    ''' Correct clicks so far in this round; its Count is the index in losowaLista of the next
    ''' expected tile.
    ''' </summary>
    Dim listaUzytkownika As New List(Of Integer)
    Dim randomNum As New Random
    Dim iloscRozegranychGier As Integer = 0
    ''' <summary>
    ''' True only while the player is expected to click; it is False while a sequence is showing,
    ''' after a mistake and after Stop.
    ''' </summary>
    Dim enableMouseClickPanel As Boolean = False
    ' Counts presses of Stop, so that a sequence or a round that was stopped does not go on.
    Dim zatrzymania As Integer = 0


    ''' <summary>
    ''' Every panel starts at alpha 25 of its colour, the dim state; podswietlenieKoloru raises it
    ''' to 255 and back, and zgaszenieKoloru restores 25, so each panel must use the same colour in
    ''' all three places.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Panel1.BackColor = Color.FromArgb(25, Color.Blue)
        Panel2.BackColor = Color.FromArgb(25, Color.Red)
        Panel3.BackColor = Color.FromArgb(25, Color.Black)
        Panel4.BackColor = Color.FromArgb(25, Color.Yellow)
        Panel5.BackColor = Color.FromArgb(25, Color.Brown)

        Panel6.BackColor = Color.FromArgb(25, Color.Indigo)
        Panel7.BackColor = Color.FromArgb(25, Color.DeepPink)
        Panel8.BackColor = Color.FromArgb(25, Color.Cyan)
        Panel9.BackColor = Color.FromArgb(25, Color.Fuchsia)
        Panel10.BackColor = Color.FromArgb(25, Color.Teal)

        Panel11.BackColor = Color.FromArgb(25, Color.Lime)
        Panel12.BackColor = Color.FromArgb(25, Color.OrangeRed)


    End Sub

    Private Async Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Disabled so a second Start cannot overlap a running show; it is enabled again on a
        ' mistake or by Stop.
        Button1.Enabled = False
        ' The snapshot lets the check after the await tell whether zatrzymania changed while the
        ' sequence was showing.
        Dim zatrzymaniaPrzedPokazem As Integer = zatrzymania
        Await pokazkolory()
        ' Clicks are accepted only once the whole sequence has been shown, unless Stop was pressed.
        If zatrzymania = zatrzymaniaPrzedPokazem Then enableMouseClickPanel = True
    End Sub
    Private Async Function pokazkolory() As Task
        ' The sequence length equals the level: at level 3, three numbers are drawn and poziom
        ' shows 3.
        losujKolory(Wpoziomu)
        poziom.Text = Wpoziomu
        Dim zatrzymaniaPrzedPokazem As Integer = zatrzymania

        ' Each of the Wpoziomu steps waits a full interval, then flashes for half of it. Stop
        ' empties losowaLista and ends the showing.
        For i As Integer = 0 To Wpoziomu - 1
            Await Task.Delay(interval)
            ' Returning here, before the Item(i) read, keeps the loop from indexing losowaLista
            ' after Stop has cleared it.
            If zatrzymania <> zatrzymaniaPrzedPokazem Then Return
            ' Awaiting the flash makes the steps run one after another; with interval 500 each
            ' step takes 500 ms of waiting plus 250 ms lit, so level 4 takes about 3 seconds.
            Await podswietlenieKoloru(losowaLista.Item(i))

        Next
        Debug.Print("pokazano kolory: ILOSC:" & Wpoziomu)
        Debug.Print("wyświetlono kolory")

    End Function
    ''' <summary>
    ''' Random.Next(1, 13) yields 1 to 12, one value per panel. The While loop redraws while a
    ''' number equals the previous one, so a tile never repeats back to back, though 5, 8, 5 is
    ''' possible. poprzedniLos starts at 0, outside that range, so the first draw is never rejected.
    ''' </summary>
    Private Sub losujKolory(ByVal poziom As Integer)
        losowaLista.Clear()
        Dim poprzedniLos As Integer = 0

        For j As Integer = 0 To poziom - 1
            Dim liczba As Integer = randomNum.Next(1, 13)

            While liczba = poprzedniLos
                liczba = randomNum.Next(1, 13)
            End While
            losowaLista.Add(liczba)
            poprzedniLos = liczba
        Next
    End Sub

    Private Async Function podswietlenieKoloru(ByVal numerKoloru As Integer) As Task
        ' interval / 2 is floating division rounded on assignment: 500 gives 250, and 301 gives
        ' 150.5, which rounds to even, 150.
        Dim interv As Integer = interval / 2
        ' Numbers outside 1 to 12 reach Case Else, change nothing and return without any delay.
        Select Case (numerKoloru)
            Case 1 'blue
                Panel1.BackColor = Color.FromArgb(255, Color.Blue)
                Await Task.Delay(interv)
                Panel1.BackColor = Color.FromArgb(25, Color.Blue)
            Case 2 'red
                Panel2.BackColor = Color.FromArgb(255, Color.Red)
                Await Task.Delay(interv)
                Panel2.BackColor = Color.FromArgb(25, Color.Red)
            Case 3 'Black
                Panel3.BackColor = Color.FromArgb(255, Color.Black)
                Await Task.Delay(interv)
                Panel3.BackColor = Color.FromArgb(25, Color.Black)
            Case 4 'Yellow
                Panel4.BackColor = Color.FromArgb(255, Color.Yellow)
                Await Task.Delay(interv)
                Panel4.BackColor = Color.FromArgb(25, Color.Yellow)
            Case 5 'Brown
                Panel5.BackColor = Color.FromArgb(255, Color.Brown)
                Await Task.Delay(interv)
                Panel5.BackColor = Color.FromArgb(25, Color.Brown)
            Case 6 'Indigo
                Panel6.BackColor = Color.FromArgb(255, Color.Indigo)
                Await Task.Delay(interv)
                Panel6.BackColor = Color.FromArgb(25, Color.Indigo)
            Case 7 'DeepPink
                Panel7.BackColor = Color.FromArgb(255, Color.DeepPink)
                Await Task.Delay(interv)
                Panel7.BackColor = Color.FromArgb(25, Color.DeepPink)
            Case 8 'Cyan
                Panel8.BackColor = Color.FromArgb(255, Color.Cyan)
                Await Task.Delay(interv)
                Panel8.BackColor = Color.FromArgb(25, Color.Cyan)
            Case 9 'Fuchsia
                Panel9.BackColor = Color.FromArgb(255, Color.Fuchsia)
                Await Task.Delay(interv)
                Panel9.BackColor = Color.FromArgb(25, Color.Fuchsia)
            Case 10 'Teal
                Panel10.BackColor = Color.FromArgb(255, Color.Teal)
                Await Task.Delay(interv)
                Panel10.BackColor = Color.FromArgb(25, Color.Teal)
            Case 11 'Lime
                Panel11.BackColor = Color.FromArgb(255, Color.Lime)
                Await Task.Delay(interv)
                Panel11.BackColor = Color.FromArgb(25, Color.Lime)
            Case 12 'OrangeRed
                Panel12.BackColor = Color.FromArgb(255, Color.OrangeRed)
                Await Task.Delay(interv)
                Panel12.BackColor = Color.FromArgb(25, Color.OrangeRed)
            Case Else

        End Select

    End Function
    ''' <summary>
    ''' Dims a panel at once, with no delay; sprawdzLiczbe calls it after its own half-interval
    ''' wait.
    ''' </summary>
    Private Sub zgaszenieKoloru(ByVal numerKoloru As Integer)
        Select Case (numerKoloru)
            Case 1 'blue
                Panel1.BackColor = Color.FromArgb(25, Color.Blue)
            Case 2 'red
                Panel2.BackColor = Color.FromArgb(25, Color.Red)
            Case 3 'Black
                Panel3.BackColor = Color.FromArgb(25, Color.Black)
            Case 4 'Yellow
                Panel4.BackColor = Color.FromArgb(25, Color.Yellow)
            Case 5 'Brown
                Panel5.BackColor = Color.FromArgb(25, Color.Brown)
            Case 6 'Indigo
                Panel6.BackColor = Color.FromArgb(25, Color.Indigo)
            Case 7 'DeepPink
                Panel7.BackColor = Color.FromArgb(25, Color.DeepPink)
            Case 8 'Cyan
                Panel8.BackColor = Color.FromArgb(25, Color.Cyan)
            Case 9 'Fuchsia
                Panel9.BackColor = Color.FromArgb(25, Color.Fuchsia)
            Case 10 'Teal
                Panel10.BackColor = Color.FromArgb(25, Color.Teal)
            Case 11 'Lime
                Panel11.BackColor = Color.FromArgb(25, Color.Lime)
            Case 12 'OrangeRed
                Panel12.BackColor = Color.FromArgb(25, Color.OrangeRed)
            Case Else

        End Select
    End Sub
    ''' <summary>
    ''' The flag is read only on entry, so a click that starts here is still checked again inside
    ''' sprawdzLiczbe. Panels 2 to 12 repeat this pattern, each with its own number.
    ''' </summary>
    Private Async Sub Panel1_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel1.MouseClick
        If enableMouseClickPanel Then
            Await podswietlenieKoloru(1)
            Await sprawdzLiczbe(1)
        End If

    End Sub
    Private Async Sub Panel2_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel2.MouseClick
        If enableMouseClickPanel Then
            Await podswietlenieKoloru(2)
            Await sprawdzLiczbe(2)
        End If

    End Sub
    Private Async Sub Panel3_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel3.MouseClick
        If enableMouseClickPanel Then
            Await podswietlenieKoloru(3)
            Await sprawdzLiczbe(3)
        End If

    End Sub
    Private Async Sub Panel4_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel4.MouseClick
        If enableMouseClickPanel Then
            Await podswietlenieKoloru(4)
            Await sprawdzLiczbe(4)
        End If

    End Sub
    Private Async Sub Panel5_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel5.MouseClick
        If enableMouseClickPanel Then
            Await podswietlenieKoloru(5)
            Await sprawdzLiczbe(5)
        End If

    End Sub
    Private Async Sub Panel6_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel6.MouseClick
        If enableMouseClickPanel Then
            Await podswietlenieKoloru(6)
            Await sprawdzLiczbe(6)
        End If

    End Sub
    Private Async Sub Panel7_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel7.MouseClick
        If enableMouseClickPanel Then
            Await podswietlenieKoloru(7)
            Await sprawdzLiczbe(7)
        End If

    End Sub
    Private Async Sub Panel8_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel8.MouseClick
        If enableMouseClickPanel Then
            Await podswietlenieKoloru(8)
            Await sprawdzLiczbe(8)
        End If

    End Sub
    Private Async Sub Panel9_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel9.MouseClick
        If enableMouseClickPanel Then
            Await podswietlenieKoloru(9)
            Await sprawdzLiczbe(9)
        End If

    End Sub
    Private Async Sub Panel10_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel10.MouseClick
        If enableMouseClickPanel Then
            Await podswietlenieKoloru(10)
            Await sprawdzLiczbe(10)
        End If

    End Sub
    Private Async Sub Panel11_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel11.MouseClick
        If enableMouseClickPanel Then
            Await podswietlenieKoloru(11)
            Await sprawdzLiczbe(11)
        End If
    End Sub
    Private Async Sub Panel12_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel12.MouseClick
        If enableMouseClickPanel Then
            Await podswietlenieKoloru(12)
            Await sprawdzLiczbe(12)
        End If
    End Sub

    Private Async Function sprawdzLiczbe(ByVal liczba As Integer) As Task
        ' This wait comes after the half-interval flash, so the answer is judged about one full
        ' interval after the click.
        Await Task.Delay(interval / 2)
        zgaszenieKoloru(liczba)
        ' A click let in before Stop, a mistake or the end of the round is not checked.
        If Not enableMouseClickPanel Then Return

        ' The next expected tile is the one at the position equal to the number of correct clicks
        ' so far. Clicks only get past the check above while enableMouseClickPanel is True, and
        ' that flag is cleared when the sequence is complete, so the index stays below
        ' losowaLista.Count.
        If liczba = losowaLista(listaUzytkownika.Count) Then

            ' Recording the correct click advances the expected index by one.
            listaUzytkownika.Add(liczba)

            ' The round is complete when the progress matches the sequence length; at level 3 this
            ' happens after the third correct click.
            If listaUzytkownika.Count = losowaLista.Count Then
                Wpoziomu += 1
                ' The label is given Wpunkty + 1 before the field is incremented, so it shows the
                ' new score.
                punkty.Text = Wpunkty + 1
                Wpunkty += 1

                ' Progress is cleared and clicks are blocked before the pause, so the next round
                ' checks from index 0 and no click lands during the show.
                listaUzytkownika.Clear()
                enableMouseClickPanel = False
                Dim zatrzymaniaPrzedPokazem As Integer = zatrzymania

                ' Waits two intervals, 1000 ms at 500, and the snapshot comparison catches a Stop
                ' pressed during this wait.
                Await Task.Delay(2 * interval)
                If zatrzymania <> zatrzymaniaPrzedPokazem Then Return
                ' pokazkolory reads the raised Wpoziomu and draws a completely new sequence that
                ' is one step longer, rather than extending the old one.
                Await pokazkolory()
                If zatrzymania = zatrzymaniaPrzedPokazem Then enableMouseClickPanel = True
            End If

        Else
            ' On a mistake, level, score and progress reset, one heart is hidden and Start becomes
            ' available; losowaLista is kept until the next Start redraws it.
            enableMouseClickPanel = False
            Wpoziomu = 1
            Wpunkty = 0
            punkty.Text = Wpunkty
            listaUzytkownika.Clear()
            odejmijserce()
            Button1.Enabled = True

        End If

    End Function

    ''' <summary>
    ''' Hides one heart per call, serce3 first, then serce2, then serce1. The checks run from serce1
    ''' up, so with all three visible only the last condition matches; in the reverse order one call
    ''' would hide all three. When all are hidden nothing changes.
    ''' </summary>
    Private Sub odejmijserce()

        If serce3.Visible = False And serce2.Visible = False And serce1.Visible = True Then
            serce1.Visible = False
        End If

        If serce3.Visible = False And serce2.Visible = True And serce1.Visible = True Then
            serce2.Visible = False
        End If

        If serce3.Visible = True And serce2.Visible = True And serce1.Visible = True Then
            serce3.Visible = False
        End If


    End Sub
    'Nie ruszać dla lepszego wyglądu kodu'
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click ' ustawienia
        ' Shows Form2's default instance without blocking this form.
        Form2.Show()
    End Sub

    ''' <summary>
    ''' Clears both lists, blocks clicks and increments zatrzymania, so every awaiting step that
    ''' took a snapshot stops when it resumes. Level and score are kept.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Button1.Enabled = True
        listaUzytkownika.Clear()
        losowaLista.Clear()
        enableMouseClickPanel = False
        zatrzymania += 1

    End Sub

    ''' <summary>
    ''' Maps interval to a label in 100 ms bands, each excluding its lower bound and including its
    ''' upper one: 300 is Trudny, 301 is Średni, and the default 500 is Łatwy.
    ''' </summary>
    Sub PoziomTrudności()
        If interval <= 100 Then
            StTrudnosci.Text = "Legendarny"
        ElseIf (interval > 100) And (interval <= 200) Then
            StTrudnosci.Text = "Bardzo trudny"
        ElseIf (interval > 200) And (interval <= 300) Then
            StTrudnosci.Text = "Trudny"
        ElseIf (interval > 300) And (interval <= 400) Then
            StTrudnosci.Text = "Średni"
        ElseIf (interval > 400) And (interval <= 500) Then
            StTrudnosci.Text = "Łatwy"
        ElseIf interval > 500 Then
            StTrudnosci.Text = "Bardzo łatwy"
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Passes the string to Process.Start, which opens it with the system's default handler.
        Process.Start("http://colorgame.example/index.php/gra-w-kolory/")

    End Sub
End Class

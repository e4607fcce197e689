''' <summary>
''' Runs a memory game on twelve coloured tiles: a random sequence of tile numbers is shown by
''' lighting tiles one after another, and the player must click the tiles back in the same order.
''' Button1 starts a game, losujKolory fills losowaLista, and pokazkolory plays it through
''' podswietlenieKoloru, which lights a tile for interval milliseconds and then restores it with
''' zgaszenieKoloru. Each tile's click handler lights that tile and passes its number to
''' sprawdzLiczbe, which appends it to listaUzytkownika and compares it with the same position in
''' losowaLista. The shared flag enableMouseClickPanel gates clicks: it is off while a sequence
''' plays or a click is being checked, and on while an answer is expected. A correct click adds the
''' level to the score, a wrong one costs one of three lives and shows a fresh sequence, and a
''' finished sequence starts the next round at a level derived from the number of rounds completed.
''' </summary>
Public Class Form1
    Dim counter As Integer = 0
    Dim timer1 As Integer = 0
    Public clock As Timer
    Dim listColor As New List(Of Color)
    ''' <summary>
    ''' The sequence for the current round, as tile numbers 1 to 12; a round holds Wpoziomu + 1
    ''' entries.
    ''' </summary>
    Public losowaLista As New List(Of Integer)

    ''' <summary>
    ''' Milliseconds a tile stays lit, both in the shown sequence and after a click; it is also the
    ''' divisor in the level formula in sprawdzLiczbe.
    ''' </summary>
    Public interval As Integer = 500
    Dim user As Bitmap
    ''' <summary>
    ''' Current level; the sequence length is Wpoziomu + 1, so level 1 shows 2 tiles and level 3
    ''' shows 4.
    ''' </summary>
    Public Wpoziomu As Integer = 1
    Public poziomStartowy As Integer = 1
    Public Wpunkty As Integer = 0
    Dim counter_level As Integer = 0
    Dim pk As Integer = 0
    ''' <summary>
    ''' Clicks are only evaluated while this is True.
    ''' </summary>
    Public enableMouseClickPanel As Boolean = False
    ''' <summary>
    ''' Tiles clicked so far in this round; position i is checked against losowaLista at position i.
    ''' </summary>
    Public listaUzytkownika As New List(Of Integer)

    Public zycia As Integer = 3
    ''' <summary>
    ''' Rounds completed in the current game; it feeds the level formula and is reset when a game
    ''' starts.
    ''' </summary>
    Public iloscRozegranychGier As Integer = 0
    ''' <summary>
    ''' Button1 stays disabled until the lives run out, so a second game cannot start over a running
    ''' one. Wpoziomu is not reset here, so the level shown is the one the previous game reached.
    ''' </summary>
    Private Async Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        enableMouseClickPanel = False
        zycia = 3
        Button1.Enabled = False
        Wpunkty = 0
        punkty.Text = Wpunkty.ToString
        iloscRozegranychGier = 0
        serce1.Visible = True
        serce2.Visible = True
        serce3.Visible = True
        poziom.Text = Wpoziomu.ToString

        ' losujKolory must run before pokazkolory, which reads losowaLista by index up to
        ' Wpoziomu.
        PoziomTrudności()
        losujKolory(Wpoziomu)
        Await pokazkolory() 'sekwencje
    End Sub
    Private Sub Panel_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel1.MouseUp, Panel2.MouseUp, Panel3.MouseUp, Panel4.MouseUp _
            , Panel5.MouseUp, Panel6.MouseUp, Panel7.MouseUp, Panel8.MouseUp, Panel9.MouseUp, Panel10.MouseUp, Panel11.MouseUp, Panel12.MouseUp
        ' Tile N is named PanelN, so Substring(5) yields N, e.g. "Panel12" gives 12, and releasing
        ' the mouse restores that tile to full colour.
        zgaszenieKoloru(CInt(CType(sender, Control).Name.Substring(5)))

    End Sub
    ''' <summary>
    ''' This only leaves poziomStartowy equal to Wpoziomu, and the loop count has no effect.
    ''' </summary>
    Private Sub PoziomTrudności()
        For index = 0 To Wpoziomu Step 1
            poziomStartowy = Wpoziomu
        Next
    End Sub

    Public Sub losujKolory(wp As Integer)
        Dim rr As New Random
        ' The bounds are inclusive, so wp + 1 numbers are appended; with wp = 2 the list gains 3
        ' entries.
        For index As Integer = 0 To wp Step 1
            'losujemy i dodajemy do listy (w konstruktrowze listy)
            ' Random.Next excludes its upper bound, so every drawn value is between 1 and 12, one
            ' for each tile.
            losowaLista.Add(rr.Next(1, 13))
        Next
    End Sub
    Dim red As Boolean = False


    Public Async Function pokazkolory() As Task
        ' Each highlight is awaited, so tiles light strictly one after another, interval ms each.
        For index As Integer = 0 To Wpoziomu Step 1
            Await podswietlenieKoloru(losowaLista.Item(index))
        Next
        ' Clicks are allowed only after the whole sequence has been shown.
        enableMouseClickPanel = True
        'podlaczona funkcja pod myszy (gdy uzytkownik "klika" wtedy dodajemy go do listy (klas. listaUzytkownika)
    End Function
    ''' <summary>
    ''' Pause in milliseconds before a new sequence is shown after a finished round or a mistake.
    ''' </summary>
    Dim interval1 As Integer = 500
    Dim litOpacity As Double = 0.4

    Public Async Function podswietlenieKoloru(colorNumber As Integer) As Task
        ' A lit tile is drawn at litOpacity of full opacity, so it shows paler than at rest.
        Select Case colorNumber
            Case 1
                ' With litOpacity 0.4 the alpha is CInt(255 * 0.4) = 102. A number outside 1 to 12
                ' lights nothing, but the method still waits.
                Panel1.BackColor = Color.FromArgb(CInt(255 * litOpacity), Color.Blue)
            Case 2
                Panel2.BackColor = Color.FromArgb(CInt(255 * litOpacity), Color.Red)
            Case 3
                Panel3.BackColor = Color.FromArgb(CInt(255 * litOpacity), Color.Black)
            Case 4
                Panel4.BackColor = Color.FromArgb(CInt(255 * litOpacity), Color.Yellow)
            Case 5
                Panel5.BackColor = Color.FromArgb(CInt(255 * litOpacity), Color.Brown)
            Case 6
                Panel6.BackColor = Color.FromArgb(CInt(255 * litOpacity), Color.Indigo)
            Case 7
                Panel7.BackColor = Color.FromArgb(CInt(255 * litOpacity), Color.DeepPink)
            Case 8
                Panel8.BackColor = Color.FromArgb(CInt(255 * litOpacity), Color.Cyan)
            Case 9
                Panel9.BackColor = Color.FromArgb(CInt(255 * litOpacity), Color.Fuchsia)
            Case 10
                Panel10.BackColor = Color.FromArgb(CInt(255 * litOpacity), Color.Teal)
            Case 11
                Panel11.BackColor = Color.FromArgb(CInt(255 * litOpacity), Color.Lime)
            Case 12
                Panel12.BackColor = Color.FromArgb(CInt(255 * litOpacity), Color.OrangeRed)
        End Select

        ' The tile stays lit for interval ms (500 by default) before full opacity is restored.
        Await Task.Delay(interval)
        zgaszenieKoloru(colorNumber)
    End Function
    Public Sub zgaszenieKoloru(colorNumber As Integer)
        ' Numbers 13 to 19 also restore tiles 6 to 12; any other number leaves every tile
        ' unchanged.
        Select Case colorNumber

            Case 1
                Panel1.BackColor = Color.FromArgb(255, Color.Blue)
            Case 2
                Panel2.BackColor = Color.FromArgb(255, Color.Red)
            Case 3
                Panel3.BackColor = Color.FromArgb(255, Color.Black)
            Case 4
                Panel4.BackColor = Color.FromArgb(255, Color.Yellow)
            Case 5
                Panel5.BackColor = Color.FromArgb(255, Color.Brown)
            Case 6, 13
                Panel6.BackColor = Color.FromArgb(255, Color.Indigo)
            Case 7, 14
                Panel7.BackColor = Color.FromArgb(255, Color.DeepPink)
            Case 8, 15
                Panel8.BackColor = Color.FromArgb(255, Color.Cyan)
            Case 9, 16
                Panel9.BackColor = Color.FromArgb(255, Color.Fuchsia)
            Case 10, 17
                Panel10.BackColor = Color.FromArgb(255, Color.Teal)
            Case 11, 18
                Panel11.BackColor = Color.FromArgb(255, Color.Lime)
            Case 12, 19
                Panel12.BackColor = Color.FromArgb(255, Color.OrangeRed)
        End Select
    End Sub
    ''' <summary>
    ''' Every tile handler has the same shape: the tile flashes for interval ms first, and only then
    ''' is its number checked, so a check always follows the flash.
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
    Async Function sprawdzLiczbe(clickNumber As Integer) As Task
        ' Clicks stay blocked while this click is evaluated. Every path that continues the game
        ' turns them back on. A click let in before they were blocked is not evaluated.
        If Not enableMouseClickPanel Then Exit Function
        enableMouseClickPanel = False

        listaUzytkownika.Add(clickNumber)
        ' User nacisnie na kola zeby wpisac to do listy
        'sprawdzamy czy kliknięte koła pasują do kolorów w LISTIE
        If losowaLista.Item(listaUzytkownika.Count - 1) = clickNumber Then
            ' Each correct click earns the current level in points; three correct clicks at level
            ' 2 give 6.
            Wpunkty = Wpunkty + Wpoziomu
            ' Once the round is complete, clicks stay blocked until the next sequence is shown.
            enableMouseClickPanel = listaUzytkownika.Count < losowaLista.Count
        Else

            ' A wrong click stays in listaUzytkownika only until the list is cleared below.
            zycia -= 1
            odejmijserce()
            ' On the last life the game ends: both lists are emptied and clicks stay blocked until
            ' Button1 starts a new game.
            If zycia <= 0 Then
                MsgBox("Przegrałeś, twój wynik to: " & Wpunkty.ToString)
                Button1.Enabled = True
                listaUzytkownika.Clear()
                losowaLista.Clear()
                Exit Function
            Else
                Dim poinformowanie As DialogResult = MessageBox.Show("Popelniles bląd zostały ci " & zycia.ToString & " " &
                                                              " życia.", "Błąd", MessageBoxButtons.OK)
                ' After a mistake the round restarts with a freshly drawn sequence of the same
                ' length, and the partial answer is discarded.
                If poinformowanie = Windows.Forms.DialogResult.OK Then
                    Await Task.Delay(interval1)
                    listaUzytkownika.Clear()
                    losowaLista.Clear()
                    losujKolory(Wpoziomu)
                    Await pokazkolory()
                    enableMouseClickPanel = True
                End If
            End If

        End If

        ' After a mistake listaUzytkownika is empty and losowaLista is not, so this block runs
        ' only when a correct click completes the sequence.
        If listaUzytkownika.Count = losowaLista.Count Then
            Await Task.Delay(interval1)
            listaUzytkownika.Clear()
            losowaLista.Clear()
            losujKolory(Wpoziomu)
            Await pokazkolory()
            iloscRozegranychGier += 1
            ' The new sequence has already been drawn and shown with the old level, so the new
            ' level applies from the next round. With interval 500 the second term is 1: after 1
            ' round it gives 2, after 2 rounds Round(2.414) = 2, after 4 rounds 3.
            Wpoziomu = CInt(Math.Round(Math.Sqrt(iloscRozegranychGier) + 500 / interval, 0))
            poziom.Text = Wpoziomu.ToString
            enableMouseClickPanel = True
        End If

        ' The score label is refreshed on every path except the end of a game, which exits
        ' earlier.
        punkty.Text = Wpunkty.ToString
    End Function

    ''' <summary>
    ''' Hides one heart per lost life, from right to left: serce3, then serce2, then serce1.
    ''' </summary>
    Private Sub odejmijserce()
        If serce3.Visible Then
            serce3.Visible = False
        ElseIf serce2.Visible Then
            serce2.Visible = False
        Else
            serce1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Sets timer1 back to zero and changes nothing else.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        timer1 = 0

    End Sub
End Class

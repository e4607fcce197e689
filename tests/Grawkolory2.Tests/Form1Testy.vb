''' <summary>
''' Program 2 as the player meets it: the program's own window (its default instance), with a
''' short flash time, and message boxes answered OK as the player would.
''' </summary>
Public Class Form1Testy

    ''' <summary>
    ''' Only the flash time is set; the starting level is left to the form.
    ''' </summary>
    Private Function Okno(interval As Integer) As Form1
        Dim gra = Gra_w_kolory.My.MyProject.Forms.Form1
        gra.interval = interval
        gra.Show()
        Return gra
    End Function

    ''' <summary>Presses OK in each message box that opens, and keeps its text.</summary>
    Private Function Komunikaty(gra As Form1) As List(Of String)
        Dim teksty As New List(Of String)
        ' A Windows Forms timer ticks on the window thread, so it still runs while a modal message
        ' box waits for input.
        Dim zegar As New Windows.Forms.Timer With {.Interval = 20}
        AddHandler zegar.Tick, Sub()
                                   ' Message boxes are found by the runtime's internal type name
                                   ' MessageBoxForm; ToArray copies the list, so closing a box
                                   ' does not change the collection being walked.
                                   For Each komunikat In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToArray()
                                       ' The text is read from the box's private field
                                       ' msgbox_text.
                                       teksty.Add(CStr(komunikat.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(komunikat)))
                                       ' Single fails the test if a box has more than the one OK
                                       ' button.
                                       komunikat.Controls.OfType(Of Button)().Single().PerformClick()
                                   Next
                               End Sub
        ' The timer is disposed together with the form, which NaWatkuOkna disposes after each
        ' test.
        AddHandler gra.Disposed, Sub() zegar.Dispose()
        zegar.Start()
        ' The returned list keeps filling as boxes appear; the tests poll it with Czekaj.
        Return teksty
    End Function

    <Fact>
    Sub Play_daje_3_zycia_0_punktow_i_sekwencje_Wpoziomu_plus_1_kafli()
        NaWatkuOkna(Sub()
                        Dim gra = Okno(5)
                        ' Leftovers from an earlier game: Play must reset lives to 3, points to 0
                        ' and all hearts, but it keeps level 99.
                        gra.Wpoziomu = 99
                        gra.zycia = 1
                        gra.Wpunkty = 7
                        gra.serce3.Visible = False
                        gra.serce2.Visible = False
                        ' The ARGB colours of the 12 tiles before Play, compared with their
                        ' colours after the show.
                        Dim kolory = Enumerable.Range(1, 12).Select(Function(n) Kafel(gra, n).BackColor.ToArgb()).ToArray()
                        gra.Button1.PerformClick()
                        Dim pierwszy = gra.losowaLista(0)
                        ' The first tile of the sequence is already lit when PerformClick returns.
                        Assert.NotEqual(kolory(pierwszy - 1), Kafel(gra, pierwszy).BackColor.ToArgb())
                        Assert.False(gra.Button1.Enabled)
                        Assert.Equal(3, gra.zycia)
                        Assert.True(gra.serce1.Visible And gra.serce2.Visible And gra.serce3.Visible)
                        Assert.Equal("0", gra.punkty.Text)
                        Assert.Equal("99", gra.poziom.Text)
                        ' The sequence has Wpoziomu + 1 entries: 100 for level 99.
                        Assert.Equal(100, gra.losowaLista.Count)
                        Assert.All(gra.losowaLista, Sub(n) Assert.InRange(n, 1, 12))
                        ' Tile 12 must be drawable, so the random range reaches the last tile.
                        Assert.Contains(12, gra.losowaLista)
                        ' enableMouseClickPanel turns true once the show is over, and by then
                        ' every tile is back to its starting colour.
                        Assert.True(Czekaj(Function() gra.enableMouseClickPanel))
                        Assert.Equal(kolory, Enumerable.Range(1, 12).Select(Function(n) Kafel(gra, n).BackColor.ToArgb()))
                    End Sub)
    End Sub

    <Fact>
    Sub Trafienia_daja_Wpoziomu_punktow_a_pelna_runda_nowy_poziom()
        NaWatkuOkna(Sub()
                        Dim gra = Okno(20)
                        gra.Button1.PerformClick()
                        Assert.True(Czekaj(Function() gra.enableMouseClickPanel))
                        Dim sekwencja = gra.losowaLista.ToList()
                        Kliknij(Kafel(gra, sekwencja(0)))
                        ' One correct click in the first round gives 1 point.
                        Assert.True(Czekaj(Function() gra.punkty.Text = "1"))
                        Kliknij(Kafel(gra, sekwencja(1)))
                        ' Clicks right after the round is complete, in its last flash and in the pause, are
                        ' not counted.
                        Kliknij(Kafel(gra, sekwencja(1)))
                        Pompuj(100)
                        Kliknij(Kafel(gra, sekwencja(0)))
                        ' Round(Sqrt(1 round) + 500 / 20) = 26
                        Assert.True(Czekaj(Function() gra.poziom.Text = "26"))
                        ' Two hits give 2 points; the clicks that were ignored add nothing.
                        Assert.True(Czekaj(Function() gra.punkty.Text = "2"))
                        ' The level field agrees with its label.
                        Assert.Equal(26, gra.Wpoziomu)
                    End Sub)
    End Sub

    <Fact>
    Sub Blad_zabiera_serce_mowi_ile_zostalo_i_losuje_nowa_sekwencje()
        NaWatkuOkna(Sub()
                        Dim gra = Okno(20)
                        Dim teksty = Komunikaty(gra)
                        gra.Button1.PerformClick()
                        ' After the first mistake 2 lives remain, and after the second 1.
                        For Each zostalo In {2, 1}
                            Assert.True(Czekaj(Function() gra.enableMouseClickPanel))
                            Kliknij(Kafel(gra, InnyKafel(gra.losowaLista(0))))
                            ' Each mistake opens one message box: 1 text after the first, 2 after
                            ' the second.
                            Assert.True(Czekaj(Function() teksty.Count = 3 - zostalo))
                            Assert.Contains("zostały ci " & zostalo, teksty.Last())
                            ' The third heart is hidden first, then the second.
                            Assert.Equal({True, zostalo = 2, False}, {gra.serce1.Visible, gra.serce2.Visible, gra.serce3.Visible})
                            Assert.True(Czekaj(Function() gra.enableMouseClickPanel))
                            ' After a mistake a new 2-tile sequence is drawn and the player's
                            ' clicks are cleared.
                            Assert.Equal(2, gra.losowaLista.Count)
                            Assert.Empty(gra.listaUzytkownika)
                        Next
                    End Sub)
    End Sub

    <Fact>
    Sub Utrata_ostatniego_zycia_podaje_wynik_i_wlacza_Play()
        NaWatkuOkna(Sub()
                        Dim gra = Okno(20)
                        Dim teksty = Komunikaty(gra)
                        gra.Button1.PerformClick()
                        Assert.True(Czekaj(Function() gra.enableMouseClickPanel))
                        ' Leaves one life, so the next mistake ends the game.
                        gra.zycia = 1
                        Dim sekwencja = gra.losowaLista.ToList()
                        Kliknij(Kafel(gra, sekwencja(0)))
                        Assert.True(Czekaj(Function() gra.punkty.Text = "1"))
                        Kliknij(Kafel(gra, InnyKafel(sekwencja(1))))
                        Assert.True(Czekaj(Function() gra.Button1.Enabled))
                        ' Exactly one box, reporting the score of 1 from the single correct hit.
                        Assert.Equal({"Przegrałeś, twój wynik to: 1"}, teksty)
                        Assert.False(gra.serce3.Visible)
                        ' The sequence is emptied when the game ends.
                        Assert.Empty(gra.losowaLista)
                    End Sub)
    End Sub

    <Fact>
    Sub Puszczenie_myszy_przywraca_kolor_tego_kafla()
        NaWatkuOkna(Sub()
                        Dim gra = Okno(20)
                        Dim kolor = Kafel(gra, 8).BackColor.ToArgb()
                        ' Lights tile 8 directly and then raises its MouseUp through the protected
                        ' OnMouseUp, which must bring back the colour it had before.
                        gra.podswietlenieKoloru(8)
                        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Kafel(gra, 8), {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
                        Assert.Equal(kolor, Kafel(gra, 8).BackColor.ToArgb())
                    End Sub)
    End Sub
End Class

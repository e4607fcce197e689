''' <summary>
''' Program 1 as the player meets it: the program's own window (its default instance, which
''' Form2 writes to), with a short flash time. A tile counts as shown when it is lit (alpha 255).
''' </summary>
Public Class Form1Testy

    ''' <summary>
    ''' Builds the default Form1 with the given flash time and starting level, then hooks all 12
    ''' tiles so that each lighting appends that tile's number to zapalone; the tests read the shown
    ''' sequence from this list, not from the form's fields.
    ''' </summary>
    Private Function Okno(interval As Integer, poziom As Integer, zapalone As List(Of Integer)) As Form1
        ' The default instance is used because Form2 writes its settings to Form1, and a New Form1
        ' would not see them.
        Dim gra = Gra_w_kolory.My.MyProject.Forms.Form1
        gra.interval = interval
        gra.Wpoziomu = poziom
        gra.Show()
        For n = 1 To 12
            ' A copy is needed because every lambda would otherwise capture the one shared loop
            ' variable and record 13 for every tile.
            Dim numer = n
            AddHandler Kafel(gra, n).BackColorChanged, Sub(s, e) If CType(s, Control).BackColor.A = 255 Then zapalone.Add(numer)
        Next
        Return gra
    End Function

    ''' <summary>Starts a round and waits until its whole sequence has been shown.</summary>
    Private Sub Start(gra As Form1, zapalone As List(Of Integer))
        ' The list is cleared first, so that only this round's flashes are counted.
        zapalone.Clear()
        gra.Button1.PerformClick()
        Assert.False(gra.Button1.Enabled)
        ' The round counts as shown once Wpoziomu tiles have lit; with starting level 50 this
        ' waits for 50 flashes.
        Assert.True(Czekaj(Function() zapalone.Count = gra.Wpoziomu))
        ' The extra pumping lets the last flash go out before the caller clicks.
        Pompuj(100)
    End Sub

    <Fact>
    Sub Start_pokazuje_Wpoziomu_kafli_bez_powtorzen_z_rzedu()
        NaWatkuOkna(Sub()
                        Dim zapalone As New List(Of Integer)
                        Dim gra = Okno(10, 50, zapalone)
                        Start(gra, zapalone)
                        Assert.Equal(50, zapalone.Count)
                        Assert.Equal("50", gra.poziom.Text)
                        ' Each entry is compared with the one before it, so no tile may light
                        ' twice in a row.
                        For i = 1 To zapalone.Count - 1
                            Assert.NotEqual(zapalone(i - 1), zapalone(i))
                        Next
                    End Sub)
    End Sub

    <Fact>
    Sub Powtorzona_sekwencja_podnosi_poziom_i_punkty_a_blad_zeruje_punkty()
        NaWatkuOkna(Sub()
                        Dim zapalone As New List(Of Integer)
                        Dim gra = Okno(40, 2, zapalone)
                        Start(gra, zapalone)
                        Dim sekwencja = zapalone.ToList()
                        ' The pause lets the first tile's flash end before the second click.
                        Kliknij(Kafel(gra, sekwencja(0)))
                        Pompuj(150)
                        Kliknij(Kafel(gra, sekwencja(1)))
                        ' Repeating both tiles of a level-2 round in order raises the level to 3
                        ' and gives 1 point.
                        Assert.True(Czekaj(Function() gra.poziom.Text = "3"))
                        zapalone.Clear()
                        Assert.Equal("1", gra.punkty.Text)
                        ' The next round shows 3 tiles, one more than the round before.
                        Assert.True(Czekaj(Function() zapalone.Count = 3))
                        Pompuj(150)
                        ' A wrong first click ends the round: Play is enabled again and the points
                        ' drop to 0.
                        Kliknij(Kafel(gra, InnyKafel(zapalone(0))))
                        Assert.True(Czekaj(Function() gra.Button1.Enabled))
                        Assert.Equal("0", gra.punkty.Text)
                    End Sub)
    End Sub

    <Fact>
    Sub Blad_wraca_do_poziomu_1_i_zabiera_serca_od_prawej()
        NaWatkuOkna(Sub()
                        Dim zapalone As New List(Of Integer)
                        Dim gra = Okno(20, 3, zapalone)
                        ' Each row holds the heart visibility expected after one more mistake: the
                        ' third heart goes first, then the second, then the first.
                        For Each widoczne In {({True, True, False}), ({True, False, False}), ({False, False, False})}
                            ' After the first mistake Wpoziomu is 1, so the later rounds wait for
                            ' just one flash.
                            Start(gra, zapalone)
                            Kliknij(Kafel(gra, InnyKafel(zapalone(0))))
                            Assert.True(Czekaj(Function() gra.Button1.Enabled))
                            Assert.Equal(1, gra.Wpoziomu)
                            Assert.Equal("0", gra.punkty.Text)
                            Assert.Equal(widoczne, {gra.serce1.Visible, gra.serce2.Visible, gra.serce3.Visible})
                        Next
                    End Sub)
    End Sub

    <Fact>
    Sub Zatrzymanie_czysci_runde_i_klikniecia_nic_nie_robia()
        NaWatkuOkna(Sub()
                        Dim zapalone As New List(Of Integer)
                        Dim gra = Okno(20, 2, zapalone)
                        Start(gra, zapalone)
                        Dim pierwszy = zapalone(0)
                        ' Stop while the clicked tile still flashes: the click is not checked.
                        Kliknij(Kafel(gra, pierwszy))
                        ' Stopping enables Play at once.
                        gra.Button3.PerformClick()
                        Assert.True(gra.Button1.Enabled)
                        Pompuj(100)
                        zapalone.Clear()
                        Kliknij(Kafel(gra, pierwszy))
                        Kliknij(Kafel(gra, InnyKafel(pierwszy)))
                        Pompuj(200)
                        ' After stopping, clicks on the right tile and on a wrong one light
                        ' nothing and cost no heart.
                        Assert.Empty(zapalone)
                        Assert.True(gra.serce3.Visible)

                        ' Stop while the sequence is shown, and in the pause after a repeated one.
                        gra.Button1.PerformClick()
                        ' Stops the show after its first tile has lit.
                        Assert.True(Czekaj(Function() zapalone.Count = 1))
                        gra.Button3.PerformClick()
                        Pompuj(200)
                        Kliknij(Kafel(gra, pierwszy))
                        Pompuj(50)
                        ' No further tile lights after stopping, so the count stays at 1.
                        Assert.Equal(1, zapalone.Count)
                        Start(gra, zapalone)
                        Dim sekwencja = zapalone.ToList()
                        Kliknij(Kafel(gra, sekwencja(0)))
                        Pompuj(50)
                        Kliknij(Kafel(gra, sekwencja(1)))
                        ' A full round has been repeated and the game is now in the pause before
                        ' the next sequence.
                        Assert.True(Czekaj(Function() gra.punkty.Text = "1"))
                        gra.Button3.PerformClick()
                        zapalone.Clear()
                        Pompuj(300)
                        ' Stopping in that pause keeps the next sequence from being shown.
                        Assert.Empty(zapalone)
                    End Sub)
    End Sub

    <Fact>
    Sub Ustawienia_zmieniaja_czas_poziom_startowy_i_stopien_trudnosci()
        NaWatkuOkna(Sub()
                        Dim gra = Okno(500, 1, New List(Of Integer))
                        ' 300 is expected to give "Trudny" and 301 "Średni", the two sides of one
                        ' band edge.
                        For Each przypadek In {Tuple.Create(300, "Trudny"), Tuple.Create(301, "Średni")}
                            gra.Button2.PerformClick()
                            Dim ustawienia = Application.OpenForms.OfType(Of Form2)().Single()
                            ' On load, Form2 reads the current interval from Form1; in the second
                            ' pass this is the 300 saved in the first.
                            Assert.Equal(gra.interval, ustawienia.czas.Value)
                            ustawienia.czas.Value = przypadek.Item1
                            ustawienia.poziomStartowy.Value = 4
                            ustawienia.Button1.PerformClick()
                            ' Saving closes Form2.
                            Assert.Empty(Application.OpenForms.OfType(Of Form2)())
                            Assert.Equal(przypadek.Item1, gra.interval)
                            Assert.Equal(4, gra.Wpoziomu)
                            Assert.Equal(przypadek.Item2, gra.StTrudnosci.Text)
                        Next
                    End Sub)
    End Sub
End Class

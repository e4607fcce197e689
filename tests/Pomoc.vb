''' <summary>
''' What the tests of both programs share: the thread that works as the program's window thread,
''' pumping its message loop, and a mouse click on a tile.
''' </summary>
Module Pomoc
    Private ReadOnly testy As New BlockingCollection(Of Action)
    Private watekOkien As Thread
    Private ReadOnly bledyOkien As New List(Of Exception)

    ''' <summary>
    ''' Mono drops an exception that an Async Sub handler of a form throws, where Windows ends the
    ''' program with it. This context keeps it, so that the test fails.
    ''' </summary>
    Private Class KontekstOkna
        Inherits SynchronizationContext
        Private ReadOnly okna As New WindowsFormsSynchronizationContext()

        Public Overrides Sub Post(d As SendOrPostCallback, state As Object)
            okna.Post(Sub(s)
                          Try
                              d(s)
                          Catch ex As Exception
                              bledyOkien.Add(ex)
                          End Try
                      End Sub, state)
        End Sub

        Public Overrides Sub Send(d As SendOrPostCallback, state As Object)
            okna.Send(d, state)
        End Sub
    End Class

    ''' <summary>
    ''' Runs a test on the one thread that holds the windows, with the Windows Forms
    ''' synchronization context, so the forms' Await continuations come back through the message
    ''' loop. Mono's context sends them all to the thread that made the first one, so every test
    ''' runs there. The windows are disposed after each test, so My.Forms makes new ones.
    ''' </summary>
    Sub NaWatkuOkna(test As Action)
        SyncLock testy
            If watekOkien Is Nothing Then
                watekOkien = New Thread(Sub()
                                            WindowsFormsSynchronizationContext.AutoInstall = False
                                            SynchronizationContext.SetSynchronizationContext(New KontekstOkna())
                                            For Each nastepny In testy.GetConsumingEnumerable()
                                                nastepny()
                                            Next
                                        End Sub) With {.IsBackground = True}
                watekOkien.SetApartmentState(ApartmentState.STA)
                watekOkien.Start()
            End If
        End SyncLock
        Dim blad As ExceptionDispatchInfo = Nothing
        Dim koniec As New ManualResetEventSlim()
        testy.Add(Sub()
                      Try
                          bledyOkien.Clear()
                          test()
                          If bledyOkien.Any() Then Throw bledyOkien(0)
                      Catch ex As Exception
                          blad = ExceptionDispatchInfo.Capture(ex)
                      Finally
                          For Each okno In Application.OpenForms.Cast(Of Form)().ToArray()
                              okno.Dispose()
                          Next
                          koniec.Set()
                      End Try
                  End Sub)
        koniec.Wait()
        If blad IsNot Nothing Then blad.Throw()
    End Sub

    ''' <summary>Pumps the message loop until the condition holds or the time runs out.</summary>
    Function Czekaj(warunek As Func(Of Boolean), Optional ms As Integer = 10000) As Boolean
        Dim zegar = Stopwatch.StartNew()
        While Not warunek() AndAlso zegar.ElapsedMilliseconds < ms
            Application.DoEvents()
            Thread.Sleep(1)
        End While
        Return warunek()
    End Function

    Sub Pompuj(ms As Integer)
        Czekaj(Function() False, ms)
    End Sub

    Function Kafel(okno As Form, n As Integer) As Control
        Return okno.Controls.Find("Panel" & n, True)(0)
    End Function

    ''' <summary>A tile that is not tile n, for a wrong click.</summary>
    Function InnyKafel(n As Integer) As Integer
        Return If(n = 1, 2, 1)
    End Function

    ''' <summary>A left click in the middle of a tile, as the mouse gives it.</summary>
    Sub Kliknij(kafel As Control)
        Dim zdarzenie As New MouseEventArgs(MouseButtons.Left, 1, kafel.Width \ 2, kafel.Height \ 2, 0)
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(kafel, {zdarzenie})
    End Sub
End Module

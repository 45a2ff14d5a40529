<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Plays the user of FrmLavatrice as Sub Main runs it. Its Load never returns: it loops on
''' Application.DoEvents, where a Timer's Tick fires, and an exception thrown in a Tick ends that
''' loop, so that Show returns.
''' </summary>
Friend Module Utente
    Private Class FineProva
        Inherits Exception
    End Class

    ''' <summary>
    ''' Shows frm and, once Load waits for Inizio, runs passi one a Tick (100 ms), each again until
    ''' it returns True; then closes every window. A failure in a step is thrown here.
    ''' </summary>
    Public Sub Esegui(ByVal frm As FrmLavatrice, ByVal ParamArray passi() As Func(Of Boolean))
        Dim indice As Integer = -1
        Dim ticks As Integer = 0
        Dim errore As Exception = Nothing
        Dim orologio As New Timer With {.Interval = 100}
        AddHandler orologio.Tick,
            Sub()
                Try
                    ticks += 1
                    If ticks > 300 Then Throw New TimeoutException("step " & indice & " never done")
                    If indice < 0 Then
                        ' The level meter's limits are shown just before the wait loop.
                        If CType(Controllo(frm, "IndicatoreAcqua"), LevelMeter).ShowBottomLimit Then indice = 0
                    ElseIf passi(indice)() Then
                        indice += 1
                    End If
                Catch ex As Exception
                    errore = ex
                End Try
                If errore IsNot Nothing OrElse indice = passi.Length Then
                    orologio.Stop()
                    Throw New FineProva
                End If
            End Sub
        orologio.Start()
        Try
            frm.Show()
        Finally
            orologio.Dispose()
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                f.Close()
            Next
        End Try
        If errore IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(errore).Throw()
        Assert.Equal(passi.Length, indice)
    End Sub

    Public Function Controllo(ByVal frm As Form, ByVal nome As String) As Control
        Return frm.Controls.Find(nome, True).Single()
    End Function

    ''' <summary>The box of channel n in the digital I/O window.</summary>
    Public Function Casella(ByVal frm As FrmLavatrice, ByVal n As Integer) As Control
        Return Controllo(frm.frmDigitalIO, "Canale" & n)
    End Function

    ''' <summary>Clicks c as the mouse does; True, so that a click can be a step.</summary>
    Public Function Clicca(ByVal c As Control) As Boolean
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        Return True
    End Function

    ''' <summary>Types testo in the text box c; True, so that it can be a step.</summary>
    Public Function Scrivi(ByVal c As Control, ByVal testo As String) As Boolean
        c.Text = testo
        Return True
    End Function

    ''' <summary>Adds valore to the list; True, so that it can be a step.</summary>
    Public Function Annota(Of T)(ByVal lista As List(Of T), ByVal valore As T) As Boolean
        lista.Add(valore)
        Return True
    End Function

    Public Function Canale(ByVal frm As FrmLavatrice, ByVal n As Integer) As Boolean
        Return frm.frmDigitalIO.StatoCanali(n).Stato
    End Function

    Public Function Massa(ByVal frm As FrmLavatrice) As Single
        Return CType(Controllo(frm, "IndicatoreAcqua"), LevelMeter).Value
    End Function

    Public Function Temperatura(ByVal frm As FrmLavatrice) As Double
        Return CDbl(Controllo(frm, "lblTempAcqua").Text)
    End Function
End Module

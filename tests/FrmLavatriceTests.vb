''' <summary>One test a job of the simulator, through FrmLavatrice as the program runs it.</summary>
Public Class FrmLavatriceTests
    <Fact>
    Public Sub Avvio_ScriveLeUscite()
        Dim frm As New FrmLavatrice
        Dim uscite As New List(Of Boolean)
        Dim noCentrifuga As Boolean
        ' Runs one tick after Load reaches its wait, before any click, so it records the channels'
        ' starting values.
        Esegui(frm, Function()
                        noCentrifuga = CType(Controllo(frm, "chkNoCentrifuga"), CheckBox).Checked
                        uscite.AddRange({0, 1, 2, 3, 4}.Select(Function(n) Canale(frm, n)))
                        Return True
                    End Function)
        ' Channels 0 to 2 and 4 are expected off at start; channel 3 is expected to follow the
        ' starting check of chkNoCentrifuga.
        Assert.Equal({False, False, False, noCentrifuga, False}, uscite)
    End Sub

    <Fact>
    Public Sub Bottoniera_CodificaIlProgramma()
        Dim frm As New FrmLavatrice
        Dim bit As New List(Of String)
        Esegui(frm, Function()
                        ' Each radio button is expected to put a program code on channels 0 and 1:
                        ' rdLavaggio gives True/False, rdRisciacquo False/True, rdCentrifuga
                        ' True/True.
                        For Each nome As String In {"rdLavaggio", "rdRisciacquo", "rdCentrifuga"}
                            Clicca(Controllo(frm, nome))
                            bit.Add(Canale(frm, 0) & "/" & Canale(frm, 1))
                        Next
                        Return True
                    End Function)
        Assert.Equal({"True/False", "False/True", "True/True"}, bit)
    End Sub

    <Fact>
    Public Sub NoCentrifuga_ImpostaIlCanale3()
        Dim frm As New FrmLavatrice
        Dim stati As New List(Of Boolean)
        ' Two ticks, each clicking the check box and then reading channel 3 straight away, so the
        ' channel is expected to change inside the click: first to True, then back to False.
        Esegui(frm,
               Function() Clicca(Controllo(frm, "chkNoCentrifuga")) AndAlso Annota(stati, Canale(frm, 3)),
               Function() Clicca(Controllo(frm, "chkNoCentrifuga")) AndAlso Annota(stati, Canale(frm, 3)))
        Assert.Equal({True, False}, stati)
    End Sub

    <Fact>
    Public Sub Inizio_AvviaIlGraficoDi90Secondi()
        Dim frm As New FrmLavatrice
        Dim clic As Double
        Dim visibile As Boolean
        Dim grafico As StripChart = Nothing
        Esegui(frm, Function()
                        ' DateAndTime.Timer counts seconds since midnight, so XMin is expected
                        ' within a second of the click's time in those units, with a window 90
                        ' wide.
                        clic = DateAndTime.Timer
                        Clicca(Controllo(frm, "cmdInizio"))
                        visibile = Controllo(frm, "cmdInizio").Visible
                        grafico = Controllo(frm, "Plotter")
                        Return True
                    End Function)
        Assert.False(visibile)
        Assert.InRange(grafico.XMin, clic - 1, clic + 1)
        Assert.Equal(90, grafico.XMax - grafico.XMin)
    End Sub

    <Fact>
    Public Sub Alimentazione_CommutaIlCanale5()
        Dim frm As New FrmLavatrice
        Dim acceso, immagineAccesa, spento As Boolean
        Esegui(frm,
               Function() Clicca(Controllo(frm, "cmdInizio")),
               Function()
                   ' The off picture is the one shown while the power is off, so clicking it is
                   ' expected to switch channel 5 on and swap the two pictures; clicking the on
                   ' picture then reverses both.
                   Clicca(Controllo(frm, "picPowerOff"))
                   acceso = Canale(frm, 5)
                   immagineAccesa = Controllo(frm, "picPowerOn").Visible AndAlso Not Controllo(frm, "picPowerOff").Visible
                   Clicca(Controllo(frm, "picPowerOn"))
                   spento = Not Canale(frm, 5) AndAlso Controllo(frm, "picPowerOff").Visible
                   Return True
               End Function)
        Assert.True(acceso)
        Assert.True(immagineAccesa)
        Assert.True(spento)
    End Sub

    <Fact>
    Public Sub Vaschetta_RiempieEScaricoSvuota()
        Dim frm As New FrmLavatrice
        Dim colore As Color
        Dim livelloBasso As Boolean
        Dim etichetta As String = Nothing
        ' Clicking input box 12 toggles that port line in the I/O window. The third step repeats
        ' each tick until the level meter reads more than 3; box 12 is then toggled off and box 14
        ' on, and the last step waits until the meter reads 0 and channel 2 is off.
        Esegui(frm,
               Function() Clicca(Controllo(frm, "cmdInizio")),
               Function() Clicca(Casella(frm, 12)),
               Function() Massa(frm) > 3,
               Function()
                   colore = Controllo(frm, "_Picture1_1").BackColor
                   livelloBasso = Canale(frm, 2)
                   etichetta = Controllo(frm, "Label2").Text
                   Return Clicca(Casella(frm, 12)) AndAlso Clicca(Casella(frm, 14))
               End Function,
               Function() Massa(frm) = 0 AndAlso Not Canale(frm, 2))
        ' Recorded while the level was above 3: Picture1_1 aquamarine, channel 2 set and Label2
        ' reading "SOPRA".
        Assert.Equal(Color.Aquamarine, colore)
        Assert.True(livelloBasso)
        Assert.Equal("SOPRA", etichetta)
    End Sub

    <Fact>
    Public Sub Riscaldatore_ScaldaFinoAlTermostatoImpostato()
        Dim frm As New FrmLavatrice
        Dim iniziale, alTermostato As Double
        ' Sets the thermostat to 30, fills past 5 and stops the inflow. It then reads the water at
        ' 15 and clicks box 15. The last step repeats until channel 6 comes on, which is expected
        ' at a temperature between 31 and 40.
        Esegui(frm,
               Function() Clicca(Controllo(frm, "cmdInizio")),
               Function() Scrivi(Controllo(frm, "txtTempTermostato"), "30"),
               Function() Clicca(Casella(frm, 12)),
               Function() Massa(frm) > 5,
               Function()
                   Clicca(Casella(frm, 12))
                   iniziale = Temperatura(frm)
                   Return Clicca(Casella(frm, 15))
               End Function,
               Function()
                   alTermostato = Temperatura(frm)
                   Return Canale(frm, 6)
               End Function)
        Assert.Equal(15, iniziale)
        Assert.InRange(alTermostato, 31, 40)
    End Sub

    <Fact>
    Public Sub Motore_MostraLImmagineDiVersoEVelocita()
        Dim frm As New FrmLavatrice
        Dim viste As New List(Of String)
        ' Returns the index of the _Image1_ picture whose Image is the very object shown by
        ' Picture2, or "nascosto" if Picture2 is hidden.
        Dim vista = Function() As String
                        Dim motore As PictureBox = Controllo(frm, "Picture2")
                        If Not motore.Visible Then Return "nascosto"
                        For i As Integer = 0 To 3
                            If motore.Image Is CType(Controllo(frm, "_Image1_" & i), PictureBox).Image Then Return CStr(i)
                        Next
                        Return "?"
                    End Function
        ' Box 18 is clicked before the loop's steps. Each of those steps records the view, then
        ' clicks its line. The expected views are 2, then 0 after 17, 1 after 16, 3 after 17 again
        ' and hidden after 18.
        Dim passi As New List(Of Func(Of Boolean)) From {
            Function() Clicca(Controllo(frm, "cmdInizio")),
            Function() Clicca(Casella(frm, 18))}
        ' Direction off, then on (17), fast (16), direction off (17), motor off (18).
        For Each linea As Integer In {17, 16, 17, 18}
            ' A separate local for each pass, so each lambda clicks its own line when it runs on a
            ' later tick.
            Dim n As Integer = linea
            passi.Add(Function() Annota(viste, vista()) AndAlso Clicca(Casella(frm, n)))
        Next
        passi.Add(Function() Annota(viste, vista()))
        Esegui(frm, passi.ToArray())
        Assert.Equal({"2", "0", "1", "3", "nascosto"}, viste)
    End Sub

    <Fact>
    Public Sub Reset_SvuotaIlCestello()
        Dim frm As New FrmLavatrice
        Dim dopo As New List(Of Single)
        ' Fills past 3 and stops the inflow before Reset. The reading taken one tick after Reset
        ' is expected to be exactly 0.
        Esegui(frm,
               Function() Clicca(Controllo(frm, "cmdInizio")),
               Function() Clicca(Casella(frm, 12)),
               Function() Massa(frm) > 3,
               Function() Clicca(Casella(frm, 12)),
               Function() Clicca(Controllo(frm, "cmdReset")),
               Function() Annota(dopo, Massa(frm)))
        Assert.Equal({0!}, dopo)
    End Sub

    <Fact>
    Public Sub Zoppa_ApreLaFinestraInformazioni()
        Dim frm As New FrmLavatrice
        Dim informazioni As frmAbout = Nothing
        Dim titolo As String = Nothing
        Esegui(frm,
               Function() Clicca(Controllo(frm, "Command1")),
               Function()
                   informazioni = Application.OpenForms.OfType(Of frmAbout)().Single()
                   titolo = Controllo(informazioni, "lblTitolo").Text
                   Return Clicca(Controllo(informazioni, "cmdOK"))
               End Function)
        Assert.Equal("Lavatrice", titolo)
        Assert.True(informazioni.IsDisposed)
    End Sub
End Class

''' <summary>The rules that the jobs rest on.</summary>
Public Class RegoleTests
    <Fact>
    Public Sub Termostato_TieneLoStatoNellaBanda()
        ' With no heater and no inflow the water stays at 15, the room's temperature: the set point
        ' moves the band around it.
        Dim frm As New FrmLavatrice
        Dim stati As New List(Of Boolean)
        ' Each set point takes two steps: one typing it in, and the next, a tick later, reading
        ' channel 6. Between set points the channel keeps its last state.
        Dim passi As New List(Of Func(Of Boolean)) From {Function() Clicca(Controllo(frm, "cmdInizio"))}
        For Each setPoint As String In {"14.5", "13", "15.5", "17"}
            Dim testo As String = setPoint
            passi.Add(Function() Scrivi(Controllo(frm, "txtTempTermostato"), testo))
            passi.Add(Function() Annota(stati, Canale(frm, 6)))
        Next
        Esegui(frm, passi.ToArray())
        ' At a steady 15, the expected states fit a switch that turns on above set point + 1 and
        ' off below set point − 1. 14.5 needs above 15.5, so off; 13 needs above 14, so on. 15.5
        ' stays on, since 15 is not below 14.5. 17 turns off, since 15 is below 16.
        Assert.Equal({False, True, True, False}, stati)
    End Sub

    <Fact>
    Public Sub DueVaschetteControScarico_RiempionoAPortataNetta()
        Dim frm As New FrmLavatrice
        Dim orologio As Stopwatch = Nothing
        Dim inizio, fine As Single
        ' Boxes 11 and 12 both fill while box 14 drains, so the meter's rise is the net of the
        ' three.
        Esegui(frm,
               Function() Clicca(Controllo(frm, "cmdInizio")),
               Function() Clicca(Casella(frm, 11)) AndAlso Clicca(Casella(frm, 12)) AndAlso Clicca(Casella(frm, 14)),
               Function()
                   ' The baseline is taken a tick after the boxes are clicked, and the time is
                   ' measured from that same point.
                   inizio = Massa(frm)
                   orologio = Stopwatch.StartNew()
                   Return True
               End Function,
               Function()
                   fine = Massa(frm)
                   Return orologio.ElapsedMilliseconds >= 2000
               End Function)
        ' Net rise over the measured time: for example, 10 gained in 2.0 s gives 5, inside the 4
        ' to 6 range.
        Assert.InRange((fine - inizio) / orologio.Elapsed.TotalSeconds, 4, 6)
    End Sub
End Class

' Simulates a washing machine on top of a digital I/O form (frmDigitalIO) and a frmShuttle object
' (Cestello) that models the water level in the drum. Load shows the I/O form and sets the
' starting channels. It then builds the drum model and spins until the start button sets Via.
' After that it enters an endless loop that reads the channels, advances the level and temperature
' model, redraws the indicators and copies the two level sensors back into channels. The channel
' constants, TempAcqua and the Cestello position form the state shared by the simulation, the
' graphics routine and the event handlers.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports lanteto.IO.Digital
Imports lanteto.SimulationObjects
Public Class FrmLavatrice
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		
		' A default instance is recorded only once: either while DefInstance is building one (flag
		' set) or when this form type declares the assembly entry point; if the reflection lookup
		' throws, no default is recorded.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try 
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If

		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

    Private Shared m_vb6FormDefInstance As FrmLavatrice
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Starts the message loop with the My.Forms instance, whose Load event then runs the whole
    ''' simulation.
    ''' </summary>
    Public Shared Sub Main() 
        System.Windows.Forms.Application.Run(My.Forms.FrmLavatrice)
    End Sub
    
	''' <summary>
	''' Lazily builds a new form when none exists or the previous one was disposed; the flag around
	''' New lets the constructor register that instance as the default.
	''' </summary>
	Public Shared Property DefInstance() As FrmLavatrice
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New FrmLavatrice()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As FrmLavatrice)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
    Dim stato(23) As DigitalChannel
    ''' <summary>
    ''' Created at field initialization, so the I/O form and its StatoCanali exist before Load or
    ''' any handler uses them.
    ''' </summary>
    Public frmDigitalIO As New frmDIO(".\lavatrice.dio", 3)
    Dim alimentazione As Boolean = False
    ''' <summary>
    ''' Channel indices into frmDigitalIO: the form sets the sensor and selector bits (0 to 6) and
    ''' reads the valve, heater and motor bits (11 to 18).
    ''' </summary>
    Const bitAlimentazione As Short = 5
    Const BottonieraL As Short = 0
    Const BottonieraH As Short = 1
    Const LivelloBasso As Short = 2
    Const NoCentrifuga As Short = 3
    Const LivelloAlto As Short = 4
    Const Termostato As Short = 6
    Const Risciaquo As Short = 11
    Const Lavaggio As Short = 12
    Const PreLavaggio As Short = 13
    Const Scarico As Short = 14
    Const Riscaldatore As Short = 15
    Const VelocMotore As Short = 16
    Const DirMotore As Short = 17
    Const AccMotore As Short = 18

    Private WithEvents Cestello As frmShuttle

    ''' <summary>
    ''' Thermostat threshold; with isteresiTermostato = 1 and SetTermostato = 60 the bit sets above
    ''' 61 and resets below 59.
    ''' </summary>
    Dim SetTermostato As Double
    Dim isteresiTermostato As Double = 1
    Dim TempAcqua As Double
    Dim PortataVaschetta As Double
    Dim PortataScarico As Double
    Dim TempAmbiente As Double
    ''' <summary>
    ''' Also used as the shuttle length and the indicator maximum, so Cestello.Position runs from 0
    ''' to 30.
    ''' </summary>
    Dim MassaAcquaCestello As Double
    Dim TrasmitTermica As Double
    Dim PotenzaElettrica As Double
    Dim Cp As Double
    Dim tempoInizio As Long

    ''' <summary>
    ''' Gate for the first loop in Load; only cmdInizio_Click sets it True.
    ''' </summary>
    Dim Via As Boolean
    Dim Image1(6) As PictureBox
    Dim Option1(3) As RadioButton
    Dim Picture1(3) As PictureBox

    Dim IgnoraErrore As Boolean

    Sub EndTutto()
        End
    End Sub

    ''' <summary>
    ''' Static locals keep their values between calls, so TPrec carries the last call's time and
    ''' DeltaK is the elapsed seconds since then. On the very first call TPrec is 0, gets the
    ''' current time, and DeltaK is 0, so nothing flows or heats.
    ''' </summary>
    Sub SimulaCestello()
        Static TPrec, TPuntoSuccessivo As Single
        Static Tempo, DeltaK As Single
        Static SupEsposta, PortataIngresso As Double
        Static PotenzaTermica, Deltah As Double
        Static DeltaPortate As Double
        ' Simula la dinamica della temperatura dell'acqua con simulazione
        ' discreta, si forza la dinamica della
        ' temperatura prendendo le informazioni sul livello dell'acqua dall'
        ' entita' Cestello.

        ' ATTENZIONE La procedura si basa sul Tempo, anche nella chiamata
        ' del timer grafico; la presenza di uno scheduler con time slicing
        ' (per il multitasking) introduce un errore proporzionale all'intervallo
        ' di slicing, ovvero al numero di applicazioni aperte concorrentemente

        Tempo = VB.Timer

        ' se sono alla prima chiamata inizializza il tempo precedente
        ' e procede
        If TPrec = 0 Then
            TPrec = Tempo
        End If

        ' Calcola la P.C T apertura
        DeltaK = Tempo - TPrec

        ' Each open inlet valve among Risciaquo, Lavaggio and PreLavaggio adds one
        ' PortataVaschetta; e.g. two open gives 2 × 5 = 10.
        Static OpenATot As Short
        ' Calcola l'apertura totale
        OpenATot = 0
        If frmDigitalIO.StatoCanali(Risciaquo).Stato Then OpenATot = OpenATot + 1
        If frmDigitalIO.StatoCanali(Lavaggio).Stato Then OpenATot = OpenATot + 1
        If frmDigitalIO.StatoCanali(PreLavaggio).Stato Then OpenATot = OpenATot + 1

        PortataIngresso = PortataVaschetta * OpenATot

        ' Calcola il balance di scarico
        If frmDigitalIO.StatoCanali(Scarico).Stato Then
            DeltaPortate = PortataScarico
        Else
            DeltaPortate = 0#
        End If

        ' Net inflow sets the shuttle direction. With two inlets open and the drain open, 10 − 5 =
        ' 5 moves forward at 5. With only the drain open, −5 moves backward at speed 5. A zero
        ' balance stops it.
        Deltah = PortataIngresso - DeltaPortate
        If Deltah = 0 Then
            Cestello.AdvanceStatus(False, False)
        ElseIf Deltah > 0 Then
            Cestello.ForwardSpeed = Deltah
            Cestello.AdvanceStatus(True, False)
        Else
            Cestello.BackwardSpeed = -Deltah
            Cestello.AdvanceStatus(False, True)
        End If

        If frmDigitalIO.StatoCanali(Riscaldatore).Stato Then
            PotenzaTermica = PotenzaElettrica
            PicRiscaldatore.Image = Image1(5).Image 'efficiente al 100 per 100;
        Else
            PotenzaTermica = 0#
            PicRiscaldatore.Image = Image1(4).Image
        End If

        ' The drum position (water amount) serves as the exposed surface. At or below zero it is
        ' clamped to 0 and the surface forced to 0.01, so the divisions below never see zero.
        SupEsposta = Cestello.Position

        If Cestello.Position <= 0 Then
            Cestello.Position = 0
            SupEsposta = 0.01
        End If

        ' Delta heat loss
        TempAcqua = (TempAcqua * SupEsposta + TempAmbiente * PortataIngresso * DeltaK) / (PortataIngresso * DeltaK + SupEsposta)
        ' DeltaQ energia fornita dal riscaldamento
        TempAcqua = TempAcqua + (DeltaK / Cp / SupEsposta * (TrasmitTermica * (TempAmbiente - TempAcqua) + PotenzaTermica))
        If TempAcqua < 0 Then TempAcqua = 0
        lblTempAcqua.Text = Format(TempAcqua, "##.0")
        LblMassaAcqua.Text = Format(SupEsposta, "##.0")
        ' Adds a plot point at most once every 0.5 seconds; TPuntoSuccessivo starts at 0, so the
        ' first call always plots.
        If VB.Timer > TPuntoSuccessivo + 500 / 1000# Then
            TPuntoSuccessivo = VB.Timer
            Plotter.AddPoint(TPuntoSuccessivo, TempAcqua)
        End If
        TPrec = Tempo
    End Sub
    ''' <summary>
    ''' Must run after the I/O read in the main loop, since it advances the model through
    ''' SimulaCestello and then reflects the freshly read channel states in the pictures.
    ''' </summary>
    Public Sub SistemaGraficaCestello()

        ' Questa routine aggiorna graficamente lo stato del cestello

        SimulaCestello()
        ' Between the two thresholds neither branch runs, so the thermostat bit keeps its last
        ' state (hysteresis).
        If (TempAcqua > SetTermostato + isteresiTermostato) Then
            PicTermostato.Image = Image1(5).Image
            frmDigitalIO.SetBit(Termostato)
        End If
        If (TempAcqua < SetTermostato - isteresiTermostato) Then
            PicTermostato.Image = Image1(4).Image
            frmDigitalIO.ResetBit(Termostato)
        End If

        If frmDigitalIO.StatoCanali(PreLavaggio).Stato Then
            Picture1(0).BackColor = System.Drawing.Color.Aquamarine
        Else
            Picture1(0).BackColor = System.Drawing.Color.Gray
        End If
        If frmDigitalIO.StatoCanali(Lavaggio).Stato Then
            Picture1(1).BackColor = System.Drawing.Color.Aquamarine
        Else
            Picture1(1).BackColor = System.Drawing.Color.Gray
        End If
        If frmDigitalIO.StatoCanali(Risciaquo).Stato Then
            Picture1(2).BackColor = System.Drawing.Color.Aquamarine
        Else
            Picture1(2).BackColor = System.Drawing.Color.Gray
        End If
        If frmDigitalIO.StatoCanali(Scarico).Stato Then
            Picture1(3).BackColor = System.Drawing.Color.Aquamarine
        Else
            Picture1(3).BackColor = System.Drawing.Color.Gray
        End If

        ' Direction and speed bits select one of the four motor images Image1(0..3). The
        ' accelerator bit alone decides whether the motor picture shows at all.
        If frmDigitalIO.StatoCanali(DirMotore).Stato Then
            If frmDigitalIO.StatoCanali(VelocMotore).Stato Then
                Picture2.Image = Image1(1).Image
            Else
                Picture2.Image = Image1(0).Image
            End If
        Else
            If frmDigitalIO.StatoCanali(VelocMotore).Stato Then
                Picture2.Image = Image1(3).Image
            Else
                Picture2.Image = Image1(2).Image
            End If
        End If

        If frmDigitalIO.StatoCanali(AccMotore).Stato Then
            Picture2.Visible = True
        Else
            Picture2.Visible = False
        End If

        ' Image1(5) marks a sensor that is on and Image1(6) one that is off, for both level
        ' sensors.
        If frmDigitalIO.StatoCanali(LivelloBasso).Stato Then
            Label2.Text = "SOPRA"
            PicLivelloBasso.Image = Image1(5).Image
        Else
            Label2.Text = "Sotto"
            PicLivelloBasso.Image = Image1(6).Image
        End If

        If frmDigitalIO.StatoCanali(LivelloAlto).Stato Then
            Label1.Text = "SOPRA"
            PicLivelloAlto.Image = Image1(5).Image
        Else
            Label1.Text = "Sotto"
            PicLivelloAlto.Image = Image1(6).Image
        End If
    End Sub

    Private Sub chkNoCentrifuga_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkNoCentrifuga.CheckStateChanged
        ' Mirrors the checkbox into the NoCentrifuga channel; Load applies the same rule once at
        ' start.
        If CBool(chkNoCentrifuga.CheckState) Then
            frmDigitalIO.SetBit(NoCentrifuga)
        Else
            frmDigitalIO.ResetBit(NoCentrifuga)
        End If
    End Sub

    Private Sub cmdReset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReset.Click
        ' Empties the drum and re-enables the shuttle's error notification.
        Cestello.Position = 0
        IgnoraErrore = False
        Cestello.ErrorNotification = True
    End Sub

    Private Sub cmdStop_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStop.Click
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Dim frmAbt As New frmAbout
        frmAbt.Show()
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        EndTutto()
    End Sub

    Private Sub FrmLavatrice_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The control arrays must be filled before the simulation loop, because
        ' SistemaGraficaCestello indexes them.
        Image1(0) = _Image1_0
        Image1(1) = _Image1_1
        Image1(2) = _Image1_2
        Image1(3) = _Image1_3
        Image1(4) = _Image1_4
        Image1(5) = _Image1_5
        Image1(6) = _Image1_6
        Option1(0) = rdPrelavaggio
        Option1(1) = rdLavaggio
        Option1(2) = rdRisciacquo
        Option1(3) = rdCentrifuga
        Picture1(0) = _Picture1_0
        Picture1(1) = _Picture1_1
        Picture1(2) = _Picture1_2
        Picture1(3) = _Picture1_3


        With frmDigitalIO
            .Show()
            .StartI_O()
            ' Places this form just to the right of the I/O form.
            Me.Location = New Point(frmDigitalIO.Location.X + frmDigitalIO.Size.Width, frmDigitalIO.Location.Y)
            If CBool(chkNoCentrifuga.CheckState) Then
                .SetBit(NoCentrifuga)
            Else
                .ResetBit(NoCentrifuga)
            End If
            .ResetBit(LivelloBasso)

            Label2.Text = "Sotto"

            .ResetBit(LivelloAlto)
            Label1.Text = "Sotto"
            .UpdateGraphics()
        End With
        ' Writes the selected program bits before the first WriteAllOutputs so the initial channel
        ' image is complete.
        Bottoniera()
        System.Windows.Forms.Application.DoEvents()
        frmDigitalIO.WriteAllOutputs()
        System.Windows.Forms.Application.DoEvents()

        ' Physical parameters: ambient and starting water temperature 15, flow of 5 per inlet
        ' valve and for the drain, heater power 5000.
        TempAmbiente = 15
        TempAcqua = TempAmbiente
        MassaAcquaCestello = 30
        PortataVaschetta = 5
        PortataScarico = 5
        TrasmitTermica = 4.3611111111111125
        PotenzaElettrica = 5000
        Cp = 41.8 ' KCal /(K Kg * (m q)^2)


        ' Crea l'entita' Cestello

        Cestello = New frmShuttle
        With Cestello
            .Text = "Cestello"
            .Lenght = MassaAcquaCestello
            .ForwardSpeed = 5
            .BackwardSpeed = 10
            .SpeedVariability = 0
            ' With length 30 the level sensors sit at 1.5 (5%) and 28.5 (95%); the indicator
            ' limits below use the same fractions.
            .IniPercentPos = MassaAcquaCestello * 0.01
            .PosInfSensor = MassaAcquaCestello * 0.05
            .PosSupSensor = MassaAcquaCestello * 0.95
            .SensorType = "level"
            .DisplayUpdateTime = 0
        End With
        SetTermostato = 60
        txtTempTermostato.Text = SetTermostato

        ' Load runs inside Show and never returns, and Mono maps the window only after Load; hiding
        ' it first lets this Show map it.
        Me.Hide()
        Me.Show()

        With IndicatoreAcqua
            .MaxValue = MassaAcquaCestello
            .MinValue = 0
            .TopLimit = MassaAcquaCestello * 0.95
            .BottomLimit = MassaAcquaCestello * 0.05
            .ShowTopLimit = True
            .ShowDisplay = False
            .BackColor = Color.Gainsboro
            .ForeColor = Color.Aquamarine
            .BottomLimitColor = Color.Green
            .TopLimitColor = Color.Red
            .ShowBottomLimit = True
            .ShowTopLimit = True
        End With


        Via = False
        'Prima lettura degli imput per verificare (cola' quando la connessione puo' essere stabilita)
        Do
            frmDigitalIO.ReadAllInputs()
            frmDigitalIO.UpdateGraphics()
        Loop Until Via

        ' Never exits; Load does not return, and the DoEvents calls between steps keep both forms
        ' responsive. The level sensors are copied after the model advances, so WriteAllOutputs
        ' carries the current level.
        Do
            System.Windows.Forms.Application.DoEvents()
            frmDigitalIO.ReadAllInputs()
            System.Windows.Forms.Application.DoEvents()
            frmDigitalIO.UpdateGraphics()
            System.Windows.Forms.Application.DoEvents()
            SistemaGraficaCestello()
            IndicatoreAcqua.Value = Cestello.Position
            System.Windows.Forms.Application.DoEvents()
            frmDigitalIO.CopyBit(LivelloBasso, Cestello.InfSensorValue)
            frmDigitalIO.CopyBit(LivelloAlto, Cestello.SupSensorValue)
            frmDigitalIO.WriteAllOutputs()
        Loop Until False

    End Sub


    ''' <summary>
    ''' Encodes the selected program as two bits (H, L): prelavaggio 00, lavaggio 01, risciacquo 10,
    ''' centrifuga 11. With no button checked the bits are left unchanged.
    ''' </summary>
    Sub Bottoniera()
        If rdPrelavaggio.Checked Then
            frmDigitalIO.ResetBit(BottonieraL)
            frmDigitalIO.ResetBit(BottonieraH)
        ElseIf rdLavaggio.Checked Then
            frmDigitalIO.SetBit(BottonieraL)
            frmDigitalIO.ResetBit(BottonieraH)
        ElseIf rdRisciacquo.Checked Then
            frmDigitalIO.ResetBit(BottonieraL)
            frmDigitalIO.SetBit(BottonieraH)
        ElseIf rdCentrifuga.Checked Then
            frmDigitalIO.SetBit(BottonieraL)
            frmDigitalIO.SetBit(BottonieraH)
        End If

    End Sub
    ''' <summary>
    ''' Besides opening the gate, hiding the button is what lets picPower_Click proceed. The plot
    ''' shows a 90-second window starting now.
    ''' </summary>
    Private Sub cmdInizio_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInizio.Click
        Via = True
        cmdInizio.Visible = False
        Plotter.YMax = 100
        Plotter.YMin = 0
        Plotter.AutoPan = True
        Plotter.AcceptSparseData = True
        Plotter.UpdateRate = 2
        tempoInizio = VB.Timer
        Plotter.XMin = tempoInizio
        Plotter.XMax = tempoInizio + 90
    End Sub

    Private Sub txtTempTermostato_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTempTermostato.TextChanged
        ' Val yields 0 for non-numeric text, so an invalid entry makes the threshold 0.
        SetTermostato = Val(txtTempTermostato.Text)
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both the button losing and the one gaining the check; Bottoniera
    ''' reads the current state each time, so the final bits are the same.
    ''' </summary>
    Private Sub rdPrelavaggio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdPrelavaggio.CheckedChanged

        Bottoniera()

    End Sub

    Private Sub rdLavaggio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdLavaggio.CheckedChanged

        Bottoniera()

    End Sub

    Private Sub rdRisciacquo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdRisciacquo.CheckedChanged

        Bottoniera()

    End Sub

    Private Sub rdCentrifuga_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdCentrifuga.CheckedChanged

        Bottoniera()

    End Sub

    ''' <summary>
    ''' Aborting the drum shuttle terminates the whole program.
    ''' </summary>
    Private Sub FineDaUtente(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cestello.NotifyAbort
        End
    End Sub


    Private Sub CarrelloInFondo(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cestello.NotifyLimit

    End Sub

#Region "grafica constrol screen"
    ''' <summary>
    ''' Draws the drum front at fixed coordinates: a 166-pixel square and circle, with a 135-pixel
    ''' water circle inset inside it.
    ''' </summary>
    Private Sub FrmLavatrice_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim externalBox As New Rectangle(144, 112, 166, 166)
        Dim g As Graphics = e.Graphics
        g.FillRectangle(Brushes.LightGray, externalBox)
        g.FillEllipse(Brushes.DarkGray, externalBox)
        g.DrawRectangle(Pens.Black, externalBox)
        g.DrawEllipse(Pens.Black, externalBox)
        externalBox.Size = New Size(New Point(135, 135))
        externalBox.Location = New Point(159, 129)
        g.FillEllipse(Brushes.Aquamarine, externalBox)

    End Sub


#End Region

#Region "power manager"
    Private Sub chkParallela_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rVal As DialogResult
        rVal = MessageBox.Show("Attenzione: verranno modificate le uscite hardware della porta parallela" & vbCrLf & _
                                "Se la stampante è collegata è meglio spegnerla!" & vbCrLf & "Devo attivare la porta parallela?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If rVal = DialogResult.No Then
        End If
    End Sub
    ''' <summary>
    ''' One handler serves both power pictures, so each click toggles the state. It is refused until
    ''' the simulation has started. It writes the power channel straight into StatoCanali instead of
    ''' through SetBit.
    ''' </summary>
    Private Sub picPower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPowerOn.Click, picPowerOff.Click

        If cmdInizio.Visible Then
            MsgBox("Prima di accedere la lavatrice, iniziare la simulazione")
            Exit Sub
        End If
        If alimentazione Then
            picPowerOff.Visible = True
            picPowerOn.Visible = False
        Else
            picPowerOff.Visible = False
            picPowerOn.Visible = True
        End If
        alimentazione = Not alimentazione
        frmDigitalIO.StatoCanali(bitAlimentazione).Stato = alimentazione

    End Sub

#End Region

End Class

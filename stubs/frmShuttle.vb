' Replaces frmShuttle of the maker's lanteto.SimulationObjects library, which can't be had: a shuttle
' on a track from 0 to Lenght, driven forward or backward at its speeds, with two sensors along
' the track. Nothing is displayed: the program that uses it never shows it.
Namespace SimulationObjects
    Public Class frmShuttle
        Inherits Form

        ''' <summary>Raised when the shuttle reaches either end of the track.</summary>
        Public Event NotifyLimit(ByVal sender As Object, ByVal e As EventArgs)
        ''' <summary>Raised when the user chooses to stop the simulation after an overflow.</summary>
        Public Event NotifyAbort(ByVal sender As Object, ByVal e As EventArgs)

        Public Lenght As Double
        Public ForwardSpeed As Double
        Public BackwardSpeed As Double
        ''' <summary>Percent of random variation of the speed; 0: none.</summary>
        Public SpeedVariability As Double
        Public PosInfSensor As Double
        Public PosSupSensor As Double
        ''' <summary>"level": a sensor reads True while Position is at or above it.</summary>
        Public SensorType As String = "level"
        Public DisplayUpdateTime As Double
        Public Position As Double
        Public ErrorNotification As Boolean = True

        Private mIniPercentPos As Double
        Private ReadOnly orologio As Stopwatch = Stopwatch.StartNew()
        Private tPrecedente As Double = -1
        Private ReadOnly caso As New Random

        ''' <summary>Start position as a percentage of Lenght: setting it puts the shuttle there.</summary>
        Public Property IniPercentPos As Double
            Get
                Return mIniPercentPos
            End Get
            Set(ByVal value As Double)
                mIniPercentPos = value
                Position = Lenght * value / 100
            End Set
        End Property

        Public ReadOnly Property InfSensorValue As Boolean
            Get
                Return Position >= PosInfSensor
            End Get
        End Property

        Public ReadOnly Property SupSensorValue As Boolean
            Get
                Return Position >= PosSupSensor
            End Get
        End Property

        ''' <summary>Moves the shuttle for the time elapsed since the previous call (none on the first).</summary>
        Public Sub AdvanceStatus(ByVal forward As Boolean, ByVal backward As Boolean)
            Dim adesso As Double = orologio.Elapsed.TotalSeconds
            Dim dt As Double = If(tPrecedente < 0, 0, adesso - tPrecedente)
            tPrecedente = adesso
            Dim prima As Double = Position
            If forward Then
                If Position >= Lenght AndAlso ErrorNotification Then
                    If MessageBox.Show(Me, "Il cestello trabocca. Fermare la simulazione?", Text, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                        RaiseEvent NotifyAbort(Me, EventArgs.Empty)
                    Else
                        ErrorNotification = False
                    End If
                End If
                Position += Velocita(ForwardSpeed) * dt
            ElseIf backward Then
                Position -= Velocita(BackwardSpeed) * dt
            End If
            Position = Math.Max(0, Math.Min(Lenght, Position))
            If Position <> prima AndAlso (Position = 0 OrElse Position = Lenght) Then
                RaiseEvent NotifyLimit(Me, EventArgs.Empty)
            End If
        End Sub

        Private Function Velocita(ByVal velocitaBase As Double) As Double
            Return velocitaBase * (1 + SpeedVariability / 100 * (2 * caso.NextDouble() - 1))
        End Function
    End Class
End Namespace

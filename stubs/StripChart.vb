' Replaces StripChart of the maker's lanteto.simulationControls library, which can't be had: a
' chart of points (x, y) joined by lines, whose x window can move on as points arrive.
Namespace simulationControls
    Public Class StripChart
        Inherits UserControl

        Private mXMin, mYMin As Single
        Private mXMax As Single = 100
        Private mYMax As Single = 100
        ''' <summary>When a point's x passes XMax, the window moves on to end at that x.</summary>
        Public Property AutoPan As Boolean
        ''' <summary>Repaints at most this many times a second; 0: at every point.</summary>
        Public Property UpdateRate As Single
        Public Property AcceptSparseData As Boolean

        Private ReadOnly punti As New List(Of PointF)
        Private ReadOnly orologio As Stopwatch = Stopwatch.StartNew()

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Property XMin As Single
            Get
                Return mXMin
            End Get
            Set(ByVal v As Single)
                mXMin = v
                Invalidate()
            End Set
        End Property

        Public Property XMax As Single
            Get
                Return mXMax
            End Get
            Set(ByVal v As Single)
                mXMax = v
                Invalidate()
            End Set
        End Property

        Public Property YMin As Single
            Get
                Return mYMin
            End Get
            Set(ByVal v As Single)
                mYMin = v
                Invalidate()
            End Set
        End Property

        Public Property YMax As Single
            Get
                Return mYMax
            End Get
            Set(ByVal v As Single)
                mYMax = v
                Invalidate()
            End Set
        End Property

        Public Sub AddPoint(ByVal x As Single, ByVal y As Single)
            punti.Add(New PointF(x, y))
            If AutoPan AndAlso x > mXMax Then
                mXMin = x - (mXMax - mXMin)
                mXMax = x
            End If
            If UpdateRate <= 0 OrElse orologio.Elapsed.TotalSeconds >= 1 / UpdateRate Then
                orologio.Restart()
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawRectangle(Pens.Gray, 0, 0, Width - 1, Height - 1)
            If punti.Count < 2 OrElse mXMax = mXMin OrElse mYMax = mYMin Then Return
            Dim scalati(punti.Count - 1) As PointF
            For i As Integer = 0 To punti.Count - 1
                scalati(i) = New PointF((punti(i).X - mXMin) / (mXMax - mXMin) * (Width - 1),
                                        (Height - 1) - (punti(i).Y - mYMin) / (mYMax - mYMin) * (Height - 1))
            Next
            e.Graphics.DrawLines(Pens.Red, scalati)
        End Sub
    End Class
End Namespace

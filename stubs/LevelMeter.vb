' Replaces LevelMeter of the maker's lanteto.simulationControls library, which can't be had: a
' vertical level meter with a bar, two limit lines and a figure.
Namespace simulationControls
    Public Class LevelMeter
        Inherits UserControl

        Private mValue, mMinValue, mTopLimit, mBottomLimit As Single
        Private mMaxValue As Single = 100
        Private mShowBar As Boolean = True
        Private mShowTopLimit, mShowBottomLimit, mShowDisplay As Boolean
        Private mTopLimitColor As Color = Color.Red
        Private mBottomLimitColor As Color = Color.Green
        Private mFormat As String

        Public Sub New()
            DoubleBuffered = True
        End Sub

        Public Property Value As Single
            Get
                Return mValue
            End Get
            Set(ByVal v As Single)
                Cambia(mValue, v)
            End Set
        End Property

        Public Property MinValue As Single
            Get
                Return mMinValue
            End Get
            Set(ByVal v As Single)
                Cambia(mMinValue, v)
            End Set
        End Property

        Public Property MaxValue As Single
            Get
                Return mMaxValue
            End Get
            Set(ByVal v As Single)
                Cambia(mMaxValue, v)
            End Set
        End Property

        Public Property TopLimit As Single
            Get
                Return mTopLimit
            End Get
            Set(ByVal v As Single)
                Cambia(mTopLimit, v)
            End Set
        End Property

        Public Property BottomLimit As Single
            Get
                Return mBottomLimit
            End Get
            Set(ByVal v As Single)
                Cambia(mBottomLimit, v)
            End Set
        End Property

        Public Property ShowBar As Boolean
            Get
                Return mShowBar
            End Get
            Set(ByVal v As Boolean)
                Cambia(mShowBar, v)
            End Set
        End Property

        Public Property ShowTopLimit As Boolean
            Get
                Return mShowTopLimit
            End Get
            Set(ByVal v As Boolean)
                Cambia(mShowTopLimit, v)
            End Set
        End Property

        Public Property ShowBottomLimit As Boolean
            Get
                Return mShowBottomLimit
            End Get
            Set(ByVal v As Boolean)
                Cambia(mShowBottomLimit, v)
            End Set
        End Property

        Public Property ShowDisplay As Boolean
            Get
                Return mShowDisplay
            End Get
            Set(ByVal v As Boolean)
                Cambia(mShowDisplay, v)
            End Set
        End Property

        Public Property TopLimitColor As Color
            Get
                Return mTopLimitColor
            End Get
            Set(ByVal v As Color)
                Cambia(mTopLimitColor, v)
            End Set
        End Property

        Public Property BottomLimitColor As Color
            Get
                Return mBottomLimitColor
            End Get
            Set(ByVal v As Color)
                Cambia(mBottomLimitColor, v)
            End Set
        End Property

        Public Property Format As String
            Get
                Return mFormat
            End Get
            Set(ByVal v As String)
                Cambia(mFormat, v)
            End Set
        End Property

        Private Sub Cambia(Of T)(ByRef campo As T, ByVal valore As T)
            If Not Object.Equals(campo, valore) Then
                campo = valore
                Invalidate()
            End If
        End Sub

        ''' <summary>The y of a value, MinValue at the bottom and MaxValue at the top.</summary>
        Private Function Altezza(ByVal v As Single) As Single
            If mMaxValue = mMinValue Then Return Height
            Dim y As Single = Height - (v - mMinValue) / (mMaxValue - mMinValue) * Height
            Return Math.Max(0, Math.Min(Height, y))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            If mShowBar Then
                Dim y As Single = Altezza(mValue)
                Using pennello As New SolidBrush(ForeColor)
                    g.FillRectangle(pennello, 0, y, Width, Height - y)
                End Using
            End If
            If mShowTopLimit Then
                Using penna As New Pen(mTopLimitColor)
                    g.DrawLine(penna, 0, Altezza(mTopLimit), Width, Altezza(mTopLimit))
                End Using
            End If
            If mShowBottomLimit Then
                Using penna As New Pen(mBottomLimitColor)
                    g.DrawLine(penna, 0, Altezza(mBottomLimit), Width, Altezza(mBottomLimit))
                End Using
            End If
            If mShowDisplay Then
                TextRenderer.DrawText(g, mValue.ToString(mFormat), Font, ClientRectangle, Color.Black, TextFormatFlags.HorizontalCenter Or TextFormatFlags.Top)
            End If
        End Sub
    End Class
End Namespace

' Replaces frmDIO of the maker's lanteto.IO.Digital library, which can't be had: the window of the
' digital I/O channels listed in a channel file (one line a channel: number, I or O, name).
' The parallel port behind it is a device and is not rebuilt: its bytes are kept in memory here
' (porte), and a click on an input channel's box sets or clears that line, as the controller wired
' to the port would.

Namespace IO.Digital
    Public Class frmDIO
        Inherits Form

        Public StatoCanali() As DigitalChannel
        Private ReadOnly nomeFile As String
        Private ReadOnly porte() As Byte
        Private ReadOnly ingresso() As Boolean
        Private ReadOnly caselle() As Label

        Public Sub New(ByVal fileName As String, ByVal numberOfPorts As Integer)
            nomeFile = fileName
            ReDim porte(numberOfPorts - 1)
            ReDim StatoCanali(numberOfPorts * 8 - 1)
            ReDim ingresso(numberOfPorts * 8 - 1)
            ReDim caselle(numberOfPorts * 8 - 1)
            For n As Integer = 0 To StatoCanali.Length - 1
                StatoCanali(n) = New DigitalChannel
            Next
            Text = "I/O digitali"
            FormBorderStyle = FormBorderStyle.FixedSingle
            MaximizeBox = False
            StartPosition = FormStartPosition.Manual
            Location = New Point(0, 36)
        End Sub

        ''' <summary>Reads the channel file and lays out one box a channel: inputs can be clicked.</summary>
        Public Sub StartI_O()
            Dim y As Integer = 4
            For Each riga As String In File.ReadAllLines(nomeFile)
                Dim campi() As String = riga.Split(New Char() {" "c, ControlChars.Tab}, 3, StringSplitOptions.RemoveEmptyEntries)
                If campi.Length < 3 Then Continue For
                Dim n As Integer = CInt(campi(0))
                ingresso(n) = campi(1).ToUpper() = "I"
                Dim casella As New Label
                casella.Name = "Canale" & n
                casella.Tag = n
                casella.Text = If(ingresso(n), "In ", "Out ") & n & "  " & campi(2)
                casella.TextAlign = ContentAlignment.MiddleLeft
                casella.Location = New Point(4, y)
                casella.Size = New Size(150, 20)
                If ingresso(n) Then
                    casella.BorderStyle = BorderStyle.Fixed3D
                    casella.Cursor = Cursors.Hand
                    AddHandler casella.Click, AddressOf Casella_Click
                Else
                    casella.BorderStyle = BorderStyle.FixedSingle
                End If
                Controls.Add(casella)
                caselle(n) = casella
                y += 22
            Next
            ClientSize = New Size(158, y + 2)
            UpdateGraphics()
        End Sub

        Private Sub Casella_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim n As Integer = sender.Tag
            Linea(n) = Not Linea(n)
        End Sub

        ''' <summary>Line n of the port: bit n Mod 8 of port n \ 8.</summary>
        Private Property Linea(ByVal n As Integer) As Boolean
            Get
                Return (porte(n \ 8) And (1 << (n Mod 8))) <> 0
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    porte(n \ 8) = porte(n \ 8) Or CByte(1 << (n Mod 8))
                Else
                    porte(n \ 8) = porte(n \ 8) And Not CByte(1 << (n Mod 8))
                End If
            End Set
        End Property

        Public Sub SetBit(ByVal n As Integer)
            StatoCanali(n).Stato = True
        End Sub

        Public Sub ResetBit(ByVal n As Integer)
            StatoCanali(n).Stato = False
        End Sub

        Public Sub CopyBit(ByVal n As Integer, ByVal value As Boolean)
            StatoCanali(n).Stato = value
        End Sub

        ''' <summary>Writes every output channel's state to its port bit.</summary>
        Public Sub WriteAllOutputs()
            For n As Integer = 0 To caselle.Length - 1
                If caselle(n) IsNot Nothing AndAlso Not ingresso(n) Then Linea(n) = StatoCanali(n).Stato
            Next
        End Sub

        ''' <summary>Sets every input channel's state from its port bit.</summary>
        Public Sub ReadAllInputs()
            For n As Integer = 0 To caselle.Length - 1
                If caselle(n) IsNot Nothing AndAlso ingresso(n) Then StatoCanali(n).Stato = Linea(n)
            Next
        End Sub

        ''' <summary>Shows every channel's state, then lets pending window messages through.</summary>
        Public Sub UpdateGraphics()
            For n As Integer = 0 To caselle.Length - 1
                If caselle(n) IsNot Nothing Then
                    caselle(n).BackColor = If(StatoCanali(n).Stato, Color.Lime, Color.Gainsboro)
                End If
            Next
            Application.DoEvents()
        End Sub
    End Class
End Namespace

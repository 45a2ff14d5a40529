' Replaces DigitalChannel of the maker's lanteto.IO.Digital library, which can't be had:
' the state of one digital I/O channel.
Namespace IO.Digital
    Public Class DigitalChannel
        Public Property Stato As Boolean
    End Class
End Namespace

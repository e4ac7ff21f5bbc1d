''' <summary>
''' Holds one shared integer, nElementiGenerati, that any code in the assembly can read and write.
''' </summary>
Friend Module modSimulazioneCode
    Public nElementiGenerati As Integer
End Module

''' <summary>
''' The flags of winmm's PlaySound that Helper passes when it plays the ring tone from memory.
''' </summary>
<Flags>
Public Enum SoundFlags As Integer
    SND_ASYNC = &H1
    SND_MEMORY = &H4
    SND_LOOP = &H8
End Enum

Option Explicit On
Public Class Media
    Public Class Audio
        ''' <summary>
        ''' The values follow the PlaySound flags and are combined with Or. SND_ALIAS_ID includes
        ''' the SND_ALIAS bit and SND_RESOURCE includes the SND_MEMORY bit.
        ''' </summary>
        Enum PlaySoundFlags
            SND_SYNC = &H0                 ' play synchronously (default)
            SND_ASYNC = &H1               ' play asynchronously
            SND_NODEFAULT = &H2            ' silence (!default) if sound not found
            SND_MEMORY = &H4               ' pszSound points to a memory file
            SND_LOOP = &H8                 ' loop the sound until next sndPlaySound
            SND_NOSTOP = &H10               ' don't stop any currently playing sound
            SND_NOWAIT = &H2000             ' don't wait if the driver is busy
            SND_ALIAS = &H10000           ' name is a WIN.INI [sounds] entry
            SND_ALIAS_ID = &H110000        ' name is a WIN.INI [sounds] entry identifier
            SND_FILENAME = &H20000         'name is a filename
            SND_RESOURCE = &H40004         ' name is a resource name or atom
        End Enum
        ''' <summary>
        ''' Both overloads call PlaySound. This one takes a file or alias name; the byte-array one
        ''' takes an in-memory sound passed with SND_MEMORY. A nonzero return means success.
        ''' </summary>
        Declare Function Play Lib "CoreDll.dll" _
                Alias "PlaySound" _
                (ByVal sFilename As String, _
                 ByVal hMod As IntPtr, _
                 ByVal SoundFlags As PlaySoundFlags) _
                 As Integer

        Declare Function Play Lib "CoreDll.dll" _
                Alias "PlaySound" _
                (ByVal SoundResource As Byte(), _
                 ByVal hMod As IntPtr, _
                 ByVal SoundFlags As PlaySoundFlags) _
                 As Integer

    End Class
End Class

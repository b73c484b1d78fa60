' Stand-in for the Windows Media Player type library: only what the program and the player
' stand-in use; see README.md.
Namespace WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPlaying = 3
        wmppsReady = 10
    End Enum

    ''' <summary>What the player's Ctlcontrols gives: play and stop the loaded media.</summary>
    Public Interface IWMPControls
        Sub play()
        Sub [stop]()
    End Interface

End Namespace

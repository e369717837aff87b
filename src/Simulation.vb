''' <summary>
''' State shared by the menu, the scene and the result, and the hand-off from the shot to the result.
''' </summary>
Module Simulation

    Public HSSAppPath As String
    Public mScene As Scene
    ''' <summary>
    ''' Where the arrow struck, in scene image pixels.
    ''' </summary>
    Public ShotPosition As Point
    ''' <summary>
    ''' Knows its file from the start, as loadoptions may start the loop before the menu has shown.
    ''' </summary>
    Public ambiencesound As New System.Media.SoundPlayer(Application.StartupPath & "\Sounds\ambience.wav")
    Public ShutDownFlag As Boolean

    ''' <summary>
    ''' Shows the result window first, as Show_Results needs what Result_Load makes.
    ''' </summary>
    Public Sub StartShotEffectSimulation()
        Result.Show()
        Result.Show_Results()
    End Sub

End Module

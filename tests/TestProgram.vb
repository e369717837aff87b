<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts and drives the program's own forms the way a user does, in the program's folder (the test
''' host starts in another one). Points are given in the pixels of the shipped 648 x 471 layers.
''' </summary>
Module TestProgram

    Public ReadOnly ProgramDir As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c) & "/"
    Public ReadOnly OptionsFile As String

    Sub New()
        ' Keeps options.cfg out of the user's own folder.
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Path.GetTempPath(), "shotsim-tests"))
        OptionsFile = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/DraroFen/ShotSim/options.cfg"
    End Sub

    ''' <summary>
    ''' Without a sound card Mono's player spins its thread for good on a sound that it can load. A
    ''' location that no request serves fails to load at once, so the player's thread ends at once.
    ''' </summary>
    Sub Mute(ByVal player As System.Media.SoundPlayer)
        player.SoundLocation = "mute:"
    End Sub

    Function StartMenu(Optional ByVal options As String = Nothing) As MainMenu
        Mute(ambiencesound)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
        If mScene IsNot Nothing Then mScene.Close()
        ' A hidden menu is not among the open forms, yet is the default instance until it closes.
        My.MyProject.Forms.MainMenu.Close()
        ambiencesound.Stop()
        If File.Exists(OptionsFile) Then File.Delete(OptionsFile)
        If options IsNot Nothing Then
            Directory.CreateDirectory(Path.GetDirectoryName(OptionsFile))
            File.WriteAllText(OptionsFile, options)
        End If
        Dim menu As MainMenu = My.MyProject.Forms.MainMenu
        menu.Show()
        HSSAppPath = ProgramDir
        menu.Populate_Scene_List()
        Return menu
    End Function

    Sub SelectScene(ByVal menu As MainMenu, ByVal name As String)
        menu.ListView1.SelectedItems.Clear()
        menu.ListView1.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = name).Selected = True
    End Sub

    Function ShootNow(ByVal menu As MainMenu) As Scene
        CallPrivate(menu, "PictureBox2_Click", menu, EventArgs.Empty)
        MuteArrow(mScene)
        Return mScene
    End Function

    Sub MuteArrow(ByVal scene As Scene)
        Mute(GetType(Scene).GetField("arrowsound", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(scene))
    End Sub

    Function BoxPoint(ByVal scene As Scene, ByVal x As Integer, ByVal y As Integer) As Point
        Return New Point(x * scene.PictureBox1.Width \ 648, y * scene.PictureBox1.Height \ 471)
    End Function

    ''' <summary>Clicks the scene picture and returns the result window that the shot opens.</summary>
    Function Shoot(ByVal scene As Scene, ByVal x As Integer, ByVal y As Integer) As Result
        Dim p As Point = BoxPoint(scene, x, y)
        MuteArrow(scene)
        CallPrivate(scene, "PictureBox1_MouseDown", scene.PictureBox1, New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0))
        Return Application.OpenForms.OfType(Of Result)().Single()
    End Function

    Sub Tick(ByVal result As Result)
        CallPrivate(result, "timer_animal_Tick", result.timer_animal, EventArgs.Empty)
    End Sub

    Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim m As MethodInfo = target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Try
            Return m.Invoke(target, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>
    ''' Mono's player marks itself stopped until the thread that PlayLooping starts clears the mark,
    ''' so this waits up to two seconds for it.
    ''' </summary>
    Function IsLooping(ByVal player As System.Media.SoundPlayer) As Boolean
        Dim stopped As FieldInfo = GetType(System.Media.SoundPlayer).GetField("stopped", BindingFlags.Instance Or BindingFlags.NonPublic)
        For i As Integer = 1 To 100
            If Not CBool(stopped.GetValue(player)) Then Return True
            Threading.Thread.Sleep(20)
        Next
        Return False
    End Function

End Module

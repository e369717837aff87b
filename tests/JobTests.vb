''' <summary>
''' One test for each job of the program, through its own forms.
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub Start_OpensTheDefaultMainMenu()
        ' Calling the application's OnCreateMainForm hook by reflection checks which form the
        ' program starts on, without running the program's message loop.
        Dim app As New My.MyApplication()
        CallPrivate(app, "OnCreateMainForm")
        ' MainForm is not public on the application object, so reflection reads it, and it must be
        ' the very same default MainMenu instance that StartMenu later shows.
        Assert.Same(My.MyProject.Forms.MainMenu, GetType(My.MyApplication).GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app))
        Dim menu As MainMenu = StartMenu()
        Assert.True(menu.Visible)
        ' The two items are the two shipped scene folders that the next test names.
        Assert.Equal(2, menu.ListView1.Items.Count)
    End Sub

    <Fact>
    Public Sub SceneBrowser_ShowsEachScenesPictureAndDescription()
        Dim menu As MainMenu = StartMenu()
        ' Sorting the names makes the comparison independent of the order in which the list view
        ' was filled.
        Dim names = menu.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(n) n)
        Assert.Equal({"Buck Broadside", "Doe Facing Right"}, names)
        For Each name As String In names
            SelectScene(menu, name)
            ' The label must hold every description line followed by vbNewLine, so even the last
            ' line ends with one: lines "a" and "b" give "a" & vbNewLine & "b" & vbNewLine.
            Dim lines() As String = File.ReadAllLines(ProgramDir & "Scenes/" & name & "/description.txt")
            Assert.Equal(String.Concat(lines.Select(Function(l) l & vbNewLine)), menu.Label2.Text)
            ' A pixel near the top-left corner is taken as grass: green must beat both red and
            ' blue by more than 20, so a colour such as (60, 120, 50) passes and a blank or grey
            ' picture fails.
            Dim grass As Color = CType(menu.PictureBox1.Image, Bitmap).GetPixel(4, 4)
            Assert.True(grass.G > grass.R + 20 AndAlso grass.G > grass.B + 20)
        Next
    End Sub

    <Fact>
    Public Sub Options_AreWrittenOnClosingAndReadAtStart()
        Dim menu As MainMenu = StartMenu()
        menu.chk_drift.Checked = True
        menu.chk_successmusic.Checked = True
        ' Closing the menu is what writes the options file, and the saved line must have exactly
        ' the "SightDrift = True" form.
        menu.Close()
        Assert.Contains("SightDrift = True", File.ReadAllLines(OptionsFile))
        ' Starting again with the saved text as options.cfg tests reading: the two options set
        ' before closing come back checked and the three left alone stay clear.
        menu = StartMenu(File.ReadAllText(OptionsFile))
        Assert.True(menu.chk_drift.Checked)
        Assert.True(menu.chk_successmusic.Checked)
        Assert.False(menu.chk_bowsight.Checked)
        Assert.False(menu.chk_shotmusic.Checked)
        Assert.False(menu.chk_ambience.Checked)
    End Sub

    <Fact>
    Public Sub Ambience_LoopsWhileCheckedAndRestartsWithTheScene()
        Dim menu As MainMenu = StartMenu()
        ' Ticking the box alone must start the loop, with no scene open yet.
        menu.chk_ambience.Checked = True
        Assert.True(IsLooping(ambiencesound))
        menu.chk_ambience.Checked = False
        Assert.False(IsLooping(ambiencesound))
        menu.chk_ambience.Checked = True
        Assert.True(IsLooping(ambiencesound))
        ' Stopping the sound by hand first shows that opening the scene starts it again, rather
        ' than merely leaving it playing.
        ambiencesound.Stop()
        Dim scene As Scene = ShootNow(menu)
        Assert.True(IsLooping(ambiencesound))
        ' The same must hold when the scene closes and the menu comes back.
        ambiencesound.Stop()
        scene.Close()
        Assert.True(IsLooping(ambiencesound))
    End Sub

    <Fact>
    Public Sub ShootNow_OpensTheSceneWithItsRangeAndLayers()
        Dim menu As MainMenu = StartMenu()
        SelectScene(menu, "Buck Broadside")
        Dim scene As Scene = ShootNow(menu)
        Assert.True(scene.Visible)
        Assert.False(menu.Visible)
        ' The range label comes from the selected scene, 30 yards for this one.
        Assert.Equal("Range = 30 yards", scene.lbl_range.Text)
        ' The picture starts out showing the s_sceneimage object itself.
        Assert.Same(scene.s_sceneimage, scene.PictureBox1.Image)
        ' BoxPoint scales the point into picture-box pixels, where both the heart and base layers
        ' must be opaque, while the base layer's corner at (10, 10) must be fully transparent.
        Dim heart As Point = BoxPoint(scene, 280, 300)
        Assert.True(scene.s_heart.GetPixel(heart.X, heart.Y).A > 0)
        Assert.True(scene.s_base.GetPixel(heart.X, heart.Y).A > 0)
        Assert.Equal(0, scene.s_base.GetPixel(10, 10).A)
    End Sub

    <Fact>
    Public Sub SightDrift_MovesTheCursorOverThePicture()
        Dim menu As MainMenu = StartMenu()
        menu.chk_drift.Checked = True
        Dim scene As Scene = ShootNow(menu)
        Assert.True(scene.Timer1.Enabled)
        ' Backdating the start by 60 seconds and seeding synrand with 7 make the forty ticks
        ' repeatable.
        scene.SceneStartTime = Now.AddSeconds(-60)
        scene.synrand = New Random(7)
        Dim start As New Point(400, 300)
        Cursor.Position = start
        For i As Integer = 1 To 40
            ' Each tick is invoked directly, so exactly forty run regardless of timer timing.
            CallPrivate(scene, "Timer1_Tick", scene.Timer1, EventArgs.Empty)
        Next
        Assert.NotEqual(start, Cursor.Position)
        ' Leaving the picture must stop the drift timer.
        CallPrivate(scene, "PictureBox1_MouseLeave", scene.PictureBox1, EventArgs.Empty)
        Assert.False(scene.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub BowSight_FollowsThePointerShowingTheScene()
        Dim menu As MainMenu = StartMenu()
        menu.chk_bowsight.Checked = True
        Dim scene As Scene = ShootNow(menu)
        Assert.True(scene.PictureBox2.Visible)
        ' With the pointer 300 and 250 pixels from the form's corner, the sight box must sit 128
        ' pixels up and left of it, at (172, 122).
        Cursor.Position = New Point(scene.Location.X + 300, scene.Location.Y + 250)
        CallPrivate(scene, "DrawSight")
        Assert.Equal(New Point(300 - 128, 250 - 128), scene.PictureBox2.Location)
        ' The scene-image pixel under the pointer, found by subtracting the picture box's offset
        ' and 2 more pixels, must match the sight's centre pixel (128, 128).
        Dim under As Color = scene.s_sceneimage.GetPixel(300 - scene.PictureBox1.Left - 2, 250 - scene.PictureBox1.Top - 2)
        Dim shown As New Bitmap(scene.PictureBox2.Width, scene.PictureBox2.Height)
        scene.PictureBox2.DrawToBitmap(shown, New Rectangle(Point.Empty, shown.Size))
        Assert.Equal(under, shown.GetPixel(128, 128))
    End Sub

    <Fact>
    Public Sub Shot_DrawsTheFletchStoresThePositionAndHandsOn()
        Dim menu As MainMenu = StartMenu()
        SelectScene(menu, "Buck Broadside")
        Dim scene As Scene = ShootNow(menu)
        Dim result As Result = Shoot(scene, 330, 215)
        Dim p As Point = BoxPoint(scene, 330, 215)
        ' ShotPosition holds the click scaled into picture-box pixels.
        Assert.Equal(p, ShotPosition)
        ' The shown image must differ from s_sceneimage at the hit point, which can only hold if
        ' the fletch was drawn on a bitmap other than s_sceneimage.
        Assert.NotEqual(scene.s_sceneimage.GetPixel(p.X, p.Y), CType(scene.PictureBox1.Image, Bitmap).GetPixel(p.X, p.Y))
        Assert.False(scene.Visible)
        Assert.True(result.Visible)
    End Sub

    <Fact>
    Public Sub Result_TicksTheOrgansHit()
        Dim menu As MainMenu = StartMenu()
        SelectScene(menu, "Buck Broadside")
        ' At (330, 215) the arrow must cross both lungs, miss the heart and pass right through,
        ' and the lungs layer starts ticked.
        Dim result As Result = Shoot(ShootNow(menu), 330, 215)
        Assert.Equal("Yes", result.lbl_animal_hit.Text)
        Assert.Equal("Yes", result.lbl_nearlung_hit.Text)
        Assert.Equal("Yes", result.lbl_far_lung_hit.Text)
        Assert.Equal("No", result.lbl_Heart_hit.Text)
        Assert.Equal("Complete Pass-through", result.lbl_penetration.Text)
        Assert.True(result.chk_lungs.Checked)
    End Sub

    <Fact>
    Public Sub AnatomyLayers_RedrawTheAnimal()
        Dim menu As MainMenu = StartMenu()
        SelectScene(menu, "Buck Broadside")
        Dim result As Result = Shoot(ShootNow(menu), 330, 215)
        ' A copy is taken, so the comparison still holds if the shown bitmap is redrawn in place.
        Dim withLungs As New Bitmap(result.PictureBox1.Image)
        result.chk_lungs.Checked = False
        Dim without As Bitmap = result.PictureBox1.Image
        Dim differ As Integer = 0
        For x As Integer = 0 To without.Width - 1 Step 4
            For y As Integer = 0 To without.Height - 1 Step 4
                If withLungs.GetPixel(x, y) <> without.GetPixel(x, y) Then differ += 1
            Next
        Next
        ' Unticking the lungs layer must change more than 100 of the pixels sampled on a 4-pixel
        ' grid.
        Assert.True(differ > 100)
    End Sub

    <Fact>
    Public Sub Animal_RunsDownToHarvestedAfterAHeartShot()
        Dim menu As MainMenu = StartMenu()
        SelectScene(menu, "Buck Broadside")
        ' A hit at (285, 310) reaches the heart and starts the animal timer.
        Dim result As Result = Shoot(ShootNow(menu), 285, 310)
        Assert.Equal("Yes", result.lbl_Heart_hit.Text)
        Assert.True(result.timer_animal.Enabled)
        Tick(result)
        Assert.StartsWith("Flee (", result.lbl_state.Text)
        ' Ticks run until the timer switches itself off; the cap of 1000 turns a timer that never
        ' stops into a failed assertion instead of a hang.
        For i As Integer = 1 To 1000
            If Not result.timer_animal.Enabled Then Exit For
            Tick(result)
        Next
        Assert.False(result.timer_animal.Enabled)
        Assert.StartsWith("Harvested!", result.lbl_state.Text)
        Assert.Equal("0.00%", result.lbl_blood_pressure.Text)
        Assert.StartsWith("Successful Harvest!!!", result.lbl_comment.Text)
    End Sub

    <Fact>
    Public Sub ResultButtons_MenuNextSceneAndShootAgain()
        Dim menu As MainMenu = StartMenu()
        ' Selecting by index lets the next-scene button be checked as a move from index 0 to 1.
        menu.ListView1.Items(0).Selected = True
        Dim result As Result = Shoot(ShootNow(menu), 330, 215)
        Dim firstRange As String = mScene.lbl_range.Text
        ' PictureBox4 shoots the same scene again: it shows with its clean image and the same
        ' range, and the result window is disposed.
        CallPrivate(result, "PictureBox4_Click", result.PictureBox4, EventArgs.Empty)
        Assert.True(mScene.Visible)
        Assert.Same(mScene.s_sceneimage, mScene.PictureBox1.Image)
        Assert.Equal(firstRange, mScene.lbl_range.Text)
        Assert.True(result.IsDisposed)

        result = Shoot(mScene, 330, 215)
        ' PictureBox3 moves the selection to the next scene, and the changed range label is this
        ' test's sign that the other scene loaded.
        CallPrivate(result, "PictureBox3_Click", result.PictureBox3, EventArgs.Empty)
        Assert.Equal(1, menu.ListView1.SelectedItems(0).Index)
        Assert.NotEqual(firstRange, mScene.lbl_range.Text)

        result = Shoot(mScene, 330, 215)
        ' PictureBox2 goes back to the menu and disposes both the scene and the result.
        CallPrivate(result, "PictureBox2_Click", result.PictureBox2, EventArgs.Empty)
        Assert.True(menu.Visible)
        Assert.True(mScene.IsDisposed)
        Assert.True(result.IsDisposed)
    End Sub

    <Fact>
    Public Sub ClosingTheScene_BringsTheMenuBack()
        Dim menu As MainMenu = StartMenu()
        Dim scene As Scene = ShootNow(menu)
        Assert.False(menu.Visible)
        ' Closing the scene window directly, without any result button, must also bring the menu
        ' back.
        scene.Close()
        Assert.True(menu.Visible)
    End Sub

End Class

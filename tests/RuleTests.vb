''' <summary>
''' The rules that the jobs rest on: reading options.cfg and scene.cfg, the bow sight offsets, the
''' penetration rules, a missed shot and the wrap of the next-scene button.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub OptionsFile_ChecksOnlyWellFormedTrueLines()
        ' Each line tests one rule: "//" marks a comment, a second "=" spoils the line, key and
        ' value match without case, only the word True counts, and spaces around key, "=" and
        ' value are ignored.
        Dim menu As MainMenu = StartMenu("// BowSightCursor = True" & vbLf &
                                         "SightDrift = True = True" & vbLf &
                                         "shotmusic = true" & vbLf &
                                         "SuccessMusic = Yes" & vbLf &
                                         "  AmbienceSounds   =   TRUE  " & vbLf)
        Assert.False(menu.chk_bowsight.Checked)
        Assert.False(menu.chk_drift.Checked)
        Assert.True(menu.chk_shotmusic.Checked)
        Assert.False(menu.chk_successmusic.Checked)
        Assert.True(menu.chk_ambience.Checked)
    End Sub

    <Fact>
    Public Sub SceneFile_RoundsTheRangeSkipsOtherValuesAndIsOptional()
        ' Two scene folders are built as copies of Buck Broadside, NoCfg then loses its scene.cfg,
        ' and arrow.wav is copied, so the temp folder mirrors the program's layout.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "shotsim-scenes") & "/"
        For Each name As String In {"Odd", "NoCfg"}
            Directory.CreateDirectory(dir & "Scenes/" & name)
            For Each f As String In Directory.GetFiles(ProgramDir & "Scenes/Buck Broadside")
                File.Copy(f, dir & "Scenes/" & name & "/" & Path.GetFileName(f), True)
            Next
        Next
        File.Delete(dir & "Scenes/NoCfg/scene.cfg")
        Directory.CreateDirectory(dir & "Sounds")
        File.Copy(ProgramDir & "Sounds/arrow.wav", dir & "Sounds/arrow.wav", True)
        ' Odd's file holds a commented range, a range of 40.6 and a range that is not a number.
        File.WriteAllText(dir & "Scenes/Odd/scene.cfg", "// SHOTRANGE = 10" & vbLf & "SHOTRANGE = 40.6" & vbLf & "shotrange = far" & vbLf)

        Dim menu As MainMenu = StartMenu()
        ' StartMenu sets HSSAppPath to ProgramDir, so it is switched afterwards and the list is
        ' filled again from the temp folder.
        HSSAppPath = dir
        menu.Populate_Scene_List()
        SelectScene(menu, "Odd")
        Dim scene As Scene = ShootNow(menu)
        ' 40.6 rounds to 41, while the commented 10 and the word "far" leave it alone.
        Assert.Equal("Range = 41 yards", scene.lbl_range.Text)
        ' Re-initialising for NoCfg, which has no scene.cfg, keeps the earlier 41, so a missing
        ' file leaves Range as it was.
        SelectScene(menu, "NoCfg")
        scene.Scene_Init()
        Assert.Equal(41, scene.Range)
    End Sub

    <Fact>
    Public Sub BowSight_MovesTheShotByTheRangeTable()
        Dim menu As MainMenu = StartMenu()
        menu.chk_bowsight.Checked = True
        Dim scene As Scene = ShootNow(menu)
        ' With the bow sight on, a click at (300, 200) always moves 14 pixels left, and vertically
        ' by the range: 45 up at 20 yards, 2 up at 45, and 41 down at 70.
        For Each c In {(Range:=20, Y:=-45), (Range:=45, Y:=-2), (Range:=70, Y:=41)}
            scene.Range = c.Range
            CallPrivate(scene, "MakeShot", New Point(300, 200))
            Assert.Equal(New Point(286, 200 + c.Y), ShotPosition)
        Next
    End Sub

    <Fact>
    Public Sub Penetration_IsCappedByTheOutermostBoneStruck()
        Dim menu As MainMenu = StartMenu()
        SelectScene(menu, "Buck Broadside")
        Dim scene As Scene = ShootNow(menu)

        ' The near shoulder at (230, 230) stops the arrow at 1 inch, before any organ behind it.
        Dim result As Result = Shoot(scene, 230, 230)
        Assert.Equal("1 Inch", result.lbl_penetration.Text)
        Assert.Equal("Yes", result.lbl_near_shoulder_hit.Text)
        For Each organ As Label In {result.lbl_nearlung_hit, result.lbl_far_lung_hit, result.lbl_Vessels_hit, result.lbl_Heart_hit}
            Assert.Equal("No", organ.Text)
        Next

        ' Bone struck at (212, 380) caps penetration below 2 inches.
        result = Shoot(scene, 212, 380)
        Assert.Equal("Less than 2 inches", result.lbl_penetration.Text)
        Assert.Equal("Yes", result.lbl_near_bones_hit.Text)

        ' A shot at (295, 235) passes the near lung before striking the far shoulder, and its
        ' depth may be any whole number from 8 to 17 inches.
        result = Shoot(scene, 295, 235)
        Assert.Matches("^([89]|1[0-7]) inches$", result.lbl_penetration.Text)
        Assert.Equal("Yes", result.lbl_far_shoulder_hit.Text)
        Assert.Equal("Yes", result.lbl_nearlung_hit.Text)
    End Sub

    <Fact>
    Public Sub MissedShot_LeavesTheVitalsFull()
        Dim menu As MainMenu = StartMenu()
        SelectScene(menu, "Buck Broadside")
        ' A point at (40, 440) is off the animal, so one tick gives the miss comment and both
        ' vitals stay full.
        Dim result As Result = Shoot(ShootNow(menu), 40, 440)
        Assert.Equal("No", result.lbl_animal_hit.Text)
        Tick(result)
        Assert.Equal("You missed!", result.lbl_comment.Text)
        Assert.Equal("100.00%", result.lbl_blood_pressure.Text)
        Assert.Equal("100.00%", result.lbl_oxygen.Text)
    End Sub

    <Fact>
    Public Sub NextScene_WrapsFromTheLastToTheFirst()
        Dim menu As MainMenu = StartMenu()
        ' From the last item, the next-scene button must wrap to index 0 and load a scene with
        ' another range.
        menu.ListView1.Items(menu.ListView1.Items.Count - 1).Selected = True
        Dim result As Result = Shoot(ShootNow(menu), 330, 215)
        Dim lastRange As String = mScene.lbl_range.Text
        CallPrivate(result, "PictureBox3_Click", result.PictureBox3, EventArgs.Empty)
        Assert.Equal(0, menu.ListView1.SelectedItems(0).Index)
        Assert.NotEqual(lastRange, mScene.lbl_range.Text)
    End Sub

End Class

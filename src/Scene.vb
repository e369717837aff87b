''' <summary>
''' Runs one shooting scene. Scene_Init reads the selected scene folder's scene.cfg for shot range
''' and toughness, paints the scene photo into s_sceneimage for display, and loads each anatomy
''' layer PNG into its own full-size bitmap. While the pointer is over either picture box and drift
''' is checked in MainMenu, Timer1 nudges the cursor in random directions that grow stronger with
''' elapsed time. With the bow sight option, PictureBox2 follows the cursor and shows a 256-pixel
''' patch of the current image around it. A click on either box goes to MakeShot, which applies a
''' range-based sight offset, stores ShotPosition, draws the fletching on a copy of the scene, plays
''' the arrow sound, starts the shot effect simulation and hides the form.
''' </summary>
Public Class Scene

    ''' <summary>
    ''' Each layer is a 32-bit ARGB bitmap the size of PictureBox1, created fresh by Scene_Init,
    ''' with its layer PNG stretched to that size.
    ''' </summary>
    Public s_base As Bitmap
    Public s_near_bones As Bitmap
    Public s_far_bones As Bitmap
    Public s_near_shoulder As Bitmap
    Public s_far_shoulder As Bitmap
    Public s_head_bones As Bitmap
    Public s_vertebrae As Bitmap
    Public s_spine As Bitmap
    Public s_brain As Bitmap
    Public s_heart As Bitmap
    Public s_near_lung As Bitmap
    Public s_far_lung As Bitmap
    Public s_arteries As Bitmap
    Public s_diaphragm As Bitmap
    Public s_liver As Bitmap
    Public s_paunch As Bitmap
    ''' <summary>
    ''' The unmarked scene photo. MakeShot composes shots onto a copy of it, so earlier shot marks
    ''' never build up.
    ''' </summary>
    Public s_sceneimage As Bitmap

    ''' <summary>
    ''' Shot distance in yards. It keeps this default of 40 unless scene.cfg sets SHOTRANGE, and it
    ''' drives the bow sight offset table in MakeShot.
    ''' </summary>
    Public Range As Integer = 40
    Public AnimalToughness As Single = 1
    Public SceneStartTime As DateTime = Now
    Public synrand As New Random()
    ''' <summary>
    ''' lastpattern and lastspeed carry the drift choice from one tick to the next. Their starting
    ''' pattern of 0 matches no direction case, so drift begins with no movement.
    ''' </summary>
    Public lastpattern As Integer = 0
    Public lastspeed As Single = 0
    ''' <summary>
    ''' Counts the ticks since the cursor last moved. Timer1_Tick moves the cursor only once this
    ''' counter reaches the current speed threshold.
    ''' </summary>
    Public xctr As Integer = 0
    Public lastmousemovedtime As Date = Now
    Private arrowsound As New System.Media.SoundPlayer()
    Private NewPB As PictureBox
    Private sightfileimage As Bitmap
    Private lastmousepos As Point

    Private Sub Scene_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Public Sub Scene_Init()

        xctr = 0
        ' Every bitmap takes PictureBox1's size at the moment of the call, so the layers and the
        ' display image always share one coordinate space.
        s_base = New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        s_near_bones = New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        s_far_bones = New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        s_near_shoulder = New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        s_far_shoulder = New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        s_head_bones = New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        s_vertebrae = New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        s_spine = New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        s_brain = New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        s_heart = New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        s_near_lung = New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        s_far_lung = New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        s_arteries = New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        s_diaphragm = New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        s_liver = New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        s_paunch = New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        s_sceneimage = New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)

        Dim CurrentSelection As String = Nothing
        ' The last selected item wins. If nothing is selected, CurrentSelection stays Nothing,
        ' which concatenates as an empty string, giving a "Scenes//" path.
        For Each LVI As ListViewItem In MainMenu.ListView1.SelectedItems
            CurrentSelection = LVI.Text
        Next

        ' Paths are joined by plain concatenation, so HSSAppPath has to end with a separator.
        Dim SceneDir As String = HSSAppPath & "Scenes/" & CurrentSelection & "/"
        Dim SoundsDir As String = HSSAppPath & "Sounds\"
        Dim scfgfile As String = SceneDir & "scene.cfg"
        Dim soundfile As String = SoundsDir & "arrow.wav"
        arrowsound.SoundLocation = soundfile
        arrowsound.Load()

        Dim fmname As String = SceneDir & "sceneimage.jpg"

        Dim s As String = Nothing
        ' A missing scene.cfg is allowed, and Range and AnimalToughness then keep their current
        ' values.
        If Dir(scfgfile) <> "" Then

            Dim fnum As Integer = FreeFile()
            FileOpen(fnum, scfgfile, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            While Not (EOF(fnum))
                s = LineInput(fnum)
                If Not s Is Nothing Then
                    If Not s.StartsWith("//") Then
                        ' Lines starting with "//" are comments. A line must also contain "=" and
                        ' split into exactly two parts, so a value with a second "=" is ignored.
                        ' Keys are matched case-insensitively and unknown keys are skipped. For
                        ' example, "ShotRange = 35" sets Range to 35.
                        If s.Length > 1 And s.Contains("=") Then
                            Dim acfgitem() As String = Split(s, "=")
                            If Not acfgitem Is Nothing Then
                                If UBound(acfgitem) = 1 Then
                                    Dim key As String = Trim(acfgitem(0))
                                    Dim value As String = Trim(acfgitem(1))
                                    Select Case UCase(key)

                                        Case "SHOTRANGE"
                                            If IsNumeric(value) Then
                                                ' Val returns a Double, which is rounded when stored
                                                ' in the Integer Range. A value such as 35.6 becomes
                                                ' 36.
                                                Range = Val(value)
                                            End If

                                        Case "ANIMALTOUGHNESS"
                                            If IsNumeric(value) Then
                                                AnimalToughness = Val(value)
                                            End If

                                    End Select
                                End If
                            End If
                        End If
                    End If
                End If
            End While
            FileClose(fnum)
        End If

        lbl_range.Text = "Range = " & Range.ToString("0") & " yards"

        s = fmname
        ' Each image is drawn stretched to the full bitmap and then disposed, so the file is not
        ' held open. A missing file makes the Bitmap constructor throw, which leaves the later
        ' layers unloaded.
        Dim bmi As New Bitmap(s)
        Dim g As Graphics = Graphics.FromImage(s_sceneimage)
        g.DrawImage(bmi, 0, 0, s_sceneimage.Width, s_sceneimage.Height)
        g.Dispose() : bmi.Dispose()
        PictureBox1.Image = s_sceneimage

        s = SceneDir & "layer_base.png"
        bmi = New Bitmap(s)
        g = Graphics.FromImage(s_base)
        g.DrawImage(bmi, 0, 0, s_sceneimage.Width, s_sceneimage.Height)
        g.Dispose() : bmi.Dispose()

        s = SceneDir & "layer_heart.png"
        bmi = New Bitmap(s)
        g = Graphics.FromImage(s_heart)
        g.DrawImage(bmi, 0, 0, s_sceneimage.Width, s_sceneimage.Height)
        g.Dispose() : bmi.Dispose()

        s = SceneDir & "layer_near_bones.png"
        bmi = New Bitmap(s)
        g = Graphics.FromImage(s_near_bones)
        g.DrawImage(bmi, 0, 0, s_sceneimage.Width, s_sceneimage.Height)
        g.Dispose() : bmi.Dispose()

        s = SceneDir & "layer_far_bones.png"
        bmi = New Bitmap(s)
        g = Graphics.FromImage(s_far_bones)
        g.DrawImage(bmi, 0, 0, s_sceneimage.Width, s_sceneimage.Height)
        g.Dispose() : bmi.Dispose()

        s = SceneDir & "layer_far_lung.png"
        bmi = New Bitmap(s)
        g = Graphics.FromImage(s_far_lung)
        g.DrawImage(bmi, 0, 0, s_sceneimage.Width, s_sceneimage.Height)
        g.Dispose() : bmi.Dispose()

        s = SceneDir & "layer_near_lung.png"
        bmi = New Bitmap(s)
        g = Graphics.FromImage(s_near_lung)
        g.DrawImage(bmi, 0, 0, s_sceneimage.Width, s_sceneimage.Height)
        g.Dispose() : bmi.Dispose()

        s = SceneDir & "layer_far_shoulder.png"
        bmi = New Bitmap(s)
        g = Graphics.FromImage(s_far_shoulder)
        g.DrawImage(bmi, 0, 0, s_sceneimage.Width, s_sceneimage.Height)
        g.Dispose() : bmi.Dispose()

        s = SceneDir & "layer_near_shoulder.png"
        bmi = New Bitmap(s)
        g = Graphics.FromImage(s_near_shoulder)
        g.DrawImage(bmi, 0, 0, s_sceneimage.Width, s_sceneimage.Height)
        g.Dispose() : bmi.Dispose()

        s = SceneDir & "layer_vertebrae.png"
        bmi = New Bitmap(s)
        g = Graphics.FromImage(s_vertebrae)
        g.DrawImage(bmi, 0, 0, s_sceneimage.Width, s_sceneimage.Height)
        g.Dispose() : bmi.Dispose()

        s = SceneDir & "layer_spine.png"
        bmi = New Bitmap(s)
        g = Graphics.FromImage(s_spine)
        g.DrawImage(bmi, 0, 0, s_sceneimage.Width, s_sceneimage.Height)
        g.Dispose() : bmi.Dispose()

        s = SceneDir & "layer_brain.png"
        bmi = New Bitmap(s)
        g = Graphics.FromImage(s_brain)
        g.DrawImage(bmi, 0, 0, s_sceneimage.Width, s_sceneimage.Height)
        g.Dispose() : bmi.Dispose()

        s = SceneDir & "layer_head_bones.png"
        bmi = New Bitmap(s)
        g = Graphics.FromImage(s_head_bones)
        g.DrawImage(bmi, 0, 0, s_sceneimage.Width, s_sceneimage.Height)
        g.Dispose() : bmi.Dispose()

        s = SceneDir & "layer_diaphragm.png"
        bmi = New Bitmap(s)
        g = Graphics.FromImage(s_diaphragm)
        g.DrawImage(bmi, 0, 0, s_sceneimage.Width, s_sceneimage.Height)
        g.Dispose() : bmi.Dispose()

        s = SceneDir & "layer_liver.png"
        bmi = New Bitmap(s)
        g = Graphics.FromImage(s_liver)
        g.DrawImage(bmi, 0, 0, s_sceneimage.Width, s_sceneimage.Height)
        g.Dispose() : bmi.Dispose()

        s = SceneDir & "layer_paunch.png"
        bmi = New Bitmap(s)
        g = Graphics.FromImage(s_paunch)
        g.DrawImage(bmi, 0, 0, s_sceneimage.Width, s_sceneimage.Height)
        g.Dispose() : bmi.Dispose()

        s = SceneDir & "layer_arteries.png"
        bmi = New Bitmap(s)
        g = Graphics.FromImage(s_arteries)
        g.DrawImage(bmi, 0, 0, s_sceneimage.Width, s_sceneimage.Height)

        g.Dispose()
        bmi.Dispose()
        ' The start time is reset after all loading, so the drift ramp in Timer1_Tick counts from
        ' when the scene becomes usable.
        SceneStartTime = Now
        synrand = New Random()

        ' Drift and ambience follow the MainMenu checkboxes. The sight box is shown only when the
        ' bow sight option is checked.
        If MainMenu.chk_drift.Checked Then Timer1.Enabled = True
        If MainMenu.chk_ambience.Checked Then Simulation.ambiencesound.PlayLooping()

        If MainMenu.chk_bowsight.Checked Then
            PictureBox2.Visible = True
        Else
            PictureBox2.Visible = False
        End If

        ' Cursor.Hide and Cursor.Show calls are counted by Windows, so each hide here or in
        ' PictureBox2_MouseEnter needs a matching Show, as in FormClosing and
        ' PictureBox2_MouseLeave.
        Cursor.Hide()

    End Sub

    Private Sub Scene_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Closing hands control back to the main menu, restarts the looping ambience if it is
        ' checked, and makes the cursor visible again.
        If Not MainMenu.Visible Then MainMenu.Show()
        If MainMenu.chk_ambience.Checked = True Then Simulation.ambiencesound.PlayLooping()
        Cursor.Show()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim seconds As Integer
        Dim xvelocity As Single
        Dim yvelocity As Single
        Dim currentpattern As Integer = 0
        Dim currentspeed As Single

        ' Next(0, 28) gives 28 equally likely values. Values 0–9 (10/28) keep the last pattern and
        ' speed. Values 19–27 (9/28) keep the last pattern with a new speed. Values 10–18 each
        ' pick one of patterns 1–9 (1/28 each).
        Dim randnum As Integer = synrand.Next(0, 28)

        Select Case randnum
            'Weights for natural correction pattern
            Case 0 To 9
                currentpattern = 0
            Case 10
                currentpattern = 1
            Case 11
                currentpattern = 2
            Case 12
                currentpattern = 3
            Case 13
                currentpattern = 4
            Case 14
                currentpattern = 5
            Case 15
                currentpattern = 6
            Case 16
                currentpattern = 7
            Case 17
                currentpattern = 8
            Case 18
                currentpattern = 9
            Case 19 To 27
                currentpattern = 10
        End Select

        xvelocity = 0.0
        yvelocity = 0.0

        currentspeed = 0.0
        If currentpattern = 0 Then       ' reuse the last pattern
            currentpattern = lastpattern 'use the same speed as last time
            currentspeed = lastspeed
        ElseIf currentpattern = 10 Then  ' if 10, it's a repeat of last pattern
            currentspeed = synrand.Next(0, 10)
            currentpattern = lastpattern
        Else
            currentspeed = synrand.Next(0, 10)
        End If

        ' Pattern 1 holds still, and patterns 2–9 step around eight directions in screen
        ' coordinates, where negative y is up. A pattern with no case here, such as the initial 0,
        ' leaves both velocities at zero.
        Select Case currentpattern

            Case 1
                xvelocity = 0.0
                yvelocity = 0.0
            Case 2
                xvelocity = -0.5
                yvelocity = -0.5
            Case 3
                xvelocity = 0.0
                yvelocity = -1.0
            Case 4
                xvelocity = +0.5
                yvelocity = -0.5
            Case 5
                xvelocity = 1.0
                yvelocity = 0.0
            Case 6
                xvelocity = +0.5
                yvelocity = +0.5
            Case 7
                xvelocity = 0.0
                yvelocity = 1.0
            Case 8
                xvelocity = -0.5
                yvelocity = +0.5
            Case 9
                xvelocity = -1.0
                yvelocity = 0.0

        End Select

        lastpattern = currentpattern
        lastspeed = currentspeed

        ' Direction strength grows linearly with whole seconds since the scene started: a factor
        ' of 0 at the start, 1 at 15 s and 2 at 30 s. So a pattern 5 step is 1 pixel at 15 s and 2
        ' pixels at 30 s.
        seconds = CInt(DateDiff(DateInterval.Second, SceneStartTime, Now))

        xvelocity = xvelocity * (2 * (seconds / 30))
        yvelocity = yvelocity * (2 * (seconds / 30))

        ' The speed shrinks over 60 s, so at 30 s a speed of 9 becomes 4.5. Past 60 s the factor
        ' turns negative.
        currentspeed = currentspeed * ((60 - seconds) / 60)  ' slow vel after 60 secs

        ' tmcalc equals speed × 20, and the cursor moves once xctr reaches tmcalc / 50. Speed 9 at
        ' the start gives 180 and a threshold of 3.6, so the cursor moves every 5th tick. Speed
        ' 4.5 gives 90 and 1.8, so it moves every 3rd tick. Speed 0, or any negative value, moves
        ' it every tick. A higher speed therefore means slower drift.
        Dim tmcalc As Integer = (currentspeed / 10) * 200

        If xctr >= tmcalc / 50 Then

            xctr = 0

            ' CInt rounds the fractional offsets, so half-pixel steps such as 0.5 may round either
            ' way, because CInt rounds halves to even.
            Cursor.Position = New Point(CInt(Cursor.Position.X + xvelocity), CInt(Cursor.Position.Y + yvelocity))

        Else

            xctr += 1

        End If

    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' Drift runs only while the pointer is over one of the picture boxes. Leaving either box
        ' stops the timer.
        If MainMenu.chk_drift.Checked Then Timer1.Enabled = True
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        Timer1.Enabled = False
    End Sub

    Private Sub PictureBox2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseEnter
        If MainMenu.chk_drift.Checked Then Timer1.Enabled = True
        ' The sight image replaces the pointer while the pointer is over PictureBox2.
        Cursor.Hide()
    End Sub

    Private Sub PictureBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        Timer1.Enabled = False
        Cursor.Show()
    End Sub

    Private Sub PictureBox2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseDown
        ' The click location is overwritten. The shot is taken at the sight's centre: its location
        ' plus half of its 256-pixel size.
        Dim pos As New Point(e.Location.X, e.Location.Y)
        pos.X = PictureBox2.Location.X + 128
        pos.Y = PictureBox2.Location.Y + 128
        MakeShot(pos)
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        MakeShot(e.Location)
    End Sub

    Private Sub DrawSight()

        If Cursor.Position = lastmousepos Then Exit Sub

        Dim sourceRectangle As Rectangle
        ' A 256×256 patch of the displayed image is copied unscaled into a fresh bitmap. Its
        ' centre is at the cursor once the screen position is converted by subtracting the form
        ' and PictureBox1 origins, with a further 2-pixel shift in the source rectangle.
        Dim i As Bitmap = New Bitmap(256, 256, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        Dim g As Graphics = Graphics.FromImage(i)
        Dim destRectangle As System.Drawing.Rectangle
        Dim x As Integer = 0
        Dim y As Integer = 0
        x = Cursor.Position.X - (PictureBox1.Location.X + mScene.Location.X) - 128
        y = Cursor.Position.Y - (PictureBox1.Location.Y + mScene.Location.Y) - 128
        sourceRectangle = New Rectangle(x - 2, y - 2, 256, 256)
        destRectangle = New Rectangle(0, 0, 256, 256)
        g.DrawImage(PictureBox1.Image, destRectangle, sourceRectangle, GraphicsUnit.Pixel)
        g.Dispose()
        ' The previous background bitmap is disposed before it is replaced, so one sight bitmap is
        ' kept per move rather than one piling up per move.
        If PictureBox2.BackgroundImage IsNot Nothing Then PictureBox2.BackgroundImage.Dispose()
        PictureBox2.BackgroundImage = i
        Dim c_x As Integer = 0
        Dim c_y As Integer = 0
        ' The sight box is placed relative to the form, not to PictureBox1, so that its centre
        ' sits under the cursor.
        c_x = Cursor.Position.X - mScene.Location.X - 128
        c_y = Cursor.Position.Y - mScene.Location.Y - 128
        PictureBox2.Location = New Point(c_x, c_y)
        Me.Update()

    End Sub

    Private Sub MakeShot(ByVal pos As Point)

        ' Drift is stopped first so the cursor cannot move while the shot is being drawn and
        ' handed off.
        Timer1.Enabled = False

        Dim newpos As Point = pos
        If MainMenu.chk_bowsight.Checked = True Then     ' add bowsight yardage offsets
            Dim xoffset As Integer = -14

            Dim yoffset As Integer = 0
            ' The vertical sight offset rises with range, and 50 is then subtracted. For example,
            ' Range 40 gives 38 − 50 = −12, so the shot lands 12 pixels higher and 14 pixels left
            ' of the aim point. Range 21 or less gives −45, and Range 70 gives CInt(91) − 50 = 41.
            Select Case Range
                Case Is <= 21 : yoffset = 5
                Case 22 To 24 : yoffset = 8
                Case 25 To 26 : yoffset = 11
                Case 27 To 29 : yoffset = 15
                Case 30 To 31 : yoffset = 19
                Case 32 To 34 : yoffset = 22
                Case 35 To 36 : yoffset = 29
                Case 37 : yoffset = 33
                Case 38 To 39 : yoffset = 35
                Case 40 To 41 : yoffset = 38
                Case 42 To 44 : yoffset = 44
                Case 45 To 46 : yoffset = 48
                Case 47 : yoffset = 53
                Case 48 To 49 : yoffset = 56
                Case 50 To 51 : yoffset = 58
                Case 52 To 54 : yoffset = 63
                Case 55 To 56 : yoffset = 69
                Case 57 : yoffset = 73
                Case 58 To 59 : yoffset = 77
                Case 60 To 62 : yoffset = 80
                Case Is > 62 : yoffset = CInt(Range * 1.3)
            End Select
            yoffset = yoffset - 50               ' add factor for 50' picture
            newpos.X = newpos.X + xoffset
            newpos.Y = newpos.Y + yoffset

        End If

        ShotPosition = newpos

        Dim gform As Graphics
        Dim shotimage As Bitmap = New Bitmap(HSSAppPath & "shotfletch.png")
        Dim sbi As Bitmap = New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        gform = Graphics.FromImage(sbi)
        ' The shot is drawn on a new bitmap built from the unmarked scene image. The display then
        ' shows only this shot, and s_sceneimage itself is left unchanged.
        gform.DrawImage(s_sceneimage, 0, 0, PictureBox1.Width, PictureBox1.Height)
        ' The fletching image is scaled down as range grows. With mScene.Range at 40, the factor
        ' is 0.6 and the image is drawn at 60% size, centred on the shot point. A range of 100 or
        ' more gives a zero or negative size.
        Dim shrfactor As Single = ((100 - mScene.Range) / 100)
        Dim iw As Integer = shotimage.Width * shrfactor
        Dim ih As Integer = shotimage.Height * shrfactor
        Dim ix As Integer = newpos.X - (iw / 2)
        Dim iy As Integer = newpos.Y - (ih / 2)
        gform.DrawImage(shotimage, ix, iy, iw, ih)
        shotimage.Dispose()
        gform.Dispose()

        arrowsound.Play()

        PictureBox1.Image = sbi
        PictureBox1.Update()

        If MainMenu.chk_bowsight.Checked Then
            ' The cursor is pushed 50 pixels down and the sight is redrawn, so the sight patch now
            ' shows the marked image.
            Cursor.Position = New Point(Cursor.Position.X, Cursor.Position.Y + 50)
            DrawSight()
        End If
        PictureBox2.Update()

        ' This runs only after ShotPosition is set and the marked image is displayed. The form is
        ' then hidden rather than closed, so FormClosing does not run at this point.
        StartShotEffectSimulation()

        Hide()

    End Sub

    Private Sub PictureBox2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseMove
        ' The sight is redrawn on every move over either box, and only when the bow sight option
        ' is checked.
        If MainMenu.chk_bowsight.Checked Then DrawSight()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If MainMenu.chk_bowsight.Checked Then DrawSight()
    End Sub

End Class

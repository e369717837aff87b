''' <summary>
''' Scores a shot against a layered scene picture and then simulates the animal's decline over timer
''' ticks. Show_Results samples every anatomy layer of mScene around ShotPosition, writes Yes/No
''' into the hit labels and applies bone-blocking rules. It then checks the matching layer boxes,
''' resets the vitals and starts timer_animal. Update_Picture builds the displayed image from the
''' base, the checked layers and the shot marker, zoomed on the shot. Each tick reads the hit labels
''' back as its only record of the shot and turns them into blood pressure, oxygen, shock and flee
''' yards in FleedYards until the animal is harvested. Load must run before Show_Results, because
''' both Show_Results and the tick draw from Randbase, and the tick relies on ShotTime and FleeMult
''' that Show_Results sets.
''' </summary>
Public Class Result

#Region "Declarations"

    ''' <summary>
    ''' Set when Show_Results finishes; each tick subtracts it from Now for the elapsed time and the
    ''' score.
    ''' </summary>
    Private ShotTime As Date = Nothing
    ''' <summary>
    ''' Yards run so far, written only by the tick, and only while the state label starts with
    ''' neither "Down" nor "Harvested".
    ''' </summary>
    Private FleedYards As Single = 0
    ''' <summary>
    ''' Created in Load; Show_Results and the tick both draw from it, so Load has to run before
    ''' either.
    ''' </summary>
    Private Randbase As Random
    ''' <summary>
    ''' Cleared by Show_Results and set by the first tick that gives a verdict, so the verdict
    ''' comment and shot music happen once per shot.
    ''' </summary>
    Private ResultsGiven As Boolean = False
    ''' <summary>
    ''' Divisor for the yards added per tick; Randbase.Next(3, 6) excludes 6, so it is 3, 4 or 5,
    ''' and a larger value means a shorter run.
    ''' </summary>
    Private FleeMult As Single = 0

    Private Sub Result_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Base Random Class
        Randbase = New Random

    End Sub

#End Region

    Public Sub Show_Results()

        ' Clearing this lets the next tick write a fresh verdict for this shot.
        ResultsGiven = False
        'Draws the Picture!
        Update_Picture()

        'Reset Result
        lbl_animal_hit.Text = "No"
        lbl_Heart_hit.Text = "No"
        lbl_Vessels_hit.Text = "No"
        lbl_nearlung_hit.Text = "No"
        lbl_far_lung_hit.Text = "No"
        lbl_diaphragm_hit.Text = "No"
        lbl_liver_hit.Text = "No"
        lbl_paunch_hit.Text = "No"
        lbl_spine_hit.Text = "No"
        lbl_brain_hit.Text = "No"
        lbl_near_shoulder_hit.Text = "No"
        lbl_far_shoulder_hit.Text = "No"
        lbl_near_bones_hit.Text = "No"
        lbl_far_bones_hit.Text = "No"
        lbl_penetration.Text = "None"

        ' All hit labels go back to white so only layers hit by this shot end up colored.
        lbl_animal_hit.ForeColor = Color.White
        lbl_Heart_hit.ForeColor = Color.White
        lbl_Vessels_hit.ForeColor = Color.White
        lbl_nearlung_hit.ForeColor = Color.White
        lbl_far_lung_hit.ForeColor = Color.White
        lbl_diaphragm_hit.ForeColor = Color.White
        lbl_liver_hit.ForeColor = Color.White
        lbl_paunch_hit.ForeColor = Color.White
        lbl_spine_hit.ForeColor = Color.White
        lbl_brain_hit.ForeColor = Color.White
        lbl_near_shoulder_hit.ForeColor = Color.White
        lbl_far_shoulder_hit.ForeColor = Color.White
        lbl_near_bones_hit.ForeColor = Color.White
        lbl_far_bones_hit.ForeColor = Color.White

        'Base Shot Image 
        Dim bmp_shot_orig As New Bitmap(HSSAppPath & "shot.png")

        'Shot Image Range Multiplier
        Dim rangemult As Single = (100 - mScene.Range) / 100

        'Scale the shot size to the scene image
        Dim shot_width As Integer = bmp_shot_orig.Width * rangemult * (mScene.s_sceneimage.Width / PictureBox1.Width)
        ' Scales the marker by range and by scene-to-box ratio, e.g. a 100 px marker at Range 40
        ' on a scene twice the box width gives 100 × 0.6 × 2 = 120 px; the Single result is
        ' rounded to Integer by VB's banker's rounding.
        Dim shot_height As Integer = bmp_shot_orig.Height * rangemult * (mScene.s_sceneimage.Height / PictureBox1.Height)
        ' Only the marker's size is needed here, so the bitmap is disposed right away.
        bmp_shot_orig.Dispose()

        'Pixel coordinates in the scene layers, around the shot
        Dim i As Integer
        Dim j As Integer
        Dim pixel_x As Integer
        Dim pixel_y As Integer

        'Determine what you just hit
        For i = -shot_height / 8 To shot_height / 8
            For j = -shot_width / 8 To shot_width / 8
                pixel_x = ShotPosition.X + j
                pixel_y = ShotPosition.Y + i

                'Clip for safety
                If pixel_x > 647 Then pixel_x = 647
                If pixel_y > 470 Then pixel_y = 470
                If pixel_x < 0 Then pixel_x = 0
                If pixel_y < 0 Then pixel_y = 0


                'Animal
                If mScene.s_base.GetPixel(pixel_x, pixel_y).A > 0 Then
                    lbl_animal_hit.Text = "Yes"
                    lbl_animal_hit.ForeColor = Color.LightGreen
                End If

                'Heart
                If mScene.s_heart.GetPixel(pixel_x, pixel_y).A > 0 Then
                    lbl_Heart_hit.Text = "Yes"
                    lbl_Heart_hit.ForeColor = Color.LightGreen
                End If

                'Arteries
                If mScene.s_arteries.GetPixel(pixel_x, pixel_y).A > 0 Then
                    lbl_Vessels_hit.Text = "Yes"
                    lbl_Vessels_hit.ForeColor = Color.LightGreen
                End If

                'Lungs - Near
                If mScene.s_near_lung.GetPixel(pixel_x, pixel_y).A > 0 Then
                    lbl_nearlung_hit.Text = "Yes"
                    lbl_nearlung_hit.ForeColor = Color.LightGreen
                End If

                'Lungs - Far
                If mScene.s_far_lung.GetPixel(pixel_x, pixel_y).A > 0 Then
                    lbl_far_lung_hit.Text = "Yes"
                    lbl_far_lung_hit.ForeColor = Color.LightGreen
                End If

                'Diaphragm
                If mScene.s_diaphragm.GetPixel(pixel_x, pixel_y).A > 0 Then
                    lbl_diaphragm_hit.Text = "Yes"
                    lbl_diaphragm_hit.ForeColor = Color.LightGreen
                End If

                'Liver
                If mScene.s_liver.GetPixel(pixel_x, pixel_y).A > 0 Then
                    lbl_liver_hit.Text = "Yes"
                    lbl_liver_hit.ForeColor = Color.LightGreen
                End If

                'Paunch
                If mScene.s_paunch.GetPixel(pixel_x, pixel_y).A > 0 Then
                    lbl_paunch_hit.Text = "Yes"
                    ' Paunch and near-side bone hits are colored Tomato and far-side bone hits
                    ' Yellow, unlike the LightGreen of vital organs.
                    lbl_paunch_hit.ForeColor = Color.Tomato
                End If

                'Spine
                If mScene.s_spine.GetPixel(pixel_x, pixel_y).A > 0 Then
                    lbl_spine_hit.Text = "Yes"
                    lbl_spine_hit.ForeColor = Color.LightGreen
                End If

                'Brain
                If mScene.s_brain.GetPixel(pixel_x, pixel_y).A > 0 Then
                    lbl_brain_hit.Text = "Yes"
                    lbl_brain_hit.ForeColor = Color.LightGreen
                End If

                'Near Shoulder
                If mScene.s_near_shoulder.GetPixel(pixel_x, pixel_y).A > 0 Then
                    lbl_near_shoulder_hit.Text = "Yes"
                    lbl_near_shoulder_hit.ForeColor = Color.Tomato
                End If

                'Far Shoulder
                If mScene.s_far_shoulder.GetPixel(pixel_x, pixel_y).A > 0 Then
                    lbl_far_shoulder_hit.Text = "Yes"
                    lbl_far_shoulder_hit.ForeColor = Color.Yellow
                End If

                'Near Bones
                If mScene.s_near_bones.GetPixel(pixel_x, pixel_y).A > 0 Then
                    lbl_near_bones_hit.Text = "Yes"
                    lbl_near_bones_hit.ForeColor = Color.Tomato
                End If

                'Far bones
                If mScene.s_far_bones.GetPixel(pixel_x, pixel_y).A > 0 Then
                    lbl_far_bones_hit.Text = "Yes"
                    lbl_far_bones_hit.ForeColor = Color.Yellow
                End If

                'Head bones
                If mScene.s_head_bones.GetPixel(pixel_x, pixel_y).A > 0 Then
                    ' Head bones share the near-bones label and vertebrae share the far-bones
                    ' label, so the penetration rules below treat them the same.
                    lbl_near_bones_hit.Text = "Yes"
                    lbl_near_bones_hit.ForeColor = Color.Tomato
                End If

                'Vertebrae
                If mScene.s_vertebrae.GetPixel(pixel_x, pixel_y).A > 0 Then
                    lbl_far_bones_hit.Text = "Yes"
                    lbl_far_bones_hit.ForeColor = Color.Yellow
                End If


            Next j
        Next i

        'Lastly, determine impact specifics
        If lbl_near_shoulder_hit.Text = "Yes" Then
            ' Checked in priority order, so only the first matching branch applies. A
            ' near-shoulder hit stops the shot at 1 inch, and heart, vessels, both lungs and the
            ' far-side bone labels are set back to No even if their pixels were hit. Brain and
            ' spine keep their result. For example, a window touching both near shoulder and heart
            ' ends with heart No.
            lbl_nearlung_hit.Text = "No"
            lbl_nearlung_hit.ForeColor = Color.White
            lbl_far_lung_hit.Text = "No"
            lbl_far_lung_hit.ForeColor = Color.White
            lbl_Vessels_hit.Text = "No"
            lbl_Vessels_hit.ForeColor = Color.White
            lbl_Heart_hit.Text = "No"
            lbl_Heart_hit.ForeColor = Color.White

            lbl_penetration.Text = "1 Inch"
            lbl_penetration.ForeColor = Color.White

            lbl_far_shoulder_hit.Text = "No"
            lbl_far_shoulder_hit.ForeColor = Color.White
            lbl_far_bones_hit.Text = "No"
            lbl_far_bones_hit.ForeColor = Color.White

        ElseIf lbl_near_bones_hit.Text = "Yes" Then
            ' Near bones without near shoulder clears brain, spine, lungs, vessels, heart and far
            ' shoulder but leaves the far-bones label as sampled.
            lbl_brain_hit.Text = "No"
            lbl_brain_hit.ForeColor = Color.White
            lbl_spine_hit.Text = "No"
            lbl_spine_hit.ForeColor = Color.White
            lbl_nearlung_hit.Text = "No"
            lbl_nearlung_hit.ForeColor = Color.White
            lbl_far_lung_hit.Text = "No"
            lbl_far_lung_hit.ForeColor = Color.White
            lbl_Vessels_hit.Text = "No"
            lbl_Vessels_hit.ForeColor = Color.White
            lbl_Heart_hit.Text = "No"
            lbl_Heart_hit.ForeColor = Color.White

            lbl_far_shoulder_hit.Text = "No"
            lbl_far_shoulder_hit.ForeColor = Color.White

            lbl_penetration.Text = "Less than 2 inches"
            lbl_penetration.ForeColor = Color.Tomato


        ElseIf lbl_far_bones_hit.Text = "Yes" Or lbl_far_shoulder_hit.Text = "Yes" Then
            ' Next(8, 18) gives 8 to 17 inches; here organ hits stand because the shot is taken to
            ' stop only at the far side.
            Dim far_shot As Integer = Randbase.Next(8, 18)
            lbl_penetration.Text = far_shot.ToString & " inches"
            lbl_penetration.ForeColor = Color.Yellow

        Else
            ' Reached only when neither near nor far bones nor shoulders were hit.
            lbl_penetration.Text = "Complete Pass-through"
            lbl_penetration.ForeColor = Color.LightGreen

        End If

        'Start the clock
        ShotTime = Now

        'Check Boxes
        If lbl_brain_hit.Text = "Yes" Then chk_Brain.Checked = True
        ' Each box that changes to checked raises its CheckedChanged and redraws the picture, so
        ' this block can redraw several times. Nothing here unchecks a box, and chk_far_bones is
        ' never set here.
        If lbl_spine_hit.Text = "Yes" Then chk_spine.Checked = True
        If lbl_nearlung_hit.Text = "Yes" Or lbl_far_lung_hit.Text = "Yes" Then chk_lungs.Checked = True
        If lbl_near_shoulder_hit.Text = "Yes" Or lbl_near_bones_hit.Text = "Yes" Then chk_near_bones.Checked = True
        If lbl_Heart_hit.Text = "Yes" Then chk_Heart.Checked = True
        If lbl_paunch_hit.Text = "Yes" Then chk_Paunch.Checked = True
        If lbl_diaphragm_hit.Text = "Yes" Then chk_Diaphragm.Checked = True
        If lbl_liver_hit.Text = "Yes" Then chk_Liver.Checked = True
        If lbl_Vessels_hit.Text = "Yes" Then chk_vessels.Checked = True


        'Update Animal
        lbl_state.Text = "Nervous"
        ' The tick parses these labels back with the % stripped, so they must stay a number
        ' followed by %.
        lbl_blood_pressure.Text = "100%"
        lbl_oxygen.Text = "100%"
        lbl_shock.Text = "4%"


        'Random part of the flee program...using the whole numbers, gives a bit more control
        FleeMult = Randbase.Next(3, 6)

        're-enable the animal timer
        timer_animal.Enabled = True

        System.Windows.Forms.Cursor.Show()

    End Sub

    ''' <summary>
    ''' Layers are drawn in a fixed order, each stretched to the box size, so later layers paint
    ''' over earlier ones: base, far bones, lungs, spine, heart, brain, paunch, diaphragm, liver,
    ''' arteries, near bones, then the shot marker.
    ''' </summary>
    Public Sub Update_Picture()

        'Load the shot image
        Dim bmp_shot As New Bitmap(HSSAppPath & "shot.png")

        'Render it to the image layer
        Dim bmp_flat As New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        Dim g_flat As Graphics = Graphics.FromImage(bmp_flat)

        'Draw base
        g_flat.DrawImage(mScene.s_base, 0, 0, PictureBox1.Width, PictureBox1.Height)


        'Far Bones
        If chk_far_bones.Checked = True Then g_flat.DrawImage(mScene.s_far_bones, 0, 0, PictureBox1.Width, PictureBox1.Height)
        ' The far-bones box governs three layers: far bones, far shoulder and vertebrae.
        If chk_far_bones.Checked = True Then g_flat.DrawImage(mScene.s_far_shoulder, 0, 0, PictureBox1.Width, PictureBox1.Height)
        If chk_far_bones.Checked = True Then g_flat.DrawImage(mScene.s_vertebrae, 0, 0, PictureBox1.Width, PictureBox1.Height)

        'Lungs
        If chk_lungs.Checked = True Then g_flat.DrawImage(mScene.s_far_lung, 0, 0, PictureBox1.Width, PictureBox1.Height)
        If chk_lungs.Checked = True Then g_flat.DrawImage(mScene.s_near_lung, 0, 0, PictureBox1.Width, PictureBox1.Height)

        'Spine
        If chk_spine.Checked = True Then g_flat.DrawImage(mScene.s_spine, 0, 0, PictureBox1.Width, PictureBox1.Height)

        'Heart
        If chk_Heart.Checked = True Then g_flat.DrawImage(mScene.s_heart, 0, 0, PictureBox1.Width, PictureBox1.Height)

        'Brain
        If chk_Brain.Checked = True Then g_flat.DrawImage(mScene.s_brain, 0, 0, PictureBox1.Width, PictureBox1.Height)

        'Paunch
        If chk_Paunch.Checked = True Then g_flat.DrawImage(mScene.s_paunch, 0, 0, PictureBox1.Width, PictureBox1.Height)

        'Diaphragm
        If chk_Diaphragm.Checked = True Then g_flat.DrawImage(mScene.s_diaphragm, 0, 0, PictureBox1.Width, PictureBox1.Height)

        'Liver
        If chk_Liver.Checked = True Then g_flat.DrawImage(mScene.s_liver, 0, 0, PictureBox1.Width, PictureBox1.Height)

        'Arteries
        If chk_vessels.Checked = True Then g_flat.DrawImage(mScene.s_arteries, 0, 0, PictureBox1.Width, PictureBox1.Height)

        'Near Bones
        If chk_near_bones.Checked = True Then g_flat.DrawImage(mScene.s_near_bones, 0, 0, PictureBox1.Width, PictureBox1.Height)
        ' Near bones, near shoulder and head bones are drawn last among the layers, so when
        ' checked they cover the organs beneath.
        If chk_near_bones.Checked = True Then g_flat.DrawImage(mScene.s_near_shoulder, 0, 0, PictureBox1.Width, PictureBox1.Height)
        If chk_near_bones.Checked = True Then g_flat.DrawImage(mScene.s_head_bones, 0, 0, PictureBox1.Width, PictureBox1.Height)


        'Set the shot size based on range so that it makes more sense
        Dim rangemult As Single = (100 - mScene.Range) / 100

        'Get our new shot width/height
        Dim shot_width As Integer = bmp_shot.Width * rangemult
        ' Here the marker is scaled by range only, because it is drawn directly in picture-box
        ' pixels; e.g. a 100 px marker at Range 40 is 60 px.
        Dim shot_height As Integer = bmp_shot.Height * rangemult

        'Scale the shot position to the picture box
        Dim shot_center As Point
        ' Converts scene-layer pixels to box pixels, e.g. X 300 on a 648-wide base in a 324-wide
        ' box becomes 150.
        shot_center.X = ShotPosition.X * (PictureBox1.Width / mScene.s_base.Width)
        shot_center.Y = ShotPosition.Y * (PictureBox1.Height / mScene.s_base.Height)

        'Find our top left corner of the shot, centered on the shot position
        Dim shot_left As Integer = shot_center.X - shot_width / 2
        ' Subtracting half the size centers the marker on the shot, e.g. center 150 with width 60
        ' gives left 120.
        Dim shot_top As Integer = shot_center.Y - shot_height / 2

        'Draw
        g_flat.DrawImage(bmp_shot, shot_left, shot_top, shot_width, shot_height)
        bmp_shot.Dispose()

        g_flat.Dispose()

        'Render Flat Layer Through Zoom
        'The least we can do is center our pic into a new zoomed pic
        Dim bmp_zoom As New Bitmap(PictureBox1.Width, PictureBox1.Height, Imaging.PixelFormat.Format32bppArgb)
        Dim g_zoom As Graphics = Graphics.FromImage(bmp_zoom)

        ' The source rectangle is 80% of the box, centered on the shot, and is drawn into the full
        ' box, giving a 1.25× zoom. For example, a 400×300 box with the shot at (200,150) samples
        ' from (40,30) at 320×240.
        Dim newtopleft As New Point((shot_center.X - (bmp_zoom.Width * 0.4)), (shot_center.Y - (bmp_zoom.Height * 0.4)))
        Dim newbottomright As New Point((shot_center.X + (bmp_zoom.Width * 0.4)), (shot_center.Y + (bmp_zoom.Height * 0.4)))

        Dim newrect As New Rectangle(newtopleft.X, newtopleft.Y, (bmp_zoom.Width * 0.8), (bmp_zoom.Height * 0.8))
        Dim oldrect As New Rectangle(0, 0, bmp_zoom.Width, bmp_zoom.Height)

        ' Bilinear filtering smooths the upscaled crop.
        g_zoom.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBilinear
        g_zoom.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        g_zoom.DrawImage(bmp_flat, oldrect, newrect, GraphicsUnit.Pixel)
        bmp_flat.Dispose()

        g_zoom.Dispose()

        'Show the image
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        ' The old image is disposed before being replaced, so repeated redraws from the checkboxes
        ' do not leave bitmaps waiting on finalization.
        PictureBox1.Image = bmp_zoom

    End Sub

#Region "Components"

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Every layer checkbox redraws the whole picture through Update_Picture when toggled.
    ''' </summary>
    Private Sub chk_near_bones_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_near_bones.CheckedChanged

        Update_Picture()

    End Sub

    Private Sub chk_lungs_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_lungs.CheckedChanged

        Update_Picture()

    End Sub

    Private Sub chk_far_bones_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_far_bones.CheckedChanged

        Update_Picture()


    End Sub

    Private Sub chk_vessels_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_vessels.CheckedChanged

        Update_Picture()

    End Sub

    Private Sub chk_spine_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_spine.CheckedChanged

        Update_Picture()

    End Sub

    Private Sub chk_Diaphragm_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Diaphragm.CheckedChanged

        Update_Picture()

    End Sub

    Private Sub chk_Brain_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Brain.CheckedChanged

        Update_Picture()

    End Sub

    Private Sub chk_Liver_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Liver.CheckedChanged

        Update_Picture()

    End Sub

    Private Sub chk_Heart_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Heart.CheckedChanged

        Update_Picture()

    End Sub

    Private Sub chk_Paunch_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Paunch.CheckedChanged

        Update_Picture()

    End Sub

    ''' <summary>
    ''' Advances the animal by one step from the hit labels. Losses are built from organ hits,
    ''' capped at 30 and scaled by toughness, then bent by distance rules. The vitals read back from
    ''' their labels are lowered by a fifth of those losses and kept in step with each other. Low
    ''' vitals then cut speed and raise shock, and the flee yards, state, time and score are
    ''' updated, ending with harvest.
    ''' </summary>
    Private Sub timer_animal_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_animal.Tick

        ' A miss still runs the whole tick, and the vitals are later forced back to 100.
        If lbl_animal_hit.Text = "No" Then
            lbl_state.Text = "Miss!"
            lbl_comment.Text = "You missed!"
        End If

        'Primary damage variables
        Dim bploss As Single = 1 ' How fast blood pressure falls
        Dim oxyloss As Single = 1 ' How fast oxygen falls
        Dim fleespeed As Single = 10 ' How far the animal runs each tick
        Dim shock As Single = 5

        'Primary Variables
        Dim newbp As Single = 0
        Dim newoxy As Single = 0
        Dim newfleedyards As Single = 0

        'Evaluate organs hit and determine shock
        If lbl_Heart_hit.Text = "Yes" Then
            ' Hits add up, e.g. heart plus near lung gives bploss 1+10+4 = 15, oxyloss 1+3+5 = 9,
            ' fleespeed 10−4−2 = 4, shock 5+20+5 = 30.
            bploss = bploss + 10
            oxyloss = oxyloss + 3
            fleespeed = fleespeed - 4
            shock = shock + 20
        End If
        If lbl_Vessels_hit.Text = "Yes" Then
            bploss = bploss + 4
            oxyloss = oxyloss + 2
            fleespeed = fleespeed - 2
            shock = shock + 5
        End If

        If lbl_brain_hit.Text = "Yes" Then
            bploss = bploss + 20
            oxyloss = oxyloss + 20
            fleespeed = fleespeed - 10
            shock = shock + 100
        End If
        If lbl_liver_hit.Text = "Yes" Then
            bploss = bploss + 2
            oxyloss = oxyloss + 2
            fleespeed = fleespeed - 1
            shock = shock + 5
        End If
        If lbl_nearlung_hit.Text = "Yes" Then
            bploss = bploss + 4
            oxyloss = oxyloss + 5
            fleespeed = fleespeed - 2
            shock = shock + 5
        End If
        If lbl_far_lung_hit.Text = "Yes" Then
            bploss = bploss + 4
            oxyloss = oxyloss + 5
            fleespeed = fleespeed - 2
            shock = shock + 5
        End If
        If lbl_diaphragm_hit.Text = "Yes" Then
            bploss = bploss + 3
            oxyloss = oxyloss + 5
            fleespeed = fleespeed - 2
            shock = shock + 10
        End If
        If lbl_paunch_hit.Text = "Yes" Then
            bploss = bploss + 2
            shock = shock + 10
        End If
        If lbl_spine_hit.Text = "Yes" Then
            bploss = bploss + 3
            oxyloss = oxyloss + 2
            shock = shock + 50
            fleespeed = fleespeed - 10
        End If

        'Catch at 0 for neg values
        If bploss < 0 Then bploss = 0
        If oxyloss < 0 Then oxyloss = 0

        'Catch at max (30) to prevent weird results with double big-hits
        If bploss > 30 Then bploss = 30
        If oxyloss > 30 Then oxyloss = 30

        'If they selected tougher animals, it takes more hits
        bploss = bploss * (1 - mScene.AnimalToughness + 1)
        oxyloss = oxyloss * (1 - mScene.AnimalToughness + 1)

        'An animal that has fled far with little damage is only wounded
        If FleedYards > 300 And lbl_animal_hit.Text = "Yes" Then
            ' Next(1, 10) / 7 ranges from about 0.14 to 1.29; subtracting it can make a small loss
            ' negative, which then raises the vitals, so a lightly hit animal that has run far can
            ' recover.
            If bploss < 5 And oxyloss < 5 Then
                Dim rantest As Single = Randbase.Next(1, 10) / 7
                bploss = bploss - rantest
                rantest = Randbase.Next(1, 10) / 7
                oxyloss = oxyloss - rantest
                lbl_comment.Text = "Your animal is wounded..."
            End If
        End If

        'After enough distance between hunter-animal, animal goes into full-on cover mode (recovery unlikely)
        If FleedYards > 400 And lbl_animal_hit.Text = "Yes" Then
            ' Next(0, 2) is 0 or 1, so past 400 yards the speed is replaced outright whatever was
            ' hit; the 300-yard rule above has already applied too.
            Dim rantest As Integer = Randbase.Next(0, 2)
            fleespeed = rantest
            lbl_comment.Text = "Your animal will not likely be recovered..."
        End If

        'Readable Variables
        Dim bp As Single = CSng(Replace(lbl_blood_pressure.Text, "%", ""))
        Dim oxy As Single = CSng(Replace(lbl_oxygen.Text, "%", ""))

        'Add some base noise for realism in body functions
        Dim bp_noise As Single = Randbase.Next(0, 5) / 2 - 0.5
        Dim oxy_noise As Single = Randbase.Next(0, 5) / 2 - 0.5

        'The animal is harvested, no more noise
        If lbl_state.Text.StartsWith("Harvested") Then
            bp_noise = 0
            oxy_noise = 0
        End If

        'New status
        newbp = bp - (bploss / 5) + bp_noise
        newoxy = oxy - (oxyloss / 5) + oxy_noise

        'Check overall boundaries on readings
        If newbp < 0 Then newbp = 0
        If newoxy < 0 Then newoxy = 0
        If newbp > 100 Then newbp = 100
        If newoxy > 100 Then newoxy = 100

        'Careful in match...for huge hits, it's hard to balance
        'This Is a catch-all
        Dim ratio As Single = newbp / newoxy

        'If newoxy or newbp is totally lagging, then let unhit drag hit
        If ratio < 0.6 Then
            ' If blood pressure is below 60% of oxygen, oxygen is pulled down to 1.4× it, e.g. 30
            ' and 60 gives oxygen 42. Single division does not throw: 0 and 50 gives ratio 0 and
            ' oxygen 0, and 0/0 gives NaN, which fails the test.
            newoxy = newbp * 1.4
        End If

        'And vice-versa induces drag
        ratio = newoxy / newbp
        ' Uses the value possibly just changed above, so the second check sees the already-dragged
        ' oxygen.
        If ratio < 0.6 Then
            newbp = newoxy * 1.4
        End If

        'If animal has not been hit - use a flat 100 on the vitals
        If lbl_animal_hit.Text = "No" Then
            ' A miss shows untouched vitals however the numbers above came out.
            newbp = 100
            newoxy = 100
        End If

        'Format
        lbl_blood_pressure.Text = newbp.ToString("0.00") & "%"
        lbl_oxygen.Text = newoxy.ToString("0.00") & "%"

        'Color code

        Select Case newbp
            ' Values between 50 and the next step (e.g. 50.5) fall in Is > 50; a NaN matches no
            ' case and keeps the previous color.
            Case Is < 20
                lbl_blood_pressure.ForeColor = Color.Tomato
            Case 20 To 50
                lbl_blood_pressure.ForeColor = Color.Yellow
            Case Is > 50
                lbl_blood_pressure.ForeColor = Color.LightGreen
        End Select
        Select Case newoxy
            Case Is < 20
                lbl_oxygen.ForeColor = Color.Tomato
            Case 20 To 50
                lbl_oxygen.ForeColor = Color.Yellow
            Case Is > 50
                lbl_oxygen.ForeColor = Color.LightGreen
        End Select

        ' The verdict and the shot music run only on the first tick after Show_Results clears
        ' ResultsGiven. bploss and oxyloss are compared here after the 30 cap and the toughness
        ' scaling, so the thresholds apply to the scaled values.
        If ResultsGiven = False And lbl_animal_hit.Text <> "No" Then
            ' Later lines override earlier ones, so the highest threshold passed wins, e.g. bploss
            ' 12 and oxyloss 7 gives "Great Shot!"; the low-vitals check runs last and overrides
            ' all.
            lbl_comment.Text = "Decent Shot"
            If oxyloss > 8 Or bploss > 8 Then lbl_comment.Text = "Decent Shot"
            If oxyloss > 9 Or bploss > 9 Then lbl_comment.Text = "Good Shot"
            If oxyloss > 10 Or bploss > 10 Then lbl_comment.Text = "Great Shot!"
            If oxyloss > 15 Or bploss > 15 Then lbl_comment.Text = "Amazing Shot!!!!"
            If oxyloss < 4 And bploss < 4 Then lbl_comment.Text = "Bad shot!  No vitals hit..."
            ResultsGiven = True

            'Play shot music if chosen on the main menu
            If MainMenu.chk_shotmusic.Checked = True Then
                ' Next(1, 10) picks music1 to music9, and the file plays looping until another
                ' sound replaces it.
                Dim music_number As Integer = Randbase.Next(1, 10)
                Dim snd As New Media.SoundPlayer(HSSAppPath & "Sounds\music" + music_number.ToString + ".wav")
                snd.PlayLooping()
            End If

        End If

        'Low vitals slow the animal down
        If newbp < 50 Or newoxy < 50 Then
            ' The thresholds compound: below 10 all four apply, dividing speed by 2×3×4×5 = 120
            ' and multiplying shock by 2×3×4 = 24, e.g. speed 4 becomes about 0.03.
            fleespeed = fleespeed / 2
        End If
        If newbp < 30 Or newoxy < 30 Then
            shock = shock * 2
            fleespeed = fleespeed / 3
        End If
        If newbp < 20 Or newoxy < 20 Then
            shock = shock * 3
            fleespeed = fleespeed / 4
        End If
        If newbp < 10 Or newoxy < 10 Then
            shock = shock * 4
            fleespeed = fleespeed / 5
        End If

        'More noise
        Dim flee_noise As Single = Randbase.Next(0, 5) / 2 - 0.5
        Dim shock_noise As Single = Randbase.Next(0, 5) / 2 - 0.5

        'Don't add noise where zeros belong
        If fleespeed <> 0 Then
            ' Only an exact zero, such as the 0 chosen past 400 yards, skips the noise and stays
            ' still.
            fleespeed = fleespeed + flee_noise
        End If
        If shock <> 0 Then
            shock = shock + shock_noise
        End If

        ' Clamping after the noise keeps speed in 0..20 and shock in 0..100 for display.
        If fleespeed < 0 Then fleespeed = 0
        If fleespeed > 20 Then fleespeed = 20
        If shock < 0 Then shock = 0
        If shock > 100 Then shock = 100

        'Determine Animal Change
        newfleedyards = FleedYards + (fleespeed / FleeMult)

        'Format
        lbl_shock.Text = shock.ToString("0.00") & "%"

        'Color Code
        Select Case shock
            ' Shock colors run the other way from the vitals: high shock is Tomato.
            Case Is < 20
                lbl_shock.ForeColor = Color.LightGreen
            Case 20 To 50
                lbl_shock.ForeColor = Color.Yellow
            Case Is > 50
                lbl_shock.ForeColor = Color.Tomato
        End Select

        'Lastly, update flee state
        lbl_state.Text = "Flee (" & newfleedyards.ToString("0.0") & " yds)"
        lbl_state.ForeColor = Color.Yellow

        'Alternatively, certain fatal events will impact the flee state 
        '(unlikely that he runs after something big takes him down)
        If newbp < 10 Or newoxy < 10 Then
            ' "Down" shows FleedYards from before this tick, and the last block below then freezes
            ' FleedYards at that value.
            lbl_state.Text = "Down (" & FleedYards.ToString("0.0") & " yds)"
            lbl_state.ForeColor = Color.Tomato
        End If

        'Time Result
        Dim TimeEnd As TimeSpan = Now - ShotTime
        ' Minutes and Seconds are TimeSpan components, so whole hours drop out of this text.
        lbl_time_to_harvest.Text = TimeEnd.Minutes.ToString("0") & " minutes, " & TimeEnd.Seconds.ToString("0") & " seconds"

        'Calculate Score
        'Max score of 500 for no time and no distance run
        lbl_shot_score.Text = (250 - TimeEnd.TotalSeconds + (250 - FleedYards / 2)).ToString("0")

        'Evaluate Harvest State
        If newbp < 1 And newoxy < 1 Then
            ' The score is 250 − elapsed seconds + 250 − yards/2, e.g. 60 s and 100 yards gives
            ' 190 + 200 = 390; long chases or waits can make it negative.
            lbl_comment.Text = "Successful Harvest!!!  Animal ran " & FleedYards.ToString("0") & " yards in " & TimeEnd.Minutes.ToString("0") & " minutes, " & TimeEnd.Seconds.ToString("0") & " seconds." & "  " & "You've earned " & lbl_shot_score.Text & " points!"

            lbl_state.Text = "Harvested! (" & FleedYards.ToString("0.0") & " yds)"
            lbl_state.ForeColor = Color.LightGreen

            ' Both vitals under 1 show as exactly zero, with shock cleared too, for the final
            ' display.
            lbl_blood_pressure.Text = "0.00%"
            lbl_blood_pressure.ForeColor = Color.LightGreen
            lbl_oxygen.Text = "0.00%"
            lbl_oxygen.ForeColor = Color.LightGreen
            lbl_shock.Text = "0.00%"
            lbl_shock.ForeColor = Color.LightGreen

        End If

        'Play success music once harvested and stop the clock
        If lbl_state.Text.StartsWith("Harvested") Then
            ' Next(1, 6) picks success1 to success5; disabling the timer makes this the last tick.
            If MainMenu.chk_successmusic.Checked = True Then
                Dim music_number As Integer = Randbase.Next(1, 6)
                Dim snd As New Media.SoundPlayer(HSSAppPath & "Sounds\success" + music_number.ToString + ".wav")
                snd.PlayLooping()
            End If

            timer_animal.Enabled = False
        End If

        'Lastly, assign the animals yardage to the yardage of the image
        'unless animal is not alive
        If lbl_state.Text.StartsWith("Down") = False Then
            ' Yards advance only while fleeing, so a downed or harvested animal keeps its
            ' distance.
            If lbl_state.Text.StartsWith("Harvested") = False Then
                FleedYards = newfleedyards
            End If
        End If


    End Sub

#End Region

#Region "Bottom Menu - Button Events"

    ''' <summary>
    ''' Restarts the ambience loop, which replaces any shot or success music, returns to the main
    ''' menu and closes both the scene and this form.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        ambiencesound.PlayLooping()

        MainMenu.Show()

        mScene.Close()
        Me.Close()

    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click


        'Get Index
        Dim match As Integer = 0
        ' Leaves match at the last selected item's index, or 0 if nothing is selected.
        For Each lvi As ListViewItem In MainMenu.ListView1.SelectedItems
            match = lvi.Index
        Next lvi

        'Change selection and hand control off...
        'Increment selected
        If match + 1 > MainMenu.ListView1.Items.Count - 1 Then 'Zero-based
            ' Wraps past the last item to the first, e.g. with 5 items index 4 goes to 0.
            match = 0
        Else
            match = match + 1
        End If

        'Select the next scene
        MainMenu.ListView1.Items(match).Selected = True

        'Reload the scene
        mScene.Scene_Init()
        ' Scene_Init runs before Show so the newly selected scene is loaded when the form appears.
        mScene.Show()

        'Close the results
        Me.Close()

    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click

        ' Re-initializes the same scene for another shot, since the selection is left unchanged.
        mScene.Scene_Init()
        mScene.Show()

        Me.Close()

    End Sub

#End Region


End Class

' Runs the main menu form. On load it restores saved option checkboxes, lists each folder under
' Scenes and selects the first one, which shows that scene's preview image and description.
' Clicking PictureBox2 opens a new Scene and hides the menu. Closing the form writes the checkbox
' states back to options.cfg as "Name = True/False" lines, the same format loadoptions reads, then
' sets ShutDownFlag.
Imports System.IO

Public Class MainMenu
    Sub Populate_Scene_List()
        Dim scenefolder As String
        scenefolder = HSSAppPath & "\Scenes"
        ' Dir returns a non-empty name only when the Scenes folder exists; otherwise the list and
        ' preview are left untouched.
        If Dir(scenefolder, FileAttribute.Directory) <> "" Then
            Dim di As New IO.DirectoryInfo(scenefolder)
            Dim dra As IO.DirectoryInfo
            Dim SceneName As String
            ListView1.Clear()
            Dim diar1 As IO.DirectoryInfo() = di.GetDirectories
            ' Each subfolder becomes one scene, named by its folder, in the order GetDirectories
            ' returns.
            For Each dra In diar1
                SceneName = dra.Name
                ListView1.Items.Add(SceneName)
            Next
            di = Nothing
            If ListView1.Items.Count >= 1 Then
                ListView1.SelectedItems.Clear()
                ' Selecting the first item raises SelectedIndexChanged, so the first scene's
                ' preview loads without a click.
                ListView1.Items(0).Selected = True
            End If
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the selection is cleared, as at the Clear call
        ' above, so an empty selection is skipped.
        If ListView1.SelectedItems.Count >= 1 Then
            Dim SelectedScene As String = Nothing
            Dim listviewitem As ListViewItem
            For Each listviewitem In ListView1.SelectedItems
                SelectedScene = listviewitem.Text
            Next
            ' With HSSAppPath "C:/App/" and scene "Forest", datadir becomes
            ' "C:/App/Scenes/Forest/".
            Dim datadir As String = HSSAppPath & "Scenes/" & SelectedScene & "/"
            ' Load description file and display preview image
            Dim filename As String = datadir & "description.txt"
            Dim imagename As String = datadir & "sceneimage.jpg"
            Dim bmp As Bitmap
            ' The target bitmap matches the picture box size, and DrawImage stretches the source
            ' to fill it, so the source's aspect ratio is not kept.
            Dim image As Bitmap = New Bitmap(PictureBox1.Width, PictureBox1.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
            bmp = New Bitmap(imagename)
            Dim gfx As Graphics = Graphics.FromImage(image)
            gfx.DrawImage(bmp, 0, 0, image.Width, image.Height)
            gfx.Dispose()
            ' Disposing the loaded bitmap releases the jpg file, and the old preview is disposed
            ' before it is replaced, so switching scenes does not pile up images.
            bmp.Dispose()
            If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
            PictureBox1.Image = image
            Dim temp As String = Nothing
            Dim filetoread As Integer = FreeFile()
            FileOpen(filetoread, filename, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            Do Until EOF(filetoread)
                ' Each line gets vbNewLine appended, so the label text ends with a line break; an
                ' empty file leaves temp as Nothing and the label blank.
                temp = temp & LineInput(filetoread) & vbNewLine
            Loop
            FileClose(filetoread)
            Label2.Text = temp
            Me.Refresh()
        End If
    End Sub

    Private Sub MainMenu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Options are saved before ShutDownFlag is set.
        saveoptions()
        ShutDownFlag = True
    End Sub

    Private Sub MainMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every later path join assumes HSSAppPath ends with a separator, for example "Scenes/" on
        ' the preview path. A forward slash works on Windows and in New Bitmap under Mono.
        HSSAppPath = Application.StartupPath & "/"
        ' Options load before the scene list and the ambience check so the checkbox holds the
        ' saved state; setting chk_ambience here already starts the loop through its
        ' CheckedChanged handler.
        loadoptions()
        Populate_Scene_List()
        If chk_ambience.Checked Then
            ambiencesound.PlayLooping()
        End If
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' A fresh Scene is created on every click; it is shown before Scene_Init runs.
        mScene = New Scene
        mScene.Show()
        Me.Hide()
        mScene.Scene_Init()
    End Sub

    Private Sub saveoptions()
        Dim appdata As String
        appdata = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        Dim optionsfile As String
        Dim options As Integer
        optionsfile = appdata & "\DraroFen\ShotSim\options.cfg"
        ' The vendor folder is created first, then ShotSim inside it, each only if absent.
        If Dir(appdata & "\DraroFen", FileAttribute.Directory) = "" Then
            MkDir(appdata & "\DraroFen")
        End If
        If Dir(appdata & "\DraroFen\ShotSim", FileAttribute.Directory) = "" Then
            MkDir(appdata & "\DraroFen\ShotSim")
        End If
        options = FreeFile()
        ' Output mode replaces any existing file, so every save rewrites all five options.
        FileOpen(options, optionsfile, OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
        If chk_drift.Checked = True Then
            PrintLine(options, "SightDrift = True")
        Else
            PrintLine(options, "SightDrift = False")
        End If
        If chk_bowsight.Checked = True Then
            PrintLine(options, "BowSightCursor = True")
        Else
            PrintLine(options, "BowSightCursor = False")
        End If
        If chk_shotmusic.Checked = True Then
            PrintLine(options, "ShotMusic = True")
        Else
            PrintLine(options, "ShotMusic = False")
        End If
        If chk_successmusic.Checked = True Then
            PrintLine(options, "SuccessMusic = True")
        Else
            PrintLine(options, "SuccessMusic = False")
        End If
        If chk_ambience.Checked = True Then
            PrintLine(options, "AmbienceSounds = True")
        Else
            PrintLine(options, "AmbienceSounds = False")
        End If
        FileClose(options)
    End Sub

    Private Sub loadoptions()
        Dim appdata As String
        appdata = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        Dim optionsfile As String
        optionsfile = appdata & "\DraroFen\ShotSim\options.cfg"
        ' When the file is missing, the checkboxes keep their designer defaults.
        If Dir(optionsfile, FileAttribute.Normal) <> "" Then
            Dim temp As String = Nothing
            Dim options As Integer = FreeFile()
            FileOpen(options, optionsfile, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            Do Until EOF(options)
                temp = LineInput(options)
                If Not temp Is Nothing Then
                    ' Lines starting with "//" are treated as comments.
                    If Not temp.StartsWith("//") Then
                        If temp.Length > 1 And temp.Contains("=") Then
                            Dim temparray() As String = Split(temp, "=")
                            If Not temparray Is Nothing Then
                                ' Only lines with exactly one "=" are used; "A = B = C" splits
                                ' into three parts and is ignored.
                                If UBound(temparray) = 1 Then
                                    Dim optionname As String = Trim(temparray(0))
                                    Dim optionvalue As String = Trim(temparray(1))
                                    ' Names are matched case-insensitively, so "sightdrift = true"
                                    ' also works.
                                    Select Case UCase(optionname)
                                        Case "SIGHTDRIFT"
                                            ' Only "TRUE" changes a checkbox; "False" leaves it at
                                            ' its designer default rather than unchecking it.
                                            If UCase(optionvalue) = "TRUE" Then
                                                chk_drift.Checked = True
                                            End If
                                        Case "BOWSIGHTCURSOR"
                                            If UCase(optionvalue) = "TRUE" Then
                                                chk_bowsight.Checked = True
                                            End If
                                        Case "SHOTMUSIC"
                                            If UCase(optionvalue) = "TRUE" Then
                                                chk_shotmusic.Checked = True
                                            End If
                                        Case "SUCCESSMUSIC"
                                            If UCase(optionvalue) = "TRUE" Then
                                                chk_successmusic.Checked = True
                                            End If
                                        Case "AMBIENCESOUNDS"
                                            If UCase(optionvalue) = "TRUE" Then
                                                chk_ambience.Checked = True
                                            End If
                                    End Select
                                End If
                            End If
                        End If
                    End If
                End If
            Loop
            FileClose(options)
        End If
    End Sub

    Private Sub chk_ambience_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_ambience.CheckedChanged
        ' The sound loops while the box is checked and stops as soon as it is cleared.
        If chk_ambience.Checked = True Then
            ambiencesound.PlayLooping()
        Else
            ambiencesound.Stop()
        End If
    End Sub
End Class
